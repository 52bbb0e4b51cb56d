namespace Point
{
    public partial class pointForm : System.Windows.Forms.Form
    {
        [System.Diagnostics.DebuggerNonUserCode()]
        internal virtual System.Windows.Forms.Button findwebbut
        {
            get
            {
                return _findwebbut;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                var withBlock = _findwebbut;
                if (withBlock != null)
                {
                    withBlock.Click -= findwebbut_Click;
                }

                _findwebbut = value;
                if (_findwebbut != null)
                {
                    _findwebbut.Click += findwebbut_Click;
                }
            }
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        internal virtual System.Windows.Forms.Label totLb
        {
            get
            {
                return _totLb;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _totLb = value;
            }
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        internal virtual System.Windows.Forms.Label ovDueLb
        {
            get
            {
                return _ovDueLb;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ovDueLb = value;
            }
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        internal virtual System.Windows.Forms.Label duecntLab
        {
            get
            {
                return _duecntLab;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _duecntLab = value;
            }
        }
    }
}
