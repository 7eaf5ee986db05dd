Imports System.Windows.Forms
Imports Xunit

''' <summary>The MBC25SI1 page (OBRIDEX10).</summary>
Public Class Obridex10Tests

    <Fact>
    Public Sub EachSendButtonStoresItsValueInTheUnit()
        ConnectOn(3)
        Ui(Sub() Form.optProfile2OBRIDEX10.PerformClick())
        Dim Sends As New List(Of String)
        For Each Job In {(Form.txtSendAccelOBRIDEX10, Form.cmdSendAccelOBRIDEX10, "A", "2500"), (Form.txtSendBaseOBRIDEX10, Form.cmdSendBaseOBRIDEX10, "B", "400"),
                         (Form.txtSendMaxOBRIDEX10, Form.cmdSendMaxOBRIDEX10, "M", "6000"), (Form.txtSendIndexOBRIDEX10, Form.cmdSendIndexOBRIDEX10, "N", "8388607")}
            Clear()
            Ui(Sub()
                   Job.Item1.Text = Job.Item4
                   Job.Item2.PerformClick()
               End Sub)
            Assert.Equal("@0" & Job.Item3 & "2_" & Job.Item4, Received()(0))
        Next
        Assert.Equal({"Acceleration: 2500", "Base Speed: 400", "Max Speed: 6000", "Index Number: 8388607"},
                     Ui(Function() {Form.lblVerifyAccelOBRIDEX10.Text, Form.lblVerifyBaseOBRIDEX10.Text, Form.lblVerifyMaxOBRIDEX10.Text, Form.lblVerifyIndexOBRIDEX10.Text}))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigitsAndSendsOnLeave()
        ConnectOn(3)
        For Each Job In {(Form.txtSendAccelOBRIDEX10, "A", "3000"), (Form.txtSendBaseOBRIDEX10, "B", "300"), (Form.txtSendMaxOBRIDEX10, "M", "3000"), (Form.txtSendIndexOBRIDEX10, "N", "30")}
            Ui(Sub() Job.Item1.Text = "3a0")
            Raise(Job.Item1, "OnKeyUp", New KeyEventArgs(Keys.A))
            Assert.Equal("", Ui(Function() Job.Item1.Text))
            Clear()
            Ui(Sub() Job.Item1.Text = Job.Item3)
            Raise(Job.Item1, "OnLeave", EventArgs.Empty)
            Assert.Equal("@0" & Job.Item2 & "1_" & Job.Item3, Received()(0))
        Next
        Assert.Equal("Index Number: 30", Ui(Function() Form.lblVerifyIndexOBRIDEX10.Text))
    End Sub

    <Fact>
    Public Sub AnOutOfRangeValueSendsNothingEvenWhenNotConnected()
        ConnectOn(3)
        Ui(Sub()
               Form.txtSendAccelOBRIDEX10.Text = "99"
               Form.cmdSendAccelOBRIDEX10.PerformClick()
               Form.txtSendIndexOBRIDEX10.Text = "8388608"
               Form.cmdSendIndexOBRIDEX10.PerformClick()
               Form.mnuDisconnect.PerformClick()
               Form.txtSendMaxOBRIDEX10.Text = "50001"
               Form.cmdSendMaxOBRIDEX10.PerformClick()
           End Sub)
        Assert.Empty(Received())
        Assert.Equal({"Waring: The Accel lower limit is 100", "Waring: The Index Number upper limit is 8,388,607", "Waring: The Max Speed upper limit is 50,000"}, Shown())
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(3)
        Ui(Sub()
               Form.optProfile4OBRIDEX10.PerformClick()
               Form.cmdGoOBRIDEX10.PerformClick()
               Form.cmdStopSoftOBRIDEX10.PerformClick()
               Form.cmdStopAllOBRIDEX10.PerformClick()
               Form.mnuDisconnect.PerformClick()
               Form.cmdStopSoftOBRIDEX10.PerformClick()
               Form.cmdStopAllOBRIDEX10.PerformClick()
           End Sub)
        Assert.Equal({"@0G4", "@0S", "@0H", "@0S", "@0H"}, Received().Where(Function(f) Not f.Contains("V") AndAlso Not f.EndsWith("!")))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(38400, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(3)
        For Each Job In {(CType(Form.optCCWSMSI10, RadioButton), "-", Form.lblVerifyDirectionOBRIDEX10, "Direction: CCW"), (Form.optCWSMSI10, "+", Form.lblVerifyDirectionOBRIDEX10, "Direction: CW"),
                         (Form.optRCYesOBRIDEX10, "C1", Form.lblVerifyCurrentOBRIDEX10, "Reduced Current: ON"), (Form.optRCNoOBRIDEX10, "C0", Form.lblVerifyCurrentOBRIDEX10, "Reduced Current: OFF"),
                         (Form.optRes2OBRIDEX10, "R2", Form.lblVerifyMicrostepOBRIDEX10, "Microstep Resolution: 2"), (Form.optRes4OBRIDEX10, "R4", Form.lblVerifyMicrostepOBRIDEX10, "Microstep Resolution: 4"),
                         (Form.optRes8OBRIDEX10, "R8", Form.lblVerifyMicrostepOBRIDEX10, "Microstep Resolution: 8"), (Form.optRes1OBRIDEX10, "R1", Form.lblVerifyMicrostepOBRIDEX10, "Microstep Resolution: 1")}
            Clear()
            Ui(Sub() Job.Item1.PerformClick())
            Assert.Equal("@0" & Job.Item2, Received()(0))
            Assert.Equal(Job.Item4, Ui(Function() Job.Item3.Text))
        Next
    End Sub

End Class
