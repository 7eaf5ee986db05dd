Imports Xunit
Imports App = SMPG_OBRIDEX_Software

''' <summary>The 17, 23 &amp; 34 MDSI page (OBRIDEX30).</summary>
Public Class Obridex30Tests

    <Fact>
    Public Sub VerifyShowsWhatTheUnitHolds()
        ConnectOn(5)
        SendToUnit("A1_1500", "B1_15", "M1_15000", "N1_150", "T1_15", "-", "R4")
        Ui(Sub() Form.cmdVerifyParametersOBRIDEX30.PerformClick())
        Assert.Equal({"Motion Profile: 1", "Acceleration: 1500", "Base Speed: 15", "Max Speed: 15000", "Index Number: 150", "Complete Time: 15", "Direction: CCW", "Microstep Resolution: 2", "Error Code: 0"},
                     Texts(Form.lblProfileOBRIDEX30, Form.lblVerifyAccelOBRIDEX30, Form.lblVerifyBaseOBRIDEX30, Form.lblVerifyMaxOBRIDEX30, Form.lblVerifyIndexOBRIDEX30, Form.lblVerifyCompleteOBRIDEX30, Form.lblVerifyDirectionOBRIDEX30, Form.lblVerifyMicrostepOBRIDEX30, Form.lblErrorOBRIDEX30))
        ' The verify also sets the options from what it read: CCW, and the 4 option from code 2.
        Assert.True(Ui(Function() Form.optCCWSMSI30.Checked AndAlso Form.optRes4OBRIDEX30.Checked AndAlso Form.cmdVerifyParametersOBRIDEX30.Enabled AndAlso Form.cmdGoOBRIDEX30.Enabled))
        ' The verify asks in this order, profile 1 values first and the error query last, one
        ' frame each.
        Assert.Equal({"@0VA1", "@0VB1", "@0VM1", "@0VN1", "@0VT1", "@0V+", "@0VR", "@0!"}, Received())
    End Sub

    <Fact>
    Public Sub AVerifyThatNoUnitAnswersEndsWithEmptyValues()
        ConnectOn(5)
        Ui(Sub() App.Communications.Axis = "2")
        ' BeginInvoke lets the test thread bound the wait at 10 s instead of blocking inside
        ' Invoke.
        Dim Verify As IAsyncResult = Form.BeginInvoke(New Action(Sub() Form.cmdVerifyParametersOBRIDEX30.PerformClick()))
        Assert.True(Verify.AsyncWaitHandle.WaitOne(10000), "the verify did not end")
        Assert.Equal({"Acceleration: ", "Base Speed: ", "Max Speed: ", "Index Number: ", "Complete Time: ", "Microstep Resolution: ", "Error Code: "},
                     Texts(Form.lblVerifyAccelOBRIDEX30, Form.lblVerifyBaseOBRIDEX30, Form.lblVerifyMaxOBRIDEX30, Form.lblVerifyIndexOBRIDEX30, Form.lblVerifyCompleteOBRIDEX30, Form.lblVerifyMicrostepOBRIDEX30, Form.lblErrorOBRIDEX30))
        Assert.True(Ui(Function() Form.cmdVerifyParametersOBRIDEX30.Enabled AndAlso Form.cmdGoOBRIDEX30.Enabled AndAlso Form.mnuFile.Enabled AndAlso Form.mnuSetup.Enabled))
    End Sub

    <Fact>
    Public Sub AProfileOptionCopiesTheValuesReadIntoTheSendBoxes()
        ConnectOn(5)
        SendToUnit("A2_2222", "B2_22", "M2_2200", "N2_2", "T2_20")
        Ui(Sub()
               Form.optProfile2OBRIDEX30.PerformClick()
               Form.txtSendAccelOBRIDEX30.Text = "1"
               Form.cmdVerifyParametersOBRIDEX30.PerformClick()
           End Sub)
        Assert.Equal("2", App.Communications.Profile)
        ' The accel box keeps the typed 1 while the rest hold the profile 2 values, so the option
        ' click fills the boxes and the verify does not.
        Assert.Equal({"Motion Profile: 2", "1", "22", "2200", "2", "20"},
                     Texts(Form.lblProfileOBRIDEX30, Form.txtSendAccelOBRIDEX30, Form.txtSendBaseOBRIDEX30, Form.txtSendMaxOBRIDEX30, Form.txtSendIndexOBRIDEX30, Form.txtSendCompleteOBRIDEX30))
        ' Changing A1 in the unit after the first read shows that clicking profile 1 reads the
        ' value afresh.
        SendToUnit("A1_111")
        Ui(Sub() Form.optProfile1OBRIDEX30.PerformClick())
        Assert.Equal("111", Ui(Function() Form.txtSendAccelOBRIDEX30.Text))
    End Sub

    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(5)
        ' Both ends of each range pass, and base 1 with max 1 shows equal base and max are
        ' accepted.
        Assert.Equal({"@0A1_100", "@0M1_50000", "@0B1_5000", "@0N1_8388607", "@0T1_1000", "@0A1_9999999", "@0B1_1", "@0M1_1", "@0N1_0", "@0T1_1"},
                     FirstFrames(Sub() Send(Form.txtSendAccelOBRIDEX30, "100", Form.cmdSendAccelOBRIDEX30), Sub() Send(Form.txtSendMaxOBRIDEX30, "50000", Form.cmdSendMaxOBRIDEX30),
                                 Sub() Send(Form.txtSendBaseOBRIDEX30, "5000", Form.cmdSendBaseOBRIDEX30), Sub() Send(Form.txtSendIndexOBRIDEX30, "8388607", Form.cmdSendIndexOBRIDEX30),
                                 Sub() Send(Form.txtSendCompleteOBRIDEX30, "1000", Form.cmdSendCompleteOBRIDEX30),
                                 Sub() Leave(Form.txtSendAccelOBRIDEX30, "9999999"), Sub() Leave(Form.txtSendBaseOBRIDEX30, "1"), Sub() Leave(Form.txtSendMaxOBRIDEX30, "1"),
                                 Sub() Leave(Form.txtSendIndexOBRIDEX30, "0"), Sub() Leave(Form.txtSendCompleteOBRIDEX30, "1")))
        ' The last Leave sends only its set frame, with nothing after it.
        Assert.Equal({"@0T1_1"}, Received())
        Ui(Sub() Form.cmdVerifyParametersOBRIDEX30.PerformClick())
        Assert.Equal({"Acceleration: 9999999", "Base Speed: 1", "Max Speed: 1", "Index Number: 0", "Complete Time: 1"},
                     Texts(Form.lblVerifyAccelOBRIDEX30, Form.lblVerifyBaseOBRIDEX30, Form.lblVerifyMaxOBRIDEX30, Form.lblVerifyIndexOBRIDEX30, Form.lblVerifyCompleteOBRIDEX30))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(5)
        ' Underscore, slash, a letter l for 1, a sign and a unit suffix each empty the box.
        Assert.Equal({"", "", "", "", "", "15"}, {Typed(Form.txtSendAccelOBRIDEX30, "1_5"), Typed(Form.txtSendBaseOBRIDEX30, "1/5"), Typed(Form.txtSendMaxOBRIDEX30, "l5"),
                                                  Typed(Form.txtSendIndexOBRIDEX30, "-15"), Typed(Form.txtSendCompleteOBRIDEX30, "15s"), Typed(Form.txtSendCompleteOBRIDEX30, "15")})
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(5)
        Ui(Sub() Form.optProfile2OBRIDEX30.PerformClick())
        Assert.Equal({"@0G2", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoOBRIDEX30.PerformClick(), Sub() Form.cmdStopSoftOBRIDEX30.PerformClick(), Sub() Form.cmdStopAllOBRIDEX30.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     ' Here too a stop from the closed port must reach the unit
                                     ' and leave the port closed at 38400.
                                     Form.SerialPort1.BaudRate = 300
                                     Form.cmdStopSoftOBRIDEX30.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllOBRIDEX30.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(38400, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(5)
        ' No reduced current group on this page: only direction and microstep frames.
        Assert.Equal({"@0-", "@0+", "@0R2", "@0R4", "@0R8", "@0R1"},
                     FirstFrames(Sub() Form.optCCWSMSI30.PerformClick(), Sub() Form.optCWSMSI30.PerformClick(),
                                 Sub() Form.optRes2OBRIDEX30.PerformClick(), Sub() Form.optRes4OBRIDEX30.PerformClick(), Sub() Form.optRes8OBRIDEX30.PerformClick(), Sub() Form.optRes1OBRIDEX30.PerformClick()))
        ' R1 is answered to VR as code 0, and the 1 option stays checked.
        Assert.Equal({"Direction: CW", "Microstep Resolution: 0"}, Texts(Form.lblVerifyDirectionOBRIDEX30, Form.lblVerifyMicrostepOBRIDEX30))
        Assert.True(Ui(Function() Form.optRes1OBRIDEX30.Checked))
    End Sub

    <Fact>
    Public Sub AnObridex50UnitHidesTheMicrostepGroup()
        ConnectOn(5, "OBRIDEX50")
        Assert.True(App.Communications.OBRIDEX50)
        Ui(Sub() Form.cmdVerifyParametersOBRIDEX30.PerformClick())
        Assert.False(Ui(Function() Form.GroupBox24.Visible OrElse Form.lblVerifyMicrostepOBRIDEX30.Visible))
        ' The verify skips the microstep query, yet still ends with the error query.
        Assert.DoesNotContain("@0VR", Received())
        Assert.Equal("@0!", Received().Last())
        ' ConnectOn starts a fresh program only when none runs, so stopping here keeps this
        ' OBRIDEX50 connection from carrying into the next test.
        StopProgram()
    End Sub

End Class
