Imports Xunit
Imports App = SMPG_OBRIDEX_Software

''' <summary>Connect, Disconnect and the Setup forms.</summary>
Public Class SetupTests

    ''' <summary>
    ''' Reads the Enabled state of every tab page in page order, on the UI thread. The form has six
    ''' pages.
    ''' </summary>
    Private Function PagesEnabled() As Boolean()
        Return Ui(Function() Form.TabControl1.TabPages.Cast(Of Windows.Forms.TabPage).Select(Function(p) p.Enabled).ToArray())
    End Function

    <Fact>
    Public Sub ConnectButtonAndMenuDisableTheOtherPagesAndDisconnectEnablesThemAgain()
        ConnectOn(0)
        ' Connecting on the first page leaves only that page enabled. A control on another page
        ' also drops out of the tab order.
        Assert.Equal({True, False, False, False, False, False}, PagesEnabled())
        Assert.False(Ui(Function() Form.optProfile1OBRIDEX20.TabStop))

        Ui(Sub() Form.mnuDisconnect.PerformClick())
        Assert.False(App.Communications.Connected)
        Assert.Equal("Not Connected", Ui(Function() Form.lblConnected.Text))
        ' Disconnecting enables all six pages again.
        Assert.Equal({True, True, True, True, True, True}, PagesEnabled())

        Ui(Sub() Form.mnuConnect.PerformClick())
        Assert.True(App.Communications.Connected)
        ' Reconnecting from the menu sends only the connect frame for axis 0. It again leaves only
        ' the first page enabled.
        Assert.Equal({"@0!"}, Received())
        Assert.Equal({True, False, False, False, False, False}, PagesEnabled())
    End Sub

    <Fact>
    Public Sub DisconnectPutsEveryPageBackInTheTabOrder()
        ConnectOn(0)
        Ui(Sub() Form.mnuDisconnect.PerformClick())
        ' After a disconnect, both options and buttons on later pages have TabStop set again. This
        ' includes the first and last resolution options of the last page.
        Assert.True(Ui(Function() Form.optProfile1OBRIDEX20.TabStop))
        Assert.True(Ui(Function() Form.cmdVerifyParametersOBRIDEX20.TabStop))
        Assert.True(Ui(Function() Form.optRes1OBRIDEX30.TabStop))
        Assert.True(Ui(Function() Form.optRes8OBRIDEX30.TabStop))
    End Sub

    <Fact>
    Public Sub ConnectWithNoUnitAnsweringEndsNotConnected()
        ConnectOn(0)
        ' The unit is restarted with "5" while the program still addresses axis 0. The @0! connect
        ' frame therefore gets no answer that connects.
        StopUnit()
        StartUnit("5")
        Clear()
        Ui(Sub() Form.cmdConnect.PerformClick())
        Assert.False(App.Communications.Connected)
        Assert.Equal("Not Connected", Ui(Function() Form.lblConnected.Text))
        ' A failed connect leaves the serial port closed and shows one "did not CONNECT" message.
        Assert.False(Ui(Function() Form.SerialPort1.IsOpen))
        Assert.Equal({"@0!"}, Received())
        Assert.Single(Shown(), Function(m) m.StartsWith("The unit did not CONNECT"))
    End Sub

    <Fact>
    Public Sub CommunicationSettingsOkSavesThePortAndCancelDoesNot()
        ConnectOn(0)
        ' The chosen port is saved to CommPort.txt in the program's directory.
        Dim File As String = IO.Path.Combine(ProgramDir(), "CommPort.txt")

        ' The menu waits for the settings form to close, so it is clicked without waiting here.
        Dim Dialog As IAsyncResult = Form.BeginInvoke(New Action(Sub() Form.mnuCommSettings.PerformClick()))
        ' The settings form's default instance is read on the UI thread. Its port box starts with
        ' the program's current port.
        Dim Settings As App.frmCommSettings = Ui(Function() App.My.MyProject.Forms.frmCommSettings)
        Assert.Equal(ProgramPort, Ui(Function() Settings.txtCommPort.Text))
        Ui(Sub()
               Settings.txtCommPort.Text = "/dev/ttyS9"
               Settings.cmdCancel.PerformClick()
           End Sub)
        ' EndInvoke returns once the menu handler has finished after the settings form closed.
        Form.EndInvoke(Dialog)
        ' Cancel sets Communications.Cancel and leaves the connection, the label and the port as
        ' they were, even though the box was edited.
        Assert.True(App.Communications.Cancel)
        Assert.True(App.Communications.Connected)
        Assert.Equal("Connected", Ui(Function() Form.lblConnected.Text))
        Assert.Equal(ProgramPort, App.Communications.Comport)

        Dialog = Form.BeginInvoke(New Action(Sub() Form.mnuCommSettings.PerformClick()))
        Settings = Ui(Function() App.My.MyProject.Forms.frmCommSettings)
        Assert.Equal(ProgramPort, Ui(Function() Settings.txtCommPort.Text))
        Ui(Sub()
               Settings.txtCommPort.Text = "/dev/ttyS7"
               Settings.cmdOK.PerformClick()
           End Sub)
        Form.EndInvoke(Dialog)
        ' OK with a new port disconnects, then stores the port both in Communications.Comport and
        ' in the file. Trim allows for a trailing line break in the file.
        Assert.False(App.Communications.Connected)
        Assert.Equal("Not Connected", Ui(Function() Form.lblConnected.Text))
        Assert.Equal("/dev/ttyS7", App.Communications.Comport)
        Assert.Equal("/dev/ttyS7", IO.File.ReadAllText(File).Trim())
        ' Neither Cancel nor OK shows a message.
        Assert.Empty(Shown())
    End Sub

    <Fact>
    Public Sub SelectAxisSavesAndShowsTheAxisAndRefusesAnEmptyOne()
        ConnectOn(5)
        Ui(Sub() Form.cmdAxisSelect.PerformClick())
        Dim Dialog As App.frmAxisSelect = Ui(Function() App.My.MyProject.Forms.frmAxisSelect)
        ' The dialog opens showing the current axis, 0.
        Assert.Equal("0", Ui(Function() Dialog.txtAxis.Text))
        Ui(Sub()
               ' A box holding only a space counts as empty. It is refused with a message, and the
               ' axis stays "0".
               Dialog.txtAxis.Text = " "
               Dialog.cmdOK.PerformClick()
           End Sub)
        Assert.Equal({"Please enter an Axis"}, Shown())
        Assert.Equal("0", App.Communications.Axis)

        Ui(Sub()
               Dialog.txtAxis.Text = "4"
               Dialog.cmdOK.PerformClick()
           End Sub)
        ' A valid axis reaches Communications.Axis, Axis.txt and the main form's label. The dialog
        ' is then disposed.
        Assert.Equal("4", App.Communications.Axis)
        Assert.Equal("4", IO.File.ReadAllText(IO.Path.Combine(ProgramDir(), "Axis.txt")).Trim())
        Assert.Equal("Selected Axis: 4", Ui(Function() Form.lblSelectedAxis.Text))
        Assert.True(Ui(Function() Dialog.IsDisposed))
    End Sub

    <Fact>
    Public Sub DefineAxisGivesTheUnitItsNewAxisAndSelectsIt()
        ConnectOn(5)
        Ui(Sub() Form.cmdAxisDefine.PerformClick())
        Dim Dialog As App.frmAxisDefine = Ui(Function() App.My.MyProject.Forms.frmAxisDefine)
        Ui(Sub()
               Dialog.txtNewAxis.Text = "2"
               Dialog.cmdOK.PerformClick()
           End Sub)
        Assert.Equal("2", App.Communications.Axis)
        Assert.Equal("Selected Axis: 2", Ui(Function() Form.lblSelectedAxis.Text))
        Assert.Equal("2", IO.File.ReadAllText(IO.Path.Combine(ProgramDir(), "Axis.txt")).Trim())
        Ui(Sub() Form.cmdConnect.PerformClick())
        Assert.True(App.Communications.Connected)
        ' The ~2 command goes to the old axis 0. Connecting afterwards addresses the new axis: @2!
        ' and then @2VR. The unit answered, since Connected is True.
        Assert.Equal({"@0~2", "@2!", "@2VR"}, Received())
        StopUnit()
    End Sub

    <Fact>
    Public Sub DefineAxisRefusesWhenNotConnected()
        ConnectOn(5)
        Ui(Sub() Form.mnuDisconnect.PerformClick())
        Ui(Sub() Form.cmdAxisDefine.PerformClick())
        Dim Dialog As App.frmAxisDefine = Ui(Function() App.My.MyProject.Forms.frmAxisDefine)
        Ui(Sub()
               Dialog.txtNewAxis.Text = "2"
               Dialog.cmdOK.PerformClick()
               Dialog.Close()
           End Sub)
        ' With the unit disconnected, OK leaves the axis at "0", sends nothing and shows exactly
        ' one message.
        Assert.Equal("0", App.Communications.Axis)
        Assert.Empty(Received())
        Assert.Equal(1, Shown().Length)
    End Sub

End Class
