' Imports XML files from a folder under NetPath and lets the user select, delete or process them.
' On load it reads Util.fil to pick the company path and name, fills one list box from the input
' folder and one from the output folder, and loads the setup, customer, header and part files. It
' also creates this year's sales file when that file is missing. The buttons act on the selection
' in the first list, and each handler refills both lists when it finishes. Processing reads each
' file's text into textstr first, then hands the file name to getxml or getWebXml depending on its
' prefix.
Imports RareFind.DigitalDocumentCreation.OldCode
Imports System.IO
Namespace xmlToInv
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    Dim printCond As Integer
    Dim Ivtot As Decimal
    Dim ivtax As Decimal
    Dim x1 As Integer
    ''' <summary>
    ''' Relative to NetPath and joined straight onto it and a file name, so the trailing slash
    ''' is required.
    ''' </summary>
    Public filefolder As String = "XML-In/"
    ''' <summary>
    ''' Follows the same joining rule as filefolder; this folder feeds the second list box.
    ''' </summary>
    Public filefolder2 As String = "XML/"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub mainform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim bout As String
        Dim direct As System.IO.DirectoryInfo
        Dim FILE2 As System.IO.FileInfo
        bout = "Util.fil"
        ' Util.fil supplies the computer number, which later builds per-computer file names such
        ' as pinSetup plus that number plus .fil.
        loadNoPath(bout, 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)

        ' The company path is chosen only once, while tagCompany is 0. A CompanyNum0 whose Val
        ' falls outside 1 to 10 leaves NetPath and bizName as they were, yet still sets tagCompany
        ' to 1. For example, "3" selects Bpath30 and Bname30.
        If tagCompany = 0 Then
            If Val(Utilfile0.CompanyNum0) = 1 Then
                LoadNetPath((Trim(Utilfile0.Bpath10)))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                LoadNetPath((Trim(Utilfile0.Bpath20)))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                LoadNetPath((Trim(Utilfile0.Bpath30)))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                LoadNetPath((Trim(Utilfile0.Bpath40)))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                LoadNetPath((Trim(Utilfile0.Bpath50)))
                bizName = Trim(Utilfile0.Bname50)
            End If
            If Val(Utilfile0.CompanyNum0) = 6 Then
                LoadNetPath((Trim(Utilfile0.Bpath60)))
                bizName = Trim(Utilfile0.Bname60)
            End If
            If Val(Utilfile0.CompanyNum0) = 7 Then
                LoadNetPath((Trim(Utilfile0.Bpath70)))
                bizName = Trim(Utilfile0.Bname70)
            End If
            If Val(Utilfile0.CompanyNum0) = 8 Then
                LoadNetPath((Trim(Utilfile0.Bpath80)))
                bizName = Trim(Utilfile0.Bname80)
            End If
            If Val(Utilfile0.CompanyNum0) = 9 Then
                LoadNetPath((Trim(Utilfile0.Bpath90)))
                bizName = Trim(Utilfile0.Bname90)
            End If
            If Val(Utilfile0.CompanyNum0) = 10 Then
                LoadNetPath((Trim(Utilfile0.Bpath100)))
                bizName = Trim(Utilfile0.Bname100)
            End If
            tagCompany = 1
        End If
        ' A memo company of 0, or any text that Val reads as 0, is overwritten in Utilfile0 with
        ' the active company number, so memoPath then follows the active company.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim(Utilfile0.Bpath60)
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim(Utilfile0.Bpath70)
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim(Utilfile0.Bpath80)
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim(Utilfile0.Bpath90)
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim(Utilfile0.Bpath100)
        Me.Text = CurDir() + "\ BwViewer - " + bizName + " - " + NetPath + filefolder

        ' From here on, a failing statement is skipped and loading continues, so folder creation
        ' or a setup load can fail without a message.
        On Error Resume Next
        ' The input folder is created when absent so that the list fill and later file paths built
        ' from NetPath + filefolder resolve.
        direct = New System.IO.DirectoryInfo(NetPath + filefolder)
        If direct.Exists = False Then MkDir(NetPath + filefolder)
        direct = Nothing
        Me.Cursor = Cursors.WaitCursor
        fileFillList(fileListBox1, NetPath + filefolder, "*.XML ", 0)
        fileFillList(fileListBx2, NetPath + filefolder2, "*.XML ", 0)
        bout = "pinSetup" + computer + ".fil"
        loadone(bout, 0, 1, 26, pinsetupln)
        'loads defaults
        bout = "AllSetup.fil"
        loadone(bout, 0, 1, 6, SUln)
        ' The date and tax year are set before taxyear is used below to name the sales file.
        loaddate()
        TaxYearSet()
        bout = "invSetup" + computer + ".fil"
        loadone(bout, 0, 1, 7, compsetupln)

        ' The settings read here drive the option boxes, prefix and stock file. OptCk1 to OptCk3
        ' are only ever set to checked, while the print, kill and devdock boxes are set either
        ' way.
        bout = "xmlUtilfil.fil"
        loadone(bout, 0, 1, 33, utln)
        If Val(xmlUtilfil0.Invtyp0) = 1 Then OptCk1.Checked = True
        If Val(xmlUtilfil0.Jobtyp0) = 1 Then OptCk2.Checked = True
        If Val(xmlUtilfil0.Qottyp0) = 1 Then OptCk3.Checked = True
        prefixBox.Text = xmlUtilfil0.xmlPrefix0
        stockfileBox.Text = xmlUtilfil0.xmlstockfile0


        If Val(xmlUtilfil0.printord0) = 1 Then
            pntCk.Checked = True
        Else
            pntCk.Checked = False
        End If
        If Val(xmlUtilfil0.killord0) = 1 Then
            KillCk.Checked = True
        Else
            KillCk.Checked = False
        End If
        If Val(xmlUtilfil0.devdock0) = 1 Then
            devdockCh.Checked = True
        Else
            devdockCh.Checked = False
        End If

        bout = "Anamedata.bw3"
        loadone(bout, H, 0, 0, custln)
        ' The customer file is loaded again through Loadcust when H exceeds custendi and subfind
        ' is 0.
        If H > custendi And subfind = 0 Then Loadcust("Anamedata.bw3", custendi, custln)

        LOADHEAD()

        ' The part file name is the trimmed stock file setting plus ".Pbr".
        LOADpartFile(Trim(xmlUtilfil0.xmlstockfile0) + ".Pbr", partarayENDI, 448)

        'Open salesFile
        FILE2 = New System.IO.FileInfo(NetPath & Trim(xmlUtilfil0.xmlstockfile0) & taxyear & ".Pbs")
        ' The sales file path is NetPath + stock file + taxyear + ".Pbs". With stock file "PARTS",
        ' for instance, the name is "PARTS" followed by taxyear and ".Pbs".
        If FILE2.Exists = False Then
            MsgBox("Starting a new Sales file for this year. This may take a minute or two ", MsgBoxStyle.Information)
            Me.Cursor = Cursors.WaitCursor
            resetsalesFile(Trim(xmlUtilfil0.xmlstockfile0) + ".Pbr", Trim(xmlUtilfil0.xmlstockfile0) + taxyear + ".Pbs", 0, 0, saleLn)
        End If
        FILE2 = Nothing

        Me.Cursor = Cursors.Default
    End Sub
    Sub selectBut_Click(sender As Object, e As EventArgs) Handles selectBut.Click
        Dim K As Integer

        ' K runs from 1 to Count and selects item K - 1, so every item gets selected. An empty
        ' list makes no calls.
        For K = 1 To fileListBox1.Items.Count()
            fileListBox1.SetSelected(K - 1, True)
        Next
    End Sub
    Private Sub delBut_Click(sender As Object, e As EventArgs) Handles DelBut.Click
        Dim BA As String
        ' Both checks guard the loop below, which otherwise would run with nothing selected.
        If fileListBox1.SelectedIndex = -1 Or Trim(fileListBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' DefaultButton2 makes Cancel the default, so pressing Enter does not delete.
        If MsgBox("DANGER Selected Files will be DELETED", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel Then Exit Sub
        fileListBox1.Focus()
        Me.Cursor = Cursors.WaitCursor
        loadnote.Visible = True
        ' The form stays disabled for the whole loop. If a Kill fails, the loop moves on to the
        ' next file and the form is still re-enabled afterwards.
        Me.Enabled = False
        On Error Resume Next
        For Each IX As Integer In fileListBox1.SelectedIndices
            BA = fileListBox1.Items(IX).ToString
            Kill(NetPath + filefolder + BA)
        Next IX
        Me.Enabled = True
        loadnote.Visible = False
        ' Both lists are refilled so they match the folders after deletion, and the refresh labels
        ' are hidden.
        fileFillList(fileListBox1, NetPath + filefolder, "*.XML ", 0)
        fileFillList(fileListBx2, NetPath + filefolder2, "*.XML ", 0)
        fileListBox1.Refresh()
        fileListBx2.Refresh()
        refreshLabel1.Visible = False
        refreshLabel2.Visible = False
        Me.Activate()
        Me.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub makeBut_Click(sender As Object, e As EventArgs) Handles makeBut.Click
        Dim BA As String
        If fileListBox1.SelectedIndex = -1 Or Trim(fileListBox1.Text) = "" Then
            MsgBox("No File was selected", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'find out what kind of xml file is being imported
        'if Po_xxx.xml process as before,else as WebXml
        fileListBox1.Focus()
        Me.Cursor = Cursors.WaitCursor
        loadnote.Visible = True
        Me.Enabled = False
        On Error Resume Next
        For Each IX As Integer In fileListBox1.SelectedIndices
            BA = fileListBox1.Items(IX).ToString
            ' The last four characters are dropped, so "PO_12.XML" gives "PO_12" before BCaseF is
            ' applied.
            xmlName = BCaseF(Mid(BA, 1, Len(BA) - 4))
            textstr = " "
            ' Err is cleared first so that Err.Number reflects only this read. If the read fails,
            ' the file is skipped. textstr is reset beforehand so the previous file's text is not
            ' left in place.
            Err.Clear()
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & filefolder & BA)
            If Err.Number <> 0 Then Continue For
            ' The prefix test uses UCase, so "po_" also goes to getxml. Every other name goes to
            ' getWebXml.
            If UCase(Mid(xmlName, 1, 3)) = "PO_" Then
                getxml(BA)
            Else
                getWebXml(BA)
            End If
        Next IX
        Me.Enabled = True
        loadnote.Visible = False
        ' Both lists are refilled after processing so each shows its folder's current contents.
        fileFillList(fileListBox1, NetPath + filefolder, "*.XML ", 0)
        fileFillList(fileListBx2, NetPath + filefolder2, "*.XML ", 0)
        fileListBox1.Refresh()
        fileListBx2.Refresh()
        refreshLabel1.Visible = False
        refreshLabel2.Visible = False
        Me.Activate()
        Me.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
