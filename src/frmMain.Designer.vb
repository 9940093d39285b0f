<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.rbStartOnly = New System.Windows.Forms.RadioButton
        Me.rbStartAndEnd = New System.Windows.Forms.RadioButton
        Me.rbStartEndAndDetailed = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ckbDollarSign = New System.Windows.Forms.CheckBox
        Me.rbBroadcast = New System.Windows.Forms.RadioButton
        Me.rbSR = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.btMakeCall = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ipStation1 = New IPControlsClass.IPInput
        Me.ipStation2 = New IPControlsClass.IPInput
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ckbStation2 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbBoxPort = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbStartOnly
        '
        Me.rbStartOnly.AutoSize = True
        Me.rbStartOnly.Checked = True
        Me.rbStartOnly.Location = New System.Drawing.Point(3, 3)
        Me.rbStartOnly.Name = "rbStartOnly"
        Me.rbStartOnly.Size = New System.Drawing.Size(109, 17)
        Me.rbStartOnly.TabIndex = 0
        Me.rbStartOnly.TabStop = True
        Me.rbStartOnly.Text = "Start Record Only"
        Me.rbStartOnly.UseVisualStyleBackColor = True
        '
        'rbStartAndEnd
        '
        Me.rbStartAndEnd.AutoSize = True
        Me.rbStartAndEnd.Location = New System.Drawing.Point(3, 26)
        Me.rbStartAndEnd.Name = "rbStartAndEnd"
        Me.rbStartAndEnd.Size = New System.Drawing.Size(133, 17)
        Me.rbStartAndEnd.TabIndex = 1
        Me.rbStartAndEnd.Text = "Start and End Records"
        Me.rbStartAndEnd.UseVisualStyleBackColor = True
        '
        'rbStartEndAndDetailed
        '
        Me.rbStartEndAndDetailed.AutoSize = True
        Me.rbStartEndAndDetailed.Location = New System.Drawing.Point(3, 49)
        Me.rbStartEndAndDetailed.Name = "rbStartEndAndDetailed"
        Me.rbStartEndAndDetailed.Size = New System.Drawing.Size(181, 17)
        Me.rbStartEndAndDetailed.TabIndex = 2
        Me.rbStartEndAndDetailed.Text = "Start, End, and Detailed Records"
        Me.rbStartEndAndDetailed.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Mode"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ckbDollarSign)
        Me.Panel1.Controls.Add(Me.rbStartOnly)
        Me.Panel1.Controls.Add(Me.rbStartAndEnd)
        Me.Panel1.Controls.Add(Me.rbStartEndAndDetailed)
        Me.Panel1.Location = New System.Drawing.Point(39, 85)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(196, 105)
        Me.Panel1.TabIndex = 4
        '
        'ckbDollarSign
        '
        Me.ckbDollarSign.AutoSize = True
        Me.ckbDollarSign.Location = New System.Drawing.Point(3, 85)
        Me.ckbDollarSign.Name = "ckbDollarSign"
        Me.ckbDollarSign.Size = New System.Drawing.Size(173, 17)
        Me.ckbDollarSign.TabIndex = 13
        Me.ckbDollarSign.Text = "$ Mode (lower case ""c"" toggle)"
        Me.ckbDollarSign.UseVisualStyleBackColor = True
        '
        'rbBroadcast
        '
        Me.rbBroadcast.AutoSize = True
        Me.rbBroadcast.Checked = True
        Me.rbBroadcast.Location = New System.Drawing.Point(43, 233)
        Me.rbBroadcast.Name = "rbBroadcast"
        Me.rbBroadcast.Size = New System.Drawing.Size(73, 17)
        Me.rbBroadcast.TabIndex = 5
        Me.rbBroadcast.TabStop = True
        Me.rbBroadcast.Text = "Broadcast"
        Me.rbBroadcast.UseVisualStyleBackColor = True
        '
        'rbSR
        '
        Me.rbSR.AutoSize = True
        Me.rbSR.Location = New System.Drawing.Point(43, 256)
        Me.rbSR.Name = "rbSR"
        Me.rbSR.Size = New System.Drawing.Size(98, 17)
        Me.rbSR.TabIndex = 6
        Me.rbSR.Text = "Station Routing"
        Me.rbSR.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Select Format"
        '
        'btMakeCall
        '
        Me.btMakeCall.Location = New System.Drawing.Point(44, 479)
        Me.btMakeCall.Name = "btMakeCall"
        Me.btMakeCall.Size = New System.Drawing.Size(151, 28)
        Me.btMakeCall.TabIndex = 8
        Me.btMakeCall.Text = "Simulate Call"
        Me.btMakeCall.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(80, 353)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Station 1"
        '
        'ipStation1
        '
        Me.ipStation1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ipStation1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipStation1.Enabled = False
        Me.ipStation1.HexIP = "FFFFFFFF"
        Me.ipStation1.Location = New System.Drawing.Point(83, 375)
        Me.ipStation1.MinimumSize = New System.Drawing.Size(125, 20)
        Me.ipStation1.Name = "ipStation1"
        Me.ipStation1.Size = New System.Drawing.Size(126, 20)
        Me.ipStation1.TabIndex = 10
        '
        'ipStation2
        '
        Me.ipStation2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ipStation2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipStation2.Enabled = False
        Me.ipStation2.HexIP = "FFFFFFFF"
        Me.ipStation2.Location = New System.Drawing.Point(83, 427)
        Me.ipStation2.MinimumSize = New System.Drawing.Size(125, 20)
        Me.ipStation2.Name = "ipStation2"
        Me.ipStation2.Size = New System.Drawing.Size(126, 20)
        Me.ipStation2.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 405)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Station 2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(66, 285)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 52)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Enter Workstation IP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address(es)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do NOT use se" & _
            "ver IP"
        '
        'ckbStation2
        '
        Me.ckbStation2.AutoSize = True
        Me.ckbStation2.Enabled = False
        Me.ckbStation2.Location = New System.Drawing.Point(63, 429)
        Me.ckbStation2.Name = "ckbStation2"
        Me.ckbStation2.Size = New System.Drawing.Size(15, 14)
        Me.ckbStation2.TabIndex = 14
        Me.ckbStation2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(41, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Port:"
        '
        'tbBoxPort
        '
        Me.tbBoxPort.Location = New System.Drawing.Point(76, 28)
        Me.tbBoxPort.MaxLength = 6
        Me.tbBoxPort.Name = "tbBoxPort"
        Me.tbBoxPort.Size = New System.Drawing.Size(55, 20)
        Me.tbBoxPort.TabIndex = 16
        Me.tbBoxPort.Text = "3520"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(254, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Zalvitia Data Simulator"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(254, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(428, 52)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(254, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Instructions"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(254, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(422, 234)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(270, 243)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "800-555-0100 Broadcast"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(269, 360)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(177, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "770-555-0199 Station Routing"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(254, 388)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 15)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Results"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(254, 410)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(398, 169)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(269, 307)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(276, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Do not enter the application software server's IP address." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(269, 257)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(402, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "This should popup within your software since you use Whozz Calling? Ethernet unit" & _
            "s"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 591)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbBoxPort)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ckbStation2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ipStation2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ipStation1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btMakeCall)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rbSR)
        Me.Controls.Add(Me.rbBroadcast)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zalvitia Data Simulator"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbStartOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartAndEnd As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartEndAndDetailed As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbBroadcast As System.Windows.Forms.RadioButton
    Friend WithEvents rbSR As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btMakeCall As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ipStation1 As IPControlsClass.IPInput
    Friend WithEvents ipStation2 As IPControlsClass.IPInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ckbDollarSign As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ckbStation2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbBoxPort As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label

End Class
