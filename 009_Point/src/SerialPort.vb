' Device stand-in: the docket printer, cash drawer, pole display and modem ports (COM1, LPT1, ...).
' It has no Namespace statement, so a program that links this file finds it before the imported
' System.IO.Ports.SerialPort. Each character written goes, as one byte, to the end of a file named
' by the port setting (COM1, LPT1, ...) in the working folder.

Public Class SerialPort
    Public Property PortName As String = "COM1"
    Public Property BaudRate As Integer = 9600
    Public Property WriteTimeout As Integer
    Public Property Handshake As System.IO.Ports.Handshake
    Public Property NewLine As String = vbLf
    Public Property DiscardNull As Boolean
    ''' <summary>The LPT name used by lptPort1; PortName where it is blank.</summary>
    Public Property Port As String
    Private stream As System.IO.FileStream

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
    End Sub

    Public Sub New(ByVal portName As String, ByVal baudRate As Integer, ByVal parity As System.IO.Ports.Parity, ByVal dataBits As Integer, ByVal stopBits As System.IO.Ports.StopBits)
        Me.PortName = portName
        Me.BaudRate = baudRate
    End Sub

    Public Sub Open()
        If stream IsNot Nothing Then Throw New InvalidOperationException("The port is already open.")
        Dim name As String = Trim(If(String.IsNullOrEmpty(Port), PortName, Port))
        stream = New System.IO.FileStream(name, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.Read)
    End Sub

    Public Sub Write(ByVal text As String)
        If stream Is Nothing Then Throw New InvalidOperationException("The port is not open.")
        For Each ch As Char In text
            stream.WriteByte(CByte(Asc(ch) And 255))
        Next
        stream.Flush()
    End Sub

    Public Sub WriteLine(ByVal text As String)
        Write(text & NewLine)
    End Sub

    Public Sub Close()
        If stream IsNot Nothing Then stream.Close()
        stream = Nothing
    End Sub
End Class

Public Module PortModule
    ''' <summary>The docket printer / drawer on an LPT port or V-PORT; Port is set from the setup.</summary>
    Public lptPort1 As New SerialPort()

    Public Sub Portclose()
        lptPort1.Close()
    End Sub
End Module
