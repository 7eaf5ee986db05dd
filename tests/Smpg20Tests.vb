Imports Xunit

''' <summary>The MBC25P22 page (SMPG20).</summary>
Public Class Smpg20Tests

    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(1)
        Ui(Sub() Form.optProfile2SMPG20.PerformClick())
        ' The buttons send the boundary values Accel 255, Max 50000, Base 154 and Upper 9000, then
        ' Lower 300. Max goes before Base so that Base stays below it. Leaving the boxes sends
        ' Lower 5000 equal to Base 5000, and Upper 8000 equal to Max 8000, so equal values pass
        ' both analog checks.
        Assert.Equal({"@0A2_255", "@0M2_50000", "@0B2_154", "@0U2_9000", "@0L2_300", "@0A2_1", "@0M2_8000", "@0B2_5000", "@0U2_8000", "@0L2_5000"},
                     FirstFrames(Sub() Send(Form.txtSendAccelSMPG20, "255", Form.cmdSendAccelSMPG20), Sub() Send(Form.txtSendMaxSMPG20, "50000", Form.cmdSendMaxSMPG20),
                                 Sub() Send(Form.txtSendBaseSMPG20, "154", Form.cmdSendBaseSMPG20), Sub() Send(Form.txtSendUpperSMPG20, "9000", Form.cmdSendUpperSMPG20),
                                 Sub() Send(Form.txtSendLowerSMPG20, "300", Form.cmdSendLowerSMPG20),
                                 Sub() Leave(Form.txtSendAccelSMPG20, "1"), Sub() Leave(Form.txtSendMaxSMPG20, "8000"), Sub() Leave(Form.txtSendBaseSMPG20, "5000"),
                                 Sub() Leave(Form.txtSendUpperSMPG20, "8000"), Sub() Leave(Form.txtSendLowerSMPG20, "5000")))
        ' The Upper Analog value is shown in lblUpperInfoSMPG20, not in a label named like the
        ' other verify labels.
        Assert.Equal({"Acceleration: 1", "Base Speed: 5000", "Max Speed: 8000", "Lower Analog Speed: 5000", "Upper Analog Speed: 8000"},
                     Texts(Form.lblVerifyAccelSMPG20, Form.lblVerifyBaseSMPG20, Form.lblVerifyMaxSMPG20, Form.lblVerifyLowerSMPG20, Form.lblUpperInfoSMPG20))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(1)
        ' A sign, a comma, an exponent or a letter each leaves the box empty. Plain "154" stays.
        Assert.Equal({"", "", "", "", "", "154"}, {Typed(Form.txtSendAccelSMPG20, "1a"), Typed(Form.txtSendBaseSMPG20, "-1"), Typed(Form.txtSendMaxSMPG20, "1,000"),
                                                   Typed(Form.txtSendLowerSMPG20, "1e3"), Typed(Form.txtSendUpperSMPG20, "+2"), Typed(Form.txtSendUpperSMPG20, "154")})
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(1)
        ' With no profile click, Go uses profile 1. After disconnecting, the stops still reach the
        ' unit, and the port is left closed at this page's rate, 38400.
        Assert.Equal({"@0G1", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoSMPG20.PerformClick(), Sub() Form.cmdStopSoftSMPG20.PerformClick(), Sub() Form.cmdStopAllSMPG20.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     Form.cmdStopSoftSMPG20.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllSMPG20.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(38400, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(1)
        ' This page has an analog speed group sending E1 and E0 in place of the direction group.
        Assert.Equal({"@0E1", "@0E0", "@0C1", "@0C0", "@0R2", "@0R4", "@0R8", "@0R1", "@0D1", "@0D0"},
                     FirstFrames(Sub() Form.optAnalogOnSMPG20.PerformClick(), Sub() Form.optAnalogOffSMPG20.PerformClick(), Sub() Form.optRCYesSMPG20.PerformClick(), Sub() Form.optRCNoSMPG20.PerformClick(),
                                 Sub() Form.optRes2SMPG20.PerformClick(), Sub() Form.optRes4SMPG20.PerformClick(), Sub() Form.optRes8SMPG20.PerformClick(), Sub() Form.optRes1SMPG20.PerformClick(),
                                 Sub() Form.optRampDownYesSMPG20.PerformClick(), Sub() Form.optRampDownNoSMPG20.PerformClick()))
        Assert.Equal({"Analog Speed: OFF", "Reduced Current: OFF", "Microstep Resolution: 0", "Ramp Down: NO"}, Texts(Form.lblVerifyAnalogSpeedSMPG20, Form.lblVerifyCurrentSMPG20, Form.lblVerifyMicrostepSMPG20, Form.lblVerifyRampSMPG20))
    End Sub

    <Fact>
    Public Sub LowerAndUpperAnalogSpeedsAreCheckedAgainstEachOtherAndTheBase()
        ConnectOn(1)
        ' Base and Upper are set straight into the boxes. Lower 1001 is refused for being above
        ' Upper 1000. Lower 499 is refused for being below Base 500.
        Ui(Sub()
               Form.txtSendBaseSMPG20.Text = "500"
               Form.txtSendUpperSMPG20.Text = "1000"
               Send(Form.txtSendLowerSMPG20, "1001", Form.cmdSendLowerSMPG20)
               Send(Form.txtSendLowerSMPG20, "499", Form.cmdSendLowerSMPG20)
               ' With Lower at 600, Upper 599 is refused by the order rule. Upper 153 gets only
               ' the limit message, though it is also below 600, so the limit is checked before
               ' the order.
               Form.txtSendLowerSMPG20.Text = "600"
               Send(Form.txtSendUpperSMPG20, "599", Form.cmdSendUpperSMPG20)
               Send(Form.txtSendUpperSMPG20, "153", Form.cmdSendUpperSMPG20)
           End Sub)
        Assert.Empty(Received())
        Assert.Equal({"Waring: The Lower Analog Speed value must be lower than the Upper Analog Speed value", "Waring: The Lower Analog Speed value must be higher than the Base Speed value",
                      "Waring: The Upper Analog Speed value must be higher than the Lower Analog Speed value", "Waring: The Upper Speed lower limit is 154"}, Shown())
    End Sub

    <Fact>
    Public Sub EverySendButtonTellsTheUserToConnect()
        ConnectOn(1)
        Ui(Sub()
               Form.mnuDisconnect.PerformClick()
               Send(Form.txtSendAccelSMPG20, "100", Form.cmdSendAccelSMPG20)
               Send(Form.txtSendBaseSMPG20, "500", Form.cmdSendBaseSMPG20)
               Send(Form.txtSendMaxSMPG20, "5000", Form.cmdSendMaxSMPG20)
               Send(Form.txtSendLowerSMPG20, "1000", Form.cmdSendLowerSMPG20)
               Send(Form.txtSendUpperSMPG20, "2000", Form.cmdSendUpperSMPG20)
           End Sub)
        ' All five values are in range, so each button gives the not-connected message and no
        ' range warning comes first.
        Assert.Equal(5, Shown().Count(Function(m) m.StartsWith("The unit is not connected")))
    End Sub

End Class
