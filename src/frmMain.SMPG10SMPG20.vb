' Event handlers that turn form input into ASCII commands written to SerialPort1, each framed as
' "@", the Axis value, a command letter with any Profile or value, then a carriage return. Go and
' the option handlers first require Connected, and the option handlers also return while
' FromVerify is True; after writing, the option handlers call Pause(0.5) and then
' cmdVerifyParametersSMPG10_Click or cmdVerifyParametersSMPG20_Click. Send handlers range-check
' the text with Val, then check Connected and cross-field limits before writing. Stop handlers
' skip the Connected check and open the port themselves if needed. Text boxes clear on any
' non-digit and, on Leave, run their Send handler.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each key release and wipes the whole box, not just the bad character, when any
    ''' position holds something other than 0 to 9, so a minus sign or decimal point also clears it.
    ''' For "12a", positions 1 and 2 match a digit and position 3 clears the text.
    ''' </summary>
    Private Sub txtSendMaxSMPG10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxSMPG10.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        ' The loop bound is read once, before any clear. After a clear, the remaining passes
        ' read Mid of an empty string, which gives "", never matches a digit and clears again
        ' without error.
        For CheckDigitPos = 1 To Len(txtSendMaxSMPG10.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                ' Str puts a leading space before non-negative numbers, so Str(7) is " 7" and
                ' Right(..., 1) yields "7"; the inner loop compares the character against "0"
                ' through "9" and stops at the first match.
                If Mid(txtSendMaxSMPG10.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            If CheckDigit = False Then txtSendMaxSMPG10.Text = ""
        Next CheckDigitPos
    End Sub

    Private Sub txtSendMaxSMPG10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxSMPG10.Leave
        ' Leaving the box submits its value through cmdSendMaxSMPG10_Click, with the text box
        ' rather than a button passed as sender.
        cmdSendMaxSMPG10_Click(txtSendMaxSMPG10, New System.EventArgs)
    End Sub

    Private Sub cmdGoSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGoSMPG10.Click
        ' Go has no FromVerify check and runs no verify afterwards, unlike the option handlers.
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        ' With Axis 1 and Profile 2 this writes "@1G2", and the next write adds the carriage
        ' return that ends the command.
        SerialPort1.Write("@" & Axis & "G" & Profile)
        SerialPort1.Write(vbCr)
        Pause(0.5)
    End Sub

    Private Sub cmdStopSoftSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStopSoftSMPG10.Click
        Dim AlreadyOpen As Boolean
        ' Stop works without the Connected check: a closed port is configured and opened just for
        ' this command, and AlreadyOpen records whether to close it again afterwards.
        If SerialPort1.IsOpen = False Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 9600 ' Baud rate valid for the SMPG10
            SerialPort1.Parity = IO.Ports.Parity.None ' No parity error checking
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            ' SerialPort.Open throws if Comport does not name an available port, and nothing here
            ' catches it.
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        ' Same framing as Go but with the letter S and no Profile, for example "@1S" when Axis is
        ' 1.
        SerialPort1.Write("@" & Axis & "S")
        SerialPort1.Write(vbCr)
        ' Only a port opened by this handler is closed, so a session that was already open stays
        ' open.
        If AlreadyOpen = False Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Identical to the soft-stop handler except that the command letter is H.
    ''' </summary>
    Private Sub cmdStopAllSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStopAllSMPG10.Click
        Dim AlreadyOpen As Boolean
        If SerialPort1.IsOpen = False Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 9600 ' Baud rate valid for the SMPG10
            SerialPort1.Parity = IO.Ports.Parity.None ' No parity error checking
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "H")
        SerialPort1.Write(vbCr)
        If AlreadyOpen = False Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Writes the "+" command. The Connected check comes before the FromVerify check, so a click
    ''' while disconnected shows the message even when FromVerify is set.
    ''' </summary>
    Private Sub optCWSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCWSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        ' While FromVerify is True nothing is written and no verify runs, which also keeps the
        ' write-then-verify chain from repeating if verification raises this event.
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "+")
        SerialPort1.Write(vbCr)
        ' The verify call starts only after Pause(0.5) returns, so the read-back always follows
        ' the write.
        Call Pause(0.5)
        ' Each option handler passes its own control as sender to the verify handler.
        Call cmdVerifyParametersSMPG10_Click(optCWSMPG10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same sequence as optCWSMPG10_Click, with "-" as the command.
    ''' </summary>
    Private Sub optCCWSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCCWSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "-")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optCCWSMPG10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' C1 and C0 are sent by this pair of options; the rest of the sequence matches the other
    ''' option handlers.
    ''' </summary>
    Private Sub optRCYesSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRCYesSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRCYesSMPG10, New System.EventArgs)
    End Sub

    Private Sub optRCNoSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRCNoSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C0")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRCNoSMPG10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' The four resolution options differ only in the digit after R: 1, 2, 4 or 8.
    ''' </summary>
    Private Sub optRes1SMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes1SMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRes1SMPG10, New System.EventArgs)
    End Sub

    Private Sub optRes2SMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes2SMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R2")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRes2SMPG10, New System.EventArgs)
    End Sub

    Private Sub optRes4SMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes4SMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R4")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRes4SMPG10, New System.EventArgs)
    End Sub

    Private Sub optRes8SMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes8SMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R8")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRes8SMPG10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' D1 and D0 come from this pair of options, with the same guard, pause and verify sequence.
    ''' </summary>
    Private Sub optRampDownYesSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRampDownYesSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRampDownYesSMPG10, New System.EventArgs)
    End Sub

    Private Sub optRampDownNoSMPG10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRampDownNoSMPG10.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D0")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG10_Click(optRampDownNoSMPG10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Checks run in order: range, then connection, then send. An empty box gives Val 0 and fails
    ''' the lower limit, so the warning appears even when this runs from Leave.
    ''' </summary>
    Private Sub cmdSendAccelSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendAccelSMPG20.Click
        Dim PosInString As Integer

        If Val(txtSendAccelSMPG20.Text) < 1 Then
            MsgBox("Waring: The Accel lower limit is 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendAccelSMPG20.Text) > 255 Then
            MsgBox("Waring: The Accel upper limit is 255", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Connected = False Then
            ' Button.ToString returns the type name, ", Text: " and the button text, so this
            ' matches only when the Send button is the sender. Calls from the Leave handler pass a
            ' TextBox and return quietly, and changing the button caption also stops the message.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then Call NotConnectedMessage()
            Exit Sub
        End If
        ' For Axis 1, Profile 2 and text "100", the port receives "@1A2_", then "1", "0", "0" one
        ' character at a time, then a carriage return.
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        For PosInString = 1 To Len(txtSendAccelSMPG20.Text) Step 1
            ' The text goes out exactly as typed, so leading zeros are kept even though Val
            ' ignored them in the range check.
            SerialPort1.Write(Mid(txtSendAccelSMPG20.Text, PosInString, 1))
        Next
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        ' The verify handler is called with the Send button as sender even when this handler was
        ' entered from Leave.
        Call cmdVerifyParametersSMPG20_Click(cmdSendAccelSMPG20, New System.EventArgs)
    End Sub

    Private Sub cmdSendBaseSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendBaseSMPG20.Click
        Dim PosInString As Integer
        ' Val reads the leading number, so with only digits allowed by KeyUp, "0150" reads as 150
        ' and fails the 154 floor.
        If Val(txtSendBaseSMPG20.Text) < 154 Then
            MsgBox("Waring: The Base Speed lower limit is 154", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendBaseSMPG20.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Base Speed" Then Call NotConnectedMessage()
            Exit Sub
        End If
        ' Runs only when connected and compares against the Max box's current text, which may not
        ' have been sent. Base 500 with max 500 passes because the test is strictly greater; base
        ' 600 with max 500 is rejected and nothing is written.
        If Val(txtSendBaseSMPG20.Text) > Val(txtSendMaxSMPG20.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "B" & Profile & "_")
        For PosInString = 1 To Len(txtSendBaseSMPG20.Text) Step 1
            SerialPort1.Write(Mid(txtSendBaseSMPG20.Text, PosInString, 1))
        Next
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(cmdSendBaseSMPG20, New System.EventArgs)
    End Sub

    Private Sub cmdSendMaxSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendMaxSMPG20.Click
        Dim PosInString As Integer
        ' Same 154 floor as Base Speed, but a ceiling of 50,000 instead of 5,000.
        If Val(txtSendMaxSMPG20.Text) < 154 Then
            MsgBox("Waring: The Max Speed lower limit is 154", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendMaxSMPG20.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Max Speed" Then Call NotConnectedMessage()
            Exit Sub
        End If
        ' Max below base is rejected, and equal values pass because the test is strictly
        ' less-than.
        If Val(txtSendMaxSMPG20.Text) < Val(txtSendBaseSMPG20.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "M" & Profile & "_")
        For PosInString = 1 To Len(txtSendMaxSMPG20.Text) Step 1
            SerialPort1.Write(Mid(txtSendMaxSMPG20.Text, PosInString, 1))
        Next
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(cmdSendMaxSMPG20, New System.EventArgs)
    End Sub

    Private Sub cmdSendLowerSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendLowerSMPG20.Click
        Dim PosInString As Integer
        If Val(txtSendLowerSMPG20.Text) < 154 Then
            MsgBox("Waring: The Lower Speed lower limit is 154", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendLowerSMPG20.Text) > 50000 Then
            MsgBox("Waring: The Lower Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Lower Analog Speed" Then Call NotConnectedMessage()
            Exit Sub
        End If
        ' Lower may not exceed upper and may not fall below base. With base 200, lower 300 and
        ' upper 250, the first test fails; equal values pass both tests.
        If Val(txtSendUpperSMPG20.Text) < Val(txtSendLowerSMPG20.Text) Then
            MsgBox("Waring: The Lower Analog Speed value must be lower than the Upper Analog Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendLowerSMPG20.Text) < Val(txtSendBaseSMPG20.Text) Then
            MsgBox("Waring: The Lower Analog Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Uses the letter L with the same underscore-separated framing as the other Send handlers.
        SerialPort1.Write("@" & Axis & "L" & Profile & "_")
        For PosInString = 1 To Len(txtSendLowerSMPG20.Text) Step 1
            SerialPort1.Write(Mid(txtSendLowerSMPG20.Text, PosInString, 1))
        Next
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(cmdSendLowerSMPG20, New System.EventArgs)
    End Sub

    Private Sub cmdSendUpperSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendUpperSMPG20.Click
        Dim PosInString As Integer
        If Val(txtSendUpperSMPG20.Text) < 154 Then
            MsgBox("Waring: The Upper Speed lower limit is 154", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendUpperSMPG20.Text) > 50000 Then
            MsgBox("Waring: The Upper Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Upper Analog Speed" Then Call NotConnectedMessage()
            Exit Sub
        End If
        ' Upper is checked only against lower, not against base or max.
        If Val(txtSendUpperSMPG20.Text) < Val(txtSendLowerSMPG20.Text) Then
            MsgBox("Waring: The Upper Analog Speed value must be higher than the Lower Analog Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Uses the letter U; the digits follow the underscore one character at a time.
        SerialPort1.Write("@" & Axis & "U" & Profile & "_")
        For PosInString = 1 To Len(txtSendUpperSMPG20.Text) Step 1
            SerialPort1.Write(Mid(txtSendUpperSMPG20.Text, PosInString, 1))
        Next
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(cmdSendUpperSMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same whole-box clearing as txtSendMaxSMPG10_KeyUp: a single non-digit empties the text.
    ''' </summary>
    Private Sub txtSendAccelSMPG20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelSMPG20.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        For CheckDigitPos = 1 To Len(txtSendAccelSMPG20.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                If Mid(txtSendAccelSMPG20.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            ' A cleared box reads as Val 0, so the next Leave shows the Accel lower-limit warning.
            If CheckDigit = False Then txtSendAccelSMPG20.Text = ""
        Next CheckDigitPos
    End Sub

    ''' <summary>
    ''' Passing the text box as sender means range warnings still appear but a missing connection is
    ''' not reported.
    ''' </summary>
    Private Sub txtSendAccelSMPG20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelSMPG20.Leave
        cmdSendAccelSMPG20_Click(txtSendAccelSMPG20, New System.EventArgs)
    End Sub

    Private Sub txtSendBaseSMPG20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseSMPG20.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        For CheckDigitPos = 1 To Len(txtSendBaseSMPG20.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                If Mid(txtSendBaseSMPG20.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            ' After a clear, Val gives 0, below the 154 floor, so leaving the box produces the
            ' Base Speed lower-limit warning.
            If CheckDigit = False Then txtSendBaseSMPG20.Text = ""
        Next CheckDigitPos
    End Sub

    ''' <summary>
    ''' Leaving the box sends the Base Speed value, including its check against the Max box.
    ''' </summary>
    Private Sub txtSendBaseSMPG20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseSMPG20.Leave
        cmdSendBaseSMPG20_Click(txtSendBaseSMPG20, New System.EventArgs)
    End Sub

    Private Sub txtSendMaxSMPG20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxSMPG20.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        For CheckDigitPos = 1 To Len(txtSendMaxSMPG20.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                If Mid(txtSendMaxSMPG20.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            If CheckDigit = False Then txtSendMaxSMPG20.Text = ""
        Next CheckDigitPos
    End Sub

    ''' <summary>
    ''' Leaving the box sends the Max value, including its check against the Base box.
    ''' </summary>
    Private Sub txtSendMaxSMPG20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxSMPG20.Leave
        cmdSendMaxSMPG20_Click(txtSendMaxSMPG20, New System.EventArgs)
    End Sub

    Private Sub txtSendLowerSMPG20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendLowerSMPG20.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        For CheckDigitPos = 1 To Len(txtSendLowerSMPG20.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                If Mid(txtSendLowerSMPG20.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            If CheckDigit = False Then txtSendLowerSMPG20.Text = ""
        Next CheckDigitPos
    End Sub

    ''' <summary>
    ''' Leaving the box runs both Lower Analog Speed cross checks against the Upper and Base boxes.
    ''' </summary>
    Private Sub txtSendLowerSMPG20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendLowerSMPG20.Leave
        cmdSendLowerSMPG20_Click(txtSendLowerSMPG20, New System.EventArgs)
    End Sub

    Private Sub txtSendUpperSMPG20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendUpperSMPG20.KeyUp
        Dim CheckDigitPos, DigitFound As Integer
        Dim CheckDigit As Boolean
        For CheckDigitPos = 1 To Len(txtSendUpperSMPG20.Text) Step 1
            CheckDigit = False
            For DigitFound = 0 To 9 Step 1
                If Mid(txtSendUpperSMPG20.Text, CheckDigitPos, 1) = Microsoft.VisualBasic.Right(Str(DigitFound), 1) Then
                    CheckDigit = True
                    Exit For
                End If
            Next DigitFound
            ' A cleared box later fails the 154 floor in cmdSendUpperSMPG20_Click.
            If CheckDigit = False Then txtSendUpperSMPG20.Text = ""
        Next CheckDigitPos
    End Sub

    ''' <summary>
    ''' Leaving the box sends the Upper value, with only the Lower box as its cross check.
    ''' </summary>
    Private Sub txtSendUpperSMPG20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendUpperSMPG20.Leave
        cmdSendUpperSMPG20_Click(txtSendUpperSMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same command as cmdGoSMPG10_Click: Go letter plus Profile, with no verify afterwards.
    ''' </summary>
    Private Sub cmdGoSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGoSMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "G" & Profile)
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
    End Sub

    Private Sub cmdStopSoftSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStopSoftSMPG20.Click
        Dim AlreadyOpen As Boolean
        If SerialPort1.IsOpen = False Then
            AlreadyOpen = False
            ' These stop handlers set 38400 baud where the SMPG10 stop handlers use 9600. The
            ' setting applies only when this handler opens the port itself; an already open port
            ' keeps its current settings.
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = IO.Ports.Parity.None ' No parity error checking
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "S")
        SerialPort1.Write(vbCr)
        If AlreadyOpen = False Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same as cmdStopSoftSMPG20_Click but with the command letter H.
    ''' </summary>
    Private Sub cmdStopAllSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStopAllSMPG20.Click
        Dim AlreadyOpen As Boolean
        If SerialPort1.IsOpen = False Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = IO.Ports.Parity.None ' No parity error checking
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "H")
        SerialPort1.Write(vbCr)
        If AlreadyOpen = False Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' E1 and E0 come from this option pair and are followed by cmdVerifyParametersSMPG20_Click.
    ''' </summary>
    Private Sub optAnalogOnSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAnalogOnSMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "E1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optAnalogOnSMPG20, New System.EventArgs)
    End Sub

    Private Sub optAnalogOffSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAnalogOffSMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "E0")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optAnalogOffSMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends the same C1 and C0 commands as the SMPG10 options but verifies through
    ''' cmdVerifyParametersSMPG20_Click.
    ''' </summary>
    Private Sub optRCYesSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRCYesSMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optRCYesSMPG20, New System.EventArgs)
    End Sub

    Private Sub optRCNoSMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRCNoSMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C0")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optRCNoSMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' R1 and R2 are sent by these options; there are no R4 or R8 handlers for this device.
    ''' </summary>
    Private Sub optRes1SMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes1SMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R1")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optRes1SMPG20, New System.EventArgs)
    End Sub

    Private Sub optRes2SMPG20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRes2SMPG20.Click
        If Connected = False Then
            Call NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R2")
        SerialPort1.Write(vbCr)
        Call Pause(0.5)
        Call cmdVerifyParametersSMPG20_Click(optRes2SMPG20, New System.EventArgs)
    End Sub

End Class
