Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCommSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.lblVersionNumber = New System.Windows.Forms.Label()
        Me.lblConnected = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblErrorSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyCurrentSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyDirectionSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyRampSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyMicrostepSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyAccelSMPG10 = New System.Windows.Forms.Label()
        Me.lblProfileSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxSMPG10 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseSMPG10 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersSMPG10 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optRampDownNoSMPG10 = New System.Windows.Forms.RadioButton()
        Me.optRampDownYesSMPG10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.optRes4SMPG10 = New System.Windows.Forms.RadioButton()
        Me.optRes1SMPG10 = New System.Windows.Forms.RadioButton()
        Me.optRes8SMPG10 = New System.Windows.Forms.RadioButton()
        Me.optRes2SMPG10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.optRCNoSMPG10 = New System.Windows.Forms.RadioButton()
        Me.optRCYesSMPG10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.optCCWSMPG10 = New System.Windows.Forms.RadioButton()
        Me.optCWSMPG10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optProfile4SMPG10 = New System.Windows.Forms.RadioButton()
        Me.optProfile3SMPG10 = New System.Windows.Forms.RadioButton()
        Me.cmdStopAllSMPG10 = New System.Windows.Forms.Button()
        Me.cmdStopSoftSMPG10 = New System.Windows.Forms.Button()
        Me.cmdGoSMPG10 = New System.Windows.Forms.Button()
        Me.optProfile2SMPG10 = New System.Windows.Forms.RadioButton()
        Me.optProfile1SMPG10 = New System.Windows.Forms.RadioButton()
        Me.txtSendMaxSMPG10 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseSMPG10 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelSMPG10 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSendAccelSMPG10 = New System.Windows.Forms.Button()
        Me.cmdSendBaseSMPG10 = New System.Windows.Forms.Button()
        Me.cmdSendMaxSMPG10 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.optRampDownNoSMPG20 = New System.Windows.Forms.RadioButton()
        Me.optRampDownYesSMPG20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblUpperInfoSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyLowerSMPG20 = New System.Windows.Forms.Label()
        Me.lblErrorSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyCurrentSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyAnalogSpeedSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyRampSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyMicrostepSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyAccelSMPG20 = New System.Windows.Forms.Label()
        Me.lblProfileSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxSMPG20 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseSMPG20 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersSMPG20 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.optRes4SMPG20 = New System.Windows.Forms.RadioButton()
        Me.optRes1SMPG20 = New System.Windows.Forms.RadioButton()
        Me.optRes8SMPG20 = New System.Windows.Forms.RadioButton()
        Me.optRes2SMPG20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtSendUpperSMPG20 = New System.Windows.Forms.TextBox()
        Me.txtSendLowerSMPG20 = New System.Windows.Forms.TextBox()
        Me.cmdSendLowerSMPG20 = New System.Windows.Forms.Button()
        Me.cmdSendUpperSMPG20 = New System.Windows.Forms.Button()
        Me.cmdStopAllSMPG20 = New System.Windows.Forms.Button()
        Me.cmdStopSoftSMPG20 = New System.Windows.Forms.Button()
        Me.cmdGoSMPG20 = New System.Windows.Forms.Button()
        Me.optProfile2SMPG20 = New System.Windows.Forms.RadioButton()
        Me.optProfile1SMPG20 = New System.Windows.Forms.RadioButton()
        Me.txtSendMaxSMPG20 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseSMPG20 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelSMPG20 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdSendAccelSMPG20 = New System.Windows.Forms.Button()
        Me.cmdSendBaseSMPG20 = New System.Windows.Forms.Button()
        Me.cmdSendMaxSMPG20 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.optRCNoSMPG20 = New System.Windows.Forms.RadioButton()
        Me.optRCYesSMPG20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.optAnalogOffSMPG20 = New System.Windows.Forms.RadioButton()
        Me.optAnalogOnSMPG20 = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.optRampDownNoSMPG30 = New System.Windows.Forms.RadioButton()
        Me.optRampDownYesSMPG30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.optRCNoSMPG30 = New System.Windows.Forms.RadioButton()
        Me.optRCYesSMPG30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.optCCWSMPG30 = New System.Windows.Forms.RadioButton()
        Me.optCWSMPG30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.lblErrorSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyCurrentSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyDirectionSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyRampSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyAccelSMPG30 = New System.Windows.Forms.Label()
        Me.lblProfileSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxSMPG30 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseSMPG30 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersSMPG30 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.cmdStopAllSMPG30 = New System.Windows.Forms.Button()
        Me.cmdStopSoftSMPG30 = New System.Windows.Forms.Button()
        Me.cmdGoSMPG30 = New System.Windows.Forms.Button()
        Me.optProfile2SMPG30 = New System.Windows.Forms.RadioButton()
        Me.optProfile1SMPG30 = New System.Windows.Forms.RadioButton()
        Me.txtSendMaxSMPG30 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseSMPG30 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelSMPG30 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdSendAccelSMPG30 = New System.Windows.Forms.Button()
        Me.cmdSendBaseSMPG30 = New System.Windows.Forms.Button()
        Me.cmdSendMaxSMPG30 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.optRes4OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optRes1OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optRes8OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optRes2OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.optRCNoOBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optRCYesOBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.optCCWSMSI10 = New System.Windows.Forms.RadioButton()
        Me.optCWSMSI10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.lblVerifyIndexOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblErrorOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyCurrentOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyDirectionOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyMicrostepOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyAccelOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblProfileOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxOBRIDEX10 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseOBRIDEX10 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersOBRIDEX10 = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.txtSendIndexOBRIDEX10 = New System.Windows.Forms.TextBox()
        Me.cmdSendIndexOBRIDEX10 = New System.Windows.Forms.Button()
        Me.optProfile4OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optProfile3OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.cmdStopAllOBRIDEX10 = New System.Windows.Forms.Button()
        Me.cmdStopSoftOBRIDEX10 = New System.Windows.Forms.Button()
        Me.cmdGoOBRIDEX10 = New System.Windows.Forms.Button()
        Me.optProfile2OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.optProfile1OBRIDEX10 = New System.Windows.Forms.RadioButton()
        Me.txtSendMaxOBRIDEX10 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseOBRIDEX10 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelOBRIDEX10 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdSendAccelOBRIDEX10 = New System.Windows.Forms.Button()
        Me.cmdSendBaseOBRIDEX10 = New System.Windows.Forms.Button()
        Me.cmdSendMaxOBRIDEX10 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.optRCNoOBRIDEX20 = New System.Windows.Forms.RadioButton()
        Me.optRCYesOBRIDEX20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.optCCWSMSI20 = New System.Windows.Forms.RadioButton()
        Me.optCWSMSI20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.lblVerifyCompleteOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyIndexOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyCurrentOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyDirectionOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblErrorOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyAccelOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblProfileOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxOBRIDEX20 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseOBRIDEX20 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersOBRIDEX20 = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.txtSendCompleteOBRIDEX20 = New System.Windows.Forms.TextBox()
        Me.txtSendIndexOBRIDEX20 = New System.Windows.Forms.TextBox()
        Me.cmdSendIndexOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdSendCompleteOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdStopAllOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdStopSoftOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdGoOBRIDEX20 = New System.Windows.Forms.Button()
        Me.optProfile2OBRIDEX20 = New System.Windows.Forms.RadioButton()
        Me.optProfile1OBRIDEX20 = New System.Windows.Forms.RadioButton()
        Me.txtSendMaxOBRIDEX20 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseOBRIDEX20 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelOBRIDEX20 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdSendAccelOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdSendBaseOBRIDEX20 = New System.Windows.Forms.Button()
        Me.cmdSendMaxOBRIDEX20 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cmdAxisDefine = New System.Windows.Forms.Button()
        Me.cmdAxisSelect = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.optRes4OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.optRes1OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.optRes8OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.optRes2OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.optCCWSMSI30 = New System.Windows.Forms.RadioButton()
        Me.optCWSMSI30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.lblVerifyMicrostepOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblVerifyCompleteOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblVerifyIndexOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblErrorOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblVerifyDirectionOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblSelectedAxis = New System.Windows.Forms.Label()
        Me.lblVerifyAccelOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblProfileOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblVerifyMaxOBRIDEX30 = New System.Windows.Forms.Label()
        Me.lblVerifyBaseOBRIDEX30 = New System.Windows.Forms.Label()
        Me.cmdVerifyParametersOBRIDEX30 = New System.Windows.Forms.Button()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.cmdStopAllOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdStopSoftOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdGoOBRIDEX30 = New System.Windows.Forms.Button()
        Me.optProfile2OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.optProfile1OBRIDEX30 = New System.Windows.Forms.RadioButton()
        Me.txtSendCompleteOBRIDEX30 = New System.Windows.Forms.TextBox()
        Me.txtSendIndexOBRIDEX30 = New System.Windows.Forms.TextBox()
        Me.txtSendMaxOBRIDEX30 = New System.Windows.Forms.TextBox()
        Me.txtSendBaseOBRIDEX30 = New System.Windows.Forms.TextBox()
        Me.txtSendAccelOBRIDEX30 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdSendAccelOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdSendCompleteOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdSendBaseOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdSendMaxOBRIDEX30 = New System.Windows.Forms.Button()
        Me.cmdSendIndexOBRIDEX30 = New System.Windows.Forms.Button()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSetup})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(850, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(92, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.mnuDisconnect, Me.mnuCommSettings})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
        Me.mnuSetup.Text = "S&etup"
        '
        'mnuConnect
        '
        Me.mnuConnect.Name = "mnuConnect"
        Me.mnuConnect.Size = New System.Drawing.Size(206, 22)
        Me.mnuConnect.Text = "&Connect"
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Name = "mnuDisconnect"
        Me.mnuDisconnect.Size = New System.Drawing.Size(206, 22)
        Me.mnuDisconnect.Text = "&Disconnect"
        '
        'mnuCommSettings
        '
        Me.mnuCommSettings.Name = "mnuCommSettings"
        Me.mnuCommSettings.Size = New System.Drawing.Size(206, 22)
        Me.mnuCommSettings.Text = "Communication &Settings"
        '
        'cmdExit
        '
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(12, 27)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 54)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdConnect
        '
        Me.cmdConnect.Image = CType(resources.GetObject("cmdConnect.Image"), System.Drawing.Image)
        Me.cmdConnect.Location = New System.Drawing.Point(68, 27)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(50, 54)
        Me.cmdConnect.TabIndex = 9
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'lblVersionNumber
        '
        Me.lblVersionNumber.AutoSize = True
        Me.lblVersionNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionNumber.ForeColor = System.Drawing.Color.Red
        Me.lblVersionNumber.Location = New System.Drawing.Point(139, 48)
        Me.lblVersionNumber.Name = "lblVersionNumber"
        Me.lblVersionNumber.Size = New System.Drawing.Size(55, 16)
        Me.lblVersionNumber.TabIndex = 11
        Me.lblVersionNumber.Text = "Version"
        '
        'lblConnected
        '
        Me.lblConnected.AutoSize = True
        Me.lblConnected.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnected.ForeColor = System.Drawing.Color.Red
        Me.lblConnected.Location = New System.Drawing.Point(139, 31)
        Me.lblConnected.Name = "lblConnected"
        Me.lblConnected.Size = New System.Drawing.Size(113, 16)
        Me.lblConnected.TabIndex = 10
        Me.lblConnected.Text = "Connected State"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 30)
        Me.TabControl1.Location = New System.Drawing.Point(12, 87)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(826, 535)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(818, 497)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "MBC25P11"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblErrorSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyCurrentSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyDirectionSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyRampSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyMicrostepSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyAccelSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblProfileSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyMaxSMPG10)
        Me.GroupBox6.Controls.Add(Me.lblVerifyBaseSMPG10)
        Me.GroupBox6.Controls.Add(Me.cmdVerifyParametersSMPG10)
        Me.GroupBox6.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        '
        'lblErrorSMPG10
        '
        Me.lblErrorSMPG10.AutoSize = True
        Me.lblErrorSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorSMPG10.Location = New System.Drawing.Point(6, 188)
        Me.lblErrorSMPG10.Name = "lblErrorSMPG10"
        Me.lblErrorSMPG10.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorSMPG10.TabIndex = 20
        Me.lblErrorSMPG10.Text = "Error Code"
        '
        'lblVerifyCurrentSMPG10
        '
        Me.lblVerifyCurrentSMPG10.AutoSize = True
        Me.lblVerifyCurrentSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCurrentSMPG10.Location = New System.Drawing.Point(6, 131)
        Me.lblVerifyCurrentSMPG10.Name = "lblVerifyCurrentSMPG10"
        Me.lblVerifyCurrentSMPG10.Size = New System.Drawing.Size(103, 15)
        Me.lblVerifyCurrentSMPG10.TabIndex = 19
        Me.lblVerifyCurrentSMPG10.Text = "Reduced Current"
        '
        'lblVerifyDirectionSMPG10
        '
        Me.lblVerifyDirectionSMPG10.AutoSize = True
        Me.lblVerifyDirectionSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyDirectionSMPG10.Location = New System.Drawing.Point(6, 112)
        Me.lblVerifyDirectionSMPG10.Name = "lblVerifyDirectionSMPG10"
        Me.lblVerifyDirectionSMPG10.Size = New System.Drawing.Size(58, 15)
        Me.lblVerifyDirectionSMPG10.TabIndex = 18
        Me.lblVerifyDirectionSMPG10.Text = "Direction"
        '
        'lblVerifyRampSMPG10
        '
        Me.lblVerifyRampSMPG10.AutoSize = True
        Me.lblVerifyRampSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyRampSMPG10.Location = New System.Drawing.Point(6, 169)
        Me.lblVerifyRampSMPG10.Name = "lblVerifyRampSMPG10"
        Me.lblVerifyRampSMPG10.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyRampSMPG10.TabIndex = 17
        Me.lblVerifyRampSMPG10.Text = "Ramp Down"
        '
        'lblVerifyMicrostepSMPG10
        '
        Me.lblVerifyMicrostepSMPG10.AutoSize = True
        Me.lblVerifyMicrostepSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMicrostepSMPG10.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyMicrostepSMPG10.Name = "lblVerifyMicrostepSMPG10"
        Me.lblVerifyMicrostepSMPG10.Size = New System.Drawing.Size(127, 15)
        Me.lblVerifyMicrostepSMPG10.TabIndex = 16
        Me.lblVerifyMicrostepSMPG10.Text = "Microstep Resolution"
        '
        'lblVerifyAccelSMPG10
        '
        Me.lblVerifyAccelSMPG10.AutoSize = True
        Me.lblVerifyAccelSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelSMPG10.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelSMPG10.Name = "lblVerifyAccelSMPG10"
        Me.lblVerifyAccelSMPG10.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelSMPG10.TabIndex = 15
        Me.lblVerifyAccelSMPG10.Text = "Accel/Decel"
        '
        'lblProfileSMPG10
        '
        Me.lblProfileSMPG10.AutoSize = True
        Me.lblProfileSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileSMPG10.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileSMPG10.Name = "lblProfileSMPG10"
        Me.lblProfileSMPG10.Size = New System.Drawing.Size(83, 15)
        Me.lblProfileSMPG10.TabIndex = 14
        Me.lblProfileSMPG10.Text = "Speed Profile"
        '
        'lblVerifyMaxSMPG10
        '
        Me.lblVerifyMaxSMPG10.AutoSize = True
        Me.lblVerifyMaxSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxSMPG10.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxSMPG10.Name = "lblVerifyMaxSMPG10"
        Me.lblVerifyMaxSMPG10.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxSMPG10.TabIndex = 13
        Me.lblVerifyMaxSMPG10.Text = "Max Speed"
        '
        'lblVerifyBaseSMPG10
        '
        Me.lblVerifyBaseSMPG10.AutoSize = True
        Me.lblVerifyBaseSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseSMPG10.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseSMPG10.Name = "lblVerifyBaseSMPG10"
        Me.lblVerifyBaseSMPG10.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseSMPG10.TabIndex = 12
        Me.lblVerifyBaseSMPG10.Text = "Base Speed"
        '
        'cmdVerifyParametersSMPG10
        '
        Me.cmdVerifyParametersSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersSMPG10.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersSMPG10.Name = "cmdVerifyParametersSMPG10"
        Me.cmdVerifyParametersSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersSMPG10.TabIndex = 11
        Me.cmdVerifyParametersSMPG10.Text = "&Verify Parameters"
        Me.cmdVerifyParametersSMPG10.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.optRampDownNoSMPG10)
        Me.GroupBox5.Controls.Add(Me.optRampDownYesSMPG10)
        Me.GroupBox5.Location = New System.Drawing.Point(267, 246)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(6, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Ramp Down"
        '
        'optRampDownNoSMPG10
        '
        Me.optRampDownNoSMPG10.AutoSize = True
        Me.optRampDownNoSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownNoSMPG10.Location = New System.Drawing.Point(80, 45)
        Me.optRampDownNoSMPG10.Name = "optRampDownNoSMPG10"
        Me.optRampDownNoSMPG10.Size = New System.Drawing.Size(42, 19)
        Me.optRampDownNoSMPG10.TabIndex = 30
        Me.optRampDownNoSMPG10.TabStop = True
        Me.optRampDownNoSMPG10.Text = "NO"
        Me.optRampDownNoSMPG10.UseVisualStyleBackColor = True
        '
        'optRampDownYesSMPG10
        '
        Me.optRampDownYesSMPG10.AutoSize = True
        Me.optRampDownYesSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownYesSMPG10.Location = New System.Drawing.Point(18, 45)
        Me.optRampDownYesSMPG10.Name = "optRampDownYesSMPG10"
        Me.optRampDownYesSMPG10.Size = New System.Drawing.Size(47, 19)
        Me.optRampDownYesSMPG10.TabIndex = 29
        Me.optRampDownYesSMPG10.TabStop = True
        Me.optRampDownYesSMPG10.Text = "YES"
        Me.optRampDownYesSMPG10.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.optRes4SMPG10)
        Me.GroupBox4.Controls.Add(Me.optRes1SMPG10)
        Me.GroupBox4.Controls.Add(Me.optRes8SMPG10)
        Me.GroupBox4.Controls.Add(Me.optRes2SMPG10)
        Me.GroupBox4.Location = New System.Drawing.Point(267, 165)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(6, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 15)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Microstep Resolution"
        '
        'optRes4SMPG10
        '
        Me.optRes4SMPG10.AutoSize = True
        Me.optRes4SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes4SMPG10.Location = New System.Drawing.Point(106, 45)
        Me.optRes4SMPG10.Name = "optRes4SMPG10"
        Me.optRes4SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optRes4SMPG10.TabIndex = 32
        Me.optRes4SMPG10.TabStop = True
        Me.optRes4SMPG10.Text = "4"
        Me.optRes4SMPG10.UseVisualStyleBackColor = True
        '
        'optRes1SMPG10
        '
        Me.optRes1SMPG10.AutoSize = True
        Me.optRes1SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes1SMPG10.Location = New System.Drawing.Point(18, 45)
        Me.optRes1SMPG10.Name = "optRes1SMPG10"
        Me.optRes1SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optRes1SMPG10.TabIndex = 31
        Me.optRes1SMPG10.TabStop = True
        Me.optRes1SMPG10.Text = "1"
        Me.optRes1SMPG10.UseVisualStyleBackColor = True
        '
        'optRes8SMPG10
        '
        Me.optRes8SMPG10.AutoSize = True
        Me.optRes8SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes8SMPG10.Location = New System.Drawing.Point(150, 45)
        Me.optRes8SMPG10.Name = "optRes8SMPG10"
        Me.optRes8SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optRes8SMPG10.TabIndex = 30
        Me.optRes8SMPG10.TabStop = True
        Me.optRes8SMPG10.Text = "8"
        Me.optRes8SMPG10.UseVisualStyleBackColor = True
        '
        'optRes2SMPG10
        '
        Me.optRes2SMPG10.AutoSize = True
        Me.optRes2SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes2SMPG10.Location = New System.Drawing.Point(62, 45)
        Me.optRes2SMPG10.Name = "optRes2SMPG10"
        Me.optRes2SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optRes2SMPG10.TabIndex = 29
        Me.optRes2SMPG10.TabStop = True
        Me.optRes2SMPG10.Text = "2"
        Me.optRes2SMPG10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.optRCNoSMPG10)
        Me.GroupBox3.Controls.Add(Me.optRCYesSMPG10)
        Me.GroupBox3.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(6, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 15)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Reduced Current"
        '
        'optRCNoSMPG10
        '
        Me.optRCNoSMPG10.AutoSize = True
        Me.optRCNoSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCNoSMPG10.Location = New System.Drawing.Point(80, 45)
        Me.optRCNoSMPG10.Name = "optRCNoSMPG10"
        Me.optRCNoSMPG10.Size = New System.Drawing.Size(46, 19)
        Me.optRCNoSMPG10.TabIndex = 30
        Me.optRCNoSMPG10.TabStop = True
        Me.optRCNoSMPG10.Text = "OFF"
        Me.optRCNoSMPG10.UseVisualStyleBackColor = True
        '
        'optRCYesSMPG10
        '
        Me.optRCYesSMPG10.AutoSize = True
        Me.optRCYesSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCYesSMPG10.Location = New System.Drawing.Point(18, 45)
        Me.optRCYesSMPG10.Name = "optRCYesSMPG10"
        Me.optRCYesSMPG10.Size = New System.Drawing.Size(42, 19)
        Me.optRCYesSMPG10.TabIndex = 29
        Me.optRCYesSMPG10.TabStop = True
        Me.optRCYesSMPG10.Text = "ON"
        Me.optRCYesSMPG10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.optCCWSMPG10)
        Me.GroupBox2.Controls.Add(Me.optCWSMPG10)
        Me.GroupBox2.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(6, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 15)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Direction"
        '
        'optCCWSMPG10
        '
        Me.optCCWSMPG10.AutoSize = True
        Me.optCCWSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCWSMPG10.Location = New System.Drawing.Point(80, 45)
        Me.optCCWSMPG10.Name = "optCCWSMPG10"
        Me.optCCWSMPG10.Size = New System.Drawing.Size(53, 19)
        Me.optCCWSMPG10.TabIndex = 28
        Me.optCCWSMPG10.TabStop = True
        Me.optCCWSMPG10.Text = "CCW"
        Me.optCCWSMPG10.UseVisualStyleBackColor = True
        '
        'optCWSMPG10
        '
        Me.optCWSMPG10.AutoSize = True
        Me.optCWSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCWSMPG10.Location = New System.Drawing.Point(18, 45)
        Me.optCWSMPG10.Name = "optCWSMPG10"
        Me.optCWSMPG10.Size = New System.Drawing.Size(45, 19)
        Me.optCWSMPG10.TabIndex = 27
        Me.optCWSMPG10.TabStop = True
        Me.optCWSMPG10.Text = "CW"
        Me.optCWSMPG10.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optProfile4SMPG10)
        Me.GroupBox1.Controls.Add(Me.optProfile3SMPG10)
        Me.GroupBox1.Controls.Add(Me.cmdStopAllSMPG10)
        Me.GroupBox1.Controls.Add(Me.cmdStopSoftSMPG10)
        Me.GroupBox1.Controls.Add(Me.cmdGoSMPG10)
        Me.GroupBox1.Controls.Add(Me.optProfile2SMPG10)
        Me.GroupBox1.Controls.Add(Me.optProfile1SMPG10)
        Me.GroupBox1.Controls.Add(Me.txtSendMaxSMPG10)
        Me.GroupBox1.Controls.Add(Me.txtSendBaseSMPG10)
        Me.GroupBox1.Controls.Add(Me.txtSendAccelSMPG10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmdSendAccelSMPG10)
        Me.GroupBox1.Controls.Add(Me.cmdSendBaseSMPG10)
        Me.GroupBox1.Controls.Add(Me.cmdSendMaxSMPG10)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 375)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'optProfile4SMPG10
        '
        Me.optProfile4SMPG10.AutoSize = True
        Me.optProfile4SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile4SMPG10.Location = New System.Drawing.Point(165, 35)
        Me.optProfile4SMPG10.Name = "optProfile4SMPG10"
        Me.optProfile4SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile4SMPG10.TabIndex = 32
        Me.optProfile4SMPG10.TabStop = True
        Me.optProfile4SMPG10.Text = "4"
        Me.optProfile4SMPG10.UseVisualStyleBackColor = True
        '
        'optProfile3SMPG10
        '
        Me.optProfile3SMPG10.AutoSize = True
        Me.optProfile3SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile3SMPG10.Location = New System.Drawing.Point(113, 35)
        Me.optProfile3SMPG10.Name = "optProfile3SMPG10"
        Me.optProfile3SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile3SMPG10.TabIndex = 31
        Me.optProfile3SMPG10.TabStop = True
        Me.optProfile3SMPG10.Text = "3"
        Me.optProfile3SMPG10.UseVisualStyleBackColor = True
        '
        'cmdStopAllSMPG10
        '
        Me.cmdStopAllSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllSMPG10.Location = New System.Drawing.Point(130, 311)
        Me.cmdStopAllSMPG10.Name = "cmdStopAllSMPG10"
        Me.cmdStopAllSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllSMPG10.TabIndex = 30
        Me.cmdStopAllSMPG10.Text = "&Hard Limit"
        Me.cmdStopAllSMPG10.UseVisualStyleBackColor = True
        '
        'cmdStopSoftSMPG10
        '
        Me.cmdStopSoftSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftSMPG10.Location = New System.Drawing.Point(16, 311)
        Me.cmdStopSoftSMPG10.Name = "cmdStopSoftSMPG10"
        Me.cmdStopSoftSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftSMPG10.TabIndex = 29
        Me.cmdStopSoftSMPG10.Text = "&Soft Limit"
        Me.cmdStopSoftSMPG10.UseVisualStyleBackColor = True
        '
        'cmdGoSMPG10
        '
        Me.cmdGoSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoSMPG10.Location = New System.Drawing.Point(73, 255)
        Me.cmdGoSMPG10.Name = "cmdGoSMPG10"
        Me.cmdGoSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoSMPG10.TabIndex = 28
        Me.cmdGoSMPG10.Text = "Be&gin Motion"
        Me.cmdGoSMPG10.UseVisualStyleBackColor = True
        '
        'optProfile2SMPG10
        '
        Me.optProfile2SMPG10.AutoSize = True
        Me.optProfile2SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2SMPG10.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2SMPG10.Name = "optProfile2SMPG10"
        Me.optProfile2SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2SMPG10.TabIndex = 27
        Me.optProfile2SMPG10.TabStop = True
        Me.optProfile2SMPG10.Text = "2"
        Me.optProfile2SMPG10.UseVisualStyleBackColor = True
        '
        'optProfile1SMPG10
        '
        Me.optProfile1SMPG10.AutoSize = True
        Me.optProfile1SMPG10.Checked = True
        Me.optProfile1SMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1SMPG10.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1SMPG10.Name = "optProfile1SMPG10"
        Me.optProfile1SMPG10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1SMPG10.TabIndex = 26
        Me.optProfile1SMPG10.TabStop = True
        Me.optProfile1SMPG10.Text = "1"
        Me.optProfile1SMPG10.UseVisualStyleBackColor = True
        '
        'txtSendMaxSMPG10
        '
        Me.txtSendMaxSMPG10.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxSMPG10.Name = "txtSendMaxSMPG10"
        Me.txtSendMaxSMPG10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxSMPG10.TabIndex = 15
        Me.txtSendMaxSMPG10.Text = "5000"
        '
        'txtSendBaseSMPG10
        '
        Me.txtSendBaseSMPG10.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseSMPG10.Name = "txtSendBaseSMPG10"
        Me.txtSendBaseSMPG10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseSMPG10.TabIndex = 13
        Me.txtSendBaseSMPG10.Text = "500"
        '
        'txtSendAccelSMPG10
        '
        Me.txtSendAccelSMPG10.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelSMPG10.Name = "txtSendAccelSMPG10"
        Me.txtSendAccelSMPG10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelSMPG10.TabIndex = 11
        Me.txtSendAccelSMPG10.Text = "10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Speed Profile"
        '
        'cmdSendAccelSMPG10
        '
        Me.cmdSendAccelSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelSMPG10.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelSMPG10.Name = "cmdSendAccelSMPG10"
        Me.cmdSendAccelSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelSMPG10.TabIndex = 10
        Me.cmdSendAccelSMPG10.Text = "Send &Accel/Decel"
        Me.cmdSendAccelSMPG10.UseVisualStyleBackColor = True
        '
        'cmdSendBaseSMPG10
        '
        Me.cmdSendBaseSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseSMPG10.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseSMPG10.Name = "cmdSendBaseSMPG10"
        Me.cmdSendBaseSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseSMPG10.TabIndex = 12
        Me.cmdSendBaseSMPG10.Text = "Send &Base Speed"
        Me.cmdSendBaseSMPG10.UseVisualStyleBackColor = True
        '
        'cmdSendMaxSMPG10
        '
        Me.cmdSendMaxSMPG10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxSMPG10.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxSMPG10.Name = "cmdSendMaxSMPG10"
        Me.cmdSendMaxSMPG10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxSMPG10.TabIndex = 14
        Me.cmdSendMaxSMPG10.Text = "Send &Max Speed"
        Me.cmdSendMaxSMPG10.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(818, 497)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "MBC25P22"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.optRampDownNoSMPG20)
        Me.GroupBox8.Controls.Add(Me.optRampDownYesSMPG20)
        Me.GroupBox8.Location = New System.Drawing.Point(267, 246)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox8.TabIndex = 35
        Me.GroupBox8.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(6, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 15)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "Ramp Down"
        '
        'optRampDownNoSMPG20
        '
        Me.optRampDownNoSMPG20.AutoSize = True
        Me.optRampDownNoSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownNoSMPG20.Location = New System.Drawing.Point(80, 45)
        Me.optRampDownNoSMPG20.Name = "optRampDownNoSMPG20"
        Me.optRampDownNoSMPG20.Size = New System.Drawing.Size(42, 19)
        Me.optRampDownNoSMPG20.TabIndex = 30
        Me.optRampDownNoSMPG20.TabStop = True
        Me.optRampDownNoSMPG20.Text = "NO"
        Me.optRampDownNoSMPG20.UseVisualStyleBackColor = True
        '
        'optRampDownYesSMPG20
        '
        Me.optRampDownYesSMPG20.AutoSize = True
        Me.optRampDownYesSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownYesSMPG20.Location = New System.Drawing.Point(18, 45)
        Me.optRampDownYesSMPG20.Name = "optRampDownYesSMPG20"
        Me.optRampDownYesSMPG20.Size = New System.Drawing.Size(47, 19)
        Me.optRampDownYesSMPG20.TabIndex = 29
        Me.optRampDownYesSMPG20.TabStop = True
        Me.optRampDownYesSMPG20.Text = "YES"
        Me.optRampDownYesSMPG20.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblUpperInfoSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyLowerSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblErrorSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyCurrentSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyAnalogSpeedSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyRampSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyMicrostepSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyAccelSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblProfileSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyMaxSMPG20)
        Me.GroupBox7.Controls.Add(Me.lblVerifyBaseSMPG20)
        Me.GroupBox7.Controls.Add(Me.cmdVerifyParametersSMPG20)
        Me.GroupBox7.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox7.TabIndex = 23
        Me.GroupBox7.TabStop = False
        '
        'lblUpperInfoSMPG20
        '
        Me.lblUpperInfoSMPG20.AutoSize = True
        Me.lblUpperInfoSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblUpperInfoSMPG20.Location = New System.Drawing.Point(26, 112)
        Me.lblUpperInfoSMPG20.Name = "lblUpperInfoSMPG20"
        Me.lblUpperInfoSMPG20.Size = New System.Drawing.Size(122, 15)
        Me.lblUpperInfoSMPG20.TabIndex = 31
        Me.lblUpperInfoSMPG20.Text = "Upper Analog Speed"
        '
        'lblVerifyLowerSMPG20
        '
        Me.lblVerifyLowerSMPG20.AutoSize = True
        Me.lblVerifyLowerSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyLowerSMPG20.Location = New System.Drawing.Point(26, 93)
        Me.lblVerifyLowerSMPG20.Name = "lblVerifyLowerSMPG20"
        Me.lblVerifyLowerSMPG20.Size = New System.Drawing.Size(124, 15)
        Me.lblVerifyLowerSMPG20.TabIndex = 30
        Me.lblVerifyLowerSMPG20.Text = "Lower Analog Speed"
        '
        'lblErrorSMPG20
        '
        Me.lblErrorSMPG20.AutoSize = True
        Me.lblErrorSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorSMPG20.Location = New System.Drawing.Point(6, 226)
        Me.lblErrorSMPG20.Name = "lblErrorSMPG20"
        Me.lblErrorSMPG20.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorSMPG20.TabIndex = 29
        Me.lblErrorSMPG20.Text = "Error Code"
        '
        'lblVerifyCurrentSMPG20
        '
        Me.lblVerifyCurrentSMPG20.AutoSize = True
        Me.lblVerifyCurrentSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCurrentSMPG20.Location = New System.Drawing.Point(6, 169)
        Me.lblVerifyCurrentSMPG20.Name = "lblVerifyCurrentSMPG20"
        Me.lblVerifyCurrentSMPG20.Size = New System.Drawing.Size(103, 15)
        Me.lblVerifyCurrentSMPG20.TabIndex = 28
        Me.lblVerifyCurrentSMPG20.Text = "Reduced Current"
        '
        'lblVerifyAnalogSpeedSMPG20
        '
        Me.lblVerifyAnalogSpeedSMPG20.AutoSize = True
        Me.lblVerifyAnalogSpeedSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAnalogSpeedSMPG20.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyAnalogSpeedSMPG20.Name = "lblVerifyAnalogSpeedSMPG20"
        Me.lblVerifyAnalogSpeedSMPG20.Size = New System.Drawing.Size(85, 15)
        Me.lblVerifyAnalogSpeedSMPG20.TabIndex = 27
        Me.lblVerifyAnalogSpeedSMPG20.Text = "Analog Speed"
        '
        'lblVerifyRampSMPG20
        '
        Me.lblVerifyRampSMPG20.AutoSize = True
        Me.lblVerifyRampSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyRampSMPG20.Location = New System.Drawing.Point(6, 207)
        Me.lblVerifyRampSMPG20.Name = "lblVerifyRampSMPG20"
        Me.lblVerifyRampSMPG20.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyRampSMPG20.TabIndex = 26
        Me.lblVerifyRampSMPG20.Text = "Ramp Down"
        '
        'lblVerifyMicrostepSMPG20
        '
        Me.lblVerifyMicrostepSMPG20.AutoSize = True
        Me.lblVerifyMicrostepSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMicrostepSMPG20.Location = New System.Drawing.Point(6, 188)
        Me.lblVerifyMicrostepSMPG20.Name = "lblVerifyMicrostepSMPG20"
        Me.lblVerifyMicrostepSMPG20.Size = New System.Drawing.Size(127, 15)
        Me.lblVerifyMicrostepSMPG20.TabIndex = 25
        Me.lblVerifyMicrostepSMPG20.Text = "Microstep Resolution"
        '
        'lblVerifyAccelSMPG20
        '
        Me.lblVerifyAccelSMPG20.AutoSize = True
        Me.lblVerifyAccelSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelSMPG20.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelSMPG20.Name = "lblVerifyAccelSMPG20"
        Me.lblVerifyAccelSMPG20.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelSMPG20.TabIndex = 24
        Me.lblVerifyAccelSMPG20.Text = "Accel/Decel"
        '
        'lblProfileSMPG20
        '
        Me.lblProfileSMPG20.AutoSize = True
        Me.lblProfileSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileSMPG20.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileSMPG20.Name = "lblProfileSMPG20"
        Me.lblProfileSMPG20.Size = New System.Drawing.Size(83, 15)
        Me.lblProfileSMPG20.TabIndex = 23
        Me.lblProfileSMPG20.Text = "Speed Profile"
        '
        'lblVerifyMaxSMPG20
        '
        Me.lblVerifyMaxSMPG20.AutoSize = True
        Me.lblVerifyMaxSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxSMPG20.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxSMPG20.Name = "lblVerifyMaxSMPG20"
        Me.lblVerifyMaxSMPG20.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxSMPG20.TabIndex = 22
        Me.lblVerifyMaxSMPG20.Text = "Max Speed"
        '
        'lblVerifyBaseSMPG20
        '
        Me.lblVerifyBaseSMPG20.AutoSize = True
        Me.lblVerifyBaseSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseSMPG20.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseSMPG20.Name = "lblVerifyBaseSMPG20"
        Me.lblVerifyBaseSMPG20.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseSMPG20.TabIndex = 21
        Me.lblVerifyBaseSMPG20.Text = "Base Speed"
        '
        'cmdVerifyParametersSMPG20
        '
        Me.cmdVerifyParametersSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersSMPG20.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersSMPG20.Name = "cmdVerifyParametersSMPG20"
        Me.cmdVerifyParametersSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersSMPG20.TabIndex = 12
        Me.cmdVerifyParametersSMPG20.Text = "&Verify Parameters"
        Me.cmdVerifyParametersSMPG20.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.optRes4SMPG20)
        Me.GroupBox9.Controls.Add(Me.optRes1SMPG20)
        Me.GroupBox9.Controls.Add(Me.optRes8SMPG20)
        Me.GroupBox9.Controls.Add(Me.optRes2SMPG20)
        Me.GroupBox9.Location = New System.Drawing.Point(267, 165)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox9.TabIndex = 34
        Me.GroupBox9.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(6, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(127, 15)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Microstep Resolution"
        '
        'optRes4SMPG20
        '
        Me.optRes4SMPG20.AutoSize = True
        Me.optRes4SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes4SMPG20.Location = New System.Drawing.Point(106, 45)
        Me.optRes4SMPG20.Name = "optRes4SMPG20"
        Me.optRes4SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optRes4SMPG20.TabIndex = 32
        Me.optRes4SMPG20.TabStop = True
        Me.optRes4SMPG20.Text = "4"
        Me.optRes4SMPG20.UseVisualStyleBackColor = True
        '
        'optRes1SMPG20
        '
        Me.optRes1SMPG20.AutoSize = True
        Me.optRes1SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes1SMPG20.Location = New System.Drawing.Point(18, 45)
        Me.optRes1SMPG20.Name = "optRes1SMPG20"
        Me.optRes1SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optRes1SMPG20.TabIndex = 31
        Me.optRes1SMPG20.TabStop = True
        Me.optRes1SMPG20.Text = "1"
        Me.optRes1SMPG20.UseVisualStyleBackColor = True
        '
        'optRes8SMPG20
        '
        Me.optRes8SMPG20.AutoSize = True
        Me.optRes8SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes8SMPG20.Location = New System.Drawing.Point(150, 45)
        Me.optRes8SMPG20.Name = "optRes8SMPG20"
        Me.optRes8SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optRes8SMPG20.TabIndex = 30
        Me.optRes8SMPG20.TabStop = True
        Me.optRes8SMPG20.Text = "8"
        Me.optRes8SMPG20.UseVisualStyleBackColor = True
        '
        'optRes2SMPG20
        '
        Me.optRes2SMPG20.AutoSize = True
        Me.optRes2SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes2SMPG20.Location = New System.Drawing.Point(62, 45)
        Me.optRes2SMPG20.Name = "optRes2SMPG20"
        Me.optRes2SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optRes2SMPG20.TabIndex = 29
        Me.optRes2SMPG20.TabStop = True
        Me.optRes2SMPG20.Text = "2"
        Me.optRes2SMPG20.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtSendUpperSMPG20)
        Me.GroupBox12.Controls.Add(Me.txtSendLowerSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdSendLowerSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdSendUpperSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdStopAllSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdStopSoftSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdGoSMPG20)
        Me.GroupBox12.Controls.Add(Me.optProfile2SMPG20)
        Me.GroupBox12.Controls.Add(Me.optProfile1SMPG20)
        Me.GroupBox12.Controls.Add(Me.txtSendMaxSMPG20)
        Me.GroupBox12.Controls.Add(Me.txtSendBaseSMPG20)
        Me.GroupBox12.Controls.Add(Me.txtSendAccelSMPG20)
        Me.GroupBox12.Controls.Add(Me.Label3)
        Me.GroupBox12.Controls.Add(Me.cmdSendAccelSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdSendBaseSMPG20)
        Me.GroupBox12.Controls.Add(Me.cmdSendMaxSMPG20)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(255, 485)
        Me.GroupBox12.TabIndex = 18
        Me.GroupBox12.TabStop = False
        '
        'txtSendUpperSMPG20
        '
        Me.txtSendUpperSMPG20.Location = New System.Drawing.Point(145, 311)
        Me.txtSendUpperSMPG20.Name = "txtSendUpperSMPG20"
        Me.txtSendUpperSMPG20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendUpperSMPG20.TabIndex = 34
        Me.txtSendUpperSMPG20.Text = "20000"
        '
        'txtSendLowerSMPG20
        '
        Me.txtSendLowerSMPG20.Location = New System.Drawing.Point(145, 255)
        Me.txtSendLowerSMPG20.Name = "txtSendLowerSMPG20"
        Me.txtSendLowerSMPG20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendLowerSMPG20.TabIndex = 32
        Me.txtSendLowerSMPG20.Text = "1000"
        '
        'cmdSendLowerSMPG20
        '
        Me.cmdSendLowerSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendLowerSMPG20.Location = New System.Drawing.Point(24, 241)
        Me.cmdSendLowerSMPG20.Name = "cmdSendLowerSMPG20"
        Me.cmdSendLowerSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendLowerSMPG20.TabIndex = 31
        Me.cmdSendLowerSMPG20.Text = "Send &Lower Analog Speed"
        Me.cmdSendLowerSMPG20.UseVisualStyleBackColor = True
        '
        'cmdSendUpperSMPG20
        '
        Me.cmdSendUpperSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendUpperSMPG20.Location = New System.Drawing.Point(24, 297)
        Me.cmdSendUpperSMPG20.Name = "cmdSendUpperSMPG20"
        Me.cmdSendUpperSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendUpperSMPG20.TabIndex = 33
        Me.cmdSendUpperSMPG20.Text = "Send &Upper Analog Speed"
        Me.cmdSendUpperSMPG20.UseVisualStyleBackColor = True
        '
        'cmdStopAllSMPG20
        '
        Me.cmdStopAllSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllSMPG20.Location = New System.Drawing.Point(130, 423)
        Me.cmdStopAllSMPG20.Name = "cmdStopAllSMPG20"
        Me.cmdStopAllSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllSMPG20.TabIndex = 30
        Me.cmdStopAllSMPG20.Text = "&Hard Limit"
        Me.cmdStopAllSMPG20.UseVisualStyleBackColor = True
        '
        'cmdStopSoftSMPG20
        '
        Me.cmdStopSoftSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftSMPG20.Location = New System.Drawing.Point(16, 423)
        Me.cmdStopSoftSMPG20.Name = "cmdStopSoftSMPG20"
        Me.cmdStopSoftSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftSMPG20.TabIndex = 29
        Me.cmdStopSoftSMPG20.Text = "&Soft Limit"
        Me.cmdStopSoftSMPG20.UseVisualStyleBackColor = True
        '
        'cmdGoSMPG20
        '
        Me.cmdGoSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoSMPG20.Location = New System.Drawing.Point(73, 367)
        Me.cmdGoSMPG20.Name = "cmdGoSMPG20"
        Me.cmdGoSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoSMPG20.TabIndex = 28
        Me.cmdGoSMPG20.Text = "Be&gin Motion"
        Me.cmdGoSMPG20.UseVisualStyleBackColor = True
        '
        'optProfile2SMPG20
        '
        Me.optProfile2SMPG20.AutoSize = True
        Me.optProfile2SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2SMPG20.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2SMPG20.Name = "optProfile2SMPG20"
        Me.optProfile2SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2SMPG20.TabIndex = 27
        Me.optProfile2SMPG20.TabStop = True
        Me.optProfile2SMPG20.Text = "2"
        Me.optProfile2SMPG20.UseVisualStyleBackColor = True
        '
        'optProfile1SMPG20
        '
        Me.optProfile1SMPG20.AutoSize = True
        Me.optProfile1SMPG20.Checked = True
        Me.optProfile1SMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1SMPG20.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1SMPG20.Name = "optProfile1SMPG20"
        Me.optProfile1SMPG20.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1SMPG20.TabIndex = 26
        Me.optProfile1SMPG20.TabStop = True
        Me.optProfile1SMPG20.Text = "1"
        Me.optProfile1SMPG20.UseVisualStyleBackColor = True
        '
        'txtSendMaxSMPG20
        '
        Me.txtSendMaxSMPG20.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxSMPG20.Name = "txtSendMaxSMPG20"
        Me.txtSendMaxSMPG20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxSMPG20.TabIndex = 15
        Me.txtSendMaxSMPG20.Text = "5000"
        '
        'txtSendBaseSMPG20
        '
        Me.txtSendBaseSMPG20.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseSMPG20.Name = "txtSendBaseSMPG20"
        Me.txtSendBaseSMPG20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseSMPG20.TabIndex = 13
        Me.txtSendBaseSMPG20.Text = "500"
        '
        'txtSendAccelSMPG20
        '
        Me.txtSendAccelSMPG20.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelSMPG20.Name = "txtSendAccelSMPG20"
        Me.txtSendAccelSMPG20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelSMPG20.TabIndex = 11
        Me.txtSendAccelSMPG20.Text = "10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(6, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Speed Profile"
        '
        'cmdSendAccelSMPG20
        '
        Me.cmdSendAccelSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelSMPG20.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelSMPG20.Name = "cmdSendAccelSMPG20"
        Me.cmdSendAccelSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelSMPG20.TabIndex = 10
        Me.cmdSendAccelSMPG20.Text = "Send &Accel/Decel"
        Me.cmdSendAccelSMPG20.UseVisualStyleBackColor = True
        '
        'cmdSendBaseSMPG20
        '
        Me.cmdSendBaseSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseSMPG20.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseSMPG20.Name = "cmdSendBaseSMPG20"
        Me.cmdSendBaseSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseSMPG20.TabIndex = 12
        Me.cmdSendBaseSMPG20.Text = "Send &Base Speed"
        Me.cmdSendBaseSMPG20.UseVisualStyleBackColor = True
        '
        'cmdSendMaxSMPG20
        '
        Me.cmdSendMaxSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxSMPG20.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxSMPG20.Name = "cmdSendMaxSMPG20"
        Me.cmdSendMaxSMPG20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxSMPG20.TabIndex = 14
        Me.cmdSendMaxSMPG20.Text = "Send &Max Speed"
        Me.cmdSendMaxSMPG20.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.optRCNoSMPG20)
        Me.GroupBox10.Controls.Add(Me.optRCYesSMPG20)
        Me.GroupBox10.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox10.TabIndex = 33
        Me.GroupBox10.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(6, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 15)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Reduced Current"
        '
        'optRCNoSMPG20
        '
        Me.optRCNoSMPG20.AutoSize = True
        Me.optRCNoSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCNoSMPG20.Location = New System.Drawing.Point(80, 45)
        Me.optRCNoSMPG20.Name = "optRCNoSMPG20"
        Me.optRCNoSMPG20.Size = New System.Drawing.Size(46, 19)
        Me.optRCNoSMPG20.TabIndex = 30
        Me.optRCNoSMPG20.TabStop = True
        Me.optRCNoSMPG20.Text = "OFF"
        Me.optRCNoSMPG20.UseVisualStyleBackColor = True
        '
        'optRCYesSMPG20
        '
        Me.optRCYesSMPG20.AutoSize = True
        Me.optRCYesSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCYesSMPG20.Location = New System.Drawing.Point(18, 45)
        Me.optRCYesSMPG20.Name = "optRCYesSMPG20"
        Me.optRCYesSMPG20.Size = New System.Drawing.Size(42, 19)
        Me.optRCYesSMPG20.TabIndex = 29
        Me.optRCYesSMPG20.TabStop = True
        Me.optRCYesSMPG20.Text = "ON"
        Me.optRCYesSMPG20.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label24)
        Me.GroupBox11.Controls.Add(Me.optAnalogOffSMPG20)
        Me.GroupBox11.Controls.Add(Me.optAnalogOnSMPG20)
        Me.GroupBox11.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox11.TabIndex = 32
        Me.GroupBox11.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(6, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 15)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Analog Speed"
        '
        'optAnalogOffSMPG20
        '
        Me.optAnalogOffSMPG20.AutoSize = True
        Me.optAnalogOffSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogOffSMPG20.Location = New System.Drawing.Point(80, 45)
        Me.optAnalogOffSMPG20.Name = "optAnalogOffSMPG20"
        Me.optAnalogOffSMPG20.Size = New System.Drawing.Size(46, 19)
        Me.optAnalogOffSMPG20.TabIndex = 28
        Me.optAnalogOffSMPG20.TabStop = True
        Me.optAnalogOffSMPG20.Text = "OFF"
        Me.optAnalogOffSMPG20.UseVisualStyleBackColor = True
        '
        'optAnalogOnSMPG20
        '
        Me.optAnalogOnSMPG20.AutoSize = True
        Me.optAnalogOnSMPG20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optAnalogOnSMPG20.Location = New System.Drawing.Point(18, 45)
        Me.optAnalogOnSMPG20.Name = "optAnalogOnSMPG20"
        Me.optAnalogOnSMPG20.Size = New System.Drawing.Size(42, 19)
        Me.optAnalogOnSMPG20.TabIndex = 27
        Me.optAnalogOnSMPG20.TabStop = True
        Me.optAnalogOnSMPG20.Text = "ON"
        Me.optAnalogOnSMPG20.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox16)
        Me.TabPage3.Controls.Add(Me.GroupBox31)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox17)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(818, 497)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "MBC10P31"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label25)
        Me.GroupBox14.Controls.Add(Me.optRampDownNoSMPG30)
        Me.GroupBox14.Controls.Add(Me.optRampDownYesSMPG30)
        Me.GroupBox14.Location = New System.Drawing.Point(267, 165)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox14.TabIndex = 32
        Me.GroupBox14.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(6, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 15)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Ramp Down"
        '
        'optRampDownNoSMPG30
        '
        Me.optRampDownNoSMPG30.AutoSize = True
        Me.optRampDownNoSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownNoSMPG30.Location = New System.Drawing.Point(80, 45)
        Me.optRampDownNoSMPG30.Name = "optRampDownNoSMPG30"
        Me.optRampDownNoSMPG30.Size = New System.Drawing.Size(42, 19)
        Me.optRampDownNoSMPG30.TabIndex = 30
        Me.optRampDownNoSMPG30.TabStop = True
        Me.optRampDownNoSMPG30.Text = "NO"
        Me.optRampDownNoSMPG30.UseVisualStyleBackColor = True
        '
        'optRampDownYesSMPG30
        '
        Me.optRampDownYesSMPG30.AutoSize = True
        Me.optRampDownYesSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRampDownYesSMPG30.Location = New System.Drawing.Point(18, 45)
        Me.optRampDownYesSMPG30.Name = "optRampDownYesSMPG30"
        Me.optRampDownYesSMPG30.Size = New System.Drawing.Size(47, 19)
        Me.optRampDownYesSMPG30.TabIndex = 29
        Me.optRampDownYesSMPG30.TabStop = True
        Me.optRampDownYesSMPG30.Text = "YES"
        Me.optRampDownYesSMPG30.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label27)
        Me.GroupBox16.Controls.Add(Me.optRCNoSMPG30)
        Me.GroupBox16.Controls.Add(Me.optRCYesSMPG30)
        Me.GroupBox16.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox16.TabIndex = 30
        Me.GroupBox16.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(6, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 15)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "Reduced Current"
        '
        'optRCNoSMPG30
        '
        Me.optRCNoSMPG30.AutoSize = True
        Me.optRCNoSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCNoSMPG30.Location = New System.Drawing.Point(80, 45)
        Me.optRCNoSMPG30.Name = "optRCNoSMPG30"
        Me.optRCNoSMPG30.Size = New System.Drawing.Size(46, 19)
        Me.optRCNoSMPG30.TabIndex = 30
        Me.optRCNoSMPG30.TabStop = True
        Me.optRCNoSMPG30.Text = "OFF"
        Me.optRCNoSMPG30.UseVisualStyleBackColor = True
        '
        'optRCYesSMPG30
        '
        Me.optRCYesSMPG30.AutoSize = True
        Me.optRCYesSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCYesSMPG30.Location = New System.Drawing.Point(18, 45)
        Me.optRCYesSMPG30.Name = "optRCYesSMPG30"
        Me.optRCYesSMPG30.Size = New System.Drawing.Size(42, 19)
        Me.optRCYesSMPG30.TabIndex = 29
        Me.optRCYesSMPG30.TabStop = True
        Me.optRCYesSMPG30.Text = "ON"
        Me.optRCYesSMPG30.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label75)
        Me.GroupBox31.Controls.Add(Me.optCCWSMPG30)
        Me.GroupBox31.Controls.Add(Me.optCWSMPG30)
        Me.GroupBox31.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox31.TabIndex = 29
        Me.GroupBox31.TabStop = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label75.Location = New System.Drawing.Point(6, 17)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(58, 15)
        Me.Label75.TabIndex = 29
        Me.Label75.Text = "Direction"
        '
        'optCCWSMPG30
        '
        Me.optCCWSMPG30.AutoSize = True
        Me.optCCWSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCWSMPG30.Location = New System.Drawing.Point(80, 45)
        Me.optCCWSMPG30.Name = "optCCWSMPG30"
        Me.optCCWSMPG30.Size = New System.Drawing.Size(53, 19)
        Me.optCCWSMPG30.TabIndex = 28
        Me.optCCWSMPG30.TabStop = True
        Me.optCCWSMPG30.Text = "CCW"
        Me.optCCWSMPG30.UseVisualStyleBackColor = True
        '
        'optCWSMPG30
        '
        Me.optCWSMPG30.AutoSize = True
        Me.optCWSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCWSMPG30.Location = New System.Drawing.Point(18, 45)
        Me.optCWSMPG30.Name = "optCWSMPG30"
        Me.optCWSMPG30.Size = New System.Drawing.Size(45, 19)
        Me.optCWSMPG30.TabIndex = 27
        Me.optCWSMPG30.TabStop = True
        Me.optCWSMPG30.Text = "CW"
        Me.optCWSMPG30.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.lblErrorSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyCurrentSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyDirectionSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyRampSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyAccelSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblProfileSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyMaxSMPG30)
        Me.GroupBox13.Controls.Add(Me.lblVerifyBaseSMPG30)
        Me.GroupBox13.Controls.Add(Me.cmdVerifyParametersSMPG30)
        Me.GroupBox13.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox13.TabIndex = 28
        Me.GroupBox13.TabStop = False
        '
        'lblErrorSMPG30
        '
        Me.lblErrorSMPG30.AutoSize = True
        Me.lblErrorSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorSMPG30.Location = New System.Drawing.Point(6, 169)
        Me.lblErrorSMPG30.Name = "lblErrorSMPG30"
        Me.lblErrorSMPG30.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorSMPG30.TabIndex = 29
        Me.lblErrorSMPG30.Text = "Error Code"
        '
        'lblVerifyCurrentSMPG30
        '
        Me.lblVerifyCurrentSMPG30.AutoSize = True
        Me.lblVerifyCurrentSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCurrentSMPG30.Location = New System.Drawing.Point(6, 131)
        Me.lblVerifyCurrentSMPG30.Name = "lblVerifyCurrentSMPG30"
        Me.lblVerifyCurrentSMPG30.Size = New System.Drawing.Size(103, 15)
        Me.lblVerifyCurrentSMPG30.TabIndex = 28
        Me.lblVerifyCurrentSMPG30.Text = "Reduced Current"
        '
        'lblVerifyDirectionSMPG30
        '
        Me.lblVerifyDirectionSMPG30.AutoSize = True
        Me.lblVerifyDirectionSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyDirectionSMPG30.Location = New System.Drawing.Point(6, 112)
        Me.lblVerifyDirectionSMPG30.Name = "lblVerifyDirectionSMPG30"
        Me.lblVerifyDirectionSMPG30.Size = New System.Drawing.Size(58, 15)
        Me.lblVerifyDirectionSMPG30.TabIndex = 27
        Me.lblVerifyDirectionSMPG30.Text = "Direction"
        '
        'lblVerifyRampSMPG30
        '
        Me.lblVerifyRampSMPG30.AutoSize = True
        Me.lblVerifyRampSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyRampSMPG30.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyRampSMPG30.Name = "lblVerifyRampSMPG30"
        Me.lblVerifyRampSMPG30.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyRampSMPG30.TabIndex = 26
        Me.lblVerifyRampSMPG30.Text = "Ramp Down"
        '
        'lblVerifyAccelSMPG30
        '
        Me.lblVerifyAccelSMPG30.AutoSize = True
        Me.lblVerifyAccelSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelSMPG30.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelSMPG30.Name = "lblVerifyAccelSMPG30"
        Me.lblVerifyAccelSMPG30.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelSMPG30.TabIndex = 24
        Me.lblVerifyAccelSMPG30.Text = "Accel/Decel"
        '
        'lblProfileSMPG30
        '
        Me.lblProfileSMPG30.AutoSize = True
        Me.lblProfileSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileSMPG30.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileSMPG30.Name = "lblProfileSMPG30"
        Me.lblProfileSMPG30.Size = New System.Drawing.Size(83, 15)
        Me.lblProfileSMPG30.TabIndex = 23
        Me.lblProfileSMPG30.Text = "Speed Profile"
        '
        'lblVerifyMaxSMPG30
        '
        Me.lblVerifyMaxSMPG30.AutoSize = True
        Me.lblVerifyMaxSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxSMPG30.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxSMPG30.Name = "lblVerifyMaxSMPG30"
        Me.lblVerifyMaxSMPG30.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxSMPG30.TabIndex = 22
        Me.lblVerifyMaxSMPG30.Text = "Max Speed"
        '
        'lblVerifyBaseSMPG30
        '
        Me.lblVerifyBaseSMPG30.AutoSize = True
        Me.lblVerifyBaseSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseSMPG30.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseSMPG30.Name = "lblVerifyBaseSMPG30"
        Me.lblVerifyBaseSMPG30.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseSMPG30.TabIndex = 21
        Me.lblVerifyBaseSMPG30.Text = "Base Speed"
        '
        'cmdVerifyParametersSMPG30
        '
        Me.cmdVerifyParametersSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersSMPG30.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersSMPG30.Name = "cmdVerifyParametersSMPG30"
        Me.cmdVerifyParametersSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersSMPG30.TabIndex = 12
        Me.cmdVerifyParametersSMPG30.Text = "&Verify Parameters"
        Me.cmdVerifyParametersSMPG30.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cmdStopAllSMPG30)
        Me.GroupBox17.Controls.Add(Me.cmdStopSoftSMPG30)
        Me.GroupBox17.Controls.Add(Me.cmdGoSMPG30)
        Me.GroupBox17.Controls.Add(Me.optProfile2SMPG30)
        Me.GroupBox17.Controls.Add(Me.optProfile1SMPG30)
        Me.GroupBox17.Controls.Add(Me.txtSendMaxSMPG30)
        Me.GroupBox17.Controls.Add(Me.txtSendBaseSMPG30)
        Me.GroupBox17.Controls.Add(Me.txtSendAccelSMPG30)
        Me.GroupBox17.Controls.Add(Me.Label4)
        Me.GroupBox17.Controls.Add(Me.cmdSendAccelSMPG30)
        Me.GroupBox17.Controls.Add(Me.cmdSendBaseSMPG30)
        Me.GroupBox17.Controls.Add(Me.cmdSendMaxSMPG30)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(255, 375)
        Me.GroupBox17.TabIndex = 24
        Me.GroupBox17.TabStop = False
        '
        'cmdStopAllSMPG30
        '
        Me.cmdStopAllSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllSMPG30.Location = New System.Drawing.Point(130, 311)
        Me.cmdStopAllSMPG30.Name = "cmdStopAllSMPG30"
        Me.cmdStopAllSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllSMPG30.TabIndex = 30
        Me.cmdStopAllSMPG30.Text = "&Hard Limit"
        Me.cmdStopAllSMPG30.UseVisualStyleBackColor = True
        '
        'cmdStopSoftSMPG30
        '
        Me.cmdStopSoftSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftSMPG30.Location = New System.Drawing.Point(16, 311)
        Me.cmdStopSoftSMPG30.Name = "cmdStopSoftSMPG30"
        Me.cmdStopSoftSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftSMPG30.TabIndex = 29
        Me.cmdStopSoftSMPG30.Text = "&Soft Limit"
        Me.cmdStopSoftSMPG30.UseVisualStyleBackColor = True
        '
        'cmdGoSMPG30
        '
        Me.cmdGoSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoSMPG30.Location = New System.Drawing.Point(73, 255)
        Me.cmdGoSMPG30.Name = "cmdGoSMPG30"
        Me.cmdGoSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoSMPG30.TabIndex = 28
        Me.cmdGoSMPG30.Text = "Be&gin Motion"
        Me.cmdGoSMPG30.UseVisualStyleBackColor = True
        '
        'optProfile2SMPG30
        '
        Me.optProfile2SMPG30.AutoSize = True
        Me.optProfile2SMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2SMPG30.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2SMPG30.Name = "optProfile2SMPG30"
        Me.optProfile2SMPG30.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2SMPG30.TabIndex = 27
        Me.optProfile2SMPG30.TabStop = True
        Me.optProfile2SMPG30.Text = "2"
        Me.optProfile2SMPG30.UseVisualStyleBackColor = True
        '
        'optProfile1SMPG30
        '
        Me.optProfile1SMPG30.AutoSize = True
        Me.optProfile1SMPG30.Checked = True
        Me.optProfile1SMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1SMPG30.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1SMPG30.Name = "optProfile1SMPG30"
        Me.optProfile1SMPG30.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1SMPG30.TabIndex = 26
        Me.optProfile1SMPG30.TabStop = True
        Me.optProfile1SMPG30.Text = "1"
        Me.optProfile1SMPG30.UseVisualStyleBackColor = True
        '
        'txtSendMaxSMPG30
        '
        Me.txtSendMaxSMPG30.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxSMPG30.Name = "txtSendMaxSMPG30"
        Me.txtSendMaxSMPG30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxSMPG30.TabIndex = 15
        Me.txtSendMaxSMPG30.Text = "5000"
        '
        'txtSendBaseSMPG30
        '
        Me.txtSendBaseSMPG30.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseSMPG30.Name = "txtSendBaseSMPG30"
        Me.txtSendBaseSMPG30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseSMPG30.TabIndex = 13
        Me.txtSendBaseSMPG30.Text = "500"
        '
        'txtSendAccelSMPG30
        '
        Me.txtSendAccelSMPG30.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelSMPG30.Name = "txtSendAccelSMPG30"
        Me.txtSendAccelSMPG30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelSMPG30.TabIndex = 11
        Me.txtSendAccelSMPG30.Text = "10000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Speed Profile"
        '
        'cmdSendAccelSMPG30
        '
        Me.cmdSendAccelSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelSMPG30.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelSMPG30.Name = "cmdSendAccelSMPG30"
        Me.cmdSendAccelSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelSMPG30.TabIndex = 10
        Me.cmdSendAccelSMPG30.Text = "Send &Accel/Decel"
        Me.cmdSendAccelSMPG30.UseVisualStyleBackColor = True
        '
        'cmdSendBaseSMPG30
        '
        Me.cmdSendBaseSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseSMPG30.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseSMPG30.Name = "cmdSendBaseSMPG30"
        Me.cmdSendBaseSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseSMPG30.TabIndex = 12
        Me.cmdSendBaseSMPG30.Text = "Send &Base Speed"
        Me.cmdSendBaseSMPG30.UseVisualStyleBackColor = True
        '
        'cmdSendMaxSMPG30
        '
        Me.cmdSendMaxSMPG30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxSMPG30.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxSMPG30.Name = "cmdSendMaxSMPG30"
        Me.cmdSendMaxSMPG30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxSMPG30.TabIndex = 14
        Me.cmdSendMaxSMPG30.Text = "Send &Max Speed"
        Me.cmdSendMaxSMPG30.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox21)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.GroupBox22)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(818, 497)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "MBC25SI1"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label28)
        Me.GroupBox19.Controls.Add(Me.optRes4OBRIDEX10)
        Me.GroupBox19.Controls.Add(Me.optRes1OBRIDEX10)
        Me.GroupBox19.Controls.Add(Me.optRes8OBRIDEX10)
        Me.GroupBox19.Controls.Add(Me.optRes2OBRIDEX10)
        Me.GroupBox19.Location = New System.Drawing.Point(267, 165)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox19.TabIndex = 31
        Me.GroupBox19.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.Location = New System.Drawing.Point(6, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(127, 15)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "Microstep Resolution"
        '
        'optRes4OBRIDEX10
        '
        Me.optRes4OBRIDEX10.AutoSize = True
        Me.optRes4OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes4OBRIDEX10.Location = New System.Drawing.Point(106, 45)
        Me.optRes4OBRIDEX10.Name = "optRes4OBRIDEX10"
        Me.optRes4OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optRes4OBRIDEX10.TabIndex = 32
        Me.optRes4OBRIDEX10.TabStop = True
        Me.optRes4OBRIDEX10.Text = "4"
        Me.optRes4OBRIDEX10.UseVisualStyleBackColor = True
        '
        'optRes1OBRIDEX10
        '
        Me.optRes1OBRIDEX10.AutoSize = True
        Me.optRes1OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes1OBRIDEX10.Location = New System.Drawing.Point(18, 45)
        Me.optRes1OBRIDEX10.Name = "optRes1OBRIDEX10"
        Me.optRes1OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optRes1OBRIDEX10.TabIndex = 31
        Me.optRes1OBRIDEX10.TabStop = True
        Me.optRes1OBRIDEX10.Text = "1"
        Me.optRes1OBRIDEX10.UseVisualStyleBackColor = True
        '
        'optRes8OBRIDEX10
        '
        Me.optRes8OBRIDEX10.AutoSize = True
        Me.optRes8OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes8OBRIDEX10.Location = New System.Drawing.Point(150, 45)
        Me.optRes8OBRIDEX10.Name = "optRes8OBRIDEX10"
        Me.optRes8OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optRes8OBRIDEX10.TabIndex = 30
        Me.optRes8OBRIDEX10.TabStop = True
        Me.optRes8OBRIDEX10.Text = "8"
        Me.optRes8OBRIDEX10.UseVisualStyleBackColor = True
        '
        'optRes2OBRIDEX10
        '
        Me.optRes2OBRIDEX10.AutoSize = True
        Me.optRes2OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes2OBRIDEX10.Location = New System.Drawing.Point(62, 45)
        Me.optRes2OBRIDEX10.Name = "optRes2OBRIDEX10"
        Me.optRes2OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optRes2OBRIDEX10.TabIndex = 29
        Me.optRes2OBRIDEX10.TabStop = True
        Me.optRes2OBRIDEX10.Text = "2"
        Me.optRes2OBRIDEX10.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label29)
        Me.GroupBox20.Controls.Add(Me.optRCNoOBRIDEX10)
        Me.GroupBox20.Controls.Add(Me.optRCYesOBRIDEX10)
        Me.GroupBox20.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox20.TabIndex = 30
        Me.GroupBox20.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.Point(6, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 15)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "Reduced Current"
        '
        'optRCNoOBRIDEX10
        '
        Me.optRCNoOBRIDEX10.AutoSize = True
        Me.optRCNoOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCNoOBRIDEX10.Location = New System.Drawing.Point(80, 45)
        Me.optRCNoOBRIDEX10.Name = "optRCNoOBRIDEX10"
        Me.optRCNoOBRIDEX10.Size = New System.Drawing.Size(46, 19)
        Me.optRCNoOBRIDEX10.TabIndex = 30
        Me.optRCNoOBRIDEX10.TabStop = True
        Me.optRCNoOBRIDEX10.Text = "OFF"
        Me.optRCNoOBRIDEX10.UseVisualStyleBackColor = True
        '
        'optRCYesOBRIDEX10
        '
        Me.optRCYesOBRIDEX10.AutoSize = True
        Me.optRCYesOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCYesOBRIDEX10.Location = New System.Drawing.Point(18, 45)
        Me.optRCYesOBRIDEX10.Name = "optRCYesOBRIDEX10"
        Me.optRCYesOBRIDEX10.Size = New System.Drawing.Size(42, 19)
        Me.optRCYesOBRIDEX10.TabIndex = 29
        Me.optRCYesOBRIDEX10.TabStop = True
        Me.optRCYesOBRIDEX10.Text = "ON"
        Me.optRCYesOBRIDEX10.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label30)
        Me.GroupBox21.Controls.Add(Me.optCCWSMSI10)
        Me.GroupBox21.Controls.Add(Me.optCWSMSI10)
        Me.GroupBox21.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox21.TabIndex = 29
        Me.GroupBox21.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(6, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 15)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "Direction"
        '
        'optCCWSMSI10
        '
        Me.optCCWSMSI10.AutoSize = True
        Me.optCCWSMSI10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCWSMSI10.Location = New System.Drawing.Point(80, 45)
        Me.optCCWSMSI10.Name = "optCCWSMSI10"
        Me.optCCWSMSI10.Size = New System.Drawing.Size(53, 19)
        Me.optCCWSMSI10.TabIndex = 28
        Me.optCCWSMSI10.TabStop = True
        Me.optCCWSMSI10.Text = "CCW"
        Me.optCCWSMSI10.UseVisualStyleBackColor = True
        '
        'optCWSMSI10
        '
        Me.optCWSMSI10.AutoSize = True
        Me.optCWSMSI10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCWSMSI10.Location = New System.Drawing.Point(18, 45)
        Me.optCWSMSI10.Name = "optCWSMSI10"
        Me.optCWSMSI10.Size = New System.Drawing.Size(45, 19)
        Me.optCWSMSI10.TabIndex = 27
        Me.optCWSMSI10.TabStop = True
        Me.optCWSMSI10.Text = "CW"
        Me.optCWSMSI10.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.lblVerifyIndexOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblErrorOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyCurrentOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyDirectionOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyMicrostepOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyAccelOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblProfileOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyMaxOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.lblVerifyBaseOBRIDEX10)
        Me.GroupBox18.Controls.Add(Me.cmdVerifyParametersOBRIDEX10)
        Me.GroupBox18.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox18.TabIndex = 28
        Me.GroupBox18.TabStop = False
        '
        'lblVerifyIndexOBRIDEX10
        '
        Me.lblVerifyIndexOBRIDEX10.AutoSize = True
        Me.lblVerifyIndexOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyIndexOBRIDEX10.Location = New System.Drawing.Point(26, 93)
        Me.lblVerifyIndexOBRIDEX10.Name = "lblVerifyIndexOBRIDEX10"
        Me.lblVerifyIndexOBRIDEX10.Size = New System.Drawing.Size(86, 15)
        Me.lblVerifyIndexOBRIDEX10.TabIndex = 38
        Me.lblVerifyIndexOBRIDEX10.Text = "Index Number"
        '
        'lblErrorOBRIDEX10
        '
        Me.lblErrorOBRIDEX10.AutoSize = True
        Me.lblErrorOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorOBRIDEX10.Location = New System.Drawing.Point(6, 188)
        Me.lblErrorOBRIDEX10.Name = "lblErrorOBRIDEX10"
        Me.lblErrorOBRIDEX10.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorOBRIDEX10.TabIndex = 37
        Me.lblErrorOBRIDEX10.Text = "Error Code"
        '
        'lblVerifyCurrentOBRIDEX10
        '
        Me.lblVerifyCurrentOBRIDEX10.AutoSize = True
        Me.lblVerifyCurrentOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCurrentOBRIDEX10.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyCurrentOBRIDEX10.Name = "lblVerifyCurrentOBRIDEX10"
        Me.lblVerifyCurrentOBRIDEX10.Size = New System.Drawing.Size(103, 15)
        Me.lblVerifyCurrentOBRIDEX10.TabIndex = 36
        Me.lblVerifyCurrentOBRIDEX10.Text = "Reduced Current"
        '
        'lblVerifyDirectionOBRIDEX10
        '
        Me.lblVerifyDirectionOBRIDEX10.AutoSize = True
        Me.lblVerifyDirectionOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyDirectionOBRIDEX10.Location = New System.Drawing.Point(6, 131)
        Me.lblVerifyDirectionOBRIDEX10.Name = "lblVerifyDirectionOBRIDEX10"
        Me.lblVerifyDirectionOBRIDEX10.Size = New System.Drawing.Size(58, 15)
        Me.lblVerifyDirectionOBRIDEX10.TabIndex = 35
        Me.lblVerifyDirectionOBRIDEX10.Text = "Direction"
        '
        'lblVerifyMicrostepOBRIDEX10
        '
        Me.lblVerifyMicrostepOBRIDEX10.AutoSize = True
        Me.lblVerifyMicrostepOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMicrostepOBRIDEX10.Location = New System.Drawing.Point(6, 169)
        Me.lblVerifyMicrostepOBRIDEX10.Name = "lblVerifyMicrostepOBRIDEX10"
        Me.lblVerifyMicrostepOBRIDEX10.Size = New System.Drawing.Size(127, 15)
        Me.lblVerifyMicrostepOBRIDEX10.TabIndex = 34
        Me.lblVerifyMicrostepOBRIDEX10.Text = "Microstep Resolution"
        '
        'lblVerifyAccelOBRIDEX10
        '
        Me.lblVerifyAccelOBRIDEX10.AutoSize = True
        Me.lblVerifyAccelOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelOBRIDEX10.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelOBRIDEX10.Name = "lblVerifyAccelOBRIDEX10"
        Me.lblVerifyAccelOBRIDEX10.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelOBRIDEX10.TabIndex = 33
        Me.lblVerifyAccelOBRIDEX10.Text = "Accel/Decel"
        '
        'lblProfileOBRIDEX10
        '
        Me.lblProfileOBRIDEX10.AutoSize = True
        Me.lblProfileOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileOBRIDEX10.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileOBRIDEX10.Name = "lblProfileOBRIDEX10"
        Me.lblProfileOBRIDEX10.Size = New System.Drawing.Size(85, 15)
        Me.lblProfileOBRIDEX10.TabIndex = 32
        Me.lblProfileOBRIDEX10.Text = "Motion Profile"
        '
        'lblVerifyMaxOBRIDEX10
        '
        Me.lblVerifyMaxOBRIDEX10.AutoSize = True
        Me.lblVerifyMaxOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxOBRIDEX10.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxOBRIDEX10.Name = "lblVerifyMaxOBRIDEX10"
        Me.lblVerifyMaxOBRIDEX10.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxOBRIDEX10.TabIndex = 31
        Me.lblVerifyMaxOBRIDEX10.Text = "Max Speed"
        '
        'lblVerifyBaseOBRIDEX10
        '
        Me.lblVerifyBaseOBRIDEX10.AutoSize = True
        Me.lblVerifyBaseOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseOBRIDEX10.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseOBRIDEX10.Name = "lblVerifyBaseOBRIDEX10"
        Me.lblVerifyBaseOBRIDEX10.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseOBRIDEX10.TabIndex = 30
        Me.lblVerifyBaseOBRIDEX10.Text = "Base Speed"
        '
        'cmdVerifyParametersOBRIDEX10
        '
        Me.cmdVerifyParametersOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersOBRIDEX10.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersOBRIDEX10.Name = "cmdVerifyParametersOBRIDEX10"
        Me.cmdVerifyParametersOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersOBRIDEX10.TabIndex = 12
        Me.cmdVerifyParametersOBRIDEX10.Text = "&Verify Parameters"
        Me.cmdVerifyParametersOBRIDEX10.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.txtSendIndexOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdSendIndexOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.optProfile4OBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.optProfile3OBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdStopAllOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdStopSoftOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdGoOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.optProfile2OBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.optProfile1OBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.txtSendMaxOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.txtSendBaseOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.txtSendAccelOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.Label5)
        Me.GroupBox22.Controls.Add(Me.cmdSendAccelOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdSendBaseOBRIDEX10)
        Me.GroupBox22.Controls.Add(Me.cmdSendMaxOBRIDEX10)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(255, 430)
        Me.GroupBox22.TabIndex = 24
        Me.GroupBox22.TabStop = False
        '
        'txtSendIndexOBRIDEX10
        '
        Me.txtSendIndexOBRIDEX10.Location = New System.Drawing.Point(145, 255)
        Me.txtSendIndexOBRIDEX10.Name = "txtSendIndexOBRIDEX10"
        Me.txtSendIndexOBRIDEX10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendIndexOBRIDEX10.TabIndex = 34
        Me.txtSendIndexOBRIDEX10.Text = "0"
        '
        'cmdSendIndexOBRIDEX10
        '
        Me.cmdSendIndexOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendIndexOBRIDEX10.Location = New System.Drawing.Point(24, 241)
        Me.cmdSendIndexOBRIDEX10.Name = "cmdSendIndexOBRIDEX10"
        Me.cmdSendIndexOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendIndexOBRIDEX10.TabIndex = 33
        Me.cmdSendIndexOBRIDEX10.Text = "Send &Index Number"
        Me.cmdSendIndexOBRIDEX10.UseVisualStyleBackColor = True
        '
        'optProfile4OBRIDEX10
        '
        Me.optProfile4OBRIDEX10.AutoSize = True
        Me.optProfile4OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile4OBRIDEX10.Location = New System.Drawing.Point(165, 35)
        Me.optProfile4OBRIDEX10.Name = "optProfile4OBRIDEX10"
        Me.optProfile4OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile4OBRIDEX10.TabIndex = 32
        Me.optProfile4OBRIDEX10.TabStop = True
        Me.optProfile4OBRIDEX10.Text = "4"
        Me.optProfile4OBRIDEX10.UseVisualStyleBackColor = True
        '
        'optProfile3OBRIDEX10
        '
        Me.optProfile3OBRIDEX10.AutoSize = True
        Me.optProfile3OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile3OBRIDEX10.Location = New System.Drawing.Point(113, 35)
        Me.optProfile3OBRIDEX10.Name = "optProfile3OBRIDEX10"
        Me.optProfile3OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile3OBRIDEX10.TabIndex = 31
        Me.optProfile3OBRIDEX10.TabStop = True
        Me.optProfile3OBRIDEX10.Text = "3"
        Me.optProfile3OBRIDEX10.UseVisualStyleBackColor = True
        '
        'cmdStopAllOBRIDEX10
        '
        Me.cmdStopAllOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllOBRIDEX10.Location = New System.Drawing.Point(130, 367)
        Me.cmdStopAllOBRIDEX10.Name = "cmdStopAllOBRIDEX10"
        Me.cmdStopAllOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllOBRIDEX10.TabIndex = 30
        Me.cmdStopAllOBRIDEX10.Text = "&Hard Limit"
        Me.cmdStopAllOBRIDEX10.UseVisualStyleBackColor = True
        '
        'cmdStopSoftOBRIDEX10
        '
        Me.cmdStopSoftOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftOBRIDEX10.Location = New System.Drawing.Point(16, 367)
        Me.cmdStopSoftOBRIDEX10.Name = "cmdStopSoftOBRIDEX10"
        Me.cmdStopSoftOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftOBRIDEX10.TabIndex = 29
        Me.cmdStopSoftOBRIDEX10.Text = "&Soft Limit"
        Me.cmdStopSoftOBRIDEX10.UseVisualStyleBackColor = True
        '
        'cmdGoOBRIDEX10
        '
        Me.cmdGoOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoOBRIDEX10.Location = New System.Drawing.Point(73, 311)
        Me.cmdGoOBRIDEX10.Name = "cmdGoOBRIDEX10"
        Me.cmdGoOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoOBRIDEX10.TabIndex = 28
        Me.cmdGoOBRIDEX10.Text = "Be&gin Motion"
        Me.cmdGoOBRIDEX10.UseVisualStyleBackColor = True
        '
        'optProfile2OBRIDEX10
        '
        Me.optProfile2OBRIDEX10.AutoSize = True
        Me.optProfile2OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2OBRIDEX10.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2OBRIDEX10.Name = "optProfile2OBRIDEX10"
        Me.optProfile2OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2OBRIDEX10.TabIndex = 27
        Me.optProfile2OBRIDEX10.TabStop = True
        Me.optProfile2OBRIDEX10.Text = "2"
        Me.optProfile2OBRIDEX10.UseVisualStyleBackColor = True
        '
        'optProfile1OBRIDEX10
        '
        Me.optProfile1OBRIDEX10.AutoSize = True
        Me.optProfile1OBRIDEX10.Checked = True
        Me.optProfile1OBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1OBRIDEX10.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1OBRIDEX10.Name = "optProfile1OBRIDEX10"
        Me.optProfile1OBRIDEX10.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1OBRIDEX10.TabIndex = 26
        Me.optProfile1OBRIDEX10.TabStop = True
        Me.optProfile1OBRIDEX10.Text = "1"
        Me.optProfile1OBRIDEX10.UseVisualStyleBackColor = True
        '
        'txtSendMaxOBRIDEX10
        '
        Me.txtSendMaxOBRIDEX10.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxOBRIDEX10.Name = "txtSendMaxOBRIDEX10"
        Me.txtSendMaxOBRIDEX10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxOBRIDEX10.TabIndex = 15
        Me.txtSendMaxOBRIDEX10.Text = "5000"
        '
        'txtSendBaseOBRIDEX10
        '
        Me.txtSendBaseOBRIDEX10.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseOBRIDEX10.Name = "txtSendBaseOBRIDEX10"
        Me.txtSendBaseOBRIDEX10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseOBRIDEX10.TabIndex = 13
        Me.txtSendBaseOBRIDEX10.Text = "500"
        '
        'txtSendAccelOBRIDEX10
        '
        Me.txtSendAccelOBRIDEX10.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelOBRIDEX10.Name = "txtSendAccelOBRIDEX10"
        Me.txtSendAccelOBRIDEX10.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelOBRIDEX10.TabIndex = 11
        Me.txtSendAccelOBRIDEX10.Text = "10000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(6, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Motion Profile"
        '
        'cmdSendAccelOBRIDEX10
        '
        Me.cmdSendAccelOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelOBRIDEX10.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelOBRIDEX10.Name = "cmdSendAccelOBRIDEX10"
        Me.cmdSendAccelOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelOBRIDEX10.TabIndex = 10
        Me.cmdSendAccelOBRIDEX10.Text = "Send &Accel/Decel"
        Me.cmdSendAccelOBRIDEX10.UseVisualStyleBackColor = True
        '
        'cmdSendBaseOBRIDEX10
        '
        Me.cmdSendBaseOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseOBRIDEX10.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseOBRIDEX10.Name = "cmdSendBaseOBRIDEX10"
        Me.cmdSendBaseOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseOBRIDEX10.TabIndex = 12
        Me.cmdSendBaseOBRIDEX10.Text = "Send &Base Speed"
        Me.cmdSendBaseOBRIDEX10.UseVisualStyleBackColor = True
        '
        'cmdSendMaxOBRIDEX10
        '
        Me.cmdSendMaxOBRIDEX10.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxOBRIDEX10.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxOBRIDEX10.Name = "cmdSendMaxOBRIDEX10"
        Me.cmdSendMaxOBRIDEX10.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxOBRIDEX10.TabIndex = 14
        Me.cmdSendMaxOBRIDEX10.Text = "Send &Max Speed"
        Me.cmdSendMaxOBRIDEX10.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox25)
        Me.TabPage5.Controls.Add(Me.GroupBox32)
        Me.TabPage5.Controls.Add(Me.GroupBox23)
        Me.TabPage5.Controls.Add(Me.GroupBox26)
        Me.TabPage5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(818, 497)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "MBC10SI1"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label32)
        Me.GroupBox25.Controls.Add(Me.optRCNoOBRIDEX20)
        Me.GroupBox25.Controls.Add(Me.optRCYesOBRIDEX20)
        Me.GroupBox25.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox25.TabIndex = 34
        Me.GroupBox25.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(6, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 15)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Reduced Current"
        '
        'optRCNoOBRIDEX20
        '
        Me.optRCNoOBRIDEX20.AutoSize = True
        Me.optRCNoOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCNoOBRIDEX20.Location = New System.Drawing.Point(80, 45)
        Me.optRCNoOBRIDEX20.Name = "optRCNoOBRIDEX20"
        Me.optRCNoOBRIDEX20.Size = New System.Drawing.Size(46, 19)
        Me.optRCNoOBRIDEX20.TabIndex = 30
        Me.optRCNoOBRIDEX20.TabStop = True
        Me.optRCNoOBRIDEX20.Text = "OFF"
        Me.optRCNoOBRIDEX20.UseVisualStyleBackColor = True
        '
        'optRCYesOBRIDEX20
        '
        Me.optRCYesOBRIDEX20.AutoSize = True
        Me.optRCYesOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRCYesOBRIDEX20.Location = New System.Drawing.Point(18, 45)
        Me.optRCYesOBRIDEX20.Name = "optRCYesOBRIDEX20"
        Me.optRCYesOBRIDEX20.Size = New System.Drawing.Size(42, 19)
        Me.optRCYesOBRIDEX20.TabIndex = 29
        Me.optRCYesOBRIDEX20.TabStop = True
        Me.optRCYesOBRIDEX20.Text = "ON"
        Me.optRCYesOBRIDEX20.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label76)
        Me.GroupBox32.Controls.Add(Me.optCCWSMSI20)
        Me.GroupBox32.Controls.Add(Me.optCWSMSI20)
        Me.GroupBox32.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox32.TabIndex = 33
        Me.GroupBox32.TabStop = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label76.Location = New System.Drawing.Point(6, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(58, 15)
        Me.Label76.TabIndex = 29
        Me.Label76.Text = "Direction"
        '
        'optCCWSMSI20
        '
        Me.optCCWSMSI20.AutoSize = True
        Me.optCCWSMSI20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCWSMSI20.Location = New System.Drawing.Point(80, 45)
        Me.optCCWSMSI20.Name = "optCCWSMSI20"
        Me.optCCWSMSI20.Size = New System.Drawing.Size(53, 19)
        Me.optCCWSMSI20.TabIndex = 28
        Me.optCCWSMSI20.TabStop = True
        Me.optCCWSMSI20.Text = "CCW"
        Me.optCCWSMSI20.UseVisualStyleBackColor = True
        '
        'optCWSMSI20
        '
        Me.optCWSMSI20.AutoSize = True
        Me.optCWSMSI20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCWSMSI20.Location = New System.Drawing.Point(18, 45)
        Me.optCWSMSI20.Name = "optCWSMSI20"
        Me.optCWSMSI20.Size = New System.Drawing.Size(45, 19)
        Me.optCWSMSI20.TabIndex = 27
        Me.optCWSMSI20.TabStop = True
        Me.optCWSMSI20.Text = "CW"
        Me.optCWSMSI20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.lblVerifyCompleteOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyIndexOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyCurrentOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyDirectionOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblErrorOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyAccelOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblProfileOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyMaxOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.lblVerifyBaseOBRIDEX20)
        Me.GroupBox23.Controls.Add(Me.cmdVerifyParametersOBRIDEX20)
        Me.GroupBox23.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox23.TabIndex = 32
        Me.GroupBox23.TabStop = False
        '
        'lblVerifyCompleteOBRIDEX20
        '
        Me.lblVerifyCompleteOBRIDEX20.AutoSize = True
        Me.lblVerifyCompleteOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCompleteOBRIDEX20.Location = New System.Drawing.Point(26, 112)
        Me.lblVerifyCompleteOBRIDEX20.Name = "lblVerifyCompleteOBRIDEX20"
        Me.lblVerifyCompleteOBRIDEX20.Size = New System.Drawing.Size(92, 15)
        Me.lblVerifyCompleteOBRIDEX20.TabIndex = 40
        Me.lblVerifyCompleteOBRIDEX20.Text = "Complete Time"
        '
        'lblVerifyIndexOBRIDEX20
        '
        Me.lblVerifyIndexOBRIDEX20.AutoSize = True
        Me.lblVerifyIndexOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyIndexOBRIDEX20.Location = New System.Drawing.Point(26, 93)
        Me.lblVerifyIndexOBRIDEX20.Name = "lblVerifyIndexOBRIDEX20"
        Me.lblVerifyIndexOBRIDEX20.Size = New System.Drawing.Size(86, 15)
        Me.lblVerifyIndexOBRIDEX20.TabIndex = 39
        Me.lblVerifyIndexOBRIDEX20.Text = "Index Number"
        '
        'lblVerifyCurrentOBRIDEX20
        '
        Me.lblVerifyCurrentOBRIDEX20.AutoSize = True
        Me.lblVerifyCurrentOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCurrentOBRIDEX20.Location = New System.Drawing.Point(6, 169)
        Me.lblVerifyCurrentOBRIDEX20.Name = "lblVerifyCurrentOBRIDEX20"
        Me.lblVerifyCurrentOBRIDEX20.Size = New System.Drawing.Size(103, 15)
        Me.lblVerifyCurrentOBRIDEX20.TabIndex = 38
        Me.lblVerifyCurrentOBRIDEX20.Text = "Reduced Current"
        '
        'lblVerifyDirectionOBRIDEX20
        '
        Me.lblVerifyDirectionOBRIDEX20.AutoSize = True
        Me.lblVerifyDirectionOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyDirectionOBRIDEX20.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyDirectionOBRIDEX20.Name = "lblVerifyDirectionOBRIDEX20"
        Me.lblVerifyDirectionOBRIDEX20.Size = New System.Drawing.Size(58, 15)
        Me.lblVerifyDirectionOBRIDEX20.TabIndex = 37
        Me.lblVerifyDirectionOBRIDEX20.Text = "Direction"
        '
        'lblErrorOBRIDEX20
        '
        Me.lblErrorOBRIDEX20.AutoSize = True
        Me.lblErrorOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorOBRIDEX20.Location = New System.Drawing.Point(6, 188)
        Me.lblErrorOBRIDEX20.Name = "lblErrorOBRIDEX20"
        Me.lblErrorOBRIDEX20.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorOBRIDEX20.TabIndex = 36
        Me.lblErrorOBRIDEX20.Text = "Error Code"
        '
        'lblVerifyAccelOBRIDEX20
        '
        Me.lblVerifyAccelOBRIDEX20.AutoSize = True
        Me.lblVerifyAccelOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelOBRIDEX20.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelOBRIDEX20.Name = "lblVerifyAccelOBRIDEX20"
        Me.lblVerifyAccelOBRIDEX20.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelOBRIDEX20.TabIndex = 35
        Me.lblVerifyAccelOBRIDEX20.Text = "Accel/Decel"
        '
        'lblProfileOBRIDEX20
        '
        Me.lblProfileOBRIDEX20.AutoSize = True
        Me.lblProfileOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileOBRIDEX20.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileOBRIDEX20.Name = "lblProfileOBRIDEX20"
        Me.lblProfileOBRIDEX20.Size = New System.Drawing.Size(85, 15)
        Me.lblProfileOBRIDEX20.TabIndex = 34
        Me.lblProfileOBRIDEX20.Text = "Motion Profile"
        '
        'lblVerifyMaxOBRIDEX20
        '
        Me.lblVerifyMaxOBRIDEX20.AutoSize = True
        Me.lblVerifyMaxOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxOBRIDEX20.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxOBRIDEX20.Name = "lblVerifyMaxOBRIDEX20"
        Me.lblVerifyMaxOBRIDEX20.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxOBRIDEX20.TabIndex = 33
        Me.lblVerifyMaxOBRIDEX20.Text = "Max Speed"
        '
        'lblVerifyBaseOBRIDEX20
        '
        Me.lblVerifyBaseOBRIDEX20.AutoSize = True
        Me.lblVerifyBaseOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseOBRIDEX20.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseOBRIDEX20.Name = "lblVerifyBaseOBRIDEX20"
        Me.lblVerifyBaseOBRIDEX20.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseOBRIDEX20.TabIndex = 32
        Me.lblVerifyBaseOBRIDEX20.Text = "Base Speed"
        '
        'cmdVerifyParametersOBRIDEX20
        '
        Me.cmdVerifyParametersOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersOBRIDEX20.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersOBRIDEX20.Name = "cmdVerifyParametersOBRIDEX20"
        Me.cmdVerifyParametersOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersOBRIDEX20.TabIndex = 12
        Me.cmdVerifyParametersOBRIDEX20.Text = "&Verify Parameters"
        Me.cmdVerifyParametersOBRIDEX20.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.txtSendCompleteOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.txtSendIndexOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdSendIndexOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdSendCompleteOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdStopAllOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdStopSoftOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdGoOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.optProfile2OBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.optProfile1OBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.txtSendMaxOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.txtSendBaseOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.txtSendAccelOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.Label7)
        Me.GroupBox26.Controls.Add(Me.cmdSendAccelOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdSendBaseOBRIDEX20)
        Me.GroupBox26.Controls.Add(Me.cmdSendMaxOBRIDEX20)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(255, 485)
        Me.GroupBox26.TabIndex = 29
        Me.GroupBox26.TabStop = False
        '
        'txtSendCompleteOBRIDEX20
        '
        Me.txtSendCompleteOBRIDEX20.Location = New System.Drawing.Point(145, 311)
        Me.txtSendCompleteOBRIDEX20.Name = "txtSendCompleteOBRIDEX20"
        Me.txtSendCompleteOBRIDEX20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendCompleteOBRIDEX20.TabIndex = 34
        Me.txtSendCompleteOBRIDEX20.Text = "50"
        '
        'txtSendIndexOBRIDEX20
        '
        Me.txtSendIndexOBRIDEX20.Location = New System.Drawing.Point(145, 255)
        Me.txtSendIndexOBRIDEX20.Name = "txtSendIndexOBRIDEX20"
        Me.txtSendIndexOBRIDEX20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendIndexOBRIDEX20.TabIndex = 32
        Me.txtSendIndexOBRIDEX20.Text = "0"
        '
        'cmdSendIndexOBRIDEX20
        '
        Me.cmdSendIndexOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendIndexOBRIDEX20.Location = New System.Drawing.Point(24, 241)
        Me.cmdSendIndexOBRIDEX20.Name = "cmdSendIndexOBRIDEX20"
        Me.cmdSendIndexOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendIndexOBRIDEX20.TabIndex = 31
        Me.cmdSendIndexOBRIDEX20.Text = "Send &Index Number"
        Me.cmdSendIndexOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdSendCompleteOBRIDEX20
        '
        Me.cmdSendCompleteOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendCompleteOBRIDEX20.Location = New System.Drawing.Point(24, 297)
        Me.cmdSendCompleteOBRIDEX20.Name = "cmdSendCompleteOBRIDEX20"
        Me.cmdSendCompleteOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendCompleteOBRIDEX20.TabIndex = 33
        Me.cmdSendCompleteOBRIDEX20.Text = "Send &Complete Time"
        Me.cmdSendCompleteOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdStopAllOBRIDEX20
        '
        Me.cmdStopAllOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllOBRIDEX20.Location = New System.Drawing.Point(130, 423)
        Me.cmdStopAllOBRIDEX20.Name = "cmdStopAllOBRIDEX20"
        Me.cmdStopAllOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllOBRIDEX20.TabIndex = 30
        Me.cmdStopAllOBRIDEX20.Text = "&Hard Limit"
        Me.cmdStopAllOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdStopSoftOBRIDEX20
        '
        Me.cmdStopSoftOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftOBRIDEX20.Location = New System.Drawing.Point(16, 423)
        Me.cmdStopSoftOBRIDEX20.Name = "cmdStopSoftOBRIDEX20"
        Me.cmdStopSoftOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftOBRIDEX20.TabIndex = 29
        Me.cmdStopSoftOBRIDEX20.Text = "&Soft Limit"
        Me.cmdStopSoftOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdGoOBRIDEX20
        '
        Me.cmdGoOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoOBRIDEX20.Location = New System.Drawing.Point(73, 367)
        Me.cmdGoOBRIDEX20.Name = "cmdGoOBRIDEX20"
        Me.cmdGoOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoOBRIDEX20.TabIndex = 28
        Me.cmdGoOBRIDEX20.Text = "Be&gin Motion"
        Me.cmdGoOBRIDEX20.UseVisualStyleBackColor = True
        '
        'optProfile2OBRIDEX20
        '
        Me.optProfile2OBRIDEX20.AutoSize = True
        Me.optProfile2OBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2OBRIDEX20.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2OBRIDEX20.Name = "optProfile2OBRIDEX20"
        Me.optProfile2OBRIDEX20.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2OBRIDEX20.TabIndex = 27
        Me.optProfile2OBRIDEX20.TabStop = True
        Me.optProfile2OBRIDEX20.Text = "2"
        Me.optProfile2OBRIDEX20.UseVisualStyleBackColor = True
        '
        'optProfile1OBRIDEX20
        '
        Me.optProfile1OBRIDEX20.AutoSize = True
        Me.optProfile1OBRIDEX20.Checked = True
        Me.optProfile1OBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1OBRIDEX20.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1OBRIDEX20.Name = "optProfile1OBRIDEX20"
        Me.optProfile1OBRIDEX20.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1OBRIDEX20.TabIndex = 26
        Me.optProfile1OBRIDEX20.TabStop = True
        Me.optProfile1OBRIDEX20.Text = "1"
        Me.optProfile1OBRIDEX20.UseVisualStyleBackColor = True
        '
        'txtSendMaxOBRIDEX20
        '
        Me.txtSendMaxOBRIDEX20.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxOBRIDEX20.Name = "txtSendMaxOBRIDEX20"
        Me.txtSendMaxOBRIDEX20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxOBRIDEX20.TabIndex = 15
        Me.txtSendMaxOBRIDEX20.Text = "5000"
        '
        'txtSendBaseOBRIDEX20
        '
        Me.txtSendBaseOBRIDEX20.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseOBRIDEX20.Name = "txtSendBaseOBRIDEX20"
        Me.txtSendBaseOBRIDEX20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseOBRIDEX20.TabIndex = 13
        Me.txtSendBaseOBRIDEX20.Text = "500"
        '
        'txtSendAccelOBRIDEX20
        '
        Me.txtSendAccelOBRIDEX20.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelOBRIDEX20.Name = "txtSendAccelOBRIDEX20"
        Me.txtSendAccelOBRIDEX20.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelOBRIDEX20.TabIndex = 11
        Me.txtSendAccelOBRIDEX20.Text = "10000"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(6, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Motion Profile"
        '
        'cmdSendAccelOBRIDEX20
        '
        Me.cmdSendAccelOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelOBRIDEX20.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelOBRIDEX20.Name = "cmdSendAccelOBRIDEX20"
        Me.cmdSendAccelOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelOBRIDEX20.TabIndex = 10
        Me.cmdSendAccelOBRIDEX20.Text = "Send &Accel/Decel"
        Me.cmdSendAccelOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdSendBaseOBRIDEX20
        '
        Me.cmdSendBaseOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseOBRIDEX20.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseOBRIDEX20.Name = "cmdSendBaseOBRIDEX20"
        Me.cmdSendBaseOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseOBRIDEX20.TabIndex = 12
        Me.cmdSendBaseOBRIDEX20.Text = "Send &Base Speed"
        Me.cmdSendBaseOBRIDEX20.UseVisualStyleBackColor = True
        '
        'cmdSendMaxOBRIDEX20
        '
        Me.cmdSendMaxOBRIDEX20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxOBRIDEX20.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxOBRIDEX20.Name = "cmdSendMaxOBRIDEX20"
        Me.cmdSendMaxOBRIDEX20.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxOBRIDEX20.TabIndex = 14
        Me.cmdSendMaxOBRIDEX20.Text = "Send &Max Speed"
        Me.cmdSendMaxOBRIDEX20.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cmdAxisDefine)
        Me.TabPage6.Controls.Add(Me.cmdAxisSelect)
        Me.TabPage6.Controls.Add(Me.GroupBox24)
        Me.TabPage6.Controls.Add(Me.GroupBox30)
        Me.TabPage6.Controls.Add(Me.GroupBox28)
        Me.TabPage6.Controls.Add(Me.GroupBox27)
        Me.TabPage6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(818, 497)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "17, 23 & 34 MDSI "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmdAxisDefine
        '
        Me.cmdAxisDefine.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAxisDefine.Location = New System.Drawing.Point(310, 258)
        Me.cmdAxisDefine.Name = "cmdAxisDefine"
        Me.cmdAxisDefine.Size = New System.Drawing.Size(108, 50)
        Me.cmdAxisDefine.TabIndex = 40
        Me.cmdAxisDefine.Text = "&Define Axis"
        Me.cmdAxisDefine.UseVisualStyleBackColor = True
        '
        'cmdAxisSelect
        '
        Me.cmdAxisSelect.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdAxisSelect.Location = New System.Drawing.Point(310, 188)
        Me.cmdAxisSelect.Name = "cmdAxisSelect"
        Me.cmdAxisSelect.Size = New System.Drawing.Size(108, 50)
        Me.cmdAxisSelect.TabIndex = 39
        Me.cmdAxisSelect.Text = "Select A&xis"
        Me.cmdAxisSelect.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label31)
        Me.GroupBox24.Controls.Add(Me.optRes4OBRIDEX30)
        Me.GroupBox24.Controls.Add(Me.optRes1OBRIDEX30)
        Me.GroupBox24.Controls.Add(Me.optRes8OBRIDEX30)
        Me.GroupBox24.Controls.Add(Me.optRes2OBRIDEX30)
        Me.GroupBox24.Location = New System.Drawing.Point(267, 84)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox24.TabIndex = 38
        Me.GroupBox24.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(6, 17)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 15)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "Microstep Resolution"
        '
        'optRes4OBRIDEX30
        '
        Me.optRes4OBRIDEX30.AutoSize = True
        Me.optRes4OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes4OBRIDEX30.Location = New System.Drawing.Point(106, 45)
        Me.optRes4OBRIDEX30.Name = "optRes4OBRIDEX30"
        Me.optRes4OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optRes4OBRIDEX30.TabIndex = 32
        Me.optRes4OBRIDEX30.TabStop = True
        Me.optRes4OBRIDEX30.Text = "4"
        Me.optRes4OBRIDEX30.UseVisualStyleBackColor = True
        '
        'optRes1OBRIDEX30
        '
        Me.optRes1OBRIDEX30.AutoSize = True
        Me.optRes1OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes1OBRIDEX30.Location = New System.Drawing.Point(18, 45)
        Me.optRes1OBRIDEX30.Name = "optRes1OBRIDEX30"
        Me.optRes1OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optRes1OBRIDEX30.TabIndex = 31
        Me.optRes1OBRIDEX30.TabStop = True
        Me.optRes1OBRIDEX30.Text = "1"
        Me.optRes1OBRIDEX30.UseVisualStyleBackColor = True
        '
        'optRes8OBRIDEX30
        '
        Me.optRes8OBRIDEX30.AutoSize = True
        Me.optRes8OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes8OBRIDEX30.Location = New System.Drawing.Point(150, 45)
        Me.optRes8OBRIDEX30.Name = "optRes8OBRIDEX30"
        Me.optRes8OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optRes8OBRIDEX30.TabIndex = 30
        Me.optRes8OBRIDEX30.TabStop = True
        Me.optRes8OBRIDEX30.Text = "8"
        Me.optRes8OBRIDEX30.UseVisualStyleBackColor = True
        '
        'optRes2OBRIDEX30
        '
        Me.optRes2OBRIDEX30.AutoSize = True
        Me.optRes2OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optRes2OBRIDEX30.Location = New System.Drawing.Point(62, 45)
        Me.optRes2OBRIDEX30.Name = "optRes2OBRIDEX30"
        Me.optRes2OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optRes2OBRIDEX30.TabIndex = 29
        Me.optRes2OBRIDEX30.TabStop = True
        Me.optRes2OBRIDEX30.Text = "2"
        Me.optRes2OBRIDEX30.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label34)
        Me.GroupBox30.Controls.Add(Me.optCCWSMSI30)
        Me.GroupBox30.Controls.Add(Me.optCWSMSI30)
        Me.GroupBox30.Location = New System.Drawing.Point(267, 3)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(200, 75)
        Me.GroupBox30.TabIndex = 36
        Me.GroupBox30.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label34.Location = New System.Drawing.Point(6, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(58, 15)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "Direction"
        '
        'optCCWSMSI30
        '
        Me.optCCWSMSI30.AutoSize = True
        Me.optCCWSMSI30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCCWSMSI30.Location = New System.Drawing.Point(80, 45)
        Me.optCCWSMSI30.Name = "optCCWSMSI30"
        Me.optCCWSMSI30.Size = New System.Drawing.Size(53, 19)
        Me.optCCWSMSI30.TabIndex = 28
        Me.optCCWSMSI30.TabStop = True
        Me.optCCWSMSI30.Text = "CCW"
        Me.optCCWSMSI30.UseVisualStyleBackColor = True
        '
        'optCWSMSI30
        '
        Me.optCWSMSI30.AutoSize = True
        Me.optCWSMSI30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optCWSMSI30.Location = New System.Drawing.Point(18, 45)
        Me.optCWSMSI30.Name = "optCWSMSI30"
        Me.optCWSMSI30.Size = New System.Drawing.Size(45, 19)
        Me.optCWSMSI30.TabIndex = 27
        Me.optCWSMSI30.TabStop = True
        Me.optCWSMSI30.Text = "CW"
        Me.optCWSMSI30.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.lblVerifyMicrostepOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblVerifyCompleteOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblVerifyIndexOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblErrorOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblVerifyDirectionOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblSelectedAxis)
        Me.GroupBox28.Controls.Add(Me.lblVerifyAccelOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblProfileOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblVerifyMaxOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.lblVerifyBaseOBRIDEX30)
        Me.GroupBox28.Controls.Add(Me.cmdVerifyParametersOBRIDEX30)
        Me.GroupBox28.Location = New System.Drawing.Point(473, 3)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(339, 318)
        Me.GroupBox28.TabIndex = 35
        Me.GroupBox28.TabStop = False
        '
        'lblVerifyMicrostepOBRIDEX30
        '
        Me.lblVerifyMicrostepOBRIDEX30.AutoSize = True
        Me.lblVerifyMicrostepOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMicrostepOBRIDEX30.Location = New System.Drawing.Point(6, 169)
        Me.lblVerifyMicrostepOBRIDEX30.Name = "lblVerifyMicrostepOBRIDEX30"
        Me.lblVerifyMicrostepOBRIDEX30.Size = New System.Drawing.Size(127, 15)
        Me.lblVerifyMicrostepOBRIDEX30.TabIndex = 50
        Me.lblVerifyMicrostepOBRIDEX30.Text = "Microstep Resolution"
        '
        'lblVerifyCompleteOBRIDEX30
        '
        Me.lblVerifyCompleteOBRIDEX30.AutoSize = True
        Me.lblVerifyCompleteOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyCompleteOBRIDEX30.Location = New System.Drawing.Point(26, 112)
        Me.lblVerifyCompleteOBRIDEX30.Name = "lblVerifyCompleteOBRIDEX30"
        Me.lblVerifyCompleteOBRIDEX30.Size = New System.Drawing.Size(92, 15)
        Me.lblVerifyCompleteOBRIDEX30.TabIndex = 49
        Me.lblVerifyCompleteOBRIDEX30.Text = "Complete Time"
        '
        'lblVerifyIndexOBRIDEX30
        '
        Me.lblVerifyIndexOBRIDEX30.AutoSize = True
        Me.lblVerifyIndexOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyIndexOBRIDEX30.Location = New System.Drawing.Point(26, 93)
        Me.lblVerifyIndexOBRIDEX30.Name = "lblVerifyIndexOBRIDEX30"
        Me.lblVerifyIndexOBRIDEX30.Size = New System.Drawing.Size(86, 15)
        Me.lblVerifyIndexOBRIDEX30.TabIndex = 48
        Me.lblVerifyIndexOBRIDEX30.Text = "Index Number"
        '
        'lblErrorOBRIDEX30
        '
        Me.lblErrorOBRIDEX30.AutoSize = True
        Me.lblErrorOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblErrorOBRIDEX30.Location = New System.Drawing.Point(6, 188)
        Me.lblErrorOBRIDEX30.Name = "lblErrorOBRIDEX30"
        Me.lblErrorOBRIDEX30.Size = New System.Drawing.Size(68, 15)
        Me.lblErrorOBRIDEX30.TabIndex = 47
        Me.lblErrorOBRIDEX30.Text = "Error Code"
        '
        'lblVerifyDirectionOBRIDEX30
        '
        Me.lblVerifyDirectionOBRIDEX30.AutoSize = True
        Me.lblVerifyDirectionOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyDirectionOBRIDEX30.Location = New System.Drawing.Point(6, 150)
        Me.lblVerifyDirectionOBRIDEX30.Name = "lblVerifyDirectionOBRIDEX30"
        Me.lblVerifyDirectionOBRIDEX30.Size = New System.Drawing.Size(58, 15)
        Me.lblVerifyDirectionOBRIDEX30.TabIndex = 46
        Me.lblVerifyDirectionOBRIDEX30.Text = "Direction"
        '
        'lblSelectedAxis
        '
        Me.lblSelectedAxis.AutoSize = True
        Me.lblSelectedAxis.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedAxis.Location = New System.Drawing.Point(6, 207)
        Me.lblSelectedAxis.Name = "lblSelectedAxis"
        Me.lblSelectedAxis.Size = New System.Drawing.Size(85, 15)
        Me.lblSelectedAxis.TabIndex = 45
        Me.lblSelectedAxis.Text = "Selected Axis"
        '
        'lblVerifyAccelOBRIDEX30
        '
        Me.lblVerifyAccelOBRIDEX30.AutoSize = True
        Me.lblVerifyAccelOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyAccelOBRIDEX30.Location = New System.Drawing.Point(26, 36)
        Me.lblVerifyAccelOBRIDEX30.Name = "lblVerifyAccelOBRIDEX30"
        Me.lblVerifyAccelOBRIDEX30.Size = New System.Drawing.Size(74, 15)
        Me.lblVerifyAccelOBRIDEX30.TabIndex = 44
        Me.lblVerifyAccelOBRIDEX30.Text = "Accel/Decel"
        '
        'lblProfileOBRIDEX30
        '
        Me.lblProfileOBRIDEX30.AutoSize = True
        Me.lblProfileOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblProfileOBRIDEX30.Location = New System.Drawing.Point(6, 17)
        Me.lblProfileOBRIDEX30.Name = "lblProfileOBRIDEX30"
        Me.lblProfileOBRIDEX30.Size = New System.Drawing.Size(85, 15)
        Me.lblProfileOBRIDEX30.TabIndex = 43
        Me.lblProfileOBRIDEX30.Text = "Motion Profile"
        '
        'lblVerifyMaxOBRIDEX30
        '
        Me.lblVerifyMaxOBRIDEX30.AutoSize = True
        Me.lblVerifyMaxOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyMaxOBRIDEX30.Location = New System.Drawing.Point(26, 74)
        Me.lblVerifyMaxOBRIDEX30.Name = "lblVerifyMaxOBRIDEX30"
        Me.lblVerifyMaxOBRIDEX30.Size = New System.Drawing.Size(70, 15)
        Me.lblVerifyMaxOBRIDEX30.TabIndex = 42
        Me.lblVerifyMaxOBRIDEX30.Text = "Max Speed"
        '
        'lblVerifyBaseOBRIDEX30
        '
        Me.lblVerifyBaseOBRIDEX30.AutoSize = True
        Me.lblVerifyBaseOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblVerifyBaseOBRIDEX30.Location = New System.Drawing.Point(26, 55)
        Me.lblVerifyBaseOBRIDEX30.Name = "lblVerifyBaseOBRIDEX30"
        Me.lblVerifyBaseOBRIDEX30.Size = New System.Drawing.Size(75, 15)
        Me.lblVerifyBaseOBRIDEX30.TabIndex = 41
        Me.lblVerifyBaseOBRIDEX30.Text = "Base Speed"
        '
        'cmdVerifyParametersOBRIDEX30
        '
        Me.cmdVerifyParametersOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdVerifyParametersOBRIDEX30.Location = New System.Drawing.Point(115, 257)
        Me.cmdVerifyParametersOBRIDEX30.Name = "cmdVerifyParametersOBRIDEX30"
        Me.cmdVerifyParametersOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdVerifyParametersOBRIDEX30.TabIndex = 12
        Me.cmdVerifyParametersOBRIDEX30.Text = "&Verify Parameters"
        Me.cmdVerifyParametersOBRIDEX30.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.cmdStopAllOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdStopSoftOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdGoOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.optProfile2OBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.optProfile1OBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.txtSendCompleteOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.txtSendIndexOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.txtSendMaxOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.txtSendBaseOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.txtSendAccelOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.Label6)
        Me.GroupBox27.Controls.Add(Me.cmdSendAccelOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdSendCompleteOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdSendBaseOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdSendMaxOBRIDEX30)
        Me.GroupBox27.Controls.Add(Me.cmdSendIndexOBRIDEX30)
        Me.GroupBox27.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(255, 485)
        Me.GroupBox27.TabIndex = 11
        Me.GroupBox27.TabStop = False
        '
        'cmdStopAllOBRIDEX30
        '
        Me.cmdStopAllOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopAllOBRIDEX30.Location = New System.Drawing.Point(130, 423)
        Me.cmdStopAllOBRIDEX30.Name = "cmdStopAllOBRIDEX30"
        Me.cmdStopAllOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopAllOBRIDEX30.TabIndex = 30
        Me.cmdStopAllOBRIDEX30.Text = "&Hard Limit"
        Me.cmdStopAllOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdStopSoftOBRIDEX30
        '
        Me.cmdStopSoftOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdStopSoftOBRIDEX30.Location = New System.Drawing.Point(16, 423)
        Me.cmdStopSoftOBRIDEX30.Name = "cmdStopSoftOBRIDEX30"
        Me.cmdStopSoftOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdStopSoftOBRIDEX30.TabIndex = 29
        Me.cmdStopSoftOBRIDEX30.Text = "&Soft Limit"
        Me.cmdStopSoftOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdGoOBRIDEX30
        '
        Me.cmdGoOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdGoOBRIDEX30.Location = New System.Drawing.Point(73, 367)
        Me.cmdGoOBRIDEX30.Name = "cmdGoOBRIDEX30"
        Me.cmdGoOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdGoOBRIDEX30.TabIndex = 28
        Me.cmdGoOBRIDEX30.Text = "Be&gin Motion"
        Me.cmdGoOBRIDEX30.UseVisualStyleBackColor = True
        '
        'optProfile2OBRIDEX30
        '
        Me.optProfile2OBRIDEX30.AutoSize = True
        Me.optProfile2OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile2OBRIDEX30.Location = New System.Drawing.Point(61, 35)
        Me.optProfile2OBRIDEX30.Name = "optProfile2OBRIDEX30"
        Me.optProfile2OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optProfile2OBRIDEX30.TabIndex = 27
        Me.optProfile2OBRIDEX30.TabStop = True
        Me.optProfile2OBRIDEX30.Text = "2"
        Me.optProfile2OBRIDEX30.UseVisualStyleBackColor = True
        '
        'optProfile1OBRIDEX30
        '
        Me.optProfile1OBRIDEX30.AutoSize = True
        Me.optProfile1OBRIDEX30.Checked = True
        Me.optProfile1OBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.optProfile1OBRIDEX30.Location = New System.Drawing.Point(9, 35)
        Me.optProfile1OBRIDEX30.Name = "optProfile1OBRIDEX30"
        Me.optProfile1OBRIDEX30.Size = New System.Drawing.Size(32, 19)
        Me.optProfile1OBRIDEX30.TabIndex = 26
        Me.optProfile1OBRIDEX30.TabStop = True
        Me.optProfile1OBRIDEX30.Text = "1"
        Me.optProfile1OBRIDEX30.UseVisualStyleBackColor = True
        '
        'txtSendCompleteOBRIDEX30
        '
        Me.txtSendCompleteOBRIDEX30.Location = New System.Drawing.Point(145, 311)
        Me.txtSendCompleteOBRIDEX30.Name = "txtSendCompleteOBRIDEX30"
        Me.txtSendCompleteOBRIDEX30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendCompleteOBRIDEX30.TabIndex = 19
        Me.txtSendCompleteOBRIDEX30.Text = "50"
        '
        'txtSendIndexOBRIDEX30
        '
        Me.txtSendIndexOBRIDEX30.Location = New System.Drawing.Point(145, 255)
        Me.txtSendIndexOBRIDEX30.Name = "txtSendIndexOBRIDEX30"
        Me.txtSendIndexOBRIDEX30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendIndexOBRIDEX30.TabIndex = 17
        Me.txtSendIndexOBRIDEX30.Text = "0"
        '
        'txtSendMaxOBRIDEX30
        '
        Me.txtSendMaxOBRIDEX30.Location = New System.Drawing.Point(145, 199)
        Me.txtSendMaxOBRIDEX30.Name = "txtSendMaxOBRIDEX30"
        Me.txtSendMaxOBRIDEX30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendMaxOBRIDEX30.TabIndex = 15
        Me.txtSendMaxOBRIDEX30.Text = "5000"
        '
        'txtSendBaseOBRIDEX30
        '
        Me.txtSendBaseOBRIDEX30.Location = New System.Drawing.Point(145, 140)
        Me.txtSendBaseOBRIDEX30.Name = "txtSendBaseOBRIDEX30"
        Me.txtSendBaseOBRIDEX30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendBaseOBRIDEX30.TabIndex = 13
        Me.txtSendBaseOBRIDEX30.Text = "500"
        '
        'txtSendAccelOBRIDEX30
        '
        Me.txtSendAccelOBRIDEX30.Location = New System.Drawing.Point(145, 85)
        Me.txtSendAccelOBRIDEX30.Name = "txtSendAccelOBRIDEX30"
        Me.txtSendAccelOBRIDEX30.Size = New System.Drawing.Size(80, 21)
        Me.txtSendAccelOBRIDEX30.TabIndex = 11
        Me.txtSendAccelOBRIDEX30.Text = "10000"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(6, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Motion Profile"
        '
        'cmdSendAccelOBRIDEX30
        '
        Me.cmdSendAccelOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAccelOBRIDEX30.Location = New System.Drawing.Point(24, 73)
        Me.cmdSendAccelOBRIDEX30.Name = "cmdSendAccelOBRIDEX30"
        Me.cmdSendAccelOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendAccelOBRIDEX30.TabIndex = 10
        Me.cmdSendAccelOBRIDEX30.Text = "Send &Accel/Decel"
        Me.cmdSendAccelOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdSendCompleteOBRIDEX30
        '
        Me.cmdSendCompleteOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendCompleteOBRIDEX30.Location = New System.Drawing.Point(24, 297)
        Me.cmdSendCompleteOBRIDEX30.Name = "cmdSendCompleteOBRIDEX30"
        Me.cmdSendCompleteOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendCompleteOBRIDEX30.TabIndex = 18
        Me.cmdSendCompleteOBRIDEX30.Text = "Send &Complete Time"
        Me.cmdSendCompleteOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdSendBaseOBRIDEX30
        '
        Me.cmdSendBaseOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendBaseOBRIDEX30.Location = New System.Drawing.Point(24, 129)
        Me.cmdSendBaseOBRIDEX30.Name = "cmdSendBaseOBRIDEX30"
        Me.cmdSendBaseOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendBaseOBRIDEX30.TabIndex = 12
        Me.cmdSendBaseOBRIDEX30.Text = "Send &Base Speed"
        Me.cmdSendBaseOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdSendMaxOBRIDEX30
        '
        Me.cmdSendMaxOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendMaxOBRIDEX30.Location = New System.Drawing.Point(24, 185)
        Me.cmdSendMaxOBRIDEX30.Name = "cmdSendMaxOBRIDEX30"
        Me.cmdSendMaxOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendMaxOBRIDEX30.TabIndex = 14
        Me.cmdSendMaxOBRIDEX30.Text = "Send &Max Speed"
        Me.cmdSendMaxOBRIDEX30.UseVisualStyleBackColor = True
        '
        'cmdSendIndexOBRIDEX30
        '
        Me.cmdSendIndexOBRIDEX30.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.cmdSendIndexOBRIDEX30.Location = New System.Drawing.Point(24, 241)
        Me.cmdSendIndexOBRIDEX30.Name = "cmdSendIndexOBRIDEX30"
        Me.cmdSendIndexOBRIDEX30.Size = New System.Drawing.Size(108, 50)
        Me.cmdSendIndexOBRIDEX30.TabIndex = 16
        Me.cmdSendIndexOBRIDEX30.Text = "Send &Index Number"
        Me.cmdSendIndexOBRIDEX30.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton11.Location = New System.Drawing.Point(143, 45)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton11.TabIndex = 30
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "1"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton12.Location = New System.Drawing.Point(143, 20)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton12.TabIndex = 29
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "1"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton13.Location = New System.Drawing.Point(84, 45)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton13.TabIndex = 32
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "1"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton14.Location = New System.Drawing.Point(84, 20)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton14.TabIndex = 31
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "1"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton15.Location = New System.Drawing.Point(143, 45)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton15.TabIndex = 30
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "1"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton16.Location = New System.Drawing.Point(143, 20)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton16.TabIndex = 29
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "1"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton17.Location = New System.Drawing.Point(84, 53)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton17.TabIndex = 30
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "1"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton18.Location = New System.Drawing.Point(84, 28)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton18.TabIndex = 29
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "1"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton19.Location = New System.Drawing.Point(124, 45)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton19.TabIndex = 28
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "1"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton20.Location = New System.Drawing.Point(124, 20)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton20.TabIndex = 27
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "1"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton21.Location = New System.Drawing.Point(165, 35)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton21.TabIndex = 32
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "4"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton22.Location = New System.Drawing.Point(113, 35)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton22.TabIndex = 31
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "3"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(130, 338)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 50)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "&Hard Limit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(16, 338)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 50)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = "&Soft Limit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(73, 282)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 50)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "Be&gin Motion"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton23.Location = New System.Drawing.Point(61, 35)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton23.TabIndex = 27
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "2"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.RadioButton24.Location = New System.Drawing.Point(9, 35)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(32, 19)
        Me.RadioButton24.TabIndex = 26
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "1"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(145, 199)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 15
        Me.TextBox1.Text = "5000"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(145, 140)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Text = "500"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(145, 85)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 11
        Me.TextBox6.Text = "10000"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(6, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Speed Profile"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(24, 73)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 50)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Send &Accel/Decel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(24, 129)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(108, 50)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "Send &Base Speed"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(24, 185)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(108, 50)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "Send &Max Speed"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 637)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblVersionNumber)
        Me.Controls.Add(Me.lblConnected)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdConnect)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "Contoso Motion - SMPG-OBRIDEX Software - Version 3.01"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
