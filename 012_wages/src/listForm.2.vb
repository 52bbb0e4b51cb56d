' Holds integer and string fields with starting values for this form, and on an explicit Dispose
' releases the designer's component container before the base form cleans up.
Imports System.Drawing.Text
Imports RareFind.DigitalDocumentCreation

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項

    Dim rf As Integer = 0
    Dim wt As Integer = 1024
    Dim Ht As Integer = 760
    Dim headerfile As String = ""
    Dim pathSTP As String = ""
    Dim Printtag As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped during finalization or when no designer container exists, so only explicit
        ' disposal touches components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
