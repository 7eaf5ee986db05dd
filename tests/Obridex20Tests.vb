Imports System.Windows.Forms
Imports Xunit

''' <summary>The MBC10SI1 page (OBRIDEX20).</summary>
Public Class Obridex20Tests

    <Fact>
    Public Sub EachSendButtonStoresItsValueInTheUnit()
        ConnectOn(4)
        Ui(Sub() Form.optProfile2OBRIDEX20.PerformClick())
        For Each Job In {(Form.TextBox18, Form.cmdSendAccelOBRIDEX20, "A", "9999999"), (Form.txtSendBaseOBRIDEX20, Form.cmdSendBaseOBRIDEX20, "B", "5000"),
                         (Form.txtSendMaxOBRIDEX20, Form.cmdSendMaxOBRIDEX20, "M", "6000"), (Form.txtSendIndexOBRIDEX20, Form.cmdSendIndexOBRIDEX20, "N", "0"),
                         (Form.txtSendCompleteOBRIDEX20, Form.cmdSendCompleteOBRIDEX20, "T", "1000")}
            Clear()
            Ui(Sub()
                   Job.Item1.Text = Job.Item4
                   Job.Item2.PerformClick()
               End Sub)
            Assert.Equal("@0" & Job.Item3 & "2_" & Job.Item4, Received()(0))
        Next
        Assert.Equal({"Acceleration: 9999999", "Base Speed: 5000", "Max Speed: 6000", "Index Number: 0", "Complete Time: 1000"},
                     Ui(Function() {Form.lblVerifyAccelOBRIDEX20.Text, Form.lblVerifyBaseOBRIDEX20.Text, Form.lblVerifyMaxOBRIDEX20.Text, Form.lblVerifyIndexOBRIDEX20.Text, Form.lblVerifyCompleteOBRIDEX20.Text}))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigitsAndSendsOnLeave()
        ConnectOn(4)
        For Each Job In {(Form.TextBox18, "A", "3000"), (Form.txtSendBaseOBRIDEX20, "B", "300"), (Form.txtSendMaxOBRIDEX20, "M", "3000"),
                         (Form.txtSendIndexOBRIDEX20, "N", "30"), (Form.txtSendCompleteOBRIDEX20, "T", "3")}
            Ui(Sub() Job.Item1.Text = "3.0")
            Raise(Job.Item1, "OnKeyUp", New KeyEventArgs(Keys.OemPeriod))
            Assert.Equal("", Ui(Function() Job.Item1.Text))
            Clear()
            Ui(Sub() Job.Item1.Text = Job.Item3)
            Raise(Job.Item1, "OnLeave", EventArgs.Empty)
            Assert.Equal("@0" & Job.Item2 & "1_" & Job.Item3, Received()(0))
        Next
        Assert.Equal("Complete Time: 3", Ui(Function() Form.lblVerifyCompleteOBRIDEX20.Text))
    End Sub

    <Fact>
    Public Sub ABaseAboveMaxSendsNothing()
        ConnectOn(4)
        Ui(Sub()
               Form.txtSendMaxOBRIDEX20.Text = "1000"
               Form.txtSendBaseOBRIDEX20.Text = "1001"
               Form.cmdSendBaseOBRIDEX20.PerformClick()
               Form.txtSendMaxOBRIDEX20.Text = "999"
               Form.txtSendBaseOBRIDEX20.Text = "1000"
               Form.cmdSendMaxOBRIDEX20.PerformClick()
           End Sub)
        Assert.Empty(Received())
        Assert.Equal({"Waring: The Base Speed value must be lower than the Max Speed value", "Waring: The Max Speed value must be higher than the Base Speed value"}, Shown())
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(4)
        Ui(Sub()
               Form.optProfile2OBRIDEX20.PerformClick()
               Form.cmdGoOBRIDEX20.PerformClick()
               Form.cmdStopSoftOBRIDEX20.PerformClick()
               Form.cmdStopAllOBRIDEX20.PerformClick()
               Form.mnuDisconnect.PerformClick()
               Form.cmdStopSoftOBRIDEX20.PerformClick()
               Form.cmdStopAllOBRIDEX20.PerformClick()
           End Sub)
        Assert.Equal({"@0G2", "@0S", "@0H", "@0S", "@0H"}, Received().Where(Function(f) Not f.Contains("V") AndAlso Not f.EndsWith("!")))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(4)
        For Each Job In {(CType(Form.optCCWSMSI20, RadioButton), "-", Form.lblVerifyDirectionOBRIDEX20, "Direction: CCW"), (Form.optCWSMSI20, "+", Form.lblVerifyDirectionOBRIDEX20, "Direction: CW"),
                         (Form.optRCYesOBRIDEX20, "C1", Form.lblVerifyCurrentOBRIDEX20, "Reduced Current: ON"), (Form.optRCNoOBRIDEX20, "C0", Form.lblVerifyCurrentOBRIDEX20, "Reduced Current: OFF")}
            Clear()
            Ui(Sub() Job.Item1.PerformClick())
            Assert.Equal("@0" & Job.Item2, Received()(0))
            Assert.Equal(Job.Item4, Ui(Function() Job.Item3.Text))
        Next
    End Sub

End Class
