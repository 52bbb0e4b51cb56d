Imports System.Threading.Thread
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Drawing.Printing
Imports mainmenu.My.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Places c under parent with its name, text, bounds and help text (Tag, which the handlers show).
    ''' </summary>
    Private Sub place(ByVal c As Control, ByVal name As String, ByVal parent As Control, ByVal txt As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, Optional ByVal tip As String = Nothing)
        c.Name = name
        c.Text = txt
        ' If(tip, txt) replaces only Nothing, so a call without a tip, such as the one for
        ' Label20, gets the Tag "Company" from its text.
        c.Tag = If(tip, txt)
        ' The bounds are relative to the parent's client area, so x and y place c inside that
        ' parent, not on the form.
        c.SetBounds(x, y, w, h)
        parent.Controls.Add(c)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mainTimer.Interval = 30000
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.KeyPreview = True
        Me.Padding = New Padding(3)
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.Text = "Main Menu"

        Me.BackPanel = New Panel() : place(BackPanel, "BackPanel", Me, "", 0, 40, 800, 496, "")
        Me.BackPanel.Dock = DockStyle.Fill
        Me.BackPanel.BackColor = System.Drawing.Color.White
        Me.TopPanel = New Panel() : place(TopPanel, "TopPanel", Me, "", 0, 0, 800, 40, "Drag here to move the menu")
        Me.TopPanel.Dock = DockStyle.Top
        Me.TopPanel.BackColor = System.Drawing.Color.SteelBlue
        Me.HelpBox = New Label() : place(HelpBox, "HelpBox", Me, "", 0, 536, 800, 24, "Help for the item under the mouse")
        Me.HelpBox.Dock = DockStyle.Bottom
        Me.HelpBox.BackColor = System.Drawing.Color.LightYellow

        ' Title bar: drag area, tabs, date and the help/minimise/exit buttons.
        Me.Panel2 = New Panel() : place(Panel2, "Panel2", TopPanel, "", 0, 0, 115, 40, "Drag to move; double-click for remote support")
        Me.Label7 = New Label() : place(Label7, "Label7", Panel2, "Main Menu", 5, 10, 105, 20, "Drag to move the menu")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.MainBut = New Button() : place(MainBut, "MainBut", TopPanel, "Main", 120, 3, 90, 37, "Company, user and display options")
        Me.ProgramBut = New Button() : place(ProgramBut, "ProgramBut", TopPanel, "Programs", 212, 3, 90, 37, "Start the programs of the suite")
        Me.WebBut = New Button() : place(WebBut, "WebBut", TopPanel, "Web && Mail", 304, 3, 90, 37, "Web pages, mail and memos")
        Me.UtilityBut = New Button() : place(UtilityBut, "UtilityBut", TopPanel, "Utilities", 396, 3, 90, 37, "Backup, unlock, designer and purchase")
        Me.whtBut = New Button() : place(whtBut, "whtBut", TopPanel, "", 488, 3, 20, 37, "")
        Me.dateLabel = New Label() : place(dateLabel, "dateLabel", TopPanel, "", 512, 10, 170, 20, "Today's date")
        Me.dateLabel.ForeColor = System.Drawing.Color.White
        Me.topbutpanel = New Panel() : place(topbutpanel, "topbutpanel", TopPanel, "", 690, 0, 110, 40, "")
        Me.topbutpanel.Dock = DockStyle.Right
        Me.HelpBut = New Button() : place(HelpBut, "HelpBut", topbutpanel, "?", 2, 5, 34, 30, "Help (F1)")
        Me.Tminbut = New Button() : place(Tminbut, "Tminbut", topbutpanel, "_", 38, 5, 34, 30, "Change to the toolbar")
        Me.texitbut = New Button() : place(texitbut, "texitbut", topbutpanel, "X", 74, 5, 34, 30, "Exit the menu")

        ' The letterhead.
        Me.Panel1 = New Panel() : place(Panel1, "Panel1", BackPanel, "", 5, 300, 410, 140, "Click to reload the letterhead")
        Me.BizPic = New PictureBox() : place(BizPic, "BizPic", Panel1, "", 5, 5, 400, 100, "Your letterhead")
        Me.BizPic.SizeMode = PictureBoxSizeMode.Zoom
        Me.PictureBox1 = New PictureBox() : place(PictureBox1, "PictureBox1", Panel1, "", 5, 110, 400, 25, "")
        Me.Panel3 = New Panel() : place(Panel3, "Panel3", BackPanel, "", 420, 300, 375, 140, "")
        Me.NameLabel = New Label() : place(NameLabel, "NameLabel", Panel3, "", 0, 0, 375, 22, "Business name")
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.AddressLabel = New Label() : place(AddressLabel, "AddressLabel", Panel3, "", 0, 24, 375, 18, "Address")
        Me.CityPostLabel = New Label() : place(CityPostLabel, "CityPostLabel", Panel3, "", 0, 42, 375, 18, "City and postcode")
        Me.PhoneLabel = New Label() : place(PhoneLabel, "PhoneLabel", Panel3, "", 0, 60, 375, 18, "Phone")
        Me.ABNLabel = New Label() : place(ABNLabel, "ABNLabel", Panel3, "", 0, 78, 375, 18, "ABN")
        Me.EmailLabel = New Label() : place(EmailLabel, "EmailLabel", Panel3, "", 0, 96, 375, 18, "Email")
        Me.Spare1Label = New Label() : place(Spare1Label, "Spare1Label", Panel3, "", 0, 114, 185, 18, "")
        Me.Spare2Label = New Label() : place(Spare2Label, "Spare2Label", Panel3, "", 190, 114, 185, 18, "")
        Me.VersionLabel = New Label() : place(VersionLabel, "VersionLabel", BackPanel, "", 5, 450, 480, 18, "")
        Me.verLabel = New Label() : place(verLabel, "verLabel", BackPanel, "", 490, 450, 150, 18, "Version and licence days left")
        Me.pathlabel = New Label() : place(pathlabel, "pathlabel", BackPanel, "", 5, 470, 480, 18, "Company data folder")
        Me.helptag = New Label() : place(helptag, "helptag", BackPanel, "Move the mouse over an item for help", 490, 470, 150, 18, "")
        Me.Panel10 = New Panel() : place(Panel10, "Panel10", BackPanel, "", 420, 441, 375, 4, "")
        Me.Panel10.BackColor = System.Drawing.Color.LightYellow
        Me.Panel10.Visible = False
        Me.PurchaseButPanel = New Panel() : place(PurchaseButPanel, "PurchaseButPanel", BackPanel, "", 650, 448, 145, 42, "")
        Me.PurchaseBut2 = New Button() : place(PurchaseBut2, "PurchaseBut2", PurchaseButPanel, "Purchase", 0, 0, 145, 42, "Order software and support")

        ' The four tab panels and the letterhead swap panel share one place under the tabs, over
        ' BackPanel (not inside it, so that entering a panel is not entering the background).
        Me.MainPanel = New Panel() : place(MainPanel, "MainPanel", Me, "", 8, 43, 784, 295, "")
        Me.MainPanel.BringToFront() : Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.ProgramPanel = New Panel() : place(ProgramPanel, "ProgramPanel", Me, "", 8, 43, 784, 295, "")
        Me.ProgramPanel.BringToFront() : Me.ProgramPanel.BackColor = System.Drawing.Color.White
        Me.WebPanel = New Panel() : place(WebPanel, "WebPanel", Me, "", 8, 43, 784, 295, "")
        Me.WebPanel.BringToFront() : Me.WebPanel.BackColor = System.Drawing.Color.White
        Me.UtilityPanel = New Panel() : place(UtilityPanel, "UtilityPanel", Me, "", 8, 43, 784, 295, "")
        Me.UtilityPanel.BringToFront() : Me.UtilityPanel.BackColor = System.Drawing.Color.White
        Me.swapPanel = New Panel() : place(swapPanel, "swapPanel", Me, "", 8, 43, 784, 295, "")
        Me.swapPanel.BringToFront() : Me.swapPanel.BackColor = System.Drawing.Color.White
        Me.ProgramPanel.Visible = False : Me.WebPanel.Visible = False : Me.UtilityPanel.Visible = False : Me.swapPanel.Visible = False

        Me.Panel4 = New Panel() : place(Panel4, "Panel4", MainPanel, "", 0, 0, 390, 290, "")
        Me.Label20 = New Label() : place(Label20, "Label20", Panel4, "Company", 5, 8, 120, 20)
        Me.BuzCombo = New ComboBox() : place(BuzCombo, "BuzCombo", Panel4, "", 130, 5, 250, 24, "Change to another company")
        Me.BuzCombo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.addCompanyBut = New Button() : place(addCompanyBut, "addCompanyBut", Panel4, "Add / Setup Company", 130, 35, 250, 30, "Add or set up a company (company PIN)")
        Me.Label27 = New Label() : place(Label27, "Label27", Panel4, "Computer No.", 5, 78, 120, 20)
        Me.computerBox = New TextBox() : place(computerBox, "computerBox", Panel4, "", 130, 75, 50, 24, "This computer's number")
        Me.computerBox.ReadOnly = True
        Me.compChgBut = New Button() : place(compChgBut, "compChgBut", Panel4, "Change", 190, 73, 90, 28, "Change this computer's number (company PIN)")
        Me.Label26 = New Label() : place(Label26, "Label26", Panel4, "Sales Person", 5, 118, 120, 20)
        Me.salesCombo = New ComboBox() : place(salesCombo, "salesCombo", Panel4, "", 130, 115, 250, 24, "The user of this computer; type to find")
        Me.salesCombo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.UserChangeBut = New Button() : place(UserChangeBut, "UserChangeBut", Panel4, "Change Name / Email", 130, 145, 250, 30, "Rename the selected sales person")
        Me.Label21 = New Label() : place(Label21, "Label21", Panel4, "Company data folder is shown at the bottom.", 5, 190, 380, 20)
        Me.Label22 = New Label() : place(Label22, "Label22", Panel4, "Setups are saved for this computer number.", 5, 212, 380, 20)
        Me.Panel5 = New Panel() : place(Panel5, "Panel5", MainPanel, "", 395, 0, 390, 290, "")
        Me.Label23 = New Label() : place(Label23, "Label23", Panel5, "Display options", 5, 8, 300, 20)
        Me.ToolbarCheck = New CheckBox() : place(ToolbarCheck, "ToolbarCheck", Panel5, "Always start as the toolbar", 5, 32, 380, 22)
        Me.ToolbarChange = New CheckBox() : place(ToolbarChange, "ToolbarChange", Panel5, "Change to the toolbar for Documents", 5, 56, 380, 22)
        Me.Label24 = New Label() : place(Label24, "Label24", Panel5, "Lists", 5, 86, 300, 20)
        Me.maxheightCk = New CheckBox() : place(maxheightCk, "maxheightCk", Panel5, "Lists at full height", 5, 108, 380, 22)
        Me.maxallCk = New CheckBox() : place(maxallCk, "maxallCk", Panel5, "Maximise all list windows", 5, 132, 380, 22)
        Me.Label25 = New Label() : place(Label25, "Label25", Panel5, "Buttons", 5, 162, 300, 20)
        Me.scrollbutCk = New CheckBox() : place(scrollbutCk, "scrollbutCk", Panel5, "Show scroll buttons", 5, 184, 380, 22)
        Me.autohideoffCk = New CheckBox() : place(autohideoffCk, "autohideoffCk", Panel5, "Turn auto-hide off", 5, 208, 380, 22)
        Me.Label28 = New Label() : place(Label28, "Label28", Panel5, "", 5, 236, 120, 18)
        Me.Label29 = New Label() : place(Label29, "Label29", Panel5, "", 130, 236, 120, 18)
        Me.Label30 = New Label() : place(Label30, "Label30", Panel5, "", 255, 236, 120, 18)

        Me.Label1 = New Label() : place(Label1, "Label1", ProgramPanel, "Programs", 5, 5, 300, 20)
        Me.LedgerBut = New Button() : place(LedgerBut, "LedgerBut", ProgramPanel, "Ledger", 5, 30, 190, 45, "Cash book and ledger")
        Me.Creditors = New Button() : place(Creditors, "Creditors", ProgramPanel, "Creditors", 200, 30, 190, 45, "Bills to pay")
        Me.DiaryBut = New Button() : place(DiaryBut, "DiaryBut", ProgramPanel, "Diary", 395, 30, 190, 45, "Appointments and alarms")
        Me.PhoneBut = New Button() : place(PhoneBut, "PhoneBut", ProgramPanel, "Phone Book", 590, 30, 190, 45, "Customers and contacts")
        Me.InvoiceBut = New Button() : place(InvoiceBut, "InvoiceBut", ProgramPanel, "Invoices", 5, 80, 190, 45, "Invoices")
        Me.StockBut = New Button() : place(StockBut, "StockBut", ProgramPanel, "Stock / Price Book", 200, 80, 190, 45, "Stock and prices")
        Me.OrdersBut = New Button() : place(OrdersBut, "OrdersBut", ProgramPanel, "Orders", 395, 80, 190, 45, "Orders")
        Me.POSaleBut = New Button() : place(POSaleBut, "POSaleBut", ProgramPanel, "Point of Sale", 590, 80, 190, 45, "The till")
        Me.wagesBut = New Button() : place(wagesBut, "wagesBut", ProgramPanel, "Wages", 5, 130, 190, 45, "Wages")
        Me.DocumentsBut = New Button() : place(DocumentsBut, "DocumentsBut", ProgramPanel, "Documents", 200, 130, 190, 45, "The company's documents")
        Me.CalulatorBut = New Button() : place(CalulatorBut, "CalulatorBut", ProgramPanel, "Calculator", 395, 130, 190, 45, "Calculator")
        Me.Panel6 = New Panel() : place(Panel6, "Panel6", ProgramPanel, "", 5, 185, 775, 2, "")
        Me.Panel6.BackColor = System.Drawing.Color.SteelBlue

        Me.Label2 = New Label() : place(Label2, "Label2", WebPanel, "Web", 5, 5, 300, 20)
        Me.BWHomeBut = New Button() : place(BWHomeBut, "BWHomeBut", WebPanel, "Home Page", 5, 30, 190, 45, "Our home page")
        Me.BWNewsBut = New Button() : place(BWNewsBut, "BWNewsBut", WebPanel, "News", 200, 30, 190, 45, "News")
        Me.GoogleBut = New Button() : place(GoogleBut, "GoogleBut", WebPanel, "Google", 395, 30, 190, 45, "Search the web")
        Me.UpdatesBut = New Button() : place(UpdatesBut, "UpdatesBut", WebPanel, "Updates", 590, 30, 190, 45, "Get the latest version")
        Me.Label3 = New Label() : place(Label3, "Label3", WebPanel, "Mail", 5, 85, 300, 20)
        Me.SendPanel = New Panel() : place(SendPanel, "SendPanel", WebPanel, "", 0, 105, 790, 55, "")
        Me.EmailBWBut = New Button() : place(EmailBWBut, "EmailBWBut", SendPanel, "Email Software Supplier", 5, 5, 190, 45, "Email the software supplier")
        Me.emailbut = New Button() : place(emailbut, "emailbut", SendPanel, "Email Anyone", 200, 5, 190, 45, "Email anyone")
        Me.mailMemoBut = New Button() : place(mailMemoBut, "mailMemoBut", SendPanel, "Memo Mail", 395, 5, 190, 45, "Memos to staff")
        Me.ooffBut = New Button() : place(ooffBut, "ooffBut", SendPanel, "Office Suite", 590, 5, 190, 45, "Open the office suite")
        Me.Label4 = New Label() : place(Label4, "Label4", WebPanel, "Support", 5, 170, 300, 20)
        Me.LoginBut = New Button() : place(LoginBut, "LoginBut", WebPanel, "Remote Support", 5, 195, 190, 45, "Let the supplier log in to help")

        Me.Label5 = New Label() : place(Label5, "Label5", UtilityPanel, "Utilities", 5, 5, 300, 20)
        Me.Panel7 = New Panel() : place(Panel7, "Panel7", UtilityPanel, "", 0, 25, 790, 160, "")
        Me.Backup = New Button() : place(Backup, "Backup", Panel7, "Backup / Restore", 5, 5, 190, 45, "Back up and restore company data")
        Me.UnlockBut = New Button() : place(UnlockBut, "UnlockBut", Panel7, "Unlock / Licence", 200, 5, 190, 45, "Licence days and unlock")
        Me.DesignerBut = New Button() : place(DesignerBut, "DesignerBut", Panel7, "Letterhead Designer", 395, 5, 190, 45, "Design the letterhead")
        Me.swapBut = New Button() : place(swapBut, "swapBut", Panel7, "Swap Letterhead", 590, 5, 190, 45, "Choose one of four letterheads")
        Me.PurchaseBut = New Button() : place(PurchaseBut, "PurchaseBut", Panel7, "Purchase", 5, 55, 190, 45, "Order software and support")
        Me.LoadOldVersionDataBut = New Button() : place(LoadOldVersionDataBut, "LoadOldVersionDataBut", Panel7, "Load Old Version Data", 200, 55, 190, 45, "Import data of an older version")
        Me.UninstallBut = New Button() : place(UninstallBut, "UninstallBut", Panel7, "Uninstall", 395, 55, 190, 45, "How to uninstall")
        Me.Label12 = New Label() : place(Label12, "Label12", UtilityPanel, "", 5, 190, 190, 18)
        Me.Label13 = New Label() : place(Label13, "Label13", UtilityPanel, "", 200, 190, 190, 18)
        Me.Label14 = New Label() : place(Label14, "Label14", UtilityPanel, "", 395, 190, 190, 18)
        Me.Label15 = New Label() : place(Label15, "Label15", UtilityPanel, "", 590, 190, 190, 18)
        Me.Label16 = New Label() : place(Label16, "Label16", UtilityPanel, "", 5, 210, 190, 18)
        Me.Label17 = New Label() : place(Label17, "Label17", UtilityPanel, "", 200, 210, 190, 18)
        Me.Label18 = New Label() : place(Label18, "Label18", UtilityPanel, "", 395, 210, 190, 18)
        Me.Label19 = New Label() : place(Label19, "Label19", UtilityPanel, "", 590, 210, 190, 18)

        Me.Label6 = New Label() : place(Label6, "Label6", swapPanel, "Choose a letterhead", 5, 5, 300, 20)
        Me.Panel8 = New Panel() : place(Panel8, "Panel8", swapPanel, "", 0, 25, 200, 265, "")
        Me.swapBut1 = New Button() : place(swapBut1, "swapBut1", Panel8, "1-", 5, 0, 190, 40, "Use letterhead 1")
        Me.swapBut2 = New Button() : place(swapBut2, "swapBut2", Panel8, "2-", 5, 45, 190, 40, "Use letterhead 2")
        Me.swapBut3 = New Button() : place(swapBut3, "swapBut3", Panel8, "3-", 5, 90, 190, 40, "Use letterhead 3")
        Me.swapBut4 = New Button() : place(swapBut4, "swapBut4", Panel8, "4-", 5, 135, 190, 40, "Use letterhead 4")
        Me.abortBut = New Button() : place(abortBut, "abortBut", Panel8, "Back", 5, 180, 90, 40, "Keep the letterhead")
        Me.dessignbut2 = New Button() : place(dessignbut2, "dessignbut2", Panel8, "Designer", 100, 180, 95, 40, "Open the letterhead designer")
        Me.swapBut2.Enabled = False : Me.swapBut3.Enabled = False : Me.swapBut4.Enabled = False
        Me.Panel9 = New Panel() : place(Panel9, "Panel9", swapPanel, "", 205, 25, 580, 265, "")
        Me.swapPictBox = New PictureBox() : place(swapPictBox, "swapPictBox", Panel9, "", 0, 0, 580, 200, "")
        Me.swapPictBox.BackgroundImageLayout = ImageLayout.Zoom

        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
