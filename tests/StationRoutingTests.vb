Imports System.Collections.Concurrent
Imports System.Net
Imports System.Threading.Tasks
Imports Xunit

Public Class StationRoutingTests
    ''' <summary>
    ''' Header is joined in front of these patterns at each use, since it carries the ^ anchor. The
    ''' \r\n$ fixes each record's end.
    ''' </summary>
    Private Const StartRecord As String = "01 I S 0000 G A0 " & ShortDate & " 770-555-0199   Station Routing\r\n$"
    Private Const EndRecord As String = "01 I E 0004 G A0 " & ShortDate & " 770-555-0199   Station Routing\r\n$"

    ''' <summary>
    ''' Gives a shown form on the given port, set to station routing with start and end records,
    ''' with station 1 aimed at the loopback listener.
    ''' </summary>
    Private Function StationRoutingForm(ByVal port As Integer) As Station_Routing_Tester.frmMain
        Dim frm = ShownForm(port)
        frm.rbSR.Checked = True
        frm.rbStartAndEnd.Checked = True
        frm.ipStation1.Text = "127.0.0.1"
        Return frm
    End Function

    <Fact>
    Public Sub StartAndEndRecordsGoToStation1()
        Using listener = Listen("127.0.0.1"), frm = StationRoutingForm(PortOf(listener))
            ' A second click, taken while the first call waits between its records, sends nothing.
            frm.BeginInvoke(New Action(AddressOf frm.btMakeCall.PerformClick))
            ' BeginInvoke posts the second click to the form's message queue. It can only run if
            ' the first click lets messages be processed while it waits. The asserts below require
            ' just one start and one end record, and the button enabled again afterwards.
            frm.btMakeCall.PerformClick()
            Assert.Matches(Header & StartRecord, NextText(listener))
            Assert.Matches(Header & EndRecord, NextText(listener))
            Assert.Equal(0, listener.Available)
            Assert.True(frm.btMakeCall.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CheckedStation2GetsTheSameSequenceAfterStation1()
        Using station1 = Listen("127.0.0.1"), station2 = Listen("127.0.0.2", PortOf(station1)),
              frm = StationRoutingForm(PortOf(station1))
            frm.ckbStation2.Checked = True
            frm.ipStation2.Text = "127.0.0.2"
            ' Each listener records what it receives in the order of arrival across both.
            Dim arrivals As New ConcurrentQueue(Of Tuple(Of String, String))
            ' The receivers start before the click and read two datagrams each, with each read
            ' bounded by the ten-second ReceiveTimeout.
            Dim receivers = {station1, station2}.Select(
                Function(listener) Task.Run(Sub()
                                                For i As Integer = 1 To 2
                                                    Dim text = NextText(listener)
                                                    arrivals.Enqueue(Tuple.Create(CType(listener.Client.LocalEndPoint, IPEndPoint).Address.ToString(), text))
                                                Next
                                            End Sub)).ToArray()
            frm.btMakeCall.PerformClick()
            Task.WaitAll(receivers)
            ' Both of station 1's records must arrive before either of station 2's, so the whole
            ' sequence reaches station 1 first.
            Assert.Equal({"127.0.0.1", "127.0.0.1", "127.0.0.2", "127.0.0.2"}, arrivals.Select(Function(a) a.Item1))
            Dim texts = arrivals.Select(Function(a) a.Item2).ToArray()
            For i As Integer = 0 To 3
                ' Even positions must hold start records and odd positions end records.
                Assert.Matches(Header & If(i Mod 2 = 0, StartRecord, EndRecord), texts(i))
            Next
        End Using
    End Sub
End Class
