' Starts and reads the controller stand-in (stubs/controller.sh) for the tests.
Public Module ControllerStandIn
    ''' <summary>
    ''' The number of the running controller's port. 0 means none is running, and Stop relies on
    ''' that.
    ''' </summary>
    Private N As Integer

    ' Starts the stand-in loaded with "register=value" lines on the first free /dev/ttyUSB<N> (from 7) and returns that port.
    Public Function Start(ByVal registers As String) As String
        ' Any controller from an earlier call is shut down first, so only one runs at a time.
        [Stop]()
        N = 7
        ' Uses the first number from 7 upward that has no device file yet.
        Do While IO.File.Exists("/dev/ttyUSB" & N)
            N += 1
        Loop
        Dim RegFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(RegFile, registers)
        Script("start " & RegFile & " " & N)
        Return "/dev/ttyUSB" & N
    End Function

    Public Sub [Stop]()
        If N > 0 Then Script("stop " & N)
        N = 0
    End Sub

    Public Function Register(ByVal n As Integer) As Integer
        ' A register missing from the state file counts as 0, because SaveState lists only
        ' non-zero registers.
        Return CInt(If(State(n.ToString()), "0"))
    End Function

    Public Function Coil(ByVal n As Integer) As Boolean
        Return State("C" & n) = "1"
    End Function

    Private Function State(ByVal Key As String) As String
        ' The file is read again on each call, so results follow the controller's latest rewrite.
        For Each Line As String In IO.File.ReadAllLines("/tmp/controller" & N & "/state")
            If Line.StartsWith(Key & "=") Then Return Line.Substring(Key.Length + 1)
        Next
        Return Nothing
    End Function

    Private Sub Script(ByVal Args As String)
        Dim Dir As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binaries' folder until it finds the folder that holds
        ' stubs/controller.sh.
        Do Until IO.File.Exists(IO.Path.Combine(Dir.FullName, "stubs/controller.sh"))
            Dir = Dir.Parent
        Loop
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(Dir.FullName, "stubs/controller.sh") & " " & Args) With {.UseShellExecute = False})
        ' Waiting for the script means a start or stop has finished before the caller goes on.
        p.WaitForExit()
    End Sub
End Module
