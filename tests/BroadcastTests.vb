Imports Xunit

' The tests' App.config points the BroadcastIP setting at 127.0.0.1.
Public Class BroadcastTests
    ''' <summary>
    ''' With the default broadcast and start-only choices, one click must give exactly one datagram;
    ''' Available being zero after the first receive shows nothing else was queued behind it.
    ''' </summary>
    <Fact>
    Public Sub StartRecordOnlySendsOneStartRecord()
        Using listener = Listen("127.0.0.1"), frm = ShownForm(PortOf(listener))
            frm.btMakeCall.PerformClick()
            ' In this mode the expected number keeps its dashes, and the trailing \r\n$ pins the
            ' record's end.
            Assert.Matches(Header & "01 I S 0000 G A0 " & ShortDate & " 800-555-0100   Broadcast      \r\n$", NextText(listener))
            Assert.Equal(0, listener.Available)
        End Using
    End Sub

    <Fact>
    Public Sub DollarModeDetailedSendsRingStartAndEndInTheirDollarForms()
        Using listener = Listen("127.0.0.1"), frm = ShownForm(PortOf(listener))
            frm.rbStartEndAndDetailed.Checked = True
            frm.ckbDollarSign.Checked = True
            Dim watch = Stopwatch.StartNew()
            frm.btMakeCall.PerformClick()
            ' The click returns only after six to nine seconds, so PerformClick blocks across the
            ' waits between the ring, start and end records.
            Assert.InRange(watch.ElapsedMilliseconds, 6000, 9000)
            ' The ring record carries the long date with seconds. In dollar mode, every record has
            ' an escaped dollar after the header, and the number loses its dashes.
            Assert.Matches(Header & "\$01 R             " & LongDate & "\r\n$", NextText(listener))
            Assert.Matches(Header & "\$01 I S 0000 G A0 " & ShortDate & " 8005550100     Broadcast      \r\n$", NextText(listener))
            Assert.Matches(Header & "\$01 I E 0004 G A0 " & ShortDate & " 8005550100     Broadcast      \r\n$", NextText(listener))
            Assert.Equal(0, listener.Available)
        End Using
    End Sub
End Class
