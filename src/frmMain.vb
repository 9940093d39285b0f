Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class frmMain
    Public ringRecord As String = "01 R             "

    Public startRecordPt1 As String = "01 I S 0000 G A0 "
    Public startRecordPt2 As String = " 800-555-0100   Broadcast      " + vbCrLf
    Public startRecordDollarPt1 As String = "$01 I S 0000 G A0 "
    Public startRecordDollarPt2 As String = " 8005550100     Broadcast      " + vbCrLf
    Public endRecordPt1 As String = "01 I E 0004 G A0 "
    Public endRecordPt2 As String = " 800-555-0100   Broadcast      " + vbCrLf
    Public endRecordDollarPt1 As String = "$01 I E 0004 G A0 "
    Public endRecordDollarPt2 As String = " 8005550100     Broadcast      " + vbCrLf

    Public sr_startRecordPt1 As String = "01 I S 0000 G A0 "
    Public sr_startRecordPt2 As String = " 770-555-0199   Station Routing" + vbCrLf
    Public sr_startRecordDollarPt1 As String = "$01 I S 0000 G A0 "
    Public sr_startRecordDollarPt2 As String = " 7705550199     Station Routing" + vbCrLf
    Public sr_endRecordPt1 As String = "01 I E 0004 G A0 "
    Public sr_endRecordPt2 As String = " 770-555-0199   Station Routing" + vbCrLf
    Public sr_endRecordDollarPt1 As String = "$01 I E 0004 G A0 "
    Public sr_endRecordDollarPt2 As String = " 7705550199     Station Routing" + vbCrLf

    Public boxIP As String = ""
    Public boxPort As String = "3520"

    Public myUdpClient As System.Net.Sockets.UdpClient

    Private Function getDateShort() As String
        'I removed the @ sign from these variables. In VB6 a @ sign was an easy
        'way to convert strings to variables. In VB.net date conversioins get
        'overly complicated and involve legacy commands.
        Return Format(DateTime.Now, "MM/dd hh:mm tt")  ' time as 02/20 04:00 PM
    End Function
    Private Function getDateLong() As String
        'I removed the @ sign from these variables. In VB6 a @ sign was an easy
        'way to convert strings to variables. In VB.net date conversioins get
        'overly complicated and involve legacy commands.
        'for the $ check you use HH to use 24 hour times.
        Return Format(DateTime.Now, "MM/dd HH:mm:ss") + vbCrLf
    End Function

    Private Sub rbBroadcast_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBroadcast.CheckedChanged
        ' Clearing ckbStation2 raises its handler, which disables ipStation2 as well.
        If rbBroadcast.Checked = True Then
            ipStation1.Enabled = False
            ipStation2.Enabled = False
            ckbStation2.Checked = False
            ckbStation2.Enabled = False
        Else
            ipStation1.Enabled = True
            ckbStation2.Enabled = True
        End If

    End Sub

    Private Sub btMakeCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMakeCall.Click
        ' waitFor lets other clicks run, so the button stays disabled until the records are sent.
        btMakeCall.Enabled = False
        boxIP = System.Configuration.ConfigurationManager.AppSettings("BroadcastIP") 'set the box address to broadcast

        ' All timestamps are taken when the records are built, before any wait. So the end record
        ' carries the build time, not the time it is sent.
        Dim startRecord As String = startRecordPt1 + getDateShort() + startRecordPt2
        Dim endRecord As String = endRecordPt1 + getDateShort() + endRecordPt2
        Dim ringMessage As String = ringRecord + getDateLong()

        Dim SR_Header As String = "^^<U>000001<S>123456$"

        If rbBroadcast.Checked = True Then
            If ckbDollarSign.Checked = True Then
                ringMessage = "$" + ringMessage
                startRecord = startRecordDollarPt1 + getDateShort() + startRecordDollarPt2
                endRecord = endRecordDollarPt1 + getDateShort() + endRecordDollarPt2
            End If
            ' The header goes in front of the "$", so the dollar sign ends up after
            ' "^^<U>000001<S>123456$".
            ringMessage = SR_Header + ringMessage
            startRecord = SR_Header + startRecord
            endRecord = SR_Header + endRecord
            udpConnect()
            If rbStartAndEnd.Checked = True Then
                udpSendMessage(startRecord)
                waitFor(4000)
                udpSendMessage(endRecord)
            ElseIf rbStartOnly.Checked = True Then
                udpSendMessage(startRecord)
            ElseIf rbStartEndAndDetailed.Checked = True Then
                udpSendMessage(ringMessage)
                waitFor(2000)
                udpSendMessage(startRecord)
                waitFor(4000)
                udpSendMessage(endRecord)
            End If
            udpDisconnect()
        Else
            ' Station routing records use their own number and name in place of the broadcast
            ' ones.
            startRecord = sr_startRecordPt1 + getDateShort() + sr_startRecordPt2
            endRecord = sr_endRecordPt1 + getDateShort() + sr_endRecordPt2

            If ckbDollarSign.Checked = True Then
                ringMessage = "$" + ringMessage
                startRecord = sr_startRecordDollarPt1 + getDateShort() + sr_startRecordDollarPt2
                endRecord = sr_endRecordDollarPt1 + getDateShort() + sr_endRecordDollarPt2
            End If
            ringMessage = SR_Header + ringMessage
            startRecord = SR_Header + startRecord
            endRecord = SR_Header + endRecord
            boxIP = ipStation1.Text


            udpConnect()
            If rbStartAndEnd.Checked = True Then
                udpSendMessage(startRecord)
                waitFor(4000)
                udpSendMessage(endRecord)
            ElseIf rbStartOnly.Checked = True Then
                udpSendMessage(startRecord)
            ElseIf rbStartEndAndDetailed.Checked = True Then
                udpSendMessage(ringMessage)
                waitFor(2000)
                udpSendMessage(startRecord)
                waitFor(4000)
                udpSendMessage(endRecord)
            End If
            udpDisconnect()

            ' ipStation2 is enabled only while ckbStation2 is checked. The second station gets the
            ' whole sequence again only after the first one has finished, so it arrives up to 6
            ' seconds later.
            If ipStation2.Enabled = True Then
                boxIP = ipStation2.Text


                udpConnect()
                If rbStartAndEnd.Checked = True Then
                    udpSendMessage(startRecord)
                    waitFor(4000)
                    udpSendMessage(endRecord)
                ElseIf rbStartOnly.Checked = True Then
                    udpSendMessage(startRecord)
                ElseIf rbStartEndAndDetailed.Checked = True Then
                    udpSendMessage(ringMessage)
                    waitFor(2000)
                    udpSendMessage(startRecord)
                    waitFor(4000)
                    udpSendMessage(endRecord)
                End If
                udpDisconnect()

            End If



        End If

        btMakeCall.Enabled = True
    End Sub
    Public Sub udpConnect()
        ' A client left open by an earlier connect is closed before it is replaced.
        udpDisconnect()
        Try
            ' Parsing fails on an empty port or a bad address. A port above 65535 also fails,
            ' because the textbox allows 6 digits. When this happens no client is kept, the sends
            ' that follow send nothing, and only the message box is shown.
            Dim remoteEP As New IPEndPoint(IPAddress.Parse(boxIP), Integer.Parse(boxPort))
            myUdpClient = New UdpClient()
            ' Connect fixes the default remote endpoint, so Send can be called without an address.
            myUdpClient.Connect(remoteEP)
        Catch ex As Exception
            udpDisconnect()
            myUdpClient = Nothing
            MsgBox("Exception: " + ex.ToString, MsgBoxStyle.OkCancel, "Expection Thrown")
        End Try
    End Sub

    Public Sub udpSendMessage(ByVal myMessage As String)
        If myUdpClient Is Nothing Then Exit Sub
        Try
            Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(myMessage)
            myUdpClient.Send(sendBytes, sendBytes.Length)
        Catch ex As Exception
            MsgBox("Exceptions: " + ex.ToString, MsgBoxStyle.OkOnly, "Exception Thrown")
        End Try
    End Sub
    'The char "C" is used as the filler byte
    Public Sub udpSendMessageWByte(ByVal myMessage As String, ByVal byteNumber As Byte)
        If myUdpClient Is Nothing Then Exit Sub
        Try
            Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(myMessage + "C")

            ' ASCII gives one byte per character, so the "C" placeholder is always the last byte
            ' and is overwritten with the raw value. This lets a byte outside the ASCII range be
            ' sent.
            sendBytes(sendBytes.Length - 1) = byteNumber

            myUdpClient.Send(sendBytes, sendBytes.Length)

        Catch ex As Exception
            MsgBox("Exceptions: " + ex.ToString, MsgBoxStyle.OkOnly, "Exception Thrown")
        End Try
    End Sub
    Public Sub udpSendMessageWByteArray(ByVal myMessage As String, ByVal byteNumber() As Byte)
        If myUdpClient Is Nothing Then Exit Sub
        Try
            Dim myString As String = ""
            For i As Integer = 0 To byteNumber.Length - 1
                myString = myString + "C"
            Next
            Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(myMessage + myString)

            ' Byte index equals character index only because ASCII encodes every character as one
            ' byte. An empty array appends nothing and sends the message alone.
            For i As Integer = myMessage.Length To sendBytes.Length - 1
                sendBytes(i) = byteNumber(i - myMessage.Length)
            Next

            myUdpClient.Send(sendBytes, sendBytes.Length)

        Catch ex As Exception
            MsgBox("Exceptions: " + ex.ToString, MsgBoxStyle.OkOnly, "Exception Thrown")
        End Try
    End Sub

    ''' <summary>
    ''' A new client is created for every connect, so each sequence is closed here.
    ''' </summary>
    Public Sub udpDisconnect()
        If myUdpClient IsNot Nothing Then
            myUdpClient.Close()
        End If

    End Sub

    ''' <summary>
    ''' This is a busy wait that keeps pumping window messages so the form stays responsive. Other
    ''' handlers can run during the wait; btMakeCall is disabled while it sends.
    ''' </summary>
    Public Sub waitFor(ByVal interval As Integer)
        Dim myWatch As New Stopwatch
        myWatch.Start()
        While myWatch.ElapsedMilliseconds < interval
            Application.DoEvents()
        End While
        myWatch.Stop()
    End Sub

    Private Sub ckbStation2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbStation2.CheckedChanged
        If ckbStation2.Checked = True Then
            ipStation2.Enabled = True
        Else
            ipStation2.Enabled = False
        End If
    End Sub
    'Handle Key press of port TextBox
    Private Sub tbBoxPort_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbBoxPort.KeyPress
        ' Only backspace (8) and the digits 0-9 (48-57) pass. This check runs only on key presses.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub tbBoxPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBoxPort.TextChanged
        ' boxPort follows every edit and can become empty.
        boxPort = tbBoxPort.Text
    End Sub
End Class
