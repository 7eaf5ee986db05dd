''' <summary>
''' Stand-in for the stepper motor controller at the far end of the serial line (a device, not
''' rebuilt). It reads frames ending in CR from the unit's end of a pseudo-terminal pair, answers
''' only frames with its own axis, holds the values and settings that are sent to it, and answers
''' each query from what it holds, followed by CR LF. It prints every frame it receives.
''' Usage: mono MotorUnit.exe PORT [AXIS] [OBRIDEX50]
''' An OBRIDEX50 unit has no microstepping: it answers neither R nor VR.
''' </summary>
Module MotorUnit

    Dim MyAxis As String = "0"
    Dim OBRIDEX50 As Boolean
    ' Per profile (1 to 4): A accel, B base, M max, N index, T complete time, L lower and U upper
    ' analog speed, keyed by letter and profile, e.g. "A1".
    ReadOnly Values As New Dictionary(Of String, String)
    ' Unit-wide: + direction (1 = CW), C reduced current, R microstep (set as 1, 2, 4 or 8, answered
    ' to VR as its code, 0 to 3), D ramp down, E analog speed.
    ReadOnly Settings As New Dictionary(Of String, String) From {{"+", "1"}, {"C", "0"}, {"R", "1"}, {"D", "0"}, {"E", "0"}}
    Dim ErrorCode As String = "0"

    Sub Main(ByVal Args() As String)
        ' One stream for each way: a single read-write stream on a terminal sends its read buffer back.
        Dim Port As New IO.FileStream(Args(0), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
        Dim Reply As New IO.FileStream(Args(0), IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        Dim Frame As New Text.StringBuilder
        Dim Answer As String
        Dim Letter As Char
        Dim Profile As Integer

        If Args.Length > 1 Then MyAxis = Args(1)
        OBRIDEX50 = Args.Length > 2 AndAlso Args(2) = "OBRIDEX50"
        For Each Letter In "ABMNTLU"
            For Profile = 1 To 4
                Values(Letter & Profile) = CStr(Profile * 100 + "ABMNTLU".IndexOf(Letter))
            Next
        Next
        Console.WriteLine("unit on axis " & MyAxis & If(OBRIDEX50, " (OBRIDEX50)", ""))

        Do
            Dim B As Integer = Port.ReadByte()
            If B < 0 Then Exit Do
            If B <> 13 Then
                Frame.Append(ChrW(B))
                Continue Do
            End If
            Console.WriteLine(Frame.ToString())
            Answer = Command(Frame.ToString())
            Frame.Clear()
            If Answer IsNot Nothing Then
                Dim Bytes() As Byte = Text.Encoding.ASCII.GetBytes(Answer & vbCrLf)
                Reply.Write(Bytes, 0, Bytes.Length)
                Reply.Flush()
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Carries out one frame. Returns the answer to a query, or Nothing where none is due.
    ''' </summary>
    Function Command(ByVal Frame As String) As String
        If Not Frame.StartsWith("@" & MyAxis) Then Return Nothing
        Dim Cmd As String = Frame.Substring(1 + MyAxis.Length)
        If Cmd = "" Then Return Nothing

        Select Case Cmd(0)
            Case "!"c
                Return ErrorCode
            Case "~"c
                MyAxis = Cmd.Substring(1)
                Return Nothing
            Case "G"c, "S"c, "H"c
                If Cmd.Length = 1 OrElse Values.ContainsKey("A" & Cmd.Substring(1)) Then Return Nothing
            Case "+"c, "-"c
                If Cmd.Length = 1 Then
                    Settings("+") = If(Cmd = "+", "1", "0")
                    Return Nothing
                End If
            Case "V"c
                Dim Key As String = Cmd.Substring(1)
                If Values.ContainsKey(Key) Then Return Values(Key)
                If Settings.ContainsKey(Key) AndAlso Not (OBRIDEX50 And Key = "R") Then Return If(Key = "R", CStr("1248".IndexOf(Settings(Key))), Settings(Key))
            Case Else
                Dim Key As String = Cmd(0)
                If Cmd.Length = 2 AndAlso Settings.ContainsKey(Key) AndAlso Key <> "+" AndAlso Not (OBRIDEX50 And Key = "R") AndAlso IsValidSetting(Key, Cmd(1)) Then
                    Settings(Key) = Cmd(1)
                    Return Nothing
                End If
                Dim Parts() As String = Cmd.Split("_"c)
                If Parts.Length = 2 AndAlso Values.ContainsKey(Parts(0)) AndAlso Parts(1) <> "" AndAlso Parts(1).All(AddressOf Char.IsDigit) Then
                    Values(Parts(0)) = CStr(CLng(Parts(1)))
                    Return Nothing
                End If
        End Select
        ' A frame for this axis that the unit cannot carry out.
        ErrorCode = "1"
        Return Nothing
    End Function

    Function IsValidSetting(ByVal Key As String, ByVal Value As Char) As Boolean
        If Key = "R" Then Return "1248".Contains(Value)
        Return Value = "0"c OrElse Value = "1"c
    End Function

End Module
