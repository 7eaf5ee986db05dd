Imports System.Threading
Imports System.Windows.Forms
Imports Xunit
Imports App = SMPG_OBRIDEX_Software

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as it starts itself (My.Application.Run on a UI thread of its own, whose
''' default frmMain is the main form) against the stand-in unit in stubs/, linked by a socat
''' pseudo-terminal pair. Every message box the program shows is recorded and closed at once.
''' </summary>
Public Module Harness

    Public ReadOnly PairDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smpg-tests-" & Process.GetCurrentProcess().Id)
    Public ReadOnly ProgramPort As String = IO.Path.Combine(PairDir, "program")
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Frames As New List(Of String)
    Public Form As App.frmMain

    Private UiThread As Thread
    Private ReadOnly Ready As New ManualResetEventSlim
    Private Socat, Unit As Process
    Private UnitArgs As String = Nothing

    Sub New()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() StopUnit()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() StopUnit()
    End Sub

    ''' <summary>The program's folder, where it reads Axis.txt and CommPort.txt.</summary>
    Public Function ProgramDir() As String
        Return App.My.MyProject.Application.Info.DirectoryPath
    End Function

    ''' <summary>Starts the program; Load reads the two files and connects.</summary>
    Public Sub StartProgram()
        StopProgram()
        Ready.Reset()
        UiThread = New Thread(AddressOf UiMain)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Assert.True(Ready.Wait(60000), "the main window did not open")
    End Sub

    Private Sub UiMain()
        Dim Closer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Closer.Tick, AddressOf CloseMessageBoxes
        Closer.Start()
        Form = App.My.MyProject.Forms.frmMain
        AddHandler Form.Shown, Sub() Ready.Set()
        App.My.MyProject.Application.Run(New String() {})
    End Sub

    Public Sub StopProgram()
        If UiThread Is Nothing OrElse Not UiThread.IsAlive Then Return
        If Not Form.IsDisposed Then Ui(Sub() Form.Close())
        UiThread.Join(10000)
    End Sub

    ''' <summary>Runs an action on the program's UI thread and waits for it.</summary>
    Public Sub Ui(ByVal Action As Action)
        If Form.InvokeRequired Then Form.Invoke(Action) Else Action()
    End Sub

    Public Function Ui(Of T)(ByVal Getter As Func(Of T)) As T
        Return CType(Form.Invoke(Getter), T)
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Box.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim Text As Reflection.FieldInfo = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            SyncLock Messages
                Messages.Add(CStr(Text.GetValue(Box)))
            End SyncLock
            Box.Close()
        Next
    End Sub

    ''' <summary>
    ''' Makes sure a stand-in unit with these arguments runs at the other end of ProgramPort.
    ''' </summary>
    Public Sub StartUnit(Optional ByVal Axis As String = "0", Optional ByVal Kind As String = "")
        Dim Args As String = Axis & " " & Kind
        If Args = UnitArgs AndAlso Not Unit.HasExited Then Return
        StopUnit()
        IO.Directory.CreateDirectory(PairDir)
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,rawer,link=" & ProgramPort & " pty,rawer,link=" & PairDir & "/unit") With {.UseShellExecute = False})
        Dim Deadline As Date = Now.AddSeconds(10)
        Do Until IO.File.Exists(PairDir & "/unit") OrElse Now > Deadline
            Thread.Sleep(20)
        Loop
        Dim Started As New ManualResetEventSlim
        Unit = New Process With {.StartInfo = New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MotorUnit.exe") & """ " & PairDir & "/unit " & Args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
        AddHandler Unit.OutputDataReceived, Sub(s, e)
                                                If e.Data Is Nothing Then Return
                                                If e.Data.StartsWith("unit on axis") Then Started.Set() : Return
                                                SyncLock Frames
                                                    Frames.Add(e.Data)
                                                End SyncLock
                                            End Sub
        Unit.Start()
        Unit.BeginOutputReadLine()
        If Not Started.Wait(10000) Then Assert.True(False, "the stand-in unit did not start: " & Unit.StandardError.ReadToEnd())
        UnitArgs = Args
    End Sub

    Public Sub StopUnit()
        For Each P As Process In {Unit, Socat}
            If P IsNot Nothing AndAlso Not P.HasExited Then P.Kill() : P.WaitForExit()
        Next
        UnitArgs = Nothing
    End Sub

    ''' <summary>
    ''' The usual start of a test: the program runs, a plain unit on axis 0 answers, and the program
    ''' is connected to it on the given page. Frames and messages are cleared.
    ''' </summary>
    Public Sub ConnectOn(ByVal Page As Integer, Optional ByVal Kind As String = "")
        StartUnit("0", Kind)
        If UiThread Is Nothing OrElse Not UiThread.IsAlive OrElse Form.IsDisposed Then
            WriteSettings("0", ProgramPort)
            StartProgram()
        End If
        Ui(Sub()
               App.Communications.Axis = "0"
               App.Communications.Comport = ProgramPort
               App.Communications.Profile = "1"
               Form.TabControl1.SelectedIndex = Page
               Form.cmdConnect.PerformClick()
           End Sub)
        Assert.True(App.Communications.Connected, "not connected: " & String.Join(" | ", Messages))
        Clear()
    End Sub

    Public Sub WriteSettings(ByVal Axis As String, ByVal Port As String)
        IO.File.WriteAllText(IO.Path.Combine(ProgramDir(), "Axis.txt"), Axis & vbCrLf)
        IO.File.WriteAllText(IO.Path.Combine(ProgramDir(), "CommPort.txt"), Port & vbCrLf)
    End Sub

    Public Sub Clear()
        Thread.Sleep(100)
        SyncLock Frames
            Frames.Clear()
        End SyncLock
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    ''' <summary>The frames the unit has received since the last Clear, after a short wait.</summary>
    Public Function Received() As String()
        Thread.Sleep(100)
        SyncLock Frames
            Return Frames.ToArray()
        End SyncLock
    End Function

    Public Function Shown() As String()
        SyncLock Messages
            Return Messages.ToArray()
        End SyncLock
    End Function

    ''' <summary>Raises a control's event as the user's key or focus change would.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal Handler As String, ByVal e As EventArgs)
        Ui(Sub() GetType(Control).GetMethod(Handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e}))
    End Sub

    ''' <summary>Runs each step on the UI thread; returns the first frame that the unit received from each.</summary>
    Public Function FirstFrames(ParamArray ByVal Steps() As Action) As String()
        Dim Firsts As New List(Of String)
        For Each Stepped As Action In Steps
            Clear()
            Ui(Stepped)
            Firsts.Add(Received().FirstOrDefault())
        Next
        Return Firsts.ToArray()
    End Function

    Public Function Texts(ParamArray ByVal Controls() As Control) As String()
        Return Ui(Function() Controls.Select(Function(c) c.Text).ToArray())
    End Function

    ''' <summary>Types into a box: the KeyUp digit filter runs; returns what the box then holds.</summary>
    Public Function Typed(ByVal Box As TextBox, ByVal Text As String) As String
        Ui(Sub() Box.Text = Text)
        Raise(Box, "OnKeyUp", New KeyEventArgs(Keys.D0))
        Return Ui(Function() Box.Text)
    End Function

    ''' <summary>Sets a box's text and leaves the box.</summary>
    Public Sub Leave(ByVal Box As TextBox, ByVal Text As String)
        Box.Text = Text
        Raise(Box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Sets a box's text and clicks its button.</summary>
    Public Sub Send(ByVal Box As TextBox, ByVal Text As String, ByVal Button As Button)
        Box.Text = Text
        Button.PerformClick()
    End Sub

    ''' <summary>Sets the unit's values through the program's own port, as the program does, then clears.</summary>
    Public Sub SendToUnit(ParamArray ByVal Commands() As String)
        Ui(Sub()
               For Each Command As String In Commands
                   Form.SerialPort1.Write("@" & App.Communications.Axis & Command & vbCr)
               Next
               App.Communications.Pause(0.2)
           End Sub)
        Clear()
    End Sub

End Module
