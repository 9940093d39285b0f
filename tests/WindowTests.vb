Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class WindowTests
    <Fact>
    Public Sub ModeSwitchEnablesAndDisablesTheStationFields()
        ' The port is only a placeholder, since no datagram is sent.
        Using frm = ShownForm(3520)
            frm.rbSR.Checked = True
            Assert.True(frm.ipStation1.Enabled)
            Assert.True(frm.ckbStation2.Enabled)
            ' Station 2's address stays disabled until its check box is checked.
            Assert.False(frm.ipStation2.Enabled)
            frm.ckbStation2.Checked = True
            Assert.True(frm.ipStation2.Enabled)
            ' Going back to broadcast must disable both addresses and also clear and disable the
            ' station 2 check box.
            frm.rbBroadcast.Checked = True
            Assert.False(frm.ipStation1.Enabled)
            Assert.False(frm.ipStation2.Enabled)
            Assert.False(frm.ckbStation2.Checked)
            Assert.False(frm.ckbStation2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PortFieldTakesOnlyDigitsAndBackspace()
        Using frm = ShownForm(3520)
            ' Raises the field's KeyPress event as a typed key does; Handled means the key is refused.
            Dim refused = Function(key As Char)
                              Dim e As New KeyPressEventArgs(key)
                              ' OnKeyPress is protected, so it is reached by reflection on
                              ' Control. It raises KeyPress to the field's handlers just as typing
                              ' does.
                              GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.tbBoxPort, {e})
                              Return e.Handled
                          End Function
            Assert.True(refused("a"c))
            ' The slash sits just below '0' in ASCII, so it tests the lower edge of the digit
            ' range. ChrW(8) below is backspace.
            Assert.True(refused("/"c))
            Assert.False(refused("0"c))
            Assert.False(refused("9"c))
            Assert.False(refused(ChrW(8)))
        End Using
    End Sub
End Class
