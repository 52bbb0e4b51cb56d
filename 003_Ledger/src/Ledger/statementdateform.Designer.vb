Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class statementDateForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(statementDateForm))
        Me.stateLabel = New System.Windows.Forms.Label()
        Me.multiOkBut = New System.Windows.Forms.Button()
        Me.StatmentCombo = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'stateLabel
        '
        Me.stateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stateLabel.Location = New System.Drawing.Point(23, 9)
        Me.stateLabel.Name = "stateLabel"
        Me.stateLabel.Size = New System.Drawing.Size(240, 47)
        Me.stateLabel.TabIndex = 0
        Me.stateLabel.Text = "Label1"
        Me.stateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'multiOkBut
        '
        Me.multiOkBut.BackColor = System.Drawing.Color.Transparent
        Me.multiOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiOkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiOkBut.ForeColor = System.Drawing.Color.Black
        Me.multiOkBut.Image = My.Resources.Resources.TICK
        Me.multiOkBut.Location = New System.Drawing.Point(178, 198)
        Me.multiOkBut.Name = "multiOkBut"
        Me.multiOkBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.multiOkBut.Size = New System.Drawing.Size(85, 50)
        Me.multiOkBut.TabIndex = 52
        Me.multiOkBut.Tag = "Click to change statement Date on highlighted transactions and  show  list"
        Me.multiOkBut.Text = "&Ok"
        Me.multiOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiOkBut.UseVisualStyleBackColor = False
        '
        'StatmentCombo
        '
        Me.StatmentCombo.DisplayMember = "0"
        Me.StatmentCombo.DropDownHeight = 150
        Me.StatmentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatmentCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatmentCombo.IntegralHeight = False
        Me.StatmentCombo.Location = New System.Drawing.Point(23, 70)
        Me.StatmentCombo.Name = "StatmentCombo"
        Me.StatmentCombo.Size = New System.Drawing.Size(126, 26)
        Me.StatmentCombo.TabIndex = 53
        Me.StatmentCombo.Tag = "Select the sales person from this list."
        '
        'statementDateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.StatmentCombo)
        Me.Controls.Add(Me.multiOkBut)
        Me.Controls.Add(Me.stateLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "statementDateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statement Date Select"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents stateLabel As Label
    Friend WithEvents multiOkBut As Button
    Friend WithEvents StatmentCombo As ComboBox
End Class
End Namespace
