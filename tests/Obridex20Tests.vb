Imports Xunit

''' <summary>The MBC10SI1 page (OBRIDEX20).</summary>
Public Class Obridex20Tests

    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(4)
        ' Profile 2 puts 2 after the letter of each set frame.
        Ui(Sub() Form.optProfile2OBRIDEX20.PerformClick())
        ' Order matters: base 5000 goes after max 6000 and base 300 is left before max 3000, so
        ' base stays below max at every step; accel 9999999 and complete time 1000 are accepted.
        Assert.Equal({"@0A2_9999999", "@0M2_6000", "@0B2_5000", "@0N2_0", "@0T2_1000", "@0A2_3000", "@0B2_300", "@0M2_3000", "@0N2_30", "@0T2_1"},
                     FirstFrames(Sub() Send(Form.txtSendAccelOBRIDEX20, "9999999", Form.cmdSendAccelOBRIDEX20), Sub() Send(Form.txtSendMaxOBRIDEX20, "6000", Form.cmdSendMaxOBRIDEX20),
                                 Sub() Send(Form.txtSendBaseOBRIDEX20, "5000", Form.cmdSendBaseOBRIDEX20), Sub() Send(Form.txtSendIndexOBRIDEX20, "0", Form.cmdSendIndexOBRIDEX20),
                                 Sub() Send(Form.txtSendCompleteOBRIDEX20, "1000", Form.cmdSendCompleteOBRIDEX20),
                                 Sub() Leave(Form.txtSendAccelOBRIDEX20, "3000"), Sub() Leave(Form.txtSendBaseOBRIDEX20, "300"), Sub() Leave(Form.txtSendMaxOBRIDEX20, "3000"),
                                 Sub() Leave(Form.txtSendIndexOBRIDEX20, "30"), Sub() Leave(Form.txtSendCompleteOBRIDEX20, "1")))
        ' The labels show the Leave values, the last sent for each box.
        Assert.Equal({"Acceleration: 3000", "Base Speed: 300", "Max Speed: 3000", "Index Number: 30", "Complete Time: 1"},
                     Texts(Form.lblVerifyAccelOBRIDEX20, Form.lblVerifyBaseOBRIDEX20, Form.lblVerifyMaxOBRIDEX20, Form.lblVerifyIndexOBRIDEX20, Form.lblVerifyCompleteOBRIDEX20))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(4)
        ' A thousands separator or a trailing space empties the box as any other non-digit does.
        Assert.Equal({"", "", "", "", "", "3"}, {Typed(Form.txtSendAccelOBRIDEX20, "3.0"), Typed(Form.txtSendBaseOBRIDEX20, "3a"), Typed(Form.txtSendMaxOBRIDEX20, "3,000"),
                                                 Typed(Form.txtSendIndexOBRIDEX20, "+3"), Typed(Form.txtSendCompleteOBRIDEX20, "3 "), Typed(Form.txtSendCompleteOBRIDEX20, "3")})
    End Sub

    <Fact>
    Public Sub ABaseAboveMaxSendsNothing()
        ConnectOn(4)
        Ui(Sub()
               ' Setting the text directly sends nothing but gives the base check a max of 1000 to
               ' compare with.
               Form.txtSendMaxOBRIDEX20.Text = "1000"
               Send(Form.txtSendBaseOBRIDEX20, "1001", Form.cmdSendBaseOBRIDEX20)
               ' The base box still holds 1001 from the refused send, so 999 fails the other way.
               Send(Form.txtSendMaxOBRIDEX20, "999", Form.cmdSendMaxOBRIDEX20)
               ' 1001 is one above the complete time limit of 1000.
               Send(Form.txtSendCompleteOBRIDEX20, "1001", Form.cmdSendCompleteOBRIDEX20)
           End Sub)
        ' Nothing reaches the unit, and the three warnings follow the order of the sends.
        Assert.Empty(Received())
        Assert.Equal({"Waring: The Base Speed value must be lower than the Max Speed value", "Waring: The Max Speed value must be higher than the Base Speed value", "Waring: The Complete Number upper limit is 1,000"}, Shown())
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(4)
        ' Profile 2 appears only in Go's frame.
        Ui(Sub() Form.optProfile2OBRIDEX20.PerformClick())
        Assert.Equal({"@0G2", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoOBRIDEX20.PerformClick(), Sub() Form.cmdStopSoftOBRIDEX20.PerformClick(), Sub() Form.cmdStopAllOBRIDEX20.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     ' The stop from a closed port must reach the unit; afterward
                                     ' the port is closed again at 38400, not the 300 set here.
                                     Form.SerialPort1.BaudRate = 300
                                     Form.cmdStopSoftOBRIDEX20.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllOBRIDEX20.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(38400, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(4)
        ' This page has only the direction and reduced current groups, one frame per option.
        Assert.Equal({"@0-", "@0C1", "@0+", "@0C0"},
                     FirstFrames(Sub() Form.optCCWSMSI20.PerformClick(), Sub() Form.optRCYesOBRIDEX20.PerformClick(), Sub() Form.optCWSMSI20.PerformClick(), Sub() Form.optRCNoOBRIDEX20.PerformClick()))
        ' CW and OFF match the last frames sent, @0+ and @0C0.
        Assert.Equal({"Direction: CW", "Reduced Current: OFF"}, Texts(Form.lblVerifyDirectionOBRIDEX20, Form.lblVerifyCurrentOBRIDEX20))
    End Sub

End Class
