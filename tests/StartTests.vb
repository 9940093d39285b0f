Imports Station_Routing_Tester
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub WindowOpensWithItsTextsIconAndDefaults()
        ' ShownForm is not used here, so the port field keeps its own default of 3520 rather than
        ' a listener's port.
        Using frm As New frmMain()
            frm.Show()
            Assert.Equal("Zalvitia Data Simulator", frm.Text)
            Assert.StartsWith("This simulator", frm.Label8.Text)
            Assert.StartsWith("1. Enter the port", frm.Label10.Text)
            Assert.StartsWith("Each workstation", frm.Label14.Text)
            ' An alpha of zero at pixel (8, 8) means the icon is transparent at that point.
            Assert.Equal(0, frm.Icon.ToBitmap().GetPixel(8, 8).A)
            Assert.Equal("3520", frm.tbBoxPort.Text)
            ' Both station fields start at the all-ones address, which is what HexIP shows for
            ' FFFFFFFF.
            Assert.Equal("255.255.255.255", frm.ipStation1.Text)
            Assert.Equal("255.255.255.255", frm.ipStation2.Text)
            Assert.True(frm.rbBroadcast.Checked)
            Assert.True(frm.rbStartOnly.Checked)
        End Using
    End Sub
End Class
