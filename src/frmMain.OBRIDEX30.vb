' Handles the OBRIDEX30 controls of frmMain by turning text-box entries and button clicks into
' ASCII commands written to SerialPort1. Each parameter box has a KeyUp handler that empties the
' box when any non-digit appears. Its Leave handler range-checks the value, requires
' Communications.Connected, and then sends "@", Communications.Axis, a command letter,
' Communications.Profile, "_", the digits and a carriage return. Go and the option buttons use the
' same connection check. The two stop buttons skip that check and open the port themselves when it
' is closed. Option buttons send nothing while FromVerify is True; otherwise they call
' cmdVerifyParametersOBRIDEX30_Click after a pause.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "SMPG-OBRIDEX"

#Region "Control Parameters"

#Region "Base Speed"
    ''' <summary>
    ''' Runs after every key release and checks each character. As soon as one is not 0-9 it clears
    ''' the whole box, so the Leave handler only ever sees digits or an empty string. For example,
    ''' typing "12a" empties the box when the third character is checked.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX30_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseOBRIDEX30.KeyUp
        Dim IsDigit As Boolean
        Dim CharPos As Integer
        Dim Digit As Integer
        For CharPos = 1 To Len(txtSendBaseOBRIDEX30.Text)
            IsDigit = False
            For Digit = 0 To 9
                ' Str gives a non-negative number a leading space for the sign, so
                ' Right(Str(Digit), 1) is just the digit character, e.g. Str(7) is " 7" and the
                ' compared character is "7".
                If Mid(txtSendBaseOBRIDEX30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If
            Next Digit
            If IsDigit = False Then txtSendBaseOBRIDEX30.Text = ""
        Next CharPos
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: range 1 to 5,000, then the connection, then Base against Max.
    ''' Any failure shows a message and sends nothing. Val of an empty box is 0, so an empty Base
    ''' fails the lower-limit check.
    ''' </summary>
    Private Sub txtSendBaseOBRIDEX30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseOBRIDEX30.Leave
        Dim CharPos As Integer
        If Val(txtSendBaseOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Base Speed lower limit is 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendBaseOBRIDEX30.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' Equal Base and Max values pass. If the Max box is empty its Val is 0, so every in-range
        ' Base is rejected here until Max holds a value.
        If Val(txtSendBaseOBRIDEX30.Text) > Val(txtSendMaxOBRIDEX30.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Worked trace: with Axis 1, Profile 2 and text "300", the bytes sent are "@1B2_300"
        ' followed by a carriage return.
        SerialPort1.Write("@" & Communications.Axis & "B" & Communications.Profile & "_")
        ' Writing the digits one at a time puts the same characters on the wire as writing the
        ' whole text in one call.
        For CharPos = 1 To Len(txtSendBaseOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendBaseOBRIDEX30.Text, CharPos, 1))
        Next CharPos
        ' Every command in this file ends with a carriage return after its last character.
        SerialPort1.Write(vbCr)
    End Sub
#End Region

#Region "Max Speed"
    Private Sub txtSendMaxOBRIDEX30_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendMaxOBRIDEX30.KeyUp
        Dim IsDigit As Boolean
        Dim CharPos As Integer
        Dim Digit As Integer
        For CharPos = 1 To Len(txtSendMaxOBRIDEX30.Text)
            IsDigit = False
            For Digit = 0 To 9
                If Mid(txtSendMaxOBRIDEX30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If
            Next Digit
            If IsDigit = False Then txtSendMaxOBRIDEX30.Text = ""
        Next CharPos
    End Sub
    ''' <summary>
    ''' Same order as the Base handler, with a range of 1 to 50,000. The cross-check is the mirror
    ''' rule: Max may equal Base but not be below it, so both handlers accept Base = Max. An empty
    ''' Base box reads as 0 and never blocks Max.
    ''' </summary>
    Private Sub txtSendMaxOBRIDEX30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendMaxOBRIDEX30.Leave
        Dim CharPos As Integer
        If Val(txtSendMaxOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Max Speed lower limit is 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX30.Text) > 50000 Then
            MsgBox("Waring: The Max Speed upper limit is 50,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If Val(txtSendMaxOBRIDEX30.Text) < Val(txtSendBaseOBRIDEX30.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Same framing as Base speed, with command letter "M"; e.g. "@1M2_5000" then a carriage
        ' return.
        SerialPort1.Write("@" & Communications.Axis & "M" & Communications.Profile & "_")
        For CharPos = 1 To Len(txtSendMaxOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendMaxOBRIDEX30.Text, CharPos, 1))
        Next CharPos
        SerialPort1.Write(vbCr)
    End Sub
#End Region

#Region "Index Number"
    Private Sub txtSendIndexOBRIDEX30_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendIndexOBRIDEX30.KeyUp
        Dim IsDigit As Boolean
        Dim CharPos As Integer
        Dim Digit As Integer
        ' Uses Text.Length where the sibling handlers use Len; both give the same count for the
        ' box text.
        For CharPos = 1 To txtSendIndexOBRIDEX30.Text.Length
            IsDigit = False
            For Digit = 0 To 9
                If Mid(txtSendIndexOBRIDEX30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If
            Next Digit
            If IsDigit = False Then txtSendIndexOBRIDEX30.Text = ""
        Next CharPos
    End Sub
    ''' <summary>
    ''' The lower limit is 0 here, not 1, and there is no cross-check against another box.
    ''' </summary>
    Private Sub txtSendIndexOBRIDEX30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendIndexOBRIDEX30.Leave
        Dim CharPos As Integer
        ' The explicit empty-string test is needed because Val("") is 0, which would otherwise
        ' pass the "< 0" test and send an "N" command with no digits.
        If txtSendIndexOBRIDEX30.Text = "" Or Val(txtSendIndexOBRIDEX30.Text) < 0 Then
            MsgBox("Waring: The Index Number lower limit is 0", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendIndexOBRIDEX30.Text) > 8388607 Then
            MsgBox("Waring: The Index Number upper limit is 8,388,607", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' Index framing uses command letter "N"; e.g. text "0" sends "@1N2_0" then a carriage
        ' return.
        SerialPort1.Write("@" & Communications.Axis & "N" & Communications.Profile & "_")
        For CharPos = 1 To Len(txtSendIndexOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendIndexOBRIDEX30.Text, CharPos, 1))
        Next CharPos
        SerialPort1.Write(vbCr)
    End Sub
#End Region

#Region "Complete Number"
    Private Sub txtSendCompleteOBRIDEX30_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendCompleteOBRIDEX30.KeyUp
        Dim IsDigit As Boolean
        Dim CharPos As Integer
        Dim Digit As Integer
        For CharPos = 1 To Len(txtSendCompleteOBRIDEX30.Text)
            IsDigit = False
            For Digit = 0 To 9
                If Mid(txtSendCompleteOBRIDEX30.Text, CharPos, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If
            Next Digit
            If IsDigit = False Then txtSendCompleteOBRIDEX30.Text = ""
        Next CharPos
    End Sub
    ''' <summary>
    ''' Complete Number accepts 1 to 1,000. An empty box reads as 0 and fails the lower limit. There
    ''' is no cross-check against other boxes.
    ''' </summary>
    Private Sub txtSendCompleteOBRIDEX30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendCompleteOBRIDEX30.Leave
        Dim CharPos As Integer
        If Val(txtSendCompleteOBRIDEX30.Text) < 1 Then
            MsgBox("Waring: The Complete Number lower limit is 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(txtSendCompleteOBRIDEX30.Text) > 1000 Then
            MsgBox("Waring: The Complete Number upper limit is 1,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' Complete Number uses command letter "T" with the same "@", axis, profile, "_" and digits
        ' framing.
        SerialPort1.Write("@" & Communications.Axis & "T" & Communications.Profile & "_")
        For CharPos = 1 To Len(txtSendCompleteOBRIDEX30.Text)
            SerialPort1.Write(Mid(txtSendCompleteOBRIDEX30.Text, CharPos, 1))
        Next CharPos
        SerialPort1.Write(vbCr)
    End Sub
#End Region

#End Region

#Region "Command Buttons"
    Private Sub cmdGoOBRIDEX30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGoOBRIDEX30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Communications.Axis & "G" & Communications.Profile)
        SerialPort1.Write(vbCr)
    End Sub

    ''' <summary>
    ''' Does not check Communications.Connected. If the port is closed, it configures 38400 baud, no
    ''' parity, 8 data bits and one stop bit on Communications.Comport and opens it just for this
    ''' command.
    ''' </summary>
    Private Sub cmdStopSoftOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopSoftOBRIDEX30.Click
        Dim OpenAlready As Boolean
        If SerialPort1.IsOpen = False Then
            OpenAlready = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.PortName = Communications.Comport
            SerialPort1.Open()
        Else
            OpenAlready = True
        End If
        ' The soft-stop command carries no profile, only "@", axis and "S".
        SerialPort1.Write("@" & Communications.Axis & "S")
        SerialPort1.Write(vbCr)
        ' OpenAlready records who opened the port: a port that was already open is left open, and
        ' one opened above is closed again after the command.
        If OpenAlready = False Then SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Same open-send-close pattern as the soft stop, but it sends "H" instead of "S".
    ''' </summary>
    Private Sub cmdStopAllOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopAllOBRIDEX30.Click
        Dim OpenAlready As Boolean
        If SerialPort1.IsOpen = False Then
            OpenAlready = False
            SerialPort1.BaudRate = 38400
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.PortName = Communications.Comport
            SerialPort1.Open()
        Else
            OpenAlready = True
        End If
        SerialPort1.Write("@" & Communications.Axis & "H")
        SerialPort1.Write(vbCr)
        If OpenAlready = False Then SerialPort1.Close()
    End Sub
#End Region

#Region "Option Buttons"
    ''' <summary>
    ''' The connection check comes first, so a disconnected click shows the message even while
    ''' FromVerify is True.
    ''' </summary>
    Private Sub optCWSMSI30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCWSMSI30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        ' While FromVerify is True the handler returns before writing. No direction command is
        ' sent and cmdVerifyParametersOBRIDEX30_Click is not called from here.
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "+")
        SerialPort1.Write(vbCr)
        ' The pause sits between the write and the verify call, so the verify handler runs only
        ' after the command has had time on the line.
        Communications.Pause(0.5)
        ' Passes the clicked option button as sender and a fresh EventArgs, reusing the verify
        ' button's handler.
        cmdVerifyParametersOBRIDEX30_Click(optCWSMSI30, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Mirror of the clockwise handler, sending "-" instead of "+" with the same guard, pause and
    ''' verify sequence.
    ''' </summary>
    Private Sub optCCWSMSI30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCCWSMSI30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "-")
        SerialPort1.Write(vbCr)
        Communications.Pause(0.5)
        Call cmdVerifyParametersOBRIDEX30_Click(optCCWSMSI30, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The four resolution buttons differ only in the digit after "R" (1, 2, 4 or 8). Each follows
    ''' the same guard, write, pause and verify order.
    ''' </summary>
    Private Sub optRes1OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes1OBRIDEX30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "R1")
        SerialPort1.Write(vbCr)
        Communications.Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(optRes1OBRIDEX30, New System.EventArgs())
    End Sub

    Private Sub optRes2OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes2OBRIDEX30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "R2")
        SerialPort1.Write(vbCr)
        Communications.Pause(0.5)
        Call cmdVerifyParametersOBRIDEX30_Click(optRes2OBRIDEX30, New System.EventArgs())
    End Sub

    Private Sub optRes4OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes4OBRIDEX30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "R4")
        SerialPort1.Write(vbCr)
        Communications.Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(optRes4OBRIDEX30, New System.EventArgs())
    End Sub

    Private Sub optRes8OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes8OBRIDEX30.Click
        If Communications.Connected = False Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If
        If FromVerify = True Then Exit Sub
        SerialPort1.Write("@" & Communications.Axis & "R8")
        SerialPort1.Write(vbCr)
        Communications.Pause(0.5)
        cmdVerifyParametersOBRIDEX30_Click(optRes8OBRIDEX30, New System.EventArgs())
    End Sub
#End Region

#End Region

#Region "Parameters"
    ''' <summary>
    ''' Show returns immediately, so frmMain stays usable while the axis selection form is open.
    ''' </summary>
    Private Sub cmdAxisSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAxisSelect.Click
        frmAxisSelect.Show()
    End Sub

    ''' <summary>
    ''' Opens the axis definition form without blocking, as cmdAxisSelect does.
    ''' </summary>
    Private Sub cmdAxisDefine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAxisDefine.Click
        frmAxisDefine.Show()
    End Sub
#End Region
End Class
