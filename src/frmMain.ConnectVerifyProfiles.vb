' Handles the main form's serial link to a motor controller and the per-page routines that read
' back and write a unit's stored motion settings. At startup the form loads the axis and port from
' text files beside the program, then runs the same connect routine the Connect button uses. The
' menus reconnect, disconnect or change port settings around the shared SerialPort1 and the
' Communications state (Axis, Profile, Connected). Each Verify routine sends a series of
' "@"-addressed queries, each ended by a CR, followed by a short pause and one read, and puts the
' replies into labels and option buttons. Profile options set the shared Communications.Profile
' and rerun their page's Verify, and Send handlers check limits, write a value command, then rerun
' Verify so the page shows what the unit reports. MouseHourglass and MouseNormal bracket the slow
' serial work by disabling and re-enabling the File and Setup menus.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the wait cursor and disables the File and Setup menus while serial traffic is in
    ''' progress, so neither menu can be used to start another connect or settings change in the
    ''' middle of an exchange. The callers here call MouseNormal at their end, and their
    ''' not-connected exits happen before this is called, so the two stay paired.
    ''' </summary>
    Sub MouseHourglass()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        mnuFile.Enabled = False
        mnuSetup.Enabled = False

    End Sub 'MouseHourglass

    ''' <summary>
    ''' Undoes MouseHourglass. The menus are re-enabled outright rather than restored to an earlier
    ''' state, so if calls were ever nested, the inner MouseNormal would re-enable the menus while
    ''' the outer routine was still working.
    ''' </summary>
    Sub MouseNormal()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        mnuFile.Enabled = True
        mnuSetup.Enabled = True

    End Sub 'MouseNormal

    ''' <summary>
    ''' Defaults are set before the files are read, so a missing file leaves axis "0", port "COM1"
    ''' and profile "1". Only the first line of each file is used. On an empty file ReadLine returns
    ''' Nothing, and the axis label then shows only its caption.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Refreshes the connected-state display before any connect attempt, so the screen reflects
        ' Communications.Connected from the first moment.
        Communications.ShowConnectedState()

        ' Both settings files are looked up in the program's own folder, not in the current
        ' working directory.
        Dim AxisFile As String = My.Application.Info.DirectoryPath & "\Axis.txt"
        Dim CommPortFile As String = My.Application.Info.DirectoryPath & "\CommPort.txt"
        Dim Filestream As System.IO.StreamReader

        ' The axis label is written here with the default and written again below only if Axis.txt
        ' exists, so it always ends up showing the axis that will be used.
        Communications.Axis = "0"
        lblSelectedAxis.Text = "Selected Axis: " & Communications.Axis
        Communications.Comport = "COM1"
        Communications.Profile = "1"

        If System.IO.File.Exists(AxisFile) Then
            Filestream = New System.IO.StreamReader(AxisFile)
            Communications.Axis = Filestream.ReadLine()
            Filestream.Close()
            Filestream.Dispose()
            lblSelectedAxis.Text = "Selected Axis: " & Communications.Axis
        End If

        ' The port name is stored in Communications.Comport, but no label is updated for it in
        ' this routine.
        If System.IO.File.Exists(CommPortFile) Then
            Filestream = New System.IO.StreamReader(CommPortFile)
            Communications.Comport = Filestream.ReadLine()
            Filestream.Close()
            Filestream.Dispose()
        End If

        ' Startup connects through the Connect button's handler, so a failed startup shows the
        ' same message boxes as a manual attempt. mnuConnect is passed as sender, and
        ' cmdConnect_Click does not read it.
        cmdConnect_Click(mnuConnect, New System.EventArgs)

    End Sub 'frmMain_Load

    ''' <summary>
    ''' Menu route to the same connect logic. Any live connection is dropped first inside
    ''' cmdConnect_Click.
    ''' </summary>
    Private Sub mnuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConnect.Click
        cmdConnect_Click(mnuConnect, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Does nothing when not connected. Otherwise it closes the port, clears Connected and
    ''' refreshes the status. It then enables the six motor tab pages in index order, calling the
    ''' matching TabLoad routine right after each page is enabled: index 0 goes with SMPG10, and
    ''' index 5 goes with OBRIDEX30.
    ''' </summary>
    Private Sub mnuDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisconnect.Click

        If Communications.Connected = True Then
            SerialPort1.Close()
            Communications.Connected = False
            Communications.ShowConnectedState()
            'Enable controls on Motor pages
            TabControl1.TabPages(0).Enabled = True
            TabLoad.SMPG10_Active()
            TabControl1.TabPages(1).Enabled = True
            TabLoad.SMPG20_Active()
            TabControl1.TabPages(2).Enabled = True
            TabLoad.SMPG30_Active()
            TabControl1.TabPages(3).Enabled = True
            TabLoad.OBRIDEX10_Active()
            TabControl1.TabPages(4).Enabled = True
            TabLoad.OBRIDEX20_Active()
            TabControl1.TabPages(5).Enabled = True
            TabLoad.OBRIDEX30_Active()


        End If

    End Sub

    ''' <summary>
    ''' Cancel is reset before the dialog opens, so a value left over from an earlier dialog cannot
    ''' suppress the close below.
    ''' </summary>
    Private Sub mnuCommSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommSettings.Click

        Communications.Cancel = False

        ' ShowDialog returns when the settings form closes, so the test below sees Cancel as the
        ' form left it.
        Call frmCommSettings.ShowDialog()

        ' When the dialog was not cancelled and the port is open, the link is closed and marked
        ' disconnected, so the next connect opens the port afresh. The port is not reopened here;
        ' the user has to connect again.
        If Communications.Cancel = False Then
            If (SerialPort1.IsOpen = True) Then
                SerialPort1.Close()
                Communications.Connected = False
                Communications.ShowConnectedState()
            End If
        End If

    End Sub 'mnuCommSettings_Click

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events. cmdExit_Click
    ''' below uses Me.Close, which does raise them.
    ''' </summary>
    Public Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        End
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub 'cmdExit_Click

    ''' <summary>
    ''' Sets the busy state first, then closes any existing connection through mnuDisconnect_Click
    ''' before OpenAndConnect runs. That call also re-enables the motor tab pages.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click

        MouseHourglass()
        If (Communications.Connected = True) Then
            Call mnuDisconnect_Click(cmdConnect, New System.EventArgs)
        End If
        ' ErrorMessage is cleared so that only text set during this OpenAndConnect call is shown
        ' below. When the message stays empty, only the general failure box appears.
        Communications.ErrorMessage = ""
        ' On success only the status display is refreshed; OpenAndConnect is relied on to have set
        ' Connected.
        If Communications.OpenAndConnect() Then
            Communications.ShowConnectedState()
        Else
            If Communications.ErrorMessage <> "" Then
                MsgBox(Communications.ErrorMessage)
            End If
            ' On failure the port is closed if OpenAndConnect left it open, and Connected is
            ' forced to False, so a half-opened link is not treated as live. The user can see two
            ' boxes: the specific error, then the general settings-and-cables message.
            If (SerialPort1.IsOpen = True) Then
                SerialPort1.Close()
            End If
            Communications.Connected = False
            Communications.ShowConnectedState()
            Communications.msg = "The unit did not CONNECT.  " & vbCr & vbCr
            Communications.msg = Communications.msg + "Please check Axis Setting, Com Port Setting, Cables and Power."
            MsgBox(Communications.msg, MsgBoxStyle.Critical)
        End If
        ' Reached on both branches, restoring the cursor and the menus.
        MouseNormal()


    End Sub 'cmdConnect_Click


#Region "Verify Parameters - SMPG 100"


    ''' <summary>
    ''' Reads the SMPG10 page's settings for the current Communications.Profile. Queries run in a
    ''' fixed order: accel, base and max carry the profile digit; direction, reduced current,
    ''' microstep and ramp down do not; the error code comes last. Each query is a write of the
    ''' command, a separate write of CR, Communications.Pause(0.05), and one ReceiveAscii read whose
    ''' result is trimmed before display.
    ''' </summary>
    Public Sub cmdVerifyParametersSMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersSMPG10.Click

        Dim ReturnStr As String

        ' The guard runs before any state change, so a click while disconnected leaves buttons,
        ' labels and cursor untouched.
        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        ' FromVerify stays True for the whole exchange and is cleared just before MouseNormal at
        ' the end of the routine.
        FromVerify = True

        '*** Disable buttons.
        cmdVerifyParametersSMPG10.Enabled = False
        ' Verify and Go are disabled together so that neither can send more traffic during this
        ' exchange. Both are re-enabled at the end.
        cmdGoSMPG10.Enabled = False
        MouseHourglass()

        '*** Reset labels
        lblProfileSMPG10.Text = "Speed Profile: " & Communications.Profile
        ' Each label is reset to its bare caption, so a value read for an earlier profile does not
        ' stay beside the new profile number.
        lblVerifyAccelSMPG10.Text = "Acceleration: "
        lblVerifyBaseSMPG10.Text = "Base Speed: "
        lblVerifyMaxSMPG10.Text = "Max Speed: "
        lblVerifyDirectionSMPG10.Text = "Direction: "
        lblVerifyCurrentSMPG10.Text = "Reduced Current: "
        lblVerifyMicrostepSMPG10.Text = "Microstep Resolution: "
        lblVerifyRampSMPG10.Text = "Ramp Down: "
        lblErrorSMPG10.Text = "Error Code: "


        ' Bytes already waiting are read and discarded, and only when BufferHasData reports some,
        ' so they are not taken as the accel reply.
        If Communications.BufferHasData() = True Then
            Communications.ReceiveAscii()
        End If


        '*** ACCEL ********************************************************

        '*** Send the command.
        '*** Command   = @01VAn
        '*** Prompt    = >
        '*** Response  = >ACCEL

        SerialPort1.Write("@" & Communications.Axis & "VA" + Communications.Profile)
        ' The command and its CR go out as two writes. With Axis "0" and Profile "2" the unit gets
        ' "@0VA2" and then CR. The + joins the two strings the same way & does, because both sides
        ' are strings.
        SerialPort1.Write(vbCr)

        ' The fixed pause separates the write from the read. ReceiveAscii then returns the reply,
        ' and Trim strips surrounding whitespace such as the line ending.
        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelSMPG10.Text = "Acceleration: " & ReturnStr


        '*** BASE *********************************************************

        '*** Send the command.
        '*** Command   = @01VBn
        '*** Prompt    = >
        '*** Response  = >BaseSpeed

        SerialPort1.Write("@" & Communications.Axis & "VB" + Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseSMPG10.Text = "Base Speed: " & ReturnStr

        '*** MAX **********************************************************

        '*** Send the command.
        '*** Command   = @01VMn
        '*** Prompt    = >
        '*** Response  = >MaxSpeed

        SerialPort1.Write("@" & Communications.Axis & "VM" + Communications.Profile)
        ' Max uses the same profile-numbered form as accel and base; with Profile "3" this sends
        ' "@0VM3" for axis "0".
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxSMPG10.Text = "Max Speed: " & ReturnStr

        '*** DIRECTION *****************************************************

        '*** Send the command.
        '*** Command   = @01V+
        '*** Prompt    = >
        '*** Response  = >1 = CW
        '***           = >0 = CCW

        SerialPort1.Write("@" & Communications.Axis & "V+")
        ' The direction, reduced current, microstep, ramp down and error queries carry no profile
        ' digit, so they read the same unit setting whichever profile is selected.
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Only a first character of "1" means CW. Any other reply, including an empty one, is
        ' shown as CCW and checks the CCW option. The raw reply is replaced by the word before the
        ' label is set.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "CW"
            optCWSMPG10.Checked = True
        Else
            ReturnStr = "CCW"
            optCCWSMPG10.Checked = True

        End If
        lblVerifyDirectionSMPG10.Text = "Direction: " & ReturnStr

        '*** REDUCED CURRENT ***********************************************

        '*** Send the command.
        '*** Command   = @01VC
        '*** Prompt    = >
        '*** Response  = >1 = ON
        '***           = >0 = OFF

        SerialPort1.Write("@" & Communications.Axis & "VC")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim


        ' Same one-character rule: "1" gives ON and checks the Yes option, and everything else
        ' gives OFF and checks the No option.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optRCYesSMPG10.Checked = True
        Else
            ReturnStr = "OFF"
            optRCNoSMPG10.Checked = True
        End If
        lblVerifyCurrentSMPG10.Text = "Reduced Current: " & ReturnStr


        '*** MICROSTEP *****************************************************

        '*** Send the command.
        '*** Command   = @01VR
        '*** Prompt    = >
        '*** Response  = >0 = 1/1
        '***           = >1 = 2/1
        '***           = >2 = 4/1
        '***           = >3 = 8/1

        SerialPort1.Write("@" & Communications.Axis & "VR")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Only the first character is compared, against the codes "0", "1" and "2". Every other
        ' reply, including an empty one, checks the 8 option. The label below shows the raw reply text.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "0") Then
            optRes1SMPG10.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            optRes2SMPG10.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "2") Then
            optRes4SMPG10.Checked = True
        Else
            optRes8SMPG10.Checked = True
        End If

        lblVerifyMicrostepSMPG10.Text = "Microstep Resolution: " & ReturnStr

        '*** RAMP DOWN *****************************************************

        '*** Send the command.
        '*** Command   = @01VD
        '*** Prompt    = >
        '*** Response  = >1 = Yes
        '***           = >0 = No

        SerialPort1.Write("@" & Communications.Axis & "VD")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Ramp down only updates the label; no option button on this page is set from it.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "YES"
        Else
            ReturnStr = "NO"
        End If
        lblVerifyRampSMPG10.Text = "Ramp Down: " & ReturnStr

        '*** COMMAND ***********************************************************

        '*** Send the command.
        '*** Command   = @01!
        '*** Prompt    = >
        '*** Response  = >Error Code

        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' The error code is shown exactly as received after trimming, with no decoding.
        lblErrorSMPG10.Text = "Error Code: " & ReturnStr


        '*** Enable Buttons/Reset MousePointer/Clear Flag
        cmdVerifyParametersSMPG10.Enabled = True
        ' These cleanup steps run only when the routine reaches its end; the one early exit, at
        ' the connection guard, happens before anything was disabled.
        cmdGoSMPG10.Enabled = True
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - SMPG 100

#End Region


#Region "Verify Parameters - SMPG 200"


    ''' <summary>
    ''' Same exchange pattern as the SMPG10 routine. Here the profile-numbered lower (VL) and upper
    ''' (VU) analog speeds and the analog-speed flag (VE) take the place of direction. The drain
    ''' before the first query runs unconditionally instead of depending on BufferHasData.
    ''' </summary>
    Public Sub cmdVerifyParametersSMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersSMPG20.Click

        Dim ReturnStr As String

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        FromVerify = True

        '*** Disable buttons.
        cmdVerifyParametersSMPG20.Enabled = False
        cmdGoSMPG20.Enabled = False
        MouseHourglass()

        '*** Reset labels
        lblProfileSMPG20.Text = "Speed Profile: " & Communications.Profile
        lblVerifyAccelSMPG20.Text = "Acceleration: "
        lblVerifyBaseSMPG20.Text = "Base Speed: "
        lblVerifyMaxSMPG20.Text = "Max Speed: "
        lblVerifyLowerSMPG20.Text = "Lower Analog Speed: "
        lblUpperInfoSMPG20.Text = "Upper Analog Speed: "
        lblVerifyAnalogSpeedSMPG20.Text = "Analog Speed: "
        lblVerifyCurrentSMPG20.Text = "Reduced Current: "
        lblVerifyMicrostepSMPG20.Text = "Microstep Resolution: "
        lblVerifyRampSMPG20.Text = "Ramp Down: "
        lblErrorSMPG20.Text = "Error Code: "


        ' Stale bytes are drained so that they are not read as the reply to the first query.
        Communications.ReceiveAscii()


        '*** ACCEL *******************************************************

        '*** Send the command.
        '*** Command   = @01VAn
        '*** Response  = Accel

        SerialPort1.Write("@" & Communications.Axis & "VA" & Communications.Profile)
        ' With Axis "0" and Profile "1" this sends "@0VA1" followed by CR.
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelSMPG20.Text = "Acceleration: " & ReturnStr

        '*** BASE ********************************************************

        '*** Send the command.
        '*** Command   = @01VBn
        '*** Response  = Base

        SerialPort1.Write("@" & Communications.Axis & "VB" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseSMPG20.Text = "Base Speed: " & ReturnStr

        '*** MAX *********************************************************

        '*** Send the command.
        '*** Command   = @01VMn
        '*** Response  = Max

        SerialPort1.Write("@" & Communications.Axis & "VM" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxSMPG20.Text = "Max Speed: " & ReturnStr

        '*** LOWER ANALOG SPEED ******************************************

        '*** Send the command.
        '*** Command   = @01VLn
        '*** Response  = LowerAnalogSpeed

        SerialPort1.Write("@" & Communications.Axis & "VL" & Communications.Profile)
        ' Lower analog speed is profile-numbered like accel, so Profile "2" sends "@0VL2" for axis
        ' "0".
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyLowerSMPG20.Text = "Lower Analog Speed: " & ReturnStr

        '*** UPPER ANALOG SPEED ******************************************

        '*** Send the command.
        '*** Command   = @01VUn
        '*** Response  = UpperAnalogSpeed

        SerialPort1.Write("@" & Communications.Axis & "VU" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' The upper analog speed goes into lblUpperInfoSMPG20, the label that was reset above
        ' under the same caption.
        lblUpperInfoSMPG20.Text = "Upper Analog Speed: " & ReturnStr

        '*** ANALOG SPEED ************************************************

        '*** Send the command.
        '*** Command   = @01VE
        '*** Response  = 1 = On
        '***           = 0 = Off

        SerialPort1.Write("@" & Communications.Axis & "VE")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Only a leading "1" counts as ON; any other reply checks the Off option.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optAnalogOnSMPG20.Checked = True
        Else
            ReturnStr = "OFF"
            optAnalogOffSMPG20.Checked = True
        End If
        lblVerifyAnalogSpeedSMPG20.Text = "Analog Speed: " & ReturnStr

        '*** REDUCED CURRENT *********************************************

        '*** Send the command.
        '*** Command   = @01VC
        '*** Response  = 1 = On
        '***           = 0 = Off

        SerialPort1.Write("@" & Communications.Axis & "VC")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optRCYesSMPG20.Checked = True
        Else
            ReturnStr = "OFF"
            optRCNoSMPG20.Checked = True
        End If
        lblVerifyCurrentSMPG20.Text = "Reduced Current: " & ReturnStr

        '*** MICROSTEP ***************************************************

        '*** Send the command.
        '*** Command   = @01VR
        '*** Response  = 0 = 1/1, 1 = 2/1, 2 = 4/1, 3 = 8/1

        SerialPort1.Write("@" & Communications.Axis & "VR")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Same first-character mapping as the SMPG10 page: "0", "1" and "2" pick the 1, 2 and 4
        ' options, and anything else, including "3" or an empty reply, checks the 8 option.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "0") Then
            optRes1SMPG20.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            optRes2SMPG20.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "2") Then
            optRes4SMPG20.Checked = True
        Else
            optRes8SMPG20.Checked = True
        End If

        lblVerifyMicrostepSMPG20.Text = "Microstep Resolution: " & ReturnStr

        '*** RAMP DOWN ***************************************************

        '*** Send the command.
        '*** Command   = @01VD
        '*** Response  = 1 = Yes
        '***           = 0 = No

        SerialPort1.Write("@" & Communications.Axis & "VD")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Ramp down only sets the label text; no option button is updated.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "YES"
        Else
            ReturnStr = "NO"
        End If
        lblVerifyRampSMPG20.Text = "Ramp Down: " & ReturnStr

        '*** COMMAND *****************************************************

        '*** Send the command.
        '*** Command   = @01!
        '*** Response  = Error Code

        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblErrorSMPG20.Text = "Error Code: " & ReturnStr

        '*** Enable Buttons/Reset MousePointer/Clear Flag
        cmdVerifyParametersSMPG20.Enabled = True
        cmdGoSMPG20.Enabled = True
        ' FromVerify is cleared before MouseNormal, matching the other verify routines.
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - SMPG 200

#End Region


#Region "Verify Parameters - SMPG 300"


    ''' <summary>
    ''' Same pattern as the SMPG10 routine but with no microstep query. It sends seven queries in
    ''' order: accel, base, max, direction, reduced current, ramp down and error code.
    ''' </summary>
    Public Sub cmdVerifyParametersSMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersSMPG30.Click

        Dim ReturnStr As String

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        FromVerify = True

        '*** Disable buttons.
        cmdVerifyParametersSMPG30.Enabled = False
        cmdGoSMPG30.Enabled = False
        MouseHourglass()

        '*** Reset labels
        lblProfileSMPG30.Text = "Speed Profile: " & Communications.Profile
        lblVerifyAccelSMPG30.Text = "Acceleration: "
        lblVerifyBaseSMPG30.Text = "Base Speed: "
        lblVerifyMaxSMPG30.Text = "Max Speed: "
        lblVerifyDirectionSMPG30.Text = "Direction: "
        lblVerifyCurrentSMPG30.Text = "Reduced Current: "
        lblVerifyRampSMPG30.Text = "Ramp Down: "
        lblErrorSMPG30.Text = "Error Code: "


        ' Stale bytes are drained so that they are not read as the reply to the first query.
        Communications.ReceiveAscii()


        '*** ACCEL *******************************************************

        '*** Send the command.
        '*** Command   = @01VAn
        '*** Response  = Accel

        SerialPort1.Write("@" & Communications.Axis & "VA" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelSMPG30.Text = "Acceleration: " & ReturnStr

        '*** BASE ********************************************************

        '*** Send the command.
        '*** Command   = @01VBn
        '*** Response  = Base

        SerialPort1.Write("@" & Communications.Axis & "VB" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseSMPG30.Text = "Base Speed: " & ReturnStr

        '*** MAX *********************************************************

        '*** Send the command.
        '*** Command   = @01VMn
        '*** Response  = Max

        SerialPort1.Write("@" & Communications.Axis & "VM" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxSMPG30.Text = "Max Speed: " & ReturnStr

        '*** DIRECTION ***************************************************

        '*** Send the command.
        '*** Command   = @01V+
        '*** Response  = 1 = Cw
        '***           = 0 = Ccw

        SerialPort1.Write("@" & Communications.Axis & "V+")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Only a leading "1" checks CW; an empty or other reply checks CCW.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "CW"
            optCWSMPG30.Checked = True
        Else
            ReturnStr = "CCW"
            optCCWSMPG30.Checked = True
        End If
        lblVerifyDirectionSMPG30.Text = "Direction: " & ReturnStr

        '*** REDUCED CURRENT *********************************************

        '*** Send the command.
        '*** Command   = @01VC
        '*** Response  = 1 = On
        '***           = 0 = Off

        SerialPort1.Write("@" & Communications.Axis & "VC")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optRCYesSMPG30.Checked = True
        Else
            ReturnStr = "OFF"
            optRCNoSMPG30.Checked = True
        End If
        lblVerifyCurrentSMPG30.Text = "Reduced Current: " & ReturnStr

        '*** RAMP DOWN ***************************************************

        '*** Send the command.
        '*** Command   = @01VD
        '*** Response  = 1 = Yes
        '***           = 0 = No

        SerialPort1.Write("@" & Communications.Axis & "VD")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "YES"
        Else
            ReturnStr = "NO"
        End If
        lblVerifyRampSMPG30.Text = "Ramp Down: " & ReturnStr

        '*** COMMAND *****************************************************

        '*** Send the command.
        '*** Command   = @01!
        '*** Response  = Error Code

        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblErrorSMPG30.Text = "Error Code: " & ReturnStr

        '*** Enable Buttons/Reset MousePointer/Clear Flag
        cmdVerifyParametersSMPG30.Enabled = True
        cmdGoSMPG30.Enabled = True
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - SMPG 300

#End Region


#Region "Verify Parameters - OBRIDEX 100"


    ''' <summary>
    ''' Reads the OBRIDEX10 page. Its profile label says "Motion Profile". The queries are accel,
    ''' base, max and the profile-numbered index number (VN), then direction, reduced current,
    ''' microstep and the error code. There is no ramp-down query.
    ''' </summary>
    Public Sub cmdVerifyParametersOBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersOBRIDEX10.Click

        Dim ReturnStr As String

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        FromVerify = True

        '*** Disable buttons.
        cmdVerifyParametersOBRIDEX10.Enabled = False
        cmdGoOBRIDEX10.Enabled = False
        MouseHourglass()

        '*** Reset labels
        lblProfileOBRIDEX10.Text = "Motion Profile: " & Communications.Profile
        lblVerifyAccelOBRIDEX10.Text = "Acceleration: "
        lblVerifyBaseOBRIDEX10.Text = "Base Speed: "
        lblVerifyMaxOBRIDEX10.Text = "Max Speed: "
        lblVerifyIndexOBRIDEX10.Text = "Index Number: "
        lblVerifyDirectionOBRIDEX10.Text = "Direction: "
        lblVerifyCurrentOBRIDEX10.Text = "Reduced Current: "
        lblVerifyMicrostepOBRIDEX10.Text = "Microstep Resolution: "
        lblErrorOBRIDEX10.Text = "Error Code: "


        ' Stale bytes are drained so that they are not read as the reply to the first query.
        Communications.ReceiveAscii()


        '*** ACCEL *******************************************************

        '*** Send the command.
        '*** Command   = @01VAn
        '*** Response  = Accel

        SerialPort1.Write("@" & Communications.Axis & "VA" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelOBRIDEX10.Text = "Acceleration: " & ReturnStr

        '*** BASE ********************************************************

        '*** Send the command.
        '*** Command   = @01VBn
        '*** Response  = Base

        SerialPort1.Write("@" & Communications.Axis & "VB" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseOBRIDEX10.Text = "Base Speed: " & ReturnStr

        '*** MAX *********************************************************

        '*** Send the command.
        '*** Command   = @01VMn
        '*** Response  = Max

        SerialPort1.Write("@" & Communications.Axis & "VM" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxOBRIDEX10.Text = "Max Speed: " & ReturnStr

        '*** INDEX NUMBER ************************************************

        '*** Send the command.
        '*** Command   = @01VNn
        '*** Response  = IndexNumber

        SerialPort1.Write("@" & Communications.Axis & "VN" & Communications.Profile)
        ' Index number is profile-numbered; with Profile "4" this sends "@0VN4" for axis "0".
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyIndexOBRIDEX10.Text = "Index Number: " & ReturnStr

        '*** DIRECTION ***************************************************

        '*** Send the command.
        '*** Command   = @01V+
        '*** Response  = 1 = Cw
        '***           = 0 = Ccw

        SerialPort1.Write("@" & Communications.Axis & "V+")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "CW"
            ' The direction options set on this page are the controls named optCWSMSI10 and
            ' optCCWSMSI10.
            optCWSMSI10.Checked = True
        Else
            ReturnStr = "CCW"
            optCCWSMSI10.Checked = True
        End If
        lblVerifyDirectionOBRIDEX10.Text = "Direction: " & ReturnStr

        '*** REDUCED CURRENT *********************************************

        '*** Send the command.
        '*** Command   = @01VC
        '*** Response  = 1 = On
        '***           = 0 = Off

        SerialPort1.Write("@" & Communications.Axis & "VC")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optRCYesOBRIDEX10.Checked = True
        Else
            ReturnStr = "OFF"
            optRCNoOBRIDEX10.Checked = True
        End If
        lblVerifyCurrentOBRIDEX10.Text = "Reduced Current: " & ReturnStr

        '*** MICROSTEP ***************************************************

        '*** Send the command.
        '*** Command   = @01VR
        '*** Response  = 0 = 1/1, 1 = 2/1, 2 = 4/1, 3 = 8/1

        SerialPort1.Write("@" & Communications.Axis & "VR")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' "0", "1" and "2" select the 1, 2 and 4 options by first character; every other reply
        ' checks the 8 option while the label keeps the raw text.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "0") Then
            optRes1OBRIDEX10.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            optRes2OBRIDEX10.Checked = True
        ElseIf (Microsoft.VisualBasic.Left(ReturnStr, 1) = "2") Then
            optRes4OBRIDEX10.Checked = True
        Else
            optRes8OBRIDEX10.Checked = True
        End If

        lblVerifyMicrostepOBRIDEX10.Text = "Microstep Resolution: " & ReturnStr

        '*** COMMAND *****************************************************

        '*** Send the command.
        '*** Command   = @01!
        '*** Response  = Error Code

        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblErrorOBRIDEX10.Text = "Error Code: " & ReturnStr

        '*** Enable Buttons/Reset MousePointer/Clear Flag
        cmdVerifyParametersOBRIDEX10.Enabled = True
        cmdGoOBRIDEX10.Enabled = True
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - OBRIDEX 100

#End Region

#Region "Verify Parameters - OBRIDEX 200"


    ''' <summary>
    ''' Reads the OBRIDEX20 page: accel, base, max, index number and the profile-numbered complete
    ''' time (VT), then direction, reduced current and the error code. There is no microstep or
    ''' ramp-down query.
    ''' </summary>
    Public Sub cmdVerifyParametersOBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersOBRIDEX20.Click

        Dim ReturnStr As String

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        FromVerify = True

        '*** Disable buttons.
        cmdVerifyParametersOBRIDEX20.Enabled = False
        cmdGoOBRIDEX20.Enabled = False
        MouseHourglass()

        '*** Reset labels
        lblProfileOBRIDEX20.Text = "Motion Profile: " & Communications.Profile
        lblVerifyAccelOBRIDEX20.Text = "Acceleration: "
        lblVerifyBaseOBRIDEX20.Text = "Base Speed: "
        lblVerifyMaxOBRIDEX20.Text = "Max Speed: "
        lblVerifyIndexOBRIDEX20.Text = "Index Number: "
        lblVerifyCompleteOBRIDEX20.Text = "Complete Time: "
        lblVerifyDirectionOBRIDEX20.Text = "Direction: "
        lblVerifyCurrentOBRIDEX20.Text = "Reduced Current: "
        lblErrorOBRIDEX20.Text = "Error Code: "


        ' Stale bytes are drained so that they are not read as the reply to the first query.
        Communications.ReceiveAscii()


        '*** ACCEL *******************************************************

        '*** Send the command.
        '*** Command   = @01VAn
        '*** Response  = Accel

        SerialPort1.Write("@" & Communications.Axis & "VA" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelOBRIDEX20.Text = "Acceleration: " & ReturnStr

        '*** BASE ********************************************************

        '*** Send the command.
        '*** Command   = @01VBn
        '*** Response  = Base

        SerialPort1.Write("@" & Communications.Axis & "VB" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseOBRIDEX20.Text = "Base Speed: " & ReturnStr

        '*** MAX *********************************************************

        '*** Send the command.
        '*** Command   = @01VMn
        '*** Response  = Max

        SerialPort1.Write("@" & Communications.Axis & "VM" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxOBRIDEX20.Text = "Max Speed: " & ReturnStr

        '*** INDEX NUMBER ************************************************

        '*** Send the command.
        '*** Command   = @01VNn
        '*** Response  = IndexNumber

        SerialPort1.Write("@" & Communications.Axis & "VN" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyIndexOBRIDEX20.Text = "Index Number: " & ReturnStr

        '*** COMPLETE TIME ***********************************************

        '*** Send the command.
        '*** Command   = @01VTn
        '*** Response  = CompleteTime

        SerialPort1.Write("@" & Communications.Axis & "VT" & Communications.Profile)
        ' Complete time uses VT with the profile digit, for example "@0VT2" for axis "0" and
        ' profile "2".
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyCompleteOBRIDEX20.Text = "Complete Time: " & ReturnStr

        '*** DIRECTION ***************************************************

        '*** Send the command.
        '*** Command   = @01V+
        '*** Response  = 1 = Cw
        '***           = 0 = Ccw

        SerialPort1.Write("@" & Communications.Axis & "V+")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "CW"
            ' The direction options updated here are optCWSMSI20 and optCCWSMSI20.
            optCWSMSI20.Checked = True
        Else
            ReturnStr = "CCW"
            optCCWSMSI20.Checked = True
        End If
        lblVerifyDirectionOBRIDEX20.Text = "Direction: " & ReturnStr

        '*** REDUCED CURRENT *********************************************

        '*** Send the command.
        '*** Command   = @01VC
        '*** Response  = 1 = On
        '***           = 0 = Off

        SerialPort1.Write("@" & Communications.Axis & "VC")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "ON"
            optRCYesOBRIDEX20.Checked = True
        Else
            ReturnStr = "OFF"
            optRCNoOBRIDEX20.Checked = True
        End If
        lblVerifyCurrentOBRIDEX20.Text = "Reduced Current: " & ReturnStr

        '*** COMMAND *****************************************************

        '*** Send the command.
        '*** Command   = @01!
        '*** Response  = Error Code

        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblErrorOBRIDEX20.Text = "Error Code: " & ReturnStr

        '*** Enable Buttons/Reset MousePointer/Clear Flag
        cmdVerifyParametersOBRIDEX20.Enabled = True
        cmdGoOBRIDEX20.Enabled = True
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - OBRIDEX 200

#End Region


#Region "Verify Parameters - OBRIDEX 300"

    ''' <summary>
    ''' Reads the OBRIDEX30 page. When ProfileUpdate is set, the numeric replies are also copied
    ''' into the page's send boxes. The microstep query is skipped on OBRIDEX50 hardware. This page
    ''' has no reduced-current or ramp-down query.
    ''' </summary>
    Public Sub cmdVerifyParametersOBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyParametersOBRIDEX30.Click

        Dim ReturnStr As String


        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
            Exit Sub
        End If

        FromVerify = True
        ' Button.ToString returns the type name followed by ", Text: " and the caption, so this
        ' matches only when the sender is a Button captioned "&Verify Parameters". Calls from the
        ' profile options pass another control and leave both buttons enabled during the read. The
        ' end of the routine enables them in every case.
        If sender.ToString = "System.Windows.Forms.Button, Text: &Verify Parameters" Then
            ' user clicked the verify Parameters button

            '*** Disable buttons.
            cmdVerifyParametersOBRIDEX30.Enabled = False
            cmdGoOBRIDEX30.Enabled = False

        End If

        MouseHourglass()

        ' Unlike the other pages, no reduced-current label is reset here, because none is read.
        lblProfileOBRIDEX30.Text = "Motion Profile: " & Communications.Profile
        lblVerifyAccelOBRIDEX30.Text = "Acceleration: "
        lblVerifyBaseOBRIDEX30.Text = "Base Speed: "
        lblVerifyMaxOBRIDEX30.Text = "Max Speed: "
        lblVerifyIndexOBRIDEX30.Text = "Index Number: "
        lblVerifyCompleteOBRIDEX30.Text = "Complete Time: "
        lblVerifyDirectionOBRIDEX30.Text = "Direction: "
        lblVerifyMicrostepOBRIDEX30.Text = "Microstep Resolution: "

        lblErrorOBRIDEX30.Text = "Error Code: "

        ' Discards waiting bytes only when BufferHasData reports some, so leftover input is not
        ' read as the acceleration value.
        If Communications.BufferHasData() = True Then
            Communications.ReceiveAscii()
        End If

        '' get Acceleration value
        '' *** Send the command.
        ' Command = @01VAn =  get acceleration in Motion profile "n"
        ' Prompt: = > 	(LF) (CR)
        ' response: = > Acceleration value (CR) (LF)
        SerialPort1.Write("@" & Communications.Axis & "VA" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyAccelOBRIDEX30.Text = "Acceleration: " & ReturnStr

        ' The profile options for this page set ProfileUpdate before calling here. While it is
        ' True, each numeric reply is also written into the matching send box, so the boxes show
        ' the unit's values for the newly chosen profile.
        If Communications.ProfileUpdate = True Then
            txtSendAccelOBRIDEX30.Text = ReturnStr
        End If

        '' Get Base Speed
        ' Send the command.
        ' Command = @01VBn = get base velocity in profile number "n"
        ' Prompt = >	(LF)(CR)
        ' response: = >	velocity	(CR)(LF)
        SerialPort1.Write("@" & Communications.Axis & "VB" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyBaseOBRIDEX30.Text = "Base Speed: " & ReturnStr

        If Communications.ProfileUpdate = True Then
            txtSendBaseOBRIDEX30.Text = ReturnStr
        End If

        '' GET Max Speed
        ' Send the command.
        ' Command = @01VMn = get Max speed in profile number "n"
        ' Prompt = >	(LF)(CR)
        ' response: = >	max_speed	(CR)(LF)
        SerialPort1.Write("@" & Communications.Axis & "VM" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyMaxOBRIDEX30.Text = "Max Speed: " & ReturnStr

        If Communications.ProfileUpdate = True Then
            txtSendMaxOBRIDEX30.Text = ReturnStr
        End If

        '' Get Index Number
        'Send the command.
        ' command	= @01VNn = get Index Number in profile Number "n"
        ' Prompt	= >	(LF)	(CR)
        ' response: = > ABCD	(CR)(LF)
        SerialPort1.Write("@" & Communications.Axis & "VN" & Communications.Profile)
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        lblVerifyIndexOBRIDEX30.Text = "Index Number: " & ReturnStr

        If Communications.ProfileUpdate = True Then
            txtSendIndexOBRIDEX30.Text = ReturnStr
        End If

        '' get complete time
        ' Command = @01VTn = get complete time in profile "n"
        ' Prompt	= >	(LF)	(CR)
        ' response: = > ABCD	(CR)(LF)
        SerialPort1.Write("@" & Communications.Axis & "VT" & Communications.Profile)
        ' Complete time is read and copied the same way as the other profile-numbered values.
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim
        lblVerifyCompleteOBRIDEX30.Text = "Complete Time: " & ReturnStr

        If Communications.ProfileUpdate = True Then
            txtSendCompleteOBRIDEX30.Text = ReturnStr
        End If

        '' get direction
        ' command =@01V+
        ' Prompt: = >	(LF) (CR)
        ' response:	= >	direction		(CR) (LF)				!1= CW		!0= CCW
        SerialPort1.Write("@" & Communications.Axis & "V+")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim

        ' Direction is not copied into any send box; only the CW/CCW options reflect it.
        If (Microsoft.VisualBasic.Left(ReturnStr, 1) = "1") Then
            ReturnStr = "CW"
            optCWSMSI30.Checked = True
        Else
            ReturnStr = "CCW"
            optCCWSMSI30.Checked = True
        End If
        lblVerifyDirectionOBRIDEX30.Text = "Direction: " & ReturnStr

        ' On OBRIDEX50 hardware the VR query is never sent. The resolution group and label are hidden
        ' instead, and the error-code query still follows.
        If (Communications.OBRIDEX50) Then
            ' we are running hardware that does not have microstepping
            ' so remove the frame and the label from being displayed.
            GroupBox24.Enabled = False ' make sure the controls on the frame are disabled
            GroupBox24.Visible = False ' make sure the frame is not visible
            lblVerifyMicrostepOBRIDEX30.Visible = False ' make sure the label is not visible
        Else 'hardware that has microstepping capability is running so we query for
            ' the resolution set on the motor controller and display it to the user.

            '' get resolution
            ' command =@01VR
            ' Prompt: = >	(LF) (CR)
            ' response:	= >	resolution		(CR) (LF)					!0 = 1/1
            '											!1 = 2/1
            '											!2 = 4/1
            '											!3 = 8/1
            ' request microstep resolution
            SerialPort1.Write("@" & Communications.Axis & "VR")
            SerialPort1.Write(vbCr)

            Communications.Pause(0.05)
            ReturnStr = Communications.ReceiveAscii()
            ReturnStr = ReturnStr.Trim

            ' Only the first character is matched, against the codes "0", "1" and "2". Any other
            ' reply checks the 8 option, and the label shows the raw reply.
            If Microsoft.VisualBasic.Left(ReturnStr, 1) = "0" Then
                optRes1OBRIDEX30.Checked = True
            ElseIf Microsoft.VisualBasic.Left(ReturnStr, 1) = "1" Then
                optRes2OBRIDEX30.Checked = True
            ElseIf Microsoft.VisualBasic.Left(ReturnStr, 1) = "2" Then
                optRes4OBRIDEX30.Checked = True
            Else
                optRes8OBRIDEX30.Checked = True
            End If

            ' Here the label keeps the raw trimmed reply, not a ratio.
            lblVerifyMicrostepOBRIDEX30.Text = "Microstep Resolution: " & ReturnStr

        End If

        '' return Error Code from unit
        SerialPort1.Write("@" & Communications.Axis & "!")
        SerialPort1.Write(vbCr)

        Communications.Pause(0.05)
        ReturnStr = Communications.ReceiveAscii()
        ReturnStr = ReturnStr.Trim
        ' The error code query runs on both hardware branches, after the microstep handling.
        lblErrorOBRIDEX30.Text = "Error Code: " & ReturnStr

        '' enable controls on page
        Communications.ProfileUpdate = False
        ' ProfileUpdate is cleared after the last read, so later verifies, such as those started
        ' from the Verify button, do not overwrite what the user typed in the send boxes.
        cmdVerifyParametersOBRIDEX30.Enabled = True
        cmdGoOBRIDEX30.Enabled = True
        FromVerify = False
        MouseNormal()
    End Sub 'Verify Parameters - OBRIDEX 300

#End Region


#Region "Items for selection of Motion Profiles"


#Region "Profiles - SMPG 100"

    ''' <summary>
    ''' Each profile option checks Connected itself, so with no link the message appears once and
    ''' Communications.Profile stays unchanged. Profile is a single shared value, so choosing a
    ''' profile here also changes which profile the other pages' verify routines and send commands
    ''' use.
    ''' </summary>
    Private Sub optProfile1SMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1SMPG10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Call cmdVerifyParametersSMPG10_Click(optProfile1SMPG10, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' The profile-1 option is passed as sender whichever option was clicked; the SMPG10 verify
    ''' routine never reads its sender.
    ''' </summary>
    Private Sub optProfile2SMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2SMPG10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            Call cmdVerifyParametersSMPG10_Click(optProfile1SMPG10, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile3SMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile3SMPG10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "3"
            Call cmdVerifyParametersSMPG10_Click(optProfile1SMPG10, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' This page offers profiles 1 to 4. The chosen digit is what follows VA, VB and VM in the
    ''' verify queries and A, B and M in the send commands.
    ''' </summary>
    Private Sub optProfile4SMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile4SMPG10.Click
        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "4"
            Call cmdVerifyParametersSMPG10_Click(optProfile1SMPG10, New System.EventArgs)
        End If
    End Sub

#End Region

#Region "Profiles - SMPG 200"

    ''' <summary>
    ''' The SMPG20 page offers profiles 1 and 2. Each option sets the digit and rereads the page.
    ''' </summary>
    Private Sub optProfile1SMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1SMPG20.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Call cmdVerifyParametersSMPG20_Click(optProfile1SMPG20, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile2SMPG20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2SMPG20.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            Call cmdVerifyParametersSMPG20_Click(optProfile1SMPG20, New System.EventArgs)
        End If

    End Sub

#End Region


#Region "Profiles - SMPG 300"

    ''' <summary>
    ''' The SMPG30 page offers profiles 1 and 2, handled the same way as the other pages.
    ''' </summary>
    Private Sub optProfile1SMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1SMPG30.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Call cmdVerifyParametersSMPG30_Click(optProfile1SMPG30, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile2SMPG30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2SMPG30.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            Call cmdVerifyParametersSMPG30_Click(optProfile1SMPG30, New System.EventArgs)
        End If

    End Sub


#End Region

#Region "Profiles - OBRIDEX 100"


    ''' <summary>
    ''' The OBRIDEX10 page offers profiles 1 to 4. Each sets the digit used by the VA, VB, VM and VN
    ''' queries.
    ''' </summary>
    Private Sub optProfile1OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1OBRIDEX10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Call cmdVerifyParametersOBRIDEX10_Click(optProfile1OBRIDEX10, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile2OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2OBRIDEX10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            Call cmdVerifyParametersOBRIDEX10_Click(optProfile1OBRIDEX10, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile3OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile3OBRIDEX10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "3"
            Call cmdVerifyParametersOBRIDEX10_Click(optProfile1OBRIDEX10, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile4OBRIDEX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile4OBRIDEX10.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "4"
            Call cmdVerifyParametersOBRIDEX10_Click(optProfile1OBRIDEX10, New System.EventArgs)
        End If


    End Sub

#End Region

#Region "Profiles - OBRIDEX 200"

    ''' <summary>
    ''' The OBRIDEX20 page offers profiles 1 and 2.
    ''' </summary>
    Private Sub optProfile1OBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1OBRIDEX20.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Call cmdVerifyParametersOBRIDEX20_Click(optProfile1OBRIDEX20, New System.EventArgs)
        End If

    End Sub

    Private Sub optProfile2OBRIDEX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2OBRIDEX20.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            ' The control passed here belongs to the OBRIDEX10 page; the OBRIDEX20 verify routine
            ' does not read its sender, so this has no effect on the read.
            Call cmdVerifyParametersOBRIDEX20_Click(optProfile1OBRIDEX10, New System.EventArgs)
        End If

    End Sub


#End Region


#Region "Profiles - OBRIDEX 300"


    ''' <summary>
    ''' ProfileUpdate is set before the call so that this verify also fills the send boxes with the
    ''' values read; the verify clears it again at its end. The sender passed does not match the
    ''' Verify button text, so Verify and Go stay enabled while this read runs.
    ''' </summary>
    Private Sub optProfile1OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile1OBRIDEX30.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "1"
            Communications.ProfileUpdate = True
            Call cmdVerifyParametersOBRIDEX30_Click(optProfile1OBRIDEX30, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Same as the profile-1 option, with profile digit "2".
    ''' </summary>
    Private Sub optProfile2OBRIDEX30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProfile2OBRIDEX30.Click

        If (Communications.Connected = False) Then
            Communications.NotConnectedMessage()
        Else
            Communications.Profile = "2"
            Communications.ProfileUpdate = True
            Call cmdVerifyParametersOBRIDEX30_Click(optProfile1OBRIDEX30, New System.EventArgs)
        End If

    End Sub

#End Region

#End Region


#Region "SMPG 100 - Send Accel/Decel Command "

    ''' <summary>
    ''' Validates the typed accel, writes it into the current profile on the unit, waits, then
    ''' rereads the page. The range checks come before the connection check, so an out-of-range
    ''' value warns even when there is no link.
    ''' </summary>
    Private Sub cmdSendAccelSMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendAccelSMPG10.Click

        Dim i As Integer

        ' Val reads the leading number of the text: an empty box gives 0 and fails this lower
        ' limit, and "12x" would give 12. For example "300" passes this check and is stopped by
        ' the 255 limit below.
        If Val(txtSendAccelSMPG10.Text) < 1 Then
            MsgBox("Waring: The Accel lower limit is 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Val(txtSendAccelSMPG10.Text) > 255 Then
            MsgBox("Waring: The Accel upper limit is 255", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Communications.Connected = False Then
            ' The not-connected message appears only when the sender is the Send button itself,
            ' matched through the ", Text: " form of Button.ToString. The Leave handler passes the
            ' text box, so leaving the box while disconnected exits silently.
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Accel/Decel" Then
                Call Communications.NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' The command is "@", the axis, "A", the profile digit and "_", followed by the typed text
        ' one character at a time and then CR. With Axis "0", Profile "1" and text "25" the unit
        ' receives "@0A1_25" and CR. The text is sent as typed, not as the Val result.
        SerialPort1.Write("@" & Communications.Axis & "A" & Communications.Profile & "_") 'Device Address & Send Acceleration Profile SMPG Command

        For i = 1 To Len(txtSendAccelSMPG10.Text)
            SerialPort1.Write(Mid(txtSendAccelSMPG10.Text, i, 1))
        Next i

        SerialPort1.Write(vbCr) ' Send CR
        ' The longer Pause(0.5), ten times the query pause, separates the write from the verify's
        ' first query.
        Communications.Pause(0.5)

        ' Rereading through the verify routine refreshes every label, so the page shows what the
        ' unit reports rather than what was typed.
        cmdVerifyParametersSMPG10_Click(cmdSendAccelSMPG10, New System.EventArgs)

    End Sub 'cmdSendAccelSMPG10_Click

#End Region

#Region "SMPG 100 - Send Base Speed Command "


    ''' <summary>
    ''' Base speed must lie between 77 and 5000 and must not exceed the value in the max box. An
    ''' equal base and max pass, since only a strictly greater base is refused.
    ''' </summary>
    Private Sub cmdSendBaseSMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBaseSMPG10.Click

        Dim i As Integer

        If Val(txtSendBaseSMPG10.Text) < 77 Then
            MsgBox("Waring: The Base Speed lower limit is 77", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Val(txtSendBaseSMPG10.Text) > 5000 Then
            MsgBox("Waring: The Base Speed upper limit is 5,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Communications.Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Base Speed" Then
                Call Communications.NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' The comparison uses the max text box, not the unit's stored max, and runs only after the
        ' connection check. With base "500" and an empty max box, Val gives 0 for max and the base
        ' is refused.
        If Val(txtSendBaseSMPG10.Text) > Val(txtSendMaxSMPG10.Text) Then
            MsgBox("Waring: The Base Speed value must be lower than the Max Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' With Axis "0" and Profile "2" and text "800" the unit receives "@0B2_800" followed by
        ' CR.
        SerialPort1.Write("@" & Communications.Axis & "B" & Communications.Profile & "_") 'Device Address & Send Base Speed SMPG Command

        For i = 1 To Len(txtSendBaseSMPG10.Text)
            SerialPort1.Write(Mid(txtSendBaseSMPG10.Text, i, 1))
        Next i

        SerialPort1.Write(vbCr) ' Send CR
        Communications.Pause(0.5)

        ' Runs the SMPG10 verify afterwards, so the base label shows the unit's reply for the same
        ' profile.
        cmdVerifyParametersSMPG10_Click(cmdSendBaseSMPG10, New System.EventArgs)

    End Sub 'cmdSendBaseSMPG10_Click

#End Region

#Region "SMPG 100 - Send Max Profile Command "

    ''' <summary>
    ''' Max speed must lie between 77 and 15000 and must not be below the value in the base box. An
    ''' equal max and base pass.
    ''' </summary>
    Private Sub cmdSendMaxSMPG10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendMaxSMPG10.Click

        Dim i As Integer

        If Val(txtSendMaxSMPG10.Text) < 77 Then
            MsgBox("Waring: The Max Speed lower limit is 77", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Val(txtSendMaxSMPG10.Text) > 15000 Then
            MsgBox("Waring: The Max Speed upper limit is 15,000", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Communications.Connected = False Then
            If sender.ToString = "System.Windows.Forms.Button, Text: Send &Max Speed" Then
                Call Communications.NotConnectedMessage()
            End If
            Exit Sub
        End If

        ' With max "100" and base "200" the handler stops here, before anything is written to the
        ' port.
        If Val(txtSendMaxSMPG10.Text) < Val(txtSendBaseSMPG10.Text) Then
            MsgBox("Waring: The Max Speed value must be higher than the Base Speed value", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' With Axis "0", Profile "1" and text "9000" the unit receives "@0M1_9000" followed by CR.
        SerialPort1.Write("@" & Communications.Axis & "M" & Communications.Profile & "_") 'Device Address & Send Max Speed SMPG Command

        For i = 1 To Len(txtSendMaxSMPG10.Text)
            SerialPort1.Write(Mid(txtSendMaxSMPG10.Text, i, 1))
        Next i

        SerialPort1.Write(vbCr) ' Send CR
        Communications.Pause(0.5)

        Call cmdVerifyParametersSMPG10_Click(cmdSendMaxSMPG10, New System.EventArgs)


    End Sub 'cmdSendMaxSMPG10_Click

#End Region


    ''' <summary>
    ''' The box is cleared if any character is not a digit 0–9. Str(Digit) puts a leading space before
    ''' non-negative numbers, and Right takes just the digit. A typed or pasted ".", "-" or space
    ''' empties the whole box.
    ''' </summary>
    Private Sub txtSendAccelSMPG10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendAccelSMPG10.KeyUp

        Dim i As Integer
        Dim Digit As Integer
        Dim IsDigit As Boolean

        ' The For bound is taken once, from the starting length. After the box is cleared, the
        ' remaining passes see Mid return "" for positions past the end, which matches no digit,
        ' so the box is set to "" again with no further change.
        For i = 1 To Len(txtSendAccelSMPG10.Text)

            IsDigit = False

            For Digit = 0 To 9

                If Mid(txtSendAccelSMPG10.Text, i, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If

            Next Digit

            If IsDigit = False Then txtSendAccelSMPG10.Text = ""

        Next i

    End Sub

    ''' <summary>
    ''' Leaving the box submits its value through the Send handler with the text box as sender, so
    ''' range warnings still appear but the not-connected message does not. An empty box gives the
    ''' lower-limit warning each time focus leaves it.
    ''' </summary>
    Private Sub txtSendAccelSMPG10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendAccelSMPG10.Leave

        cmdSendAccelSMPG10_Click(txtSendAccelSMPG10, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same digit filter as the accel box: on key release, any character outside 0–9 empties the
    ''' whole base box.
    ''' </summary>
    Private Sub txtSendBaseSMPG10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSendBaseSMPG10.KeyUp

        Dim i As Integer
        Dim Digit As Integer
        Dim IsDigit As Boolean

        For i = 1 To Len(txtSendBaseSMPG10.Text)

            IsDigit = False

            For Digit = 0 To 9

                If Mid(txtSendBaseSMPG10.Text, i, 1) = Microsoft.VisualBasic.Right(Str(Digit), 1) Then
                    IsDigit = True
                    Exit For
                End If

            Next Digit

            If IsDigit = False Then txtSendBaseSMPG10.Text = ""

        Next i

    End Sub

    Private Sub txtSendBaseSMPG10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendBaseSMPG10.Leave

        ' As with the accel box, leaving the base box submits it through the Send handler. The
        ' base-versus-max check then runs against the max box, so an empty max box makes any base
        ' in range fail that check.
        cmdSendBaseSMPG10_Click(txtSendBaseSMPG10, New System.EventArgs)

    End Sub


End Class 'frmMain
