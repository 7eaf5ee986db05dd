Imports Xunit
Imports App = SMPG_OBRIDEX_Software

''' <summary>
''' Each test writes the axis and port files and starts the program itself, so the connect made at
''' startup is what is checked. Each stops the program at the end.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWithNoUnitEndsNotConnected()
        StopUnit()
        ' The port name gets a suffix so that no unit answers there. The axis from the file is
        ' still shown, and the port is kept as written.
        WriteSettings("7", ProgramPort & "-none")
        Clear()
        StartProgram()
        Assert.False(App.Communications.Connected)
        Assert.Equal("Selected Axis: 7", Ui(Function() Form.lblSelectedAxis.Text))
        Assert.Equal("Not Connected", Ui(Function() Form.lblConnected.Text))
        Assert.Equal(ProgramPort & "-none", App.Communications.Comport)
        Assert.Contains(Shown(), Function(m) m.StartsWith("The unit did not CONNECT"))
        StopProgram()
    End Sub

    <Fact>
    Public Sub StartConnectsToTheUnitNamedInTheFiles()
        StartUnit("3")
        WriteSettings("3", ProgramPort)
        Clear()
        StartProgram()
        Assert.True(App.Communications.Connected)
        Assert.Equal("Connected", Ui(Function() Form.lblConnected.Text))
        Assert.Equal("Selected Axis: 3", Ui(Function() Form.lblSelectedAxis.Text))
        ' Startup sends only the connect frame, addressed to the axis read from the file.
        Assert.Equal({"@3!"}, Received())
        Assert.Empty(Shown())
        StopProgram()
    End Sub

End Class
