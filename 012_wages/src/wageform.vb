' Declares part of a Windows Forms form as designer-generated code, adding three fields and a
' components container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wageform
    Inherits System.Windows.Forms.Form

    Dim days As String
    Dim keepmarkups As Integer
    Dim formatdol As String
    Private components As System.ComponentModel.IContainer

End Class
