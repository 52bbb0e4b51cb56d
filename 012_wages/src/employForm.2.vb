' Windows form that builds its controls through InitializeComponent and releases its component
' container when disposed.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    Dim formtype As Integer = 0
    Dim ato As Integer = 0
    Dim z As New Drawing.Color
    Dim dt0 As New DateTime
    Dim dt1 As New DateTime
    Dim ts2 As New TimeSpan
    Dim ts3 As New TimeSpan
    Dim changetag1 As Integer = 0
    ''' <summary>
    ''' Visual Basic array bounds are upper indices, so ptm, st and jt hold 5, 10 and 20 strings.
    ''' </summary>
    Dim ptm(4) As String
    Dim st(9) As String
    Dim jt(19) As String
    Dim wt As Integer = 1024
    Dim Ht As Integer = 732

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
