Imports System.Threading.Thread
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Drawing.Printing
Imports mainmenu.My.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
