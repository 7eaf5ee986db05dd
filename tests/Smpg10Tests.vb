Imports Xunit
Imports App = SMPG_OBRIDEX_Software

''' <summary>The MBC25P11 page (SMPG10).</summary>
Public Class Smpg10Tests

    <Fact>
    Public Sub VerifyShowsWhatTheUnitHolds()
        ConnectOn(0)
        ' Seven replies are queued for the seven V queries. "-" answers the direction query and
        ' shows as CCW.
        SendToUnit("A1_200", "B1_90", "M1_900", "-", "C1", "R2", "D1")
        Ui(Sub() Form.cmdVerifyParametersSMPG10.PerformClick())
        ' C1 shows as ON and D1 as YES. R2 shows as Microstep Resolution 1 while checking the Res2
        ' option, so the label and the option use different numbers for the same reply.
        Assert.Equal({"Speed Profile: 1", "Acceleration: 200", "Base Speed: 90", "Max Speed: 900", "Direction: CCW", "Reduced Current: ON", "Microstep Resolution: 1", "Ramp Down: YES", "Error Code: 0"},
                     Texts(Form.lblProfileSMPG10, Form.lblVerifyAccelSMPG10, Form.lblVerifyBaseSMPG10, Form.lblVerifyMaxSMPG10, Form.lblVerifyDirectionSMPG10, Form.lblVerifyCurrentSMPG10, Form.lblVerifyMicrostepSMPG10, Form.lblVerifyRampSMPG10, Form.lblErrorSMPG10))
        Assert.True(Ui(Function() Form.optCCWSMPG10.Checked AndAlso Form.optRCYesSMPG10.Checked AndAlso Form.optRes2SMPG10.Checked))
        ' After a verify, Verify, Go and the File menu are enabled again and FromVerify is back to
        ' False.
        Assert.True(Ui(Function() Form.cmdVerifyParametersSMPG10.Enabled AndAlso Form.cmdGoSMPG10.Enabled AndAlso Form.mnuFile.Enabled AndAlso Not Form.FromVerify))
        ' Acceleration, Base and Max queries carry the profile number; the others do not. The
        ' verify ends with @0!, and the Error Code label reads 0.
        Assert.Equal({"@0VA1", "@0VB1", "@0VM1", "@0V+", "@0VC", "@0VR", "@0VD", "@0!"}, Received())
    End Sub

    <Fact>
    Public Sub EachProfileOptionReadsItsProfile()
        ConnectOn(0)
        SendToUnit("A2_2", "A3_3", "A4_4")
        ' Each profile click stores its number in Communications.Profile. It also fills the
        ' Acceleration label from the unit's reply, which here equals the profile number. Ending
        ' on profile 1 leaves the first profile selected.
        For Each Job In {(Form.optProfile2SMPG10, "2"), (Form.optProfile3SMPG10, "3"), (Form.optProfile4SMPG10, "4"), (Form.optProfile1SMPG10, "1")}
            SendToUnit("A1_1")
            Ui(Sub() Job.Item1.PerformClick())
            Assert.Equal(Job.Item2, App.Communications.Profile)
            Assert.Equal({"Speed Profile: " & Job.Item2, "Acceleration: " & Job.Item2}, Texts(Form.lblProfileSMPG10, Form.lblVerifyAccelSMPG10))
        Next
    End Sub

    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(0)
        ' Profile 2 is selected first, so every frame below carries 2.
        Ui(Sub() Form.optProfile2SMPG10.PerformClick())
        ' The buttons send the boundary values: Accel 255 upper, Base 77 lower, Max 15000 upper.
        ' Leaving each box sends as well, and Base 5000 equal to Max 5000 is allowed.
        Assert.Equal({"@0A2_255", "@0B2_77", "@0M2_15000", "@0A2_1", "@0B2_5000", "@0M2_5000"},
                     FirstFrames(Sub() Send(Form.txtSendAccelSMPG10, "255", Form.cmdSendAccelSMPG10), Sub() Send(Form.txtSendBaseSMPG10, "77", Form.cmdSendBaseSMPG10), Sub() Send(Form.txtSendMaxSMPG10, "15000", Form.cmdSendMaxSMPG10),
                                 Sub() Leave(Form.txtSendAccelSMPG10, "1"), Sub() Leave(Form.txtSendBaseSMPG10, "5000"), Sub() Leave(Form.txtSendMaxSMPG10, "5000")))
        ' Each verify label follows the last value sent for it.
        Assert.Equal({"Acceleration: 1", "Base Speed: 5000", "Max Speed: 5000"}, Texts(Form.lblVerifyAccelSMPG10, Form.lblVerifyBaseSMPG10, Form.lblVerifyMaxSMPG10))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(0)
        ' Only digits stay. A string with any other character, even after digits as in "12-",
        ' leaves the box empty rather than keeping the digits before it.
        Assert.Equal("120", Typed(Form.txtSendAccelSMPG10, "120"))
        Assert.Equal("", Typed(Form.txtSendAccelSMPG10, "12-"))
        Assert.Equal("", Typed(Form.txtSendBaseSMPG10, "1 2"))
        Assert.Equal("", Typed(Form.txtSendMaxSMPG10, "1.5"))
        Assert.Empty(Received())
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(0)
        Ui(Sub() Form.optProfile3SMPG10.PerformClick())
        ' Go sends G with the selected profile 3. Stop soft sends S and Stop all sends H. After a
        ' disconnect, with the closed port's rate set to 300, both stops still reach the unit. The
        ' port is left closed at 9600, so the stop handlers set the rate themselves.
        Assert.Equal({"@0G3", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoSMPG10.PerformClick(), Sub() Form.cmdStopSoftSMPG10.PerformClick(), Sub() Form.cmdStopAllSMPG10.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     Form.SerialPort1.BaudRate = 300
                                     Form.cmdStopSoftSMPG10.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllSMPG10.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(9600, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(0)
        ' Each option sends one frame: direction - or +, reduced current C1 or C0, resolution R2,
        ' R4, R8 or R1, and ramp down D1 or D0.
        Assert.Equal({"@0-", "@0+", "@0C1", "@0C0", "@0R2", "@0R4", "@0R8", "@0R1", "@0D1", "@0D0"},
                     FirstFrames(Sub() Form.optCCWSMPG10.PerformClick(), Sub() Form.optCWSMPG10.PerformClick(), Sub() Form.optRCYesSMPG10.PerformClick(), Sub() Form.optRCNoSMPG10.PerformClick(),
                                 Sub() Form.optRes2SMPG10.PerformClick(), Sub() Form.optRes4SMPG10.PerformClick(), Sub() Form.optRes8SMPG10.PerformClick(), Sub() Form.optRes1SMPG10.PerformClick(),
                                 Sub() Form.optRampDownYesSMPG10.PerformClick(), Sub() Form.optRampDownNoSMPG10.PerformClick()))
        ' The labels show the last option clicked in each group. Res1, sent as R1, shows as
        ' Microstep Resolution 0.
        Assert.Equal({"Direction: CW", "Reduced Current: OFF", "Microstep Resolution: 0", "Ramp Down: NO"}, Texts(Form.lblVerifyDirectionSMPG10, Form.lblVerifyCurrentSMPG10, Form.lblVerifyMicrostepSMPG10, Form.lblVerifyRampSMPG10))
        Assert.True(Ui(Function() Form.optRes1SMPG10.Checked))
    End Sub

End Class
