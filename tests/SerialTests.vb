' Serial link (OpenCom, ReadWriteData, ReadModConfig) against the controller stand-in.
Public Class SerialTests
    ' First and last index of each configuration block, with its register.
    Private ReadOnly Map(,) As Integer = {{0, 4096}, {13, 4109}, {14, 4352}, {62, 4400}, {63, 4864}, {202, 5003}, {203, 5888}, {244, 5929}, {245, 6144}, {274, 6173}, {275, 4608}, {285, 4618}, {286, 8448}, {338, 8500}, {339, 32768}, {448, 32877}, {449, 36864}, {558, 36973}}

    <Fact>
    Public Sub ConnectsReadsModelAndConfigAndFindsTheControllerAgain()
        ' The steps are run one by one, as TmrMain_Tick runs them.
        Alone(Sub(Main)
                  Dim Regs As String = "6422=3" & vbLf & "16=321" & vbLf & "46=35" & vbLf
                  For i As Integer = 0 To 17
                      Regs &= Map(i, 1) & "=" & (Map(i, 0) + 1000) & vbLf
                  Next
                  Dim Port As String = ControllerStandIn.Start(Regs)
                  HMC4000.Define.InitValue(2) = Port
                  Main.ComCheck()
                  Assert.Equal(Port, Main.ToolStripSplitButton1.Text)
                  HMC4000.Define.WorkNum = 0
                  Steps(3)
                  Assert.Equal(321, CInt(HMC4000.Define.RealTimeData(0)))
                  Assert.False(HMC4000.Define.Com_Err Or HMC4000.Define.ComData_Err)
                  Assert.Equal("HMC4000M-CAN", HMC4000.Define.InitValue(0))
                  Assert.True(Main.HMC4000M_CANMenuItem.Checked)
                  Assert.Equal(9600, HMC4000.Define.COM.BaudRate)
                  Assert.Equal(30, Main.ToolStripProgressBar1.Value)
                  For i As Integer = 0 To 17
                      Assert.Equal(Map(i, 0) + 1000, CInt(HMC4000.Define.ModConfig(Map(i, 0))))
                  Next

                  ' The port removed: the poll fails, then reopening it fails.
                  ControllerStandIn.Stop()
                  Steps(1)
                  Assert.True(HMC4000.Define.ComData_Err)
                  Steps(1)
                  Assert.True(HMC4000.Define.Com_Err)

                  ' Restarted with other values: the port list's refresh finds it again.
                  HMC4000.Define.InitValue(2) = ControllerStandIn.Start("6422=0" & vbLf & "16=654" & vbLf & "4096=77")
                  Main.ComCheck()
                  Steps(3)
                  Assert.Equal(654, CInt(HMC4000.Define.RealTimeData(0)))
                  Assert.Equal("HMC4000MPU", HMC4000.Define.InitValue(0))
                  Assert.Equal(77, CInt(HMC4000.Define.ModConfig(0)))
              End Sub)
    End Sub

    <Fact>
    Public Sub WritesLand()
        Alone(Sub(Main)
                  HMC4000.Define.InitValue(2) = ControllerStandIn.Start("6422=1")
                  Assert.True(HMC4000.Communication.OpenCom())
                  ' As WriteConfig writes a register and step 4 a coil.
                  Assert.True(HMC4000.Communication.ReadWriteData(0, 6, 8462, 1234, 0))
                  Assert.Equal(1234, ControllerStandIn.Register(8462))
                  Assert.True(HMC4000.Communication.ReadWriteData(HMC4000.Define.ModAddr, 5, 3, 65280, 0))
                  Assert.True(ControllerStandIn.Coil(3))
              End Sub)
    End Sub

    <Fact>
    Public Sub RefusesBadRepliesAndMissingPorts()
        Alone(Sub(Main)
                  HMC4000.Define.InitValue(2) = ControllerStandIn.Start("16=5" & vbLf & "127=9")
                  Assert.True(HMC4000.Communication.OpenCom())
                  ' InData grows to the longest read and is never made smaller.
                  HMC4000.Define.InData = Nothing
                  Assert.True(HMC4000.Communication.ReadWriteData(1, 3, 16, 112, 0))
                  Assert.True(HMC4000.Communication.ReadWriteData(1, 3, 24578, 4, 0))
                  Assert.Equal(112, HMC4000.Define.InData.Length)
                  Assert.Equal(9, CInt(HMC4000.Define.InData(111)))
                  Assert.False(HMC4000.Define.ComData_Err)

                  ' Exception reply.
                  Assert.False(HMC4000.Communication.ReadWriteData(1, 4, 0, 1, 0))
                  Assert.True(HMC4000.Define.ComData_Err)

                  ' No reply: the window keeps running while it waits, and not for long.
                  Dim Ticks As Integer, Took As Stopwatch = Stopwatch.StartNew()
                  Using T As New Timer With {.Interval = 20}
                      AddHandler T.Tick, Sub() Ticks += 1
                      T.Start()
                      Assert.False(HMC4000.Communication.ReadWriteData(5, 3, 0, 1, 0))
                  End Using
                  Assert.InRange(Took.ElapsedMilliseconds, 200, 1000)
                  Assert.True(Ticks > 0)

                  ' Stand-in gone: no reply, and the vanished port and "USB" do not open.
                  ControllerStandIn.Stop()
                  HMC4000.Define.ComData_Err = False
                  Assert.False(HMC4000.Communication.ReadWriteData(1, 3, 16, 1, 0))
                  Assert.True(HMC4000.Define.ComData_Err)
                  Assert.False(HMC4000.Communication.OpenCom())
                  Assert.True(HMC4000.Define.Com_Err)
                  HMC4000.Define.Com_Err = False
                  HMC4000.Define.InitValue(2) = "USB"
                  Assert.False(HMC4000.Communication.OpenCom())
                  Assert.True(HMC4000.Define.Com_Err)

                  ' A reply whose CRC is one bit off is refused; the same reply with its CRC right is taken.
                  Dim Pair As Process = Process.Start("socat", "pty,raw,echo=0,link=/tmp/serialtest-a pty,raw,echo=0,link=/tmp/serialtest-b")
                  Try
                      Harness.PumpUntil(Function() IO.File.Exists("/tmp/serialtest-b"))
                      HMC4000.Define.InitValue(2) = "/tmp/serialtest-a"
                      Assert.True(HMC4000.Communication.OpenCom())
                      Using Peer As New IO.FileStream("/tmp/serialtest-b", IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
                          For Each CrcH As Byte In {&H85, &H84}
                              Dim Reply As New Threading.Thread(Sub()
                                                                    Peer.Read(New Byte(7) {}, 0, 8)
                                                                    Peer.Write({1, 3, 2, 0, 1, &H79, CrcH}, 0, 7)
                                                                    Peer.Flush()
                                                                End Sub) With {.IsBackground = True}
                              Reply.Start()
                              Assert.Equal(CrcH = &H84, HMC4000.Communication.ReadWriteData(1, 3, 6422, 1, 0))
                              Reply.Join()
                          Next
                      End Using
                  Finally
                      HMC4000.Define.COM.Close()
                      Pair.Kill()
                      Pair.WaitForExit()
                      IO.File.Delete("/tmp/serialtest-a")
                      IO.File.Delete("/tmp/serialtest-b")
                  End Try
              End Sub)
    End Sub

    ' Runs Body with the program's timer stopped, so that only the test talks on the port. Under Mono,
    ' DoEvents hardly returns while TmrMain polls every 5 ms, so no pumping is done while connected.
    Private Sub Alone(ByVal Body As Action(Of HMC4000.FrmMain))
        Dim Main As HMC4000.FrmMain = Harness.MainWindow()
        Main.TmrMain.Stop()
        Try
            Body(Main)
        Finally
            ControllerStandIn.Stop()
            Main.TmrMain.Start()
        End Try
    End Sub

    Private Sub Steps(ByVal n As Integer)
        For i As Integer = 1 To n
            HMC4000.HMC4000MainF.HMC4000_Main()
        Next
    End Sub
End Class
