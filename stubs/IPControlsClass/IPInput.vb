' Stand-in for IPControlsClass.IPInput, an outside IP address input control that no registry
' serves. The user types a workstation's IPv4 address; Text is that dotted address.
Public Class IPInput
    Inherits System.Windows.Forms.TextBox

    ' Eight hex digits shown as the dotted address: "FFFFFFFF" shows 255.255.255.255.
    Public WriteOnly Property HexIP() As String
        Set(ByVal value As String)
            Dim parts(3) As String
            For i As Integer = 0 To 3
                parts(i) = Convert.ToByte(value.Substring(i * 2, 2), 16).ToString()
            Next
            Text = String.Join(".", parts)
        End Set
    End Property
End Class
