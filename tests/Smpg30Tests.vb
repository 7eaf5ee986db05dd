Imports Xunit

''' <summary>The MBC10P31 page (SMPG30).</summary>
Public Class Smpg30Tests

    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(2)
        Ui(Sub() Form.optProfile2SMPG30.PerformClick())
        ' Acceleration takes a seven-digit value here, 9999999. Base and Max go down to 1 when
        ' sent by leaving their boxes.
        Assert.Equal({"@0A2_9999999", "@0M2_50000", "@0B2_5000", "@0A2_100", "@0B2_1", "@0M2_1"},
                     FirstFrames(Sub() Send(Form.txtSendAccelSMPG30, "9999999", Form.cmdSendAccelSMPG30), Sub() Send(Form.txtSendMaxSMPG30, "50000", Form.cmdSendMaxSMPG30),
                                 Sub() Send(Form.txtSendBaseSMPG30, "5000", Form.cmdSendBaseSMPG30),
                                 Sub() Leave(Form.txtSendAccelSMPG30, "100"), Sub() Leave(Form.txtSendBaseSMPG30, "1"), Sub() Leave(Form.txtSendMaxSMPG30, "1")))
        Assert.Equal({"Acceleration: 100", "Base Speed: 1", "Max Speed: 1"}, Texts(Form.lblVerifyAccelSMPG30, Form.lblVerifyBaseSMPG30, Form.lblVerifyMaxSMPG30))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(2)
        ' The same digits-only rule applies here: a space, a letter or a decimal point each
        ' empties the box.
        Assert.Equal({"", "", "", "700"}, {Typed(Form.txtSendAccelSMPG30, "7 0"), Typed(Form.txtSendBaseSMPG30, "x"), Typed(Form.txtSendMaxSMPG30, "7.0"), Typed(Form.txtSendMaxSMPG30, "700")})
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(2)
        ' The stops reach the unit with the port closed as on the other pages. The port is then
        ' left closed at this page's rate, 115200.
        Assert.Equal({"@0G1", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoSMPG30.PerformClick(), Sub() Form.cmdStopSoftSMPG30.PerformClick(), Sub() Form.cmdStopAllSMPG30.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     Form.cmdStopSoftSMPG30.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllSMPG30.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(115200, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(2)
        ' This page has no microstep resolution group, so the three groups give six frames.
        Assert.Equal({"@0-", "@0+", "@0C1", "@0C0", "@0D1", "@0D0"},
                     FirstFrames(Sub() Form.optCCWSMPG30.PerformClick(), Sub() Form.optCWSMPG30.PerformClick(), Sub() Form.optRCYesSMPG30.PerformClick(), Sub() Form.optRCNoSMPG30.PerformClick(),
                                 Sub() Form.optRampDownYesSMPG30.PerformClick(), Sub() Form.optRampDownNoSMPG30.PerformClick()))
        Assert.Equal({"Direction: CW", "Reduced Current: OFF", "Ramp Down: NO"}, Texts(Form.lblVerifyDirectionSMPG30, Form.lblVerifyCurrentSMPG30, Form.lblVerifyRampSMPG30))
    End Sub

End Class
