' Turns clicks and text edits on the SMPG20, SMPG30 and OBRIDEX30 panels of the main form into
' ASCII command lines on SerialPort1. Each line starts with "@", the Axis value and a one-letter
' command. Numeric commands add Profile, an underscore and the typed digits, and every line ends
' with a CR. Most handlers first require Connected, write the line, wait with Pause(0.5) and then
' call that panel's verify handler, so the form re-reads settings after each change. The stop
' handlers open and close the port themselves, the textboxes share a digit-only KeyUp filter, and
' leaving some boxes sends their value.
Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub optRes4SMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes4SMPG20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        ' While FromVerify is True the click does nothing: no command is written and verify is not
        ' called again. A click raised while that flag is set therefore cannot start another
        ' send-and-verify round.
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R4")
        SerialPort1.Write(vbCr)
        ' Runs between the write and the verify call. The same pause follows every send in this
        ' file except the two stop commands and the OBRIDEX30 accel Leave handler.
        Pause(0.5)
        cmdVerifyParametersSMPG20_Click(optRes4SMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same pattern as the R4 handler, with R8 as the command text.
    ''' </summary>
    Private Sub optRes8SMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes8SMPG20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "R8")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG20_Click(optRes8SMPG20, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' D1 here and D0 below form the SMPG20 ramp-down pair, and both verify through the same SMPG20
    ''' handler.
    ''' </summary>
    Private Sub optRampDownYesSMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRampDownYesSMPG20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG20_Click(optRampDownYesSMPG20, New System.EventArgs)
    End Sub


    Private Sub optRampDownNoSMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRampDownNoSMPG20.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D0")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG20_Click(optRampDownNoSMPG20, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' Range checks run before the Connected check, so an out-of-range value is reported even with
    ''' no link. The bounds are inclusive: 100 and 9,999,999 pass, while 99 and 10,000,000 are
    ''' rejected.
    ''' </summary>
    Private Sub cmdSendAccelSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccelSMPG30.Click
        If Val(txtSendAccelSMPG30.Text) < 100 Then
            MsgBox("Waring: The Accel lower limit is 100", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendAccelSMPG30.Text) > 9999999 Then
            MsgBox("Waring: The Accel upper limit is 9,999,999", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            ' Button.ToString returns the type name plus the caption, so the message appears only
            ' when the Send button itself is the sender. When the Leave handler calls this with
            ' the textbox as sender, a missing link exits silently.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' Builds the line in pieces. With Axis 1, Profile 2 and text 2500, the port receives
        ' @1A2_2500 followed by CR. The text itself goes out, not Val of it, so the digits sent
        ' are exactly those typed.
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        Dim I As Integer
        ' One Write per character puts the same bytes on the wire as writing the whole text at
        ' once.
        For I = 1 To Len(txtSendAccelSMPG30.Text)
            SerialPort1.Write(Mid(txtSendAccelSMPG30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        ' Passes this button as sender, whatever the original sender of this call was.
        cmdVerifyParametersSMPG30_Click(cmdSendAccelSMPG30, New System.EventArgs)
    End Sub

    Private Sub cmdSendBaseSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBaseSMPG30.Click
        If Val(txtSendBaseSMPG30.Text) < 1 Then
            MsgBox("Waring: The Base Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendBaseSMPG30.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Base Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' This cross check comes after the Connected check and compares against the Max box as
        ' typed. Equal values pass: Base 500 with Max 500 is sent, but Base 600 with Max 500 is
        ' refused.
        If Val(txtSendBaseSMPG30.Text) > Val(txtSendMaxSMPG30.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "B" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendBaseSMPG30.Text)
            SerialPort1.Write(Mid(txtSendBaseSMPG30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(cmdSendBaseSMPG30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Mirrors the Base handler with limits of 1 to 50,000. The cross check refuses only a Max
    ''' below Base, so equal values pass here too.
    ''' </summary>
    Private Sub cmdSendMaxSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMaxSMPG30.Click
        If Val(txtSendMaxSMPG30.Text) < 1 Then
            MsgBox("Waring: The Max Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendMaxSMPG30.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Max Speed" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        If Val(txtSendMaxSMPG30.Text) < Val(txtSendBaseSMPG30.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "M" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendMaxSMPG30.Text)
            SerialPort1.Write(Mid(txtSendMaxSMPG30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(cmdSendMaxSMPG30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Digit-only filter. Str(Digit) puts a leading space before a non-negative number, so
    ''' Right(...,1) gives the bare character 0 to 9. Any other character, including a minus sign,
    ''' decimal point or space, clears the whole box rather than just that character.
    ''' </summary>
    Private Sub txtSendAccelSMPG30_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelSMPG30.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        ' The For bound is read once. After the box is cleared, the remaining passes take Mid of
        ' an empty string, get an empty result and clear the box again with no further effect.
        For CharPos = 1 To Len(txtSendAccelSMPG30.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendAccelSMPG30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendAccelSMPG30.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving the box sends the value at once through the button's checks. Range warnings still
    ''' appear, but a missing link gives no message because the sender is the textbox.
    ''' </summary>
    Private Sub txtSendAccelSMPG30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelSMPG30.Leave
        cmdSendAccelSMPG30_Click(txtSendAccelSMPG30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same digit filter as the Accel box, applied to the Base Speed box.
    ''' </summary>
    Private Sub txtSendBaseSMPG30_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseSMPG30.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendBaseSMPG30.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendBaseSMPG30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendBaseSMPG30.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Leaving sends through the Base button handler, so its cross check against the Max box also
    ''' applies here.
    ''' </summary>
    Private Sub txtSendBaseSMPG30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseSMPG30.Leave
        cmdSendBaseSMPG30_Click(txtSendBaseSMPG30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the Max Speed box.
    ''' </summary>
    Private Sub txtSendMaxSMPG30_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxSMPG30.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendMaxSMPG30.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendMaxSMPG30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendMaxSMPG30.Text = ""
            End If
        Next
    End Sub

    Private Sub txtSendMaxSMPG30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxSMPG30.Leave
        cmdSendMaxSMPG30_Click(txtSendMaxSMPG30, New System.EventArgs)
    End Sub


    Private Sub cmdGoSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "G" & Profile)
        SerialPort1.Write(vbCr)
        Pause(0.5)
    End Sub

    ''' <summary>
    ''' Soft stop skips the Connected check. If the port is closed, it opens it on Comport at 115200
    ''' baud with 8 data bits, no parity and one stop bit, sends S and closes it again. A port that
    ''' was already open is left open.
    ''' </summary>
    Private Sub cmdStopSoftSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoftSMPG30.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 115200
            SerialPort1.Parity = Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = StopBits.One
            SerialPort1.PortName = Comport
            SerialPort1.Open()
        Else
            AlreadyOpen = True
        End If
        SerialPort1.Write("@" & Axis & "S")
        SerialPort1.Write(vbCr)
        ' Closes only a port that this handler opened; AlreadyOpen records which case applied.
        If Not AlreadyOpen Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same open-send-close routine as the soft stop, sending H instead of S. Neither stop handler
    ''' waits with Pause or calls verify.
    ''' </summary>
    Private Sub cmdStopAllSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopAllSMPG30.Click
        Dim AlreadyOpen As Boolean
        If Not SerialPort1.IsOpen Then
            AlreadyOpen = False
            SerialPort1.BaudRate = 115200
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
    ''' The + command here and the - command below set direction. Both follow the R4 pattern but
    ''' verify through the SMPG30 handler.
    ''' </summary>
    Private Sub optCWSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCWSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "+")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optCWSMPG30, New System.EventArgs)
    End Sub

    Private Sub optCCWSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCWSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "-")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optCCWSMPG30, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' C1 here and C0 below form the RC pair, guarded by Connected and FromVerify like the other
    ''' option handlers.
    ''' </summary>
    Private Sub optRCYesSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCYesSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optRCYesSMPG30, New System.EventArgs)
    End Sub

    Private Sub optRCNoSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRCNoSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "C0")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optRCYesSMPG30, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' Same D1 and D0 commands as the SMPG20 ramp-down pair; only the verify handler called
    ''' afterwards differs.
    ''' </summary>
    Private Sub optRampDownYesSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRampDownYesSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D1")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optRCYesSMPG30, New System.EventArgs)
    End Sub

    Private Sub optRampDownNoSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRampDownNoSMPG30.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Axis & "D0")
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersSMPG30_Click(optRCYesSMPG30, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' Same A command, limits and sender test as the SMPG30 accel handler, but it verifies through
    ''' the OBRIDEX30 handler.
    ''' </summary>
    Private Sub cmdSendAccelOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccelOBRIDEX30.Click
        If Val(txtSendAccelOBRIDEX30.Text) < 100 Then
            MsgBox("Waring: The Accel lower limit is 100", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendAccelOBRIDEX30.Text) > 9999999 Then
            MsgBox("Waring: The Accel upper limit is 9,999,999", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendAccelOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendAccelOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(cmdSendAccelOBRIDEX30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Unlike the SMPG30 version, a missing link shows the message here whatever the sender.
    ''' </summary>
    Private Sub cmdSendBaseOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBaseOBRIDEX30.Click
        If Val(txtSendBaseOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Base Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendBaseOBRIDEX30.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If Val(txtSendBaseOBRIDEX30.Text) > Val(txtSendMaxOBRIDEX30.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "B" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendBaseOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendBaseOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(cmdSendBaseOBRIDEX30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same 1 to 50,000 range and cross check as the SMPG30 Max handler, and the not-connected
    ''' message is likewise shown regardless of sender.
    ''' </summary>
    Private Sub cmdSendMaxOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMaxOBRIDEX30.Click
        If Val(txtSendMaxOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Max Speed lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX30.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX30.Text) < Val(txtSendBaseOBRIDEX30.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", vbExclamation)
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "M" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendMaxOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendMaxOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(cmdSendMaxOBRIDEX30, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' Index allows 0. An empty box, which Val reads as 0, is held to the lower limit, so no line
    ''' goes out with nothing between the underscore and CR.
    ''' </summary>
    Private Sub cmdSendIndexOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendIndexOBRIDEX30.Click
        ' A value of 0 passes. The Val test below 0 can only fail on text that the digit filter
        ' did not clear.
        If txtSendIndexOBRIDEX30.Text = "" Or Val(txtSendIndexOBRIDEX30.Text) < 0 Then
            MsgBox("Waring: The Index Number lower limit is 0", vbExclamation)
            Exit Sub
        End If
        ' 8,388,607 is 2^23 − 1, so 8,388,607 is sent and 8,388,608 is refused.
        If Val(txtSendIndexOBRIDEX30.Text) > 8388607 Then
            MsgBox("Waring: The Index Number upper limit is 8,388,607", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        ' The N command carries the index: with Axis 1, Profile 2 and text 0, the line is @1N2_0
        ' then CR.
        SerialPort1.Write("@" & Axis & "N" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendIndexOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendIndexOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(cmdSendIndexOBRIDEX30, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' T command with a count from 1 to 1,000 inclusive, built and verified the same way as the
    ''' other numeric commands.
    ''' </summary>
    Private Sub cmdSendCompleteOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendCompleteOBRIDEX30.Click
        If Val(txtSendCompleteOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Complete Number lower limit is 1", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendCompleteOBRIDEX30.Text) > 1000 Then
            MsgBox("Waring: The Complete Number upper limit is 1,000", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & "T" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendCompleteOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendCompleteOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
        Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(cmdSendCompleteOBRIDEX30, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' Same digit-only filter as the SMPG30 boxes, applied to the OBRIDEX30 Accel box.
    ''' </summary>
    Private Sub txtSendAccelOBRIDEX30_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelOBRIDEX30.KeyUp
        Dim CharPos As Integer
        Dim Digit As Integer
        Dim Valid As Boolean
        For CharPos = 1 To Len(txtSendAccelOBRIDEX30.Text)
            Valid = False
            For Digit = 0 To 9
                If Mid(txtSendAccelOBRIDEX30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    Valid = True
                    Exit For
                End If
            Next
            If Valid = False Then
                txtSendAccelOBRIDEX30.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Repeats the accel send inline instead of calling the button handler. It uses the same limits
    ''' and line, but nothing follows the CR: no Pause and no verify call.
    ''' </summary>
    Private Sub txtSendAccelOBRIDEX30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelOBRIDEX30.Leave
        If Val(txtSendAccelOBRIDEX30.Text) < 100 Then
            MsgBox("Waring: The Accel lower limit is 100", vbExclamation)
            Exit Sub
        End If
        If Val(txtSendAccelOBRIDEX30.Text) > 9999999 Then
            MsgBox("Waring: The Accel upper limit is 9,999,999", vbExclamation)
            Exit Sub
        End If
        If Not Connected Then
            ' The sender here is the textbox, so this comparison with the button text does not
            ' match and a missing link exits without a message.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                NotConnectedMessage()
            End If
            Exit Sub
        End If
        ' Builds the same A line as the button handler, for example @1A2_2500 then CR for Axis 1,
        ' Profile 2 and text 2500.
        SerialPort1.Write("@" & Axis & "A" & Profile & "_")
        Dim I As Integer
        For I = 1 To Len(txtSendAccelOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendAccelOBRIDEX30.Text, I, 1))
        Next
        SerialPort1.Write(vbCr)
    End Sub


End Class
