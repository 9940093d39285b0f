Imports Station_Routing_Tester
Imports Xunit

Public Class RawByteTests
    <Fact>
    Public Sub MessagesAreFollowedByTheirRawBytes()
        ' The form is never shown. The address and port are written straight into boxIP and
        ' boxPort, and udpConnect must run before any send.
        Using listener = Listen("127.0.0.1"), frm As New frmMain()
            frm.boxIP = "127.0.0.1"
            frm.boxPort = PortOf(listener).ToString()
            frm.udpConnect()
            frm.udpSendMessageWByte("AB", 200)
            ' The text goes out as its ASCII bytes, followed by the raw byte unchanged, so 200
            ' stays 200 even though it is above 127.
            Assert.Equal(New Byte() {65, 66, 200}, NextBytes(listener))
            frm.udpSendMessageWByteArray("AB", New Byte() {128, 255})
            Assert.Equal(New Byte() {65, 66, 128, 255}, NextBytes(listener))
            frm.udpSendMessageWByteArray("AB", New Byte() {})
            ' An empty array appends nothing, leaving only the two text bytes.
            Assert.Equal(New Byte() {65, 66}, NextBytes(listener))
            frm.udpDisconnect()
            Assert.Null(frm.myUdpClient.Client)
        End Using
    End Sub
End Class
