Imports Xunit
Imports App = SMPG_OBRIDEX_Software

''' <summary>The rules that the send, option and motion handlers rest on, and Exit.</summary>
Public Class RulesTests

    Private Function NotConnectedMessages() As Integer
        Return Shown().Count(Function(m) m.StartsWith("The unit is not connected"))
    End Function

    <Fact>
    Public Sub RangeChecksComeBeforeTheConnectionCheck()
        ConnectOn(0)
        Ui(Sub()
               Form.mnuDisconnect.PerformClick()
               Send(Form.txtSendAccelSMPG10, "0", Form.cmdSendAccelSMPG10)
               Send(Form.txtSendAccelSMPG10, "256", Form.cmdSendAccelSMPG10)
               Send(Form.txtSendBaseSMPG10, "76", Form.cmdSendBaseSMPG10)
               Send(Form.txtSendMaxSMPG10, "15001", Form.cmdSendMaxSMPG10)
               Send(Form.txtSendAccelSMPG10, "255", Form.cmdSendAccelSMPG10)
           End Sub)
        ' Five sends are made after disconnecting: four values out of range and one in range
        ' (Accel 255). The four range warnings appear in send order, and only one not-connected
        ' message follows. That message can only come from the in-range 255, so a value out of
        ' range is refused before the connection is checked. The Max warning writes its 15,000
        ' limit with a thousands separator.
        Assert.Equal({"Waring: The Accel lower limit is 1", "Waring: The Accel upper limit is 255", "Waring: The Base Speed lower limit is 77", "Waring: The Max Speed upper limit is 15,000"}, Shown().Take(4))
        ' The single not-connected message belongs to the in-range Accel 255. That send is still
        ' refused, so nothing reaches the unit.
        Assert.Equal(1, NotConnectedMessages())
        Assert.Empty(Received())
    End Sub

    <Fact>
    Public Sub BaseAndMaxAreCheckedAgainstEachOtherAndMayBeEqual()
        ConnectOn(0)
        ' Each page tried below gives these same two refusals, one from the Base box and one from
        ' the Max box.
        Dim Refused As String() = {"Waring: The Base Speed value must be lower than the Max Speed value", "Waring: The Max Speed value must be higher than the Base Speed value"}
        Ui(Sub()
               ' Max is set to 800 straight into the box. Base 801 is then refused for being above
               ' it. The Max send of 800 is refused next, because Base still holds 801.
               Form.txtSendMaxSMPG10.Text = "800"
               Send(Form.txtSendBaseSMPG10, "801", Form.cmdSendBaseSMPG10)
               Send(Form.txtSendMaxSMPG10, "800", Form.cmdSendMaxSMPG10)
           End Sub)
        Assert.Empty(Received())
        Assert.Equal(Refused, Shown())
        ' Equal values pass. Base 800 against Max 800 sends @0B1_800: the axis is 0, the command
        ' is B, the profile is 1, and the value follows the underscore.
        Assert.Equal({"@0B1_800"}, FirstFrames(Sub() Send(Form.txtSendBaseSMPG10, "800", Form.cmdSendBaseSMPG10)))
        ' Pages 2 and 5 get the same order check. The values 10 and 11 are small, but the expected
        ' messages show that only the Base/Max order rule fires here.
        ConnectOn(2)
        Ui(Sub()
               Form.txtSendMaxSMPG30.Text = "10"
               Send(Form.txtSendBaseSMPG30, "11", Form.cmdSendBaseSMPG30)
               Send(Form.txtSendMaxSMPG30, "10", Form.cmdSendMaxSMPG30)
           End Sub)
        Assert.Empty(Received())
        Assert.Equal(Refused, Shown())
        ConnectOn(5)
        Ui(Sub()
               Form.txtSendMaxOBRIDEX30.Text = "10"
               Send(Form.txtSendBaseOBRIDEX30, "11", Form.cmdSendBaseOBRIDEX30)
               Send(Form.txtSendMaxOBRIDEX30, "10", Form.cmdSendMaxOBRIDEX30)
           End Sub)
        Assert.Empty(Received())
        Assert.Equal(Refused, Shown())
    End Sub

    <Fact>
    Public Sub TheNotConnectedMessageIsOnlyForTheButtonItself()
        ConnectOn(2)
        Ui(Sub()
               Form.mnuDisconnect.PerformClick()
               ' Leaving these boxes while disconnected sends nothing and shows no not-connected
               ' message on these pages.
               Leave(Form.txtSendAccelSMPG30, "100")
               Leave(Form.txtSendBaseSMPG10, "100")
               Leave(Form.txtSendUpperSMPG20, "1000")
           End Sub)
        Assert.Equal(0, NotConnectedMessages())
        ' Clicking the page's Send button shows the not-connected message, which leaving the box
        ' did not.
        Ui(Sub() Form.cmdSendAccelSMPG30.PerformClick())
        Assert.Equal(1, NotConnectedMessages())
        ' The MDSI page's Base box tells the user on leaving it as well.
        Ui(Sub() Leave(Form.txtSendBaseOBRIDEX30, "100"))
        Assert.Equal(2, NotConnectedMessages())
        Assert.Empty(Received())
    End Sub

    <Fact>
    Public Sub OptionsMotionAndVerifyTellTheUserToConnectFirst()
        ConnectOn(0)
        Ui(Sub()
               Form.mnuDisconnect.PerformClick()
               Form.optCCWSMPG10.PerformClick()
               Form.optRes2SMPG10.PerformClick()
               Form.cmdGoSMPG10.PerformClick()
               Form.cmdVerifyParametersSMPG10.PerformClick()
               Form.optProfile2SMPG10.PerformClick()
           End Sub)
        ' Each of the five clicks is refused with its own not-connected message. This covers three
        ' option clicks, Go and Verify.
        Assert.Equal(5, NotConnectedMessages())
        Assert.Empty(Received())
        ' The refused profile click leaves Communications.Profile at "1", so the profile is not
        ' changed before the connection check.
        Assert.Equal("1", App.Communications.Profile)
    End Sub

    <Fact>
    Public Sub AnOptionClickDuringAVerifySendsNothing()
        ConnectOn(1)
        Ui(Sub()
               ' While FromVerify is True, option clicks neither send nor show anything. The
               ' verify tests rely on this: they check options from the unit's replies, yet their
               ' expected frames contain no option-setting commands.
               Form.FromVerify = True
               Form.optAnalogOnSMPG20.PerformClick()
               Form.optRes4SMPG20.PerformClick()
               Form.optRampDownYesSMPG20.PerformClick()
               ' The flag is put back so that later clicks on this form send normally again.
               Form.FromVerify = False
           End Sub)
        Assert.Empty(Received())
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub TheExitButtonClosesTheMainWindow()
        ConnectOn(0)
        ' The form is held before the click so that its disposal can be checked after the Exit
        ' handler runs.
        Dim Closed As App.frmMain = Form
        Ui(Sub() Form.cmdExit.PerformClick())
        Assert.True(Closed.IsDisposed)
        StopProgram()
    End Sub

End Class
