Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class utilform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(utilform))
        Me.PrintPanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Printtobut = New System.Windows.Forms.Button
        Me.Exportbut = New System.Windows.Forms.Button
        Me.Printbut = New System.Windows.Forms.Button
        Me.PExitbut = New System.Windows.Forms.Button
        Me.condPrintbut = New System.Windows.Forms.Button
        Me.formatPanel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Htmlbut = New System.Windows.Forms.Button
        Me.Jpegbut = New System.Windows.Forms.Button
        Me.EXCELbut = New System.Windows.Forms.Button
        Me.pdfbut = New System.Windows.Forms.Button
        Me.fExitbut = New System.Windows.Forms.Button
        Me.DocBut = New System.Windows.Forms.Button
        Me.PrintPanel.SuspendLayout()
        Me.formatPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPanel
        '
        Me.PrintPanel.BackColor = System.Drawing.Color.Gray
        Me.PrintPanel.BackgroundImage = My.Resources.Resources.butqg1
        Me.PrintPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintPanel.Controls.Add(Me.Label2)
        Me.PrintPanel.Controls.Add(Me.Printtobut)
        Me.PrintPanel.Controls.Add(Me.Exportbut)
        Me.PrintPanel.Controls.Add(Me.Printbut)
        Me.PrintPanel.Controls.Add(Me.PExitbut)
        Me.PrintPanel.Controls.Add(Me.condPrintbut)
        Me.PrintPanel.Location = New System.Drawing.Point(245, 0)
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.Size = New System.Drawing.Size(244, 223)
        Me.PrintPanel.TabIndex = 12
        Me.PrintPanel.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 33)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Print Menu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Printtobut
        '
        Me.Printtobut.BackColor = System.Drawing.Color.LightGray
        Me.Printtobut.BackgroundImage = CType(resources.GetObject("Printtobut.BackgroundImage"), System.Drawing.Image)
        Me.Printtobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printtobut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printtobut.FlatAppearance.BorderSize = 0
        Me.Printtobut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printtobut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printtobut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printtobut.Location = New System.Drawing.Point(29, 114)
        Me.Printtobut.Name = "Printtobut"
        Me.Printtobut.Size = New System.Drawing.Size(87, 41)
        Me.Printtobut.TabIndex = 2
        Me.Printtobut.Tag = "Click to print to another printer or devise or fax devise"
        Me.Printtobut.Text = "&SETUP PRINTER"
        Me.Printtobut.UseVisualStyleBackColor = False
        '
        'Exportbut
        '
        Me.Exportbut.BackColor = System.Drawing.Color.LightGray
        Me.Exportbut.BackgroundImage = CType(resources.GetObject("Exportbut.BackgroundImage"), System.Drawing.Image)
        Me.Exportbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Exportbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Exportbut.FlatAppearance.BorderSize = 0
        Me.Exportbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Exportbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Exportbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exportbut.Location = New System.Drawing.Point(123, 114)
        Me.Exportbut.Name = "Exportbut"
        Me.Exportbut.Size = New System.Drawing.Size(87, 41)
        Me.Exportbut.TabIndex = 4
        Me.Exportbut.Tag = "Click to export to pdf, html, word, jpeg and excel"
        Me.Exportbut.Text = "&EXPORT"
        Me.Exportbut.UseVisualStyleBackColor = False
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.LightGray
        Me.Printbut.BackgroundImage = CType(resources.GetObject("Printbut.BackgroundImage"), System.Drawing.Image)
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Location = New System.Drawing.Point(29, 67)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(87, 41)
        Me.Printbut.TabIndex = 0
        Me.Printbut.Tag = "Click to print directly to the default printer"
        Me.Printbut.Text = "&PRINT"
        Me.Printbut.UseVisualStyleBackColor = False
        '
        'PExitbut
        '
        Me.PExitbut.BackColor = System.Drawing.Color.LightGray
        Me.PExitbut.BackgroundImage = CType(resources.GetObject("PExitbut.BackgroundImage"), System.Drawing.Image)
        Me.PExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PExitbut.FlatAppearance.BorderSize = 0
        Me.PExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PExitbut.Location = New System.Drawing.Point(30, 161)
        Me.PExitbut.Name = "PExitbut"
        Me.PExitbut.Size = New System.Drawing.Size(87, 41)
        Me.PExitbut.TabIndex = 5
        Me.PExitbut.Tag = "Exit the print job."
        Me.PExitbut.Text = "E&XIT"
        Me.PExitbut.UseVisualStyleBackColor = False
        '
        'condPrintbut
        '
        Me.condPrintbut.BackColor = System.Drawing.Color.LightGray
        Me.condPrintbut.BackgroundImage = CType(resources.GetObject("condPrintbut.BackgroundImage"), System.Drawing.Image)
        Me.condPrintbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.condPrintbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.condPrintbut.FlatAppearance.BorderSize = 0
        Me.condPrintbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.condPrintbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.condPrintbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.condPrintbut.Location = New System.Drawing.Point(124, 67)
        Me.condPrintbut.Name = "condPrintbut"
        Me.condPrintbut.Size = New System.Drawing.Size(87, 41)
        Me.condPrintbut.TabIndex = 1
        Me.condPrintbut.Tag = "Click to print list with one line per transaction"
        Me.condPrintbut.Text = "PRINT &CONDENSED"
        Me.condPrintbut.UseVisualStyleBackColor = False
        Me.condPrintbut.Visible = False
        '
        'formatPanel
        '
        Me.formatPanel.BackColor = System.Drawing.Color.Gray
        Me.formatPanel.BackgroundImage = My.Resources.Resources.butqg1
        Me.formatPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.formatPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.formatPanel.Controls.Add(Me.Label1)
        Me.formatPanel.Controls.Add(Me.Htmlbut)
        Me.formatPanel.Controls.Add(Me.Jpegbut)
        Me.formatPanel.Controls.Add(Me.EXCELbut)
        Me.formatPanel.Controls.Add(Me.pdfbut)
        Me.formatPanel.Controls.Add(Me.fExitbut)
        Me.formatPanel.Controls.Add(Me.DocBut)
        Me.formatPanel.Location = New System.Drawing.Point(0, 0)
        Me.formatPanel.Name = "formatPanel"
        Me.formatPanel.Size = New System.Drawing.Size(239, 223)
        Me.formatPanel.TabIndex = 11
        Me.formatPanel.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 33)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Select Format"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Htmlbut
        '
        Me.Htmlbut.BackColor = System.Drawing.Color.LightGray
        Me.Htmlbut.BackgroundImage = CType(resources.GetObject("Htmlbut.BackgroundImage"), System.Drawing.Image)
        Me.Htmlbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Htmlbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Htmlbut.FlatAppearance.BorderSize = 0
        Me.Htmlbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Htmlbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Htmlbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Htmlbut.Location = New System.Drawing.Point(124, 67)
        Me.Htmlbut.Name = "Htmlbut"
        Me.Htmlbut.Size = New System.Drawing.Size(87, 41)
        Me.Htmlbut.TabIndex = 1
        Me.Htmlbut.Tag = "Click to print to a html file "
        Me.Htmlbut.Text = "&HTML"
        Me.Htmlbut.UseVisualStyleBackColor = False
        '
        'Jpegbut
        '
        Me.Jpegbut.BackColor = System.Drawing.Color.LightGray
        Me.Jpegbut.BackgroundImage = CType(resources.GetObject("Jpegbut.BackgroundImage"), System.Drawing.Image)
        Me.Jpegbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Jpegbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Jpegbut.FlatAppearance.BorderSize = 0
        Me.Jpegbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Jpegbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Jpegbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Jpegbut.Location = New System.Drawing.Point(124, 114)
        Me.Jpegbut.Name = "Jpegbut"
        Me.Jpegbut.Size = New System.Drawing.Size(87, 41)
        Me.Jpegbut.TabIndex = 3
        Me.Jpegbut.Tag = "Click to export document to a jpeg picture"
        Me.Jpegbut.Text = "&JPEG"
        Me.Jpegbut.UseVisualStyleBackColor = False
        '
        'EXCELbut
        '
        Me.EXCELbut.BackColor = System.Drawing.Color.LightGray
        Me.EXCELbut.BackgroundImage = CType(resources.GetObject("EXCELbut.BackgroundImage"), System.Drawing.Image)
        Me.EXCELbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EXCELbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EXCELbut.FlatAppearance.BorderSize = 0
        Me.EXCELbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EXCELbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EXCELbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCELbut.Location = New System.Drawing.Point(124, 161)
        Me.EXCELbut.Name = "EXCELbut"
        Me.EXCELbut.Size = New System.Drawing.Size(87, 41)
        Me.EXCELbut.TabIndex = 4
        Me.EXCELbut.Tag = "Click to export to excel note results are unpredictable depending on what is expo" & _
            "rted."
        Me.EXCELbut.Text = "&EXCEL"
        Me.EXCELbut.UseVisualStyleBackColor = False
        '
        'pdfbut
        '
        Me.pdfbut.BackColor = System.Drawing.Color.LightGray
        Me.pdfbut.BackgroundImage = CType(resources.GetObject("pdfbut.BackgroundImage"), System.Drawing.Image)
        Me.pdfbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pdfbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.pdfbut.FlatAppearance.BorderSize = 0
        Me.pdfbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.pdfbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.pdfbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pdfbut.Location = New System.Drawing.Point(29, 67)
        Me.pdfbut.Name = "pdfbut"
        Me.pdfbut.Size = New System.Drawing.Size(87, 41)
        Me.pdfbut.TabIndex = 0
        Me.pdfbut.Tag = "Click to export to a pdf file.  Note you must have a third party viewer installed" & _
            " eg adobe acrobat reader."
        Me.pdfbut.Text = "&PDF ADOBE"
        Me.pdfbut.UseVisualStyleBackColor = False
        '
        'fExitbut
        '
        Me.fExitbut.BackColor = System.Drawing.Color.LightGray
        Me.fExitbut.BackgroundImage = CType(resources.GetObject("fExitbut.BackgroundImage"), System.Drawing.Image)
        Me.fExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.fExitbut.FlatAppearance.BorderSize = 0
        Me.fExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.fExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.fExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fExitbut.Location = New System.Drawing.Point(29, 161)
        Me.fExitbut.Name = "fExitbut"
        Me.fExitbut.Size = New System.Drawing.Size(87, 41)
        Me.fExitbut.TabIndex = 5
        Me.fExitbut.Tag = "Exit the export job."
        Me.fExitbut.Text = "E&XIT"
        Me.fExitbut.UseVisualStyleBackColor = False
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.LightGray
        Me.DocBut.BackgroundImage = CType(resources.GetObject("DocBut.BackgroundImage"), System.Drawing.Image)
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Location = New System.Drawing.Point(29, 114)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(87, 41)
        Me.DocBut.TabIndex = 2
        Me.DocBut.Tag = "Click to export to microsoft word note you must have microsoft word for this to w" & _
            "ork."
        Me.DocBut.Text = "&WORD"
        Me.DocBut.UseVisualStyleBackColor = False
        '
        'utilform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.ClientSize = New System.Drawing.Size(244, 223)
        Me.Controls.Add(Me.PrintPanel)
        Me.Controls.Add(Me.formatPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "utilform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TransparencyKey = System.Drawing.Color.PeachPuff
        Me.PrintPanel.ResumeLayout(False)
        Me.formatPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents formatPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Htmlbut As System.Windows.Forms.Button
    Friend WithEvents Jpegbut As System.Windows.Forms.Button
    Friend WithEvents EXCELbut As System.Windows.Forms.Button
    Friend WithEvents pdfbut As System.Windows.Forms.Button
    Friend WithEvents fExitbut As System.Windows.Forms.Button
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents PrintPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Printtobut As System.Windows.Forms.Button
    Friend WithEvents Exportbut As System.Windows.Forms.Button
    Friend WithEvents Printbut As System.Windows.Forms.Button
    Friend WithEvents PExitbut As System.Windows.Forms.Button
    Friend WithEvents condPrintbut As System.Windows.Forms.Button
End Class
End Namespace
