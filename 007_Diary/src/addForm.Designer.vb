<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(addForm))
        Me.TimeBox = New System.Windows.Forms.ComboBox()
        Me.ContactText = New System.Windows.Forms.TextBox()
        Me.NameText = New System.Windows.Forms.TextBox()
        Me.DescriptionText = New System.Windows.Forms.TextBox()
        Me.ToDoBox = New System.Windows.Forms.CheckBox()
        Me.AddressText = New System.Windows.Forms.TextBox()
        Me.CityText = New System.Windows.Forms.TextBox()
        Me.PCText = New System.Windows.Forms.TextBox()
        Me.PhoneText = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MobText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.firstText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.alarmCK = New System.Windows.Forms.CheckBox()
        Me.alarmCombo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.actnumText = New System.Windows.Forms.TextBox()
        Me.DatePickerToDo = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PriBut4 = New System.Windows.Forms.RadioButton()
        Me.PriBut3 = New System.Windows.Forms.RadioButton()
        Me.PriBut2 = New System.Windows.Forms.RadioButton()
        Me.PriBut1 = New System.Windows.Forms.RadioButton()
        Me.DurationText = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.HLopt4 = New System.Windows.Forms.RadioButton()
        Me.HLopt3 = New System.Windows.Forms.RadioButton()
        Me.HLopt2 = New System.Windows.Forms.RadioButton()
        Me.HLopt1 = New System.Windows.Forms.RadioButton()
        Me.custrecbut = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.CustBut = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MapBut2 = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimeBox
        '
        Me.TimeBox.BackColor = System.Drawing.SystemColors.Window
        Me.TimeBox.DropDownHeight = 350
        Me.TimeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeBox.FormattingEnabled = True
        Me.TimeBox.IntegralHeight = False
        Me.TimeBox.Location = New System.Drawing.Point(98, 78)
        Me.TimeBox.Name = "TimeBox"
        Me.TimeBox.Size = New System.Drawing.Size(89, 23)
        Me.TimeBox.TabIndex = 1
        Me.TimeBox.Tag = "Set the Time of the Appointment. Note if time not in list then slot is used."
        '
        'ContactText
        '
        Me.ContactText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactText.Location = New System.Drawing.Point(98, 250)
        Me.ContactText.MaxLength = 30
        Me.ContactText.Name = "ContactText"
        Me.ContactText.Size = New System.Drawing.Size(339, 21)
        Me.ContactText.TabIndex = 6
        Me.ContactText.Tag = "Enter the Contact's Name if not entered above."
        '
        'NameText
        '
        Me.NameText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameText.Location = New System.Drawing.Point(98, 196)
        Me.NameText.MaxLength = 40
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(339, 21)
        Me.NameText.TabIndex = 4
        Me.NameText.Tag = "Enter the Contact's Surname or Company name."
        '
        'DescriptionText
        '
        Me.DescriptionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionText.Location = New System.Drawing.Point(98, 114)
        Me.DescriptionText.MaxLength = 251
        Me.DescriptionText.Multiline = True
        Me.DescriptionText.Name = "DescriptionText"
        Me.DescriptionText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionText.Size = New System.Drawing.Size(339, 67)
        Me.DescriptionText.TabIndex = 3
        Me.DescriptionText.Tag = "Input Job Description in 250 characters."
        '
        'ToDoBox
        '
        Me.ToDoBox.AutoSize = True
        Me.ToDoBox.BackColor = System.Drawing.Color.Transparent
        Me.ToDoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDoBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToDoBox.Location = New System.Drawing.Point(97, 408)
        Me.ToDoBox.Name = "ToDoBox"
        Me.ToDoBox.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToDoBox.Size = New System.Drawing.Size(136, 19)
        Me.ToDoBox.TabIndex = 14
        Me.ToDoBox.Tag = "Tick to put this Appointment in the To Do List for job to be done."
        Me.ToDoBox.Text = "&Add to the To-do list"
        Me.ToDoBox.UseVisualStyleBackColor = False
        '
        'AddressText
        '
        Me.AddressText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressText.Location = New System.Drawing.Point(98, 286)
        Me.AddressText.MaxLength = 50
        Me.AddressText.Name = "AddressText"
        Me.AddressText.Size = New System.Drawing.Size(339, 21)
        Me.AddressText.TabIndex = 7
        Me.AddressText.Tag = "Enter the Street Address."
        '
        'CityText
        '
        Me.CityText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityText.Location = New System.Drawing.Point(98, 313)
        Me.CityText.MaxLength = 40
        Me.CityText.Name = "CityText"
        Me.CityText.Size = New System.Drawing.Size(339, 21)
        Me.CityText.TabIndex = 8
        Me.CityText.Tag = "Enter the City and State Details "
        '
        'PCText
        '
        Me.PCText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCText.Location = New System.Drawing.Point(98, 341)
        Me.PCText.MaxLength = 8
        Me.PCText.Name = "PCText"
        Me.PCText.Size = New System.Drawing.Size(79, 21)
        Me.PCText.TabIndex = 9
        Me.PCText.Tag = "Enter the Post Code"
        '
        'PhoneText
        '
        Me.PhoneText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneText.Location = New System.Drawing.Point(98, 376)
        Me.PhoneText.MaxLength = 14
        Me.PhoneText.Name = "PhoneText"
        Me.PhoneText.Size = New System.Drawing.Size(134, 21)
        Me.PhoneText.TabIndex = 10
        Me.PhoneText.Tag = "Enter the Phone Nunber / Double Click to Dial Number."
        Me.PhoneText.WordWrap = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(20, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 21)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Contact:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(20, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 21)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Description:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(265, 432)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 21)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Do By:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(20, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 21)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Name / Co."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(20, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 21)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Time:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(197, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 21)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Duration Minutes:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(20, 376)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 21)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Phone:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(20, 341)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 21)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Post Code:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(20, 313)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 21)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "City / State:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(20, 286)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 21)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Address:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DatePicker
        '
        Me.DatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatePicker.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.DatePicker.Location = New System.Drawing.Point(98, 52)
        Me.DatePicker.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(267, 21)
        Me.DatePicker.TabIndex = 0
        Me.DatePicker.Tag = "Date of the Appointment with dorp down calendar."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 21)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MobText
        '
        Me.MobText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobText.Location = New System.Drawing.Point(303, 376)
        Me.MobText.MaxLength = 14
        Me.MobText.Name = "MobText"
        Me.MobText.Size = New System.Drawing.Size(134, 21)
        Me.MobText.TabIndex = 11
        Me.MobText.Tag = "Enter the Mobile Number / Double Click to Dial Number."
        Me.MobText.WordWrap = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(240, 376)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 21)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Mobile:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'firstText
        '
        Me.firstText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstText.Location = New System.Drawing.Point(98, 223)
        Me.firstText.MaxLength = 15
        Me.firstText.Name = "firstText"
        Me.firstText.Size = New System.Drawing.Size(150, 21)
        Me.firstText.TabIndex = 5
        Me.firstText.Tag = "Enter the First name if surname was used above."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 21)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "First:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(12, 483)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(542, 49)
        Me.Button1.TabIndex = 66
        Me.Button1.TabStop = False
        Me.Button1.Tag = ""
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'alarmCK
        '
        Me.alarmCK.AutoSize = True
        Me.alarmCK.BackColor = System.Drawing.Color.Transparent
        Me.alarmCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alarmCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.alarmCK.Location = New System.Drawing.Point(97, 475)
        Me.alarmCK.Name = "alarmCK"
        Me.alarmCK.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.alarmCK.Size = New System.Drawing.Size(171, 19)
        Me.alarmCK.TabIndex = 17
        Me.alarmCK.Tag = "Tick to Set Alarm for Appointment"
        Me.alarmCK.Text = "Set Alarm for Appointment"
        Me.alarmCK.UseVisualStyleBackColor = False
        '
        'alarmCombo
        '
        Me.alarmCombo.DropDownHeight = 350
        Me.alarmCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.alarmCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alarmCombo.FormattingEnabled = True
        Me.alarmCombo.IntegralHeight = False
        Me.alarmCombo.Location = New System.Drawing.Point(100, 498)
        Me.alarmCombo.Name = "alarmCombo"
        Me.alarmCombo.Size = New System.Drawing.Size(89, 23)
        Me.alarmCombo.TabIndex = 18
        Me.alarmCombo.Tag = "Set Alarm Time"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(17, 499)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 21)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "Alarm Time:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(198, 492)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(353, 32)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Alarm can Only be set on the same day as the Appointment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and will only work if the B.W." &
    " Main Menu or Toolbar is Running."
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(282, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 21)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Account No:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'actnumText
        '
        Me.actnumText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actnumText.Location = New System.Drawing.Point(358, 223)
        Me.actnumText.Name = "actnumText"
        Me.actnumText.ReadOnly = True
        Me.actnumText.Size = New System.Drawing.Size(79, 21)
        Me.actnumText.TabIndex = 74
        Me.actnumText.Tag = "To Enter the Account Number select from the Contact's list "
        '
        'DatePickerToDo
        '
        Me.DatePickerToDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatePickerToDo.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.DatePickerToDo.Location = New System.Drawing.Point(315, 432)
        Me.DatePickerToDo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DatePickerToDo.Name = "DatePickerToDo"
        Me.DatePickerToDo.Size = New System.Drawing.Size(221, 21)
        Me.DatePickerToDo.TabIndex = 16
        Me.DatePickerToDo.Tag = "Date Job must be done by with dorp down Calendar."
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(11, 417)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(542, 49)
        Me.Button2.TabIndex = 11
        Me.Button2.TabStop = False
        Me.Button2.Tag = ""
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(15, 431)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 21)
        Me.Label9.TabIndex = 81
        Me.Label9.Tag = "Set Option to Prioritize the Appointment in the To Do list to be done."
        Me.Label9.Text = "Todo Priority:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PriBut4)
        Me.Panel2.Controls.Add(Me.PriBut3)
        Me.Panel2.Controls.Add(Me.PriBut2)
        Me.Panel2.Controls.Add(Me.PriBut1)
        Me.Panel2.Location = New System.Drawing.Point(98, 427)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(167, 32)
        Me.Panel2.TabIndex = 15
        Me.Panel2.Tag = "Set Option to Prioritize the Appointment in the To Do list to be done."
        '
        'PriBut4
        '
        Me.PriBut4.AutoSize = True
        Me.PriBut4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriBut4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriBut4.Location = New System.Drawing.Point(119, 7)
        Me.PriBut4.Name = "PriBut4"
        Me.PriBut4.Size = New System.Drawing.Size(33, 19)
        Me.PriBut4.TabIndex = 3
        Me.PriBut4.TabStop = True
        Me.PriBut4.Text = "4"
        Me.PriBut4.UseVisualStyleBackColor = True
        '
        'PriBut3
        '
        Me.PriBut3.AutoSize = True
        Me.PriBut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriBut3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriBut3.Location = New System.Drawing.Point(82, 7)
        Me.PriBut3.Name = "PriBut3"
        Me.PriBut3.Size = New System.Drawing.Size(33, 19)
        Me.PriBut3.TabIndex = 2
        Me.PriBut3.TabStop = True
        Me.PriBut3.Text = "3"
        Me.PriBut3.UseVisualStyleBackColor = True
        '
        'PriBut2
        '
        Me.PriBut2.AutoSize = True
        Me.PriBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriBut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriBut2.Location = New System.Drawing.Point(45, 7)
        Me.PriBut2.Name = "PriBut2"
        Me.PriBut2.Size = New System.Drawing.Size(33, 19)
        Me.PriBut2.TabIndex = 1
        Me.PriBut2.TabStop = True
        Me.PriBut2.Text = "2"
        Me.PriBut2.UseVisualStyleBackColor = True
        '
        'PriBut1
        '
        Me.PriBut1.AutoSize = True
        Me.PriBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriBut1.Location = New System.Drawing.Point(7, 7)
        Me.PriBut1.Name = "PriBut1"
        Me.PriBut1.Size = New System.Drawing.Size(33, 19)
        Me.PriBut1.TabIndex = 0
        Me.PriBut1.TabStop = True
        Me.PriBut1.Text = "1"
        Me.PriBut1.UseVisualStyleBackColor = True
        '
        'DurationText
        '
        Me.DurationText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationText.FormattingEnabled = True
        Me.DurationText.Items.AddRange(New Object() {"10", "15", "30", "45", "1hr", "1.5", "2hr", "2.5", "3hr", "3.5", "4hr", "4.5", "5hr", "5.5", "6hr", "6.5", "7hr", "7.5", "8hr", "8.5", "9hr", "9.5", "10hr", "10.5", "11hr", "11.5", "12hr"})
        Me.DurationText.Location = New System.Drawing.Point(310, 79)
        Me.DurationText.Name = "DurationText"
        Me.DurationText.Size = New System.Drawing.Size(55, 23)
        Me.DurationText.TabIndex = 2
        Me.DurationText.Tag = "Set the Length of the Appointment. "
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.HLopt4)
        Me.Panel3.Controls.Add(Me.HLopt3)
        Me.Panel3.Controls.Add(Me.HLopt2)
        Me.Panel3.Controls.Add(Me.HLopt1)
        Me.Panel3.Location = New System.Drawing.Point(276, 337)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(160, 35)
        Me.Panel3.TabIndex = 83
        Me.Panel3.Tag = "Set Option to Highlight Appointment with color."
        '
        'HLopt4
        '
        Me.HLopt4.AutoSize = True
        Me.HLopt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HLopt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HLopt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HLopt4.Location = New System.Drawing.Point(120, 8)
        Me.HLopt4.Name = "HLopt4"
        Me.HLopt4.Size = New System.Drawing.Size(33, 19)
        Me.HLopt4.TabIndex = 3
        Me.HLopt4.TabStop = True
        Me.HLopt4.Text = "4"
        Me.HLopt4.UseVisualStyleBackColor = False
        '
        'HLopt3
        '
        Me.HLopt3.AutoSize = True
        Me.HLopt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HLopt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HLopt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HLopt3.Location = New System.Drawing.Point(83, 8)
        Me.HLopt3.Name = "HLopt3"
        Me.HLopt3.Size = New System.Drawing.Size(33, 19)
        Me.HLopt3.TabIndex = 2
        Me.HLopt3.TabStop = True
        Me.HLopt3.Text = "3"
        Me.HLopt3.UseVisualStyleBackColor = False
        '
        'HLopt2
        '
        Me.HLopt2.AutoSize = True
        Me.HLopt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HLopt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HLopt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HLopt2.Location = New System.Drawing.Point(46, 8)
        Me.HLopt2.Name = "HLopt2"
        Me.HLopt2.Size = New System.Drawing.Size(33, 19)
        Me.HLopt2.TabIndex = 1
        Me.HLopt2.TabStop = True
        Me.HLopt2.Text = "2"
        Me.HLopt2.UseVisualStyleBackColor = False
        '
        'HLopt1
        '
        Me.HLopt1.AutoSize = True
        Me.HLopt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HLopt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HLopt1.Location = New System.Drawing.Point(8, 8)
        Me.HLopt1.Name = "HLopt1"
        Me.HLopt1.Size = New System.Drawing.Size(33, 19)
        Me.HLopt1.TabIndex = 0
        Me.HLopt1.TabStop = True
        Me.HLopt1.Text = "1"
        Me.HLopt1.UseVisualStyleBackColor = True
        '
        'custrecbut
        '
        Me.custrecbut.BackColor = System.Drawing.Color.Transparent
        Me.custrecbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custrecbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.custrecbut.FlatAppearance.BorderSize = 0
        Me.custrecbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.custrecbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.custrecbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custrecbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custrecbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custrecbut.Image = CType(resources.GetObject("custrecbut.Image"), System.Drawing.Image)
        Me.custrecbut.Location = New System.Drawing.Point(459, 207)
        Me.custrecbut.Name = "custrecbut"
        Me.custrecbut.Size = New System.Drawing.Size(95, 60)
        Me.custrecbut.TabIndex = 20
        Me.custrecbut.Tag = "Click to Show the Client Account Details."
        Me.custrecbut.Text = "&Client Details"
        Me.custrecbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.custrecbut.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(459, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(95, 68)
        Me.Panel1.TabIndex = 78
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.HelpLabel)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 544)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(566, 39)
        Me.botPanel.TabIndex = 59
        '
        'HelpLabel
        '
        Me.HelpLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpLabel.BackColor = System.Drawing.Color.Transparent
        Me.HelpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.Indigo
        Me.HelpLabel.Location = New System.Drawing.Point(15, 12)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(536, 18)
        Me.HelpLabel.TabIndex = 0
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.Gray
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(566, 42)
        Me.topPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(466, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(87, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click for Help Files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(59, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit and not save changes."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(31, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to Minimize  Window."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(471, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustBut
        '
        Me.CustBut.BackColor = System.Drawing.Color.Transparent
        Me.CustBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.CustBut.FlatAppearance.BorderSize = 0
        Me.CustBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.CustBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.CustBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustBut.Image = CType(resources.GetObject("CustBut.Image"), System.Drawing.Image)
        Me.CustBut.Location = New System.Drawing.Point(459, 131)
        Me.CustBut.Name = "CustBut"
        Me.CustBut.Size = New System.Drawing.Size(95, 66)
        Me.CustBut.TabIndex = 21
        Me.CustBut.Tag = "click to Select Contact's Name and Details From the Contacts List"
        Me.CustBut.Text = "&Select Name From List"
        Me.CustBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CustBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CustBut.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.Transparent
        Me.OkButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkButton.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.OkButton.FlatAppearance.BorderSize = 0
        Me.OkButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.OkButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OkButton.Image = CType(resources.GetObject("OkButton.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(459, 347)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(95, 60)
        Me.OkButton.TabIndex = 19
        Me.OkButton.Tag = "Click this button to save the record."
        Me.OkButton.Text = "&Ok Save"
        Me.OkButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(558, 55)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(95, 68)
        Me.exitbut.TabIndex = 22
        Me.exitbut.Tag = "Click to exit the dialog box and not save changes. "
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        Me.exitbut.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(192, 342)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 21)
        Me.Label10.TabIndex = 82
        Me.Label10.Tag = "Set Option to Highlight Appointment with color."
        Me.Label10.Text = "Highlight Text"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MapBut2
        '
        Me.MapBut2.BackColor = System.Drawing.Color.Transparent
        Me.MapBut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MapBut2.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.MapBut2.FlatAppearance.BorderSize = 0
        Me.MapBut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.MapBut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.MapBut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MapBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MapBut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MapBut2.Image = CType(resources.GetObject("MapBut2.Image"), System.Drawing.Image)
        Me.MapBut2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MapBut2.Location = New System.Drawing.Point(459, 277)
        Me.MapBut2.Margin = New System.Windows.Forms.Padding(0)
        Me.MapBut2.Name = "MapBut2"
        Me.MapBut2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.MapBut2.Size = New System.Drawing.Size(95, 60)
        Me.MapBut2.TabIndex = 121
        Me.MapBut2.Tag = "Click to show street map"
        Me.MapBut2.Text = "Maps"
        Me.MapBut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MapBut2.UseVisualStyleBackColor = False
        '
        'addForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(566, 583)
        Me.ControlBox = False
        Me.Controls.Add(Me.MapBut2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.DurationText)
        Me.Controls.Add(Me.custrecbut)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DatePickerToDo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.actnumText)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.alarmCombo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.alarmCK)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.firstText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MobText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DatePicker)
        Me.Controls.Add(Me.botPanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.AddressText)
        Me.Controls.Add(Me.CityText)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PCText)
        Me.Controls.Add(Me.PhoneText)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TimeBox)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DescriptionText)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ContactText)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ToDoBox)
        Me.Controls.Add(Me.CustBut)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.exitbut)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "addForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Edit Appointment Details"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.botPanel.ResumeLayout(False)
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimeBox As ComboBox
    Friend WithEvents ContactText As TextBox
    Friend WithEvents NameText As TextBox
    Friend WithEvents DescriptionText As TextBox
    Friend WithEvents ToDoBox As CheckBox
    Friend WithEvents AddressText As TextBox
    Friend WithEvents CityText As TextBox
    Friend WithEvents PCText As TextBox
    Friend WithEvents PhoneText As TextBox
    Friend WithEvents exitbut As Button
    Friend WithEvents OkButton As Button
    Friend WithEvents CustBut As Button
    Friend WithEvents topPanel As Panel
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents helpBut As Button
    Friend WithEvents texitbut As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents topLabel As Label
    Friend WithEvents botPanel As Panel
    Friend WithEvents HelpLabel As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents DatePicker As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents MobText As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents firstText As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents alarmCK As CheckBox
    Friend WithEvents alarmCombo As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents actnumText As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DatePickerToDo As DateTimePicker
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PriBut4 As RadioButton
    Friend WithEvents PriBut3 As RadioButton
    Friend WithEvents PriBut2 As RadioButton
    Friend WithEvents PriBut1 As RadioButton
    Friend WithEvents custrecbut As Button
    Friend WithEvents DurationText As ComboBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents HLopt4 As RadioButton
    Friend WithEvents HLopt3 As RadioButton
    Friend WithEvents HLopt2 As RadioButton
    Friend WithEvents HLopt1 As RadioButton
    Friend WithEvents Label10 As Label
    Friend WithEvents MapBut2 As Button
End Class
