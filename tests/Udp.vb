Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Station_Routing_Tester

' Listeners on this machine, and the window made and shown as the program makes it.
Friend Module Udp
    ' The shapes of the records: the header, then the dates as MM/dd hh:mm tt and MM/dd HH:mm:ss.
    Public Const Header As String = "^\^\^<U>000001<S>123456\$"
    Public Const ShortDate As String = "\d\d/\d\d \d\d:\d\d [AP]M"
    Public Const LongDate As String = "\d\d/\d\d \d\d:\d\d:\d\d"

    Public Function Listen(ByVal address As String, Optional ByVal port As Integer = 0) As UdpClient
        Dim listener As New UdpClient(New IPEndPoint(IPAddress.Parse(address), port))
        listener.Client.ReceiveTimeout = 10000
        Return listener
    End Function

    Public Function PortOf(ByVal listener As UdpClient) As Integer
        Return CType(listener.Client.LocalEndPoint, IPEndPoint).Port
    End Function

    Public Function NextBytes(ByVal listener As UdpClient) As Byte()
        Dim sender As IPEndPoint = Nothing
        Return listener.Receive(sender)
    End Function

    Public Function NextText(ByVal listener As UdpClient) As String
        Return Encoding.ASCII.GetString(NextBytes(listener))
    End Function

    Public Function ShownForm(ByVal port As Integer) As frmMain
        Dim frm As New frmMain()
        frm.Show()
        frm.tbBoxPort.Text = port.ToString()
        Return frm
    End Function
End Module
