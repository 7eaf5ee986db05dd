Imports Xunit

''' <summary>Verify Parameters on the pages whose verify was filled in, after a profile option.</summary>
Public Class VerifyTests

    <Fact>
    Public Sub Mbc25p22ShowsWhatTheUnitHolds()
        ConnectOn(1)
        Ui(Sub() Form.optProfile2SMPG20.PerformClick())
        ' E1 shows Analog Speed ON. R4 shows Microstep Resolution 2 and checks the Res4 option,
        ' halving the reply as R2 does on the first page.
        SendToUnit("A2_77", "B2_300", "M2_9000", "L2_400", "U2_800", "E1", "C1", "R4", "D1")
        Ui(Sub() Form.cmdVerifyParametersSMPG20.PerformClick())
        Assert.Equal({"Speed Profile: 2", "Acceleration: 77", "Base Speed: 300", "Max Speed: 9000", "Lower Analog Speed: 400", "Upper Analog Speed: 800", "Analog Speed: ON", "Reduced Current: ON", "Microstep Resolution: 2", "Ramp Down: YES", "Error Code: 0"},
                     Ui(Function() {Form.lblProfileSMPG20.Text, Form.lblVerifyAccelSMPG20.Text, Form.lblVerifyBaseSMPG20.Text, Form.lblVerifyMaxSMPG20.Text, Form.lblVerifyLowerSMPG20.Text, Form.lblUpperInfoSMPG20.Text, Form.lblVerifyAnalogSpeedSMPG20.Text, Form.lblVerifyCurrentSMPG20.Text, Form.lblVerifyMicrostepSMPG20.Text, Form.lblVerifyRampSMPG20.Text, Form.lblErrorSMPG20.Text}))
        Assert.True(Ui(Function() Form.optAnalogOnSMPG20.Checked AndAlso Form.optRCYesSMPG20.Checked AndAlso Form.optRes4SMPG20.Checked))
        ' A, B, M, L and U queries carry profile 2. E, C, R and D carry none. The sequence ends
        ' with @0!.
        Assert.Equal({"@0VA2", "@0VB2", "@0VM2", "@0VL2", "@0VU2", "@0VE", "@0VC", "@0VR", "@0VD", "@0!"}, Received())
    End Sub

    <Fact>
    Public Sub Mbc10p31ShowsWhatTheUnitHolds()
        ConnectOn(2)
        Ui(Sub() Form.optProfile2SMPG30.PerformClick())
        ' This page queries no microstep resolution, so only six replies are queued and no
        ' resolution label is checked.
        SendToUnit("A2_5000", "B2_20", "M2_40000", "-", "C1", "D1")
        Ui(Sub() Form.cmdVerifyParametersSMPG30.PerformClick())
        Assert.Equal({"Speed Profile: 2", "Acceleration: 5000", "Base Speed: 20", "Max Speed: 40000", "Direction: CCW", "Reduced Current: ON", "Ramp Down: YES", "Error Code: 0"},
                     Ui(Function() {Form.lblProfileSMPG30.Text, Form.lblVerifyAccelSMPG30.Text, Form.lblVerifyBaseSMPG30.Text, Form.lblVerifyMaxSMPG30.Text, Form.lblVerifyDirectionSMPG30.Text, Form.lblVerifyCurrentSMPG30.Text, Form.lblVerifyRampSMPG30.Text, Form.lblErrorSMPG30.Text}))
        Assert.True(Ui(Function() Form.optCCWSMPG30.Checked AndAlso Form.optRCYesSMPG30.Checked))
    End Sub

    <Fact>
    Public Sub Mbc25si1ShowsWhatTheUnitHolds()
        ConnectOn(3)
        Ui(Sub() Form.optProfile3OBRIDEX10.PerformClick())
        ' This page labels the profile "Motion Profile" and adds an Index Number, queried with N
        ' and the profile. Its direction option is named optCCWSMSI10.
        SendToUnit("A3_800", "B3_60", "M3_7000", "N3_123456", "-", "C1", "R2")
        Ui(Sub() Form.cmdVerifyParametersOBRIDEX10.PerformClick())
        Assert.Equal({"Motion Profile: 3", "Acceleration: 800", "Base Speed: 60", "Max Speed: 7000", "Index Number: 123456", "Direction: CCW", "Reduced Current: ON", "Microstep Resolution: 1", "Error Code: 0"},
                     Ui(Function() {Form.lblProfileOBRIDEX10.Text, Form.lblVerifyAccelOBRIDEX10.Text, Form.lblVerifyBaseOBRIDEX10.Text, Form.lblVerifyMaxOBRIDEX10.Text, Form.lblVerifyIndexOBRIDEX10.Text, Form.lblVerifyDirectionOBRIDEX10.Text, Form.lblVerifyCurrentOBRIDEX10.Text, Form.lblVerifyMicrostepOBRIDEX10.Text, Form.lblErrorOBRIDEX10.Text}))
        Assert.True(Ui(Function() Form.optCCWSMSI10.Checked AndAlso Form.optRCYesOBRIDEX10.Checked AndAlso Form.optRes2OBRIDEX10.Checked))
    End Sub

    <Fact>
    Public Sub Mbc10si1ShowsWhatTheUnitHolds()
        ConnectOn(4)
        Ui(Sub() Form.optProfile2OBRIDEX20.PerformClick())
        ' The T reply fills Complete Time. This page has neither a resolution nor a ramp reply.
        SendToUnit("A2_900", "B2_70", "M2_8000", "N2_4321", "T2_250", "-", "C1")
        Ui(Sub() Form.cmdVerifyParametersOBRIDEX20.PerformClick())
        Assert.Equal({"Motion Profile: 2", "Acceleration: 900", "Base Speed: 70", "Max Speed: 8000", "Index Number: 4321", "Complete Time: 250", "Direction: CCW", "Reduced Current: ON", "Error Code: 0"},
                     Ui(Function() {Form.lblProfileOBRIDEX20.Text, Form.lblVerifyAccelOBRIDEX20.Text, Form.lblVerifyBaseOBRIDEX20.Text, Form.lblVerifyMaxOBRIDEX20.Text, Form.lblVerifyIndexOBRIDEX20.Text, Form.lblVerifyCompleteOBRIDEX20.Text, Form.lblVerifyDirectionOBRIDEX20.Text, Form.lblVerifyCurrentOBRIDEX20.Text, Form.lblErrorOBRIDEX20.Text}))
        ' Only the direction and reduced-current options are checked from the replies on this
        ' page.
        Assert.True(Ui(Function() Form.optCCWSMSI20.Checked AndAlso Form.optRCYesOBRIDEX20.Checked))
    End Sub

End Class
