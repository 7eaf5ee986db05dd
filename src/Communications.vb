''' <summary>
''' The serial link to the motor controller and the settings that every page shares. The port is
''' frmMain.SerialPort1 on the form's default instance.
''' </summary>
Module Communications

    Public Connected As Boolean
    Public Cancel As Boolean
    ' Set by the MDSI profile options so that the next verify copies the values into the send boxes.
    Public ProfileUpdate As Boolean
    ' True when the unit on the MDSI page has no microstepping and does not answer VR.
    Public OBRIDEX50 As Boolean

    Public Axis As String
    Public Comport As String
    Public Profile As String
    Public ErrorMessage As String
    Public msg As String

    Public Sub ShowConnectedState()
        If Connected = True Then
            frmMain.lblConnected.Text = "Connected"
        Else
            frmMain.lblConnected.Text = "Not Connected"
        End If
    End Sub

    ''' <summary>
    ''' Opens the port at the baud rate of the selected page and asks the unit for its error code.
    ''' The link is up only when the unit answers. The other pages are then disabled.
    ''' </summary>
    Public Function OpenAndConnect() As Boolean
        Dim Page As Integer = frmMain.TabControl1.SelectedIndex

        Try
            Select Case Page
                Case 0
                    frmMain.SerialPort1.BaudRate = 9600
                Case 2
                    frmMain.SerialPort1.BaudRate = 115200
                Case Else
                    frmMain.SerialPort1.BaudRate = 38400
            End Select
            frmMain.SerialPort1.Parity = IO.Ports.Parity.None
            frmMain.SerialPort1.DataBits = 8
            frmMain.SerialPort1.StopBits = IO.Ports.StopBits.One
            frmMain.SerialPort1.PortName = Comport
            frmMain.SerialPort1.Open()
        Catch ex As Exception
            ErrorMessage = ex.Message
            Return False
        End Try

        '*** Command   = @01!
        '*** Response  = Error Code
        frmMain.SerialPort1.Write("@" & Axis & "!")
        frmMain.SerialPort1.Write(vbCr)
        Pause(0.2)
        If BufferHasData() = False Then Return False
        ReceiveAscii()
        Connected = True

        'Disable the other Motor pages
        If Page <> 0 Then
            frmMain.TabControl1.TabPages(0).Enabled = False
            TabLoad.SMPG10_InActive()
        End If
        If Page <> 1 Then
            frmMain.TabControl1.TabPages(1).Enabled = False
            TabLoad.SMPG20_InActive()
        End If
        If Page <> 2 Then
            frmMain.TabControl1.TabPages(2).Enabled = False
            TabLoad.SMPG30_InActive()
        End If
        If Page <> 3 Then
            frmMain.TabControl1.TabPages(3).Enabled = False
            TabLoad.OBRIDEX10_InActive()
        End If
        If Page <> 4 Then
            frmMain.TabControl1.TabPages(4).Enabled = False
            TabLoad.OBRIDEX20_InActive()
        End If
        If Page <> 5 Then
            frmMain.TabControl1.TabPages(5).Enabled = False
            TabLoad.OBRIDEX30_InActive()
        Else
            ' An OBRIDEX50 has no microstepping and leaves the resolution query unanswered.
            frmMain.SerialPort1.Write("@" & Axis & "VR")
            frmMain.SerialPort1.Write(vbCr)
            Pause(0.2)
            OBRIDEX50 = Not BufferHasData()
            ReceiveAscii()
        End If

        Return True
    End Function

    Public Sub NotConnectedMessage()
        MsgBox("The unit is not connected.  Please connect first (Setup > Connect).", MsgBoxStyle.Exclamation)
    End Sub

    Public Function BufferHasData() As Boolean
        Return frmMain.SerialPort1.BytesToRead > 0
    End Function

    Public Function ReceiveAscii() As String
        If BufferHasData() = False Then Return ""
        Return frmMain.SerialPort1.ReadExisting()
    End Function

    ''' <summary>
    ''' Waits the given number of seconds while the form goes on handling its events.
    ''' </summary>
    Public Sub Pause(ByVal Seconds As Single)
        Dim Finish As Date = Now.AddSeconds(Seconds)
        Do While Now < Finish
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        Loop
    End Sub

End Module
