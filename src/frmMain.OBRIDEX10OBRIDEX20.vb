Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "OBRIDEX 100"

    ''' <summary>
    ''' Lets the user set motion parameters on a controller reached through SerialPort1, from two
    ''' panels (OBRIDEX10 and OBRIDEX20), and send go, stop and option commands to it. Each numeric
    ''' field follows the same path. KeyUp wipes the box if it holds any non-digit, Leave calls the
    ''' matching send handler, and the send handler range-checks the text, checks Connected, writes
    ''' an "@" + Axis + letter + Profile + "_" + value line ending in a carriage return, calls
    ''' Pause(0.5), then calls that panel's verify handler. Option buttons send a short command
    ''' unless FromVerify is True, and the stop buttons open and close the port themselves when it
    ''' is closed. All handlers share SerialPort1, Axis, Profile, Connected and Comport.
    ''' </summary>
    Private Sub cmdSendAccelOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccelOBRIDEX10.Click
        ' Val reads only the leading numeric part, so "12x" counts as 12 and an empty box counts
        ' as 0, which fails this lower limit of 100.
        If Val(txtSendAccelOBRIDEX10.Text) < 100 Then
            MsgBox("Waring: The Accel lower limit is 100", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendAccelOBRIDEX10.Text) > 9999999 Then
            MsgBox("Waring: The Accel upper limit is 9,999,999", vbExclamation)
            Exit Sub
        End If
        ' The range checks run before this test, so an out-of-range value still raises its warning
        ' while disconnected, including when this handler is reached from the Leave event.
        If Not Connected Then
            ' The sender decides whether to complain. A click passes the button, whose ToString is
            ' "System.Windows.Forms.Button, Text: " plus its caption. The Leave handler passes the
            ' text box, whose string starts with TextBox and never matches, so leaving the field
            ' while disconnected exits quietly. Renaming the button's caption breaks this match.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' With Axis 1, Profile 2 and a box holding 5000, the full line on the wire is "@1A2_5000"
        ' followed by a carriage return.
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        Dim I As Integer
        ' The text goes out one character at a time, so the bytes sent are the box's characters
        ' exactly as typed, leading zeros included; Val was used only for the checks.
        For I = 1 To Len(txtSendAccelOBRIDEX10.Text)
            SerialPort1.Write(Mid(txtSendAccelOBRIDEX10.Text, I, 1))
        Next
        ' The carriage return closes the line that began with "@"; every command written in this
        ' file ends with one.
        SerialPort1.Write(vbCr)
        Pause(0.5)
        ' Called directly with this button as sender, and only after Pause(0.5) has returned, so
        ' every accepted send is followed by a verify pass.
        cmdVerifyParametersOBRIDEX10_Click(cmdSendAccelOBRIDEX10, New System.EventArgs)
    End Sub

    Private Sub cmdSendBaseOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBaseOBRIDEX10.Click
        ' Base speed must lie between 1 and 5,000; an empty box reads as 0 and is refused here.
        If Val(txtSendBaseOBRIDEX10.Text) < 1 Then
            MsgBox("Waring: The Base Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendBaseOBRIDEX10.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Base Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' Compares against whatever the Max box holds now. Equal values pass, and an empty Max box
        ' (Val 0) refuses every base; for example, Base 600 with Max 500 stops here. Because this
        ' sits after the connection test, it never runs while disconnected.
        If Val(txtSendBaseOBRIDEX10.Text) > Val(txtSendMaxOBRIDEX10.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", vbExclamation)
            Exit Sub
        End If
        ' Same framing as the accel line with letter B, e.g. "@1B2_300" plus a carriage return for
        ' Axis 1 and Profile 2.
        SerialPort1.Write("@" & Axis & "B" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendBaseOBRIDEX10.Text)
            SerialPort1.Write(Mid(txtSendBaseOBRIDEX10.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(cmdSendBaseOBRIDEX10, New System.EventArgs)
    End Sub

    Private Sub cmdSendMaxOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMaxOBRIDEX10.Click
        ' Max speed runs from 1 to 50,000, ten times the base speed ceiling of 5,000.
        If Val(txtSendMaxOBRIDEX10.Text) < 1 Then
            MsgBox("Waring: The Max Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX10.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Max Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' Mirror of the base check: Max below Base is refused and equal is allowed, so Base 300
        ' with Max 300 sends. An empty Base box reads as 0 and never blocks here.
        If Val(txtSendMaxOBRIDEX10.Text) < Val(txtSendBaseOBRIDEX10.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", vbExclamation)
            Exit Sub
        End If
        ' Letter M; e.g. "@1M2_4000" plus a carriage return.
        SerialPort1.Write("@" & Axis & "M" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendMaxOBRIDEX10.Text)
            SerialPort1.Write(Mid(txtSendMaxOBRIDEX10.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(cmdSendMaxOBRIDEX10, New System.EventArgs)
    End Sub

    Private Sub cmdSendIndexOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendIndexOBRIDEX10.Click
        ' The empty test is needed because Val("") is 0, which would pass the < 0 test, and unlike
        ' the other fields 0 is a legal value here.
        If txtSendIndexOBRIDEX10.Text = "" Or Val(txtSendIndexOBRIDEX10.Text) < 0 Then
            MsgBox("Waring: The Index Number lower limit is 0", vbExclamation)
            Exit Sub
        End If
        ' Accepted index values run from 0 to 8,388,607 inclusive; 8388608 is the first value
        ' refused.
        If Val(txtSendIndexOBRIDEX10.Text) > 8388607 Then
            MsgBox("Waring: The Index Number upper limit is 8,388,607", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Index Number" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' Letter N; a box holding 0 sends "@1N2_0" plus a carriage return for Axis 1 and Profile
        ' 2.
        SerialPort1.Write("@" & Axis & "N" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendIndexOBRIDEX10.Text)
            SerialPort1.Write(Mid(txtSendIndexOBRIDEX10.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(cmdSendIndexOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs after each key release and tests every character against the ten digits. One non-digit
    ''' wipes the whole box rather than only that character, so "12a" becomes "". A minus sign or
    ''' decimal point is wiped the same way.
    ''' </summary>
    Private Sub txtSendAccelOBRIDEX10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelOBRIDEX10.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        ' The loop bound Len(...) is evaluated once at the start, so after the box is cleared the
        ' remaining passes get "" from Mid, fail the digit test and clear it again.
        For CharPos = 1 To Len(txtSendAccelOBRIDEX10.Text)
            Valid = False
            For Digit = 0 To 9
                ' Str of a non-negative number has a leading space, so Str(7) is " 7", and
                ' Right(...,1) yields the bare "7" to compare with.
                If Mid(txtSendAccelOBRIDEX10.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendAccelOBRIDEX10.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving the box sends it at once. Passing the text box as sender keeps the not-connected
    ''' message silent, but range warnings still appear; for example, tabbing out of an empty box
    ''' shows the lower-limit warning.
    ''' </summary>
    Private Sub txtSendAccelOBRIDEX10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelOBRIDEX10.Leave
        cmdSendAccelOBRIDEX10_Click(txtSendAccelOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same digit filter as the accel box, applied to the base speed text.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseOBRIDEX10.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendBaseOBRIDEX10.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendBaseOBRIDEX10.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendBaseOBRIDEX10.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tabbing out of the base box runs its send path, including the comparison with the current
    ''' Max box.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseOBRIDEX10.Leave
        cmdSendBaseOBRIDEX10_Click(txtSendBaseOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same digit filter for the max speed text.
    ''' </summary>
    Private Sub txtSendMaxOBRIDEX10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxOBRIDEX10.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendMaxOBRIDEX10.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendMaxOBRIDEX10.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendMaxOBRIDEX10.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tabbing out of the max box sends it, subject to the Base comparison.
    ''' </summary>
    Private Sub txtSendMaxOBRIDEX10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxOBRIDEX10.Leave
        cmdSendMaxOBRIDEX10_Click(txtSendMaxOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit filter for the index box; since it also wipes a "-", typed text can never reach the
    ''' negative branch of the send check.
    ''' </summary>
    Private Sub txtSendIndexOBRIDEX10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendIndexOBRIDEX10.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendIndexOBRIDEX10.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendIndexOBRIDEX10.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendIndexOBRIDEX10.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving an empty index box shows the lower-limit warning, because the empty test comes
    ''' first.
    ''' </summary>
    Private Sub txtSendIndexOBRIDEX10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendIndexOBRIDEX10.Leave
        cmdSendIndexOBRIDEX10_Click(txtSendIndexOBRIDEX10, New System.EventArgs)
    End Sub

    Private Sub cmdGoOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoOBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "G" & Profile)
        SerialPort1.Write(vbCr)
        Pause(0.5)
    End Sub

    ''' <summary>
    ''' Stop skips the Connected test. If the port is closed, it is configured here (38400 baud, no
    ''' parity, 8 data bits, one stop bit, port name Comport) and opened just for this command.
    ''' </summary>
    Private Sub cmdStopSoftOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoftOBRIDEX10.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        ' No profile and no value, e.g. "@1S" plus a carriage return; no Pause or verify call
        ' follows.
        SerialPort1.Write("@" & Axis & "S")
        SerialPort1.Write(vbCr)
        ' Closes only a port this handler opened, so an existing session stays open after a stop.
        If Not AlreadyOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same open-if-needed pattern as the soft stop, but the line sent is "@" + Axis + "H".
    ''' </summary>
    Private Sub cmdStopAllOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopAllOBRIDEX10.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "H")
        SerialPort1.Write(vbCr)
        If Not AlreadyOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Connected is checked before FromVerify, so a disconnected click shows the message even when
    ''' FromVerify is True.
    ''' </summary>
    Private Sub optCWSMSI10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCWSMSI10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        ' While FromVerify is True nothing is written and no verify call is made, so setting this
        ' option with the flag raised changes only what the form shows.
        If FromVerify = True Then Exit Sub
        ' Sends "@" + Axis + "+" with no profile, e.g. "@1+" plus a carriage return.
        SerialPort1.Write("@" & Axis & "+")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optCWSMSI10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same guard order as the other option; the line is "@" + Axis + "-".
    ''' </summary>
    Private Sub optCCWSMSI10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCWSMSI10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "-")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optCCWSMSI10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "C1" after the axis; same Connected-then-FromVerify order.
    ''' </summary>
    Private Sub optRCYesOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCYesOBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRCYesOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "C0" after the axis, the counterpart of the yes option.
    ''' </summary>
    Private Sub optRCNoOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCNoOBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C0")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRCNoOBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' The four resolution options differ only in the digit after "R": 1, 2, 4 or 8.
    ''' </summary>
    Private Sub optRes1OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes1OBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRes1OBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "R2" after the axis, then verifies.
    ''' </summary>
    Private Sub optRes2OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes2OBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R2")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRes2OBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "R4" after the axis, then verifies.
    ''' </summary>
    Private Sub optRes4OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes4OBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R4")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRes4OBRIDEX10, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "R8" after the axis, then verifies.
    ''' </summary>
    Private Sub optRes8OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes8OBRIDEX10.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R8")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX10_Click(optRes8OBRIDEX10, New System.EventArgs)
    End Sub

#End Region

#Region "OBRIDEX 200"

    ''' <summary>
    ''' Same limits and framing as the first panel's accel send, but the follow-up call goes to
    ''' cmdVerifyParametersOBRIDEX20_Click.
    ''' </summary>
    Private Sub cmdSendAccelOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccelOBRIDEX20.Click
        If Val(txtSendAccelOBRIDEX20.Text) < 100 Then
            MsgBox("Waring: The Accel lower limit is 100", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendAccelOBRIDEX20.Text) > 9999999 Then
            MsgBox("Waring: The Accel upper limit is 9,999,999", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            ' This button's caption matches the first panel's, so the same string test applies to
            ' both.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendAccelOBRIDEX20.Text)
            SerialPort1.Write(Mid(txtSendAccelOBRIDEX20.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(cmdSendAccelOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Base speed for this panel: 1 to 5,000, checked against txtSendMaxOBRIDEX20 rather than the
    ''' first panel's box.
    ''' </summary>
    Private Sub cmdSendBaseOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBaseOBRIDEX20.Click
        If Val(txtSendBaseOBRIDEX20.Text) < 1 Then
            MsgBox("Waring: The Base Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendBaseOBRIDEX20.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Base Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' As on the first panel, this comparison runs only when connected, and an empty Max box
        ' refuses every base value.
        If Val(txtSendBaseOBRIDEX20.Text) > Val(txtSendMaxOBRIDEX20.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "B" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendBaseOBRIDEX20.Text)
            SerialPort1.Write(Mid(txtSendBaseOBRIDEX20.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(cmdSendBaseOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Max speed for this panel: 1 to 50,000, then must not fall below this panel's Base box.
    ''' </summary>
    Private Sub cmdSendMaxOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMaxOBRIDEX20.Click
        If Val(txtSendMaxOBRIDEX20.Text) < 1 Then
            MsgBox("Waring: The Max Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX20.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Max Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX20.Text) < Val(txtSendBaseOBRIDEX20.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "M" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendMaxOBRIDEX20.Text)
            SerialPort1.Write(Mid(txtSendMaxOBRIDEX20.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(cmdSendMaxOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Index for this panel: an empty box is refused before Val turns it into 0.
    ''' </summary>
    Private Sub cmdSendIndexOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendIndexOBRIDEX20.Click
        If txtSendIndexOBRIDEX20.Text = "" Or Val(txtSendIndexOBRIDEX20.Text) < 0 Then
            MsgBox("Waring: The Index Number lower limit is 0", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendIndexOBRIDEX20.Text) > 8388607 Then
            MsgBox("Waring: The Index Number upper limit is 8,388,607", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Index Number" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "N" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendIndexOBRIDEX20.Text)
            SerialPort1.Write(Mid(txtSendIndexOBRIDEX20.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(cmdSendIndexOBRIDEX20, New System.EventArgs)
    End Sub

    Private Sub cmdSendCompleteOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendCompleteOBRIDEX20.Click
        If Val(txtSendCompleteOBRIDEX20.Text) < 1 Then
            MsgBox("Waring: The Complete Number lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendCompleteOBRIDEX20.Text) > 1000 Then
            MsgBox("Waring: The Complete Number upper limit is 1,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            ' The quiet-on-Leave rule depends on this caption matching the button's text exactly.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Complete Time" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "T" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendCompleteOBRIDEX20.Text)
            SerialPort1.Write(Mid(txtSendCompleteOBRIDEX20.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(cmdSendCompleteOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' The Handles clause binds this to txtSendAccelOBRIDEX20 whatever the TextBox18 name says; it
    ''' wipes the box on any non-digit like the other filters.
    ''' </summary>
    Private Sub TextBox18_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelOBRIDEX20.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendAccelOBRIDEX20.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendAccelOBRIDEX20.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendAccelOBRIDEX20.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Bound by Handles to the accel box's Leave event, despite its name; it sends the value
    ''' through this panel's accel path.
    ''' </summary>
    Private Sub TextBox18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelOBRIDEX20.Leave
        cmdSendAccelOBRIDEX20_Click(txtSendAccelOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit filter for this panel's base box.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseOBRIDEX20.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendBaseOBRIDEX20.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendBaseOBRIDEX20.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendBaseOBRIDEX20.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving the base box sends it and compares it with this panel's Max box.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseOBRIDEX20.Leave
        cmdSendBaseOBRIDEX20_Click(txtSendBaseOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit filter for this panel's max box.
    ''' </summary>
    Private Sub txtSendMaxOBRIDEX20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxOBRIDEX20.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendMaxOBRIDEX20.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendMaxOBRIDEX20.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendMaxOBRIDEX20.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving the max box sends it and compares it with this panel's Base box.
    ''' </summary>
    Private Sub txtSendMaxOBRIDEX20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxOBRIDEX20.Leave
        cmdSendMaxOBRIDEX20_Click(txtSendMaxOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit filter for this panel's index box.
    ''' </summary>
    Private Sub txtSendIndexOBRIDEX20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendIndexOBRIDEX20.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendIndexOBRIDEX20.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendIndexOBRIDEX20.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendIndexOBRIDEX20.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving an empty index box here also shows the lower-limit warning.
    ''' </summary>
    Private Sub txtSendIndexOBRIDEX20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendIndexOBRIDEX20.Leave
        cmdSendIndexOBRIDEX20_Click(txtSendIndexOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit filter for the complete number box; wiping it leaves Val at 0, which the send check
    ''' refuses.
    ''' </summary>
    Private Sub txtSendCompleteOBRIDEX20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendCompleteOBRIDEX20.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendCompleteOBRIDEX20.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendCompleteOBRIDEX20.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendCompleteOBRIDEX20.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving the complete box sends it; an empty box shows the 1 lower-limit warning.
    ''' </summary>
    Private Sub txtSendCompleteOBRIDEX20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendCompleteOBRIDEX20.Leave
        cmdSendCompleteOBRIDEX20_Click(txtSendCompleteOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same go line as the first panel, with no verify call afterwards.
    ''' </summary>
    Private Sub cmdGoOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoOBRIDEX20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "G" & Profile)
        SerialPort1.Write(vbCr)
        Pause(0.5)
    End Sub

    ''' <summary>
    ''' Opens the port with the same fixed settings when it is closed and leaves an already-open
    ''' port untouched.
    ''' </summary>
    Private Sub cmdStopSoftOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoftOBRIDEX20.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        ' Same "@" + Axis + "S" line as the first panel.
        SerialPort1.Write("@" & Axis & "S")
        SerialPort1.Write(vbCr)
        If Not AlreadyOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same open-if-needed handling, sending "@" + Axis + "H".
    ''' </summary>
    Private Sub cmdStopAllOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopAllOBRIDEX20.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "H")
        SerialPort1.Write(vbCr)
        If Not AlreadyOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' This panel has direction and "C" options but no resolution options; each accepted click
    ''' verifies through cmdVerifyParametersOBRIDEX20_Click.
    ''' </summary>
    Private Sub optCWSMSI20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCWSMSI20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "+")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(optCWSMSI20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "-" after the axis, with the same guard order.
    ''' </summary>
    Private Sub optCCWSMSI20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCWSMSI20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "-")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(optCCWSMSI20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "C1" unless FromVerify is True.
    ''' </summary>
    Private Sub optRCYesOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCYesOBRIDEX20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(optRCYesOBRIDEX20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sends "C0" unless FromVerify is True, then verifies this panel.
    ''' </summary>
    Private Sub optRCNoOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCNoOBRIDEX20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C0")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX20_Click(optRCNoOBRIDEX20, New System.EventArgs)
    End Sub

#End Region

End Class
