Imports Xunit

''' <summary>The MBC25SI1 page (OBRIDEX10).</summary>
Public Class Obridex10Tests

    ''' <summary>
    ''' FirstFrames clears before each step and keeps only the first frame the unit printed, so each
    ''' step is judged by the set frame it sends.
    ''' </summary>
    <Fact>
    Public Sub EachValueIsSentByItsButtonAndByLeavingItsBox()
        ConnectOn(3)
        ' With profile 2 chosen every set frame carries 2 after its letter, as in @0A2_2500,
        ' though ConnectOn sets profile 1.
        Ui(Sub() Form.optProfile2OBRIDEX10.PerformClick())
        ' Leaving a box sends its value even when a button just sent the same one, as max 6000 is
        ' sent twice.
        Assert.Equal({"@0A2_2500", "@0M2_6000", "@0B2_400", "@0N2_8388607", "@0A2_100", "@0B2_5000", "@0M2_6000", "@0N2_0"},
                     FirstFrames(Sub() Send(Form.txtSendAccelOBRIDEX10, "2500", Form.cmdSendAccelOBRIDEX10), Sub() Send(Form.txtSendMaxOBRIDEX10, "6000", Form.cmdSendMaxOBRIDEX10),
                                 Sub() Send(Form.txtSendBaseOBRIDEX10, "400", Form.cmdSendBaseOBRIDEX10), Sub() Send(Form.txtSendIndexOBRIDEX10, "8388607", Form.cmdSendIndexOBRIDEX10),
                                 Sub() Leave(Form.txtSendAccelOBRIDEX10, "100"), Sub() Leave(Form.txtSendBaseOBRIDEX10, "5000"), Sub() Leave(Form.txtSendMaxOBRIDEX10, "6000"),
                                 Sub() Leave(Form.txtSendIndexOBRIDEX10, "0")))
        ' The labels hold the values from the Leave steps, the last sent for each box.
        Assert.Equal({"Acceleration: 100", "Base Speed: 5000", "Max Speed: 6000", "Index Number: 0"},
                     Texts(Form.lblVerifyAccelOBRIDEX10, Form.lblVerifyBaseOBRIDEX10, Form.lblVerifyMaxOBRIDEX10, Form.lblVerifyIndexOBRIDEX10))
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub EachBoxKeepsOnlyDigits()
        ConnectOn(3)
        ' A stray character empties the whole box rather than being dropped: 3a0 becomes empty
        ' while 30 stays.
        Assert.Equal({"", "", "", "", "30"}, {Typed(Form.txtSendAccelOBRIDEX10, "3a0"), Typed(Form.txtSendBaseOBRIDEX10, "3.0"), Typed(Form.txtSendMaxOBRIDEX10, "-30"),
                                              Typed(Form.txtSendIndexOBRIDEX10, "3 0"), Typed(Form.txtSendIndexOBRIDEX10, "30")})
    End Sub

    <Fact>
    Public Sub AnOutOfRangeValueSendsNothingEvenWhenNotConnected()
        ConnectOn(3)
        Ui(Sub()
               ' 99 is one below the accel limit of 100, and 8388608 is one above the index limit.
               Send(Form.txtSendAccelOBRIDEX10, "99", Form.cmdSendAccelOBRIDEX10)
               Send(Form.txtSendIndexOBRIDEX10, "8388608", Form.cmdSendIndexOBRIDEX10)
               ' The last two sends come after the disconnect, so their warnings show the range
               ' checks run with no open port.
               Form.mnuDisconnect.PerformClick()
               Send(Form.txtSendMaxOBRIDEX10, "50001", Form.cmdSendMaxOBRIDEX10)
               Send(Form.txtSendBaseOBRIDEX10, "0", Form.cmdSendBaseOBRIDEX10)
           End Sub)
        Assert.Empty(Received())
        Assert.Equal({"Waring: The Accel lower limit is 100", "Waring: The Index Number upper limit is 8,388,607", "Waring: The Max Speed upper limit is 50,000", "Waring: The Base Speed lower limit is 1"}, Shown())
    End Sub

    <Fact>
    Public Sub BeginMotionAndTheStopsReachTheUnitWithThePortOpenOrClosed()
        ConnectOn(3)
        ' Profile 4 shows in Go's frame; the stop frames carry no profile.
        Ui(Sub() Form.optProfile4OBRIDEX10.PerformClick())
        Assert.Equal({"@0G4", "@0S", "@0H", "@0S", "@0H"},
                     FirstFrames(Sub() Form.cmdGoOBRIDEX10.PerformClick(), Sub() Form.cmdStopSoftOBRIDEX10.PerformClick(), Sub() Form.cmdStopAllOBRIDEX10.PerformClick(),
                                 Sub()
                                     Form.mnuDisconnect.PerformClick()
                                     ' The stop must still reach the unit from a closed port, and
                                     ' the asserts below require the port closed again and the
                                     ' rate back at 38400, not this 300.
                                     Form.SerialPort1.BaudRate = 300
                                     Form.cmdStopSoftOBRIDEX10.PerformClick()
                                 End Sub, Sub() Form.cmdStopAllOBRIDEX10.PerformClick()))
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(38400, Ui(Function() Form.SerialPort1.BaudRate))
    End Sub

    <Fact>
    Public Sub EachOptionGroupSetsTheUnit()
        ConnectOn(3)
        Assert.Equal({"@0-", "@0C1", "@0R2", "@0R4", "@0R8", "@0+", "@0C0", "@0R1"},
                     FirstFrames(Sub() Form.optCCWSMSI10.PerformClick(), Sub() Form.optRCYesOBRIDEX10.PerformClick(), Sub() Form.optRes2OBRIDEX10.PerformClick(),
                                 Sub() Form.optRes4OBRIDEX10.PerformClick(), Sub() Form.optRes8OBRIDEX10.PerformClick(),
                                 Sub() Form.optCWSMSI10.PerformClick(), Sub() Form.optRCNoOBRIDEX10.PerformClick(), Sub() Form.optRes1OBRIDEX10.PerformClick()))
        Assert.Equal({"Direction: CW", "Reduced Current: OFF", "Microstep Resolution: 0"}, Texts(Form.lblVerifyDirectionOBRIDEX10, Form.lblVerifyCurrentOBRIDEX10, Form.lblVerifyMicrostepOBRIDEX10))
    End Sub

End Class
