' The pages the tree opens: event log, Data Adjust, and every node's page.
Public Class PagesTests

    ' Starts the stand-in with Regs (register 20 = 258 marks it), waits until the poll reads it and opens the event log page.
    Private Function Connect(ByVal Regs As String) As HMC4000.FrmMain
        ' Harness.MainWindow gives the form the other tests use as well, so flags such as
        ' OperatePower persist from test to test and each test resets them itself.
        Dim Main As HMC4000.FrmMain = Harness.MainWindow()
        ' Register settings go in as "address=value" lines joined by vbLf. Start returns the port
        ' name, and InitValue(2) is where ComCheck looks for it.
        HMC4000.Define.InitValue(2) = ControllerStandIn.Start("6422=1" & vbLf & "20=258" & vbLf & Regs)
        Main.ComCheck()
        ' RealTimeData(4) only reaches 258 after a poll has read register 20. This waits up to 30
        ' s for the first good read.
        Assert.True(Harness.PumpUntil(Function() HMC4000.Define.RealTimeData(4) = 258, 30000))
        ' Selecting a tree node is enough to replace Main.fr. The tests then cast fr to the page
        ' type they expect.
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(1)
        Return Main
    End Function

    Private Sub Key(ByVal Main As HMC4000.FrmMain, ByVal c As Char)
        ' OnKeyPress is not public, so it is called through reflection to feed a key as if it were
        ' typed on the form.
        Main.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {New KeyPressEventArgs(c)})
    End Sub

    <Fact>
    Public Sub EventLogReadsAndClears()
        ' Slot 2 (read first): stop alarm 3 on 2024-05-12 08:30:15; slot 1: code 5 on 2024-06-07 09:05:40; slot 0: empty.
        Dim Main = Connect("24576=3" & vbLf & "24586=259" & vbLf & "24587=6149" & vbLf & "24588=3080" & vbLf & "24589=7695" & vbLf & "24590=11265" & vbLf &
                           "24582=5" & vbLf & "24583=6150" & vbLf & "24584=1801" & vbLf & "24585=1320")
        Dim Page As HMC4000.Frm_Display_Event = Main.fr
        Page.Button1.PerformClick()
        ' The test takes the ReadEventLog flag dropping back to False as the end of the read.
        Assert.True(Harness.PumpUntil(Function() Not HMC4000.Define.ComCmd.ReadEventLog, 10000))
        ' Each row's cells are joined with "|" so that a whole row compares as one string. The
        ' empty slot gives no row, which is why two rows are expected.
        Dim Rows = Page.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
        ' The value is the fifth word read, the one after the slot, bytes swapped: 24590 = 11265 for slot 2, 24586 = 259 for slot 1.
        Assert.Equal({HMC4000.Common.Info(HMC4000.info_Text.停机报警) & "|" & HMC4000.Common.AlarmLogName(1, 3) & "|300|2024-05-12|08:30:15",
                      " |" & HMC4000.Common.AlarmLogName(0, 5) & "|769|2024-06-07|09:05:40"}, Rows)

        ' The wrong password runs first, so the refusal is checked while the log still holds data.
        ' Harness.Answer supplies the reply to the password prompt.
        For Each Password In {"wrong", HMC4000.Define.InitValue(5)}
            ' OperatePower is cleared so that every click asks for the password again.
            HMC4000.Define.OperatePower = 0
            Harness.Answer(Password)
            Page.Button2.PerformClick()
            Assert.True(Harness.PumpUntil(Function() Not HMC4000.Define.ComCmd.ClrEventLog, 10000))
            Dim Cleared As Boolean = Password <> "wrong"
            ' A refusal leaves registers 24576 and 24586 and both grid rows unchanged. The right
            ' password zeroes them and empties the grid.
            Assert.Equal(If(Cleared, 0, 3), ControllerStandIn.Register(24576))
            Assert.Equal(If(Cleared, 0, 259), ControllerStandIn.Register(24586))
            Assert.Equal(If(Cleared, 0, 2), Page.DataGridView1.Rows.Count)
        Next
        HMC4000.Define.OperatePower = 0
        ControllerStandIn.Stop()
    End Sub

    <Fact>
    Public Sub DataAdjustFollowsAndWrites()
        ' Grid row index equals the register minus 6400, so register 6405 is row 5 and register
        ' 6458 is row 58.
        Dim Main = Connect("6400=1000" & vbLf & "6405=1005" & vbLf & "6458=1058")
        ' Line feed followed by Ctrl+Z (ChrW(26)) brings up the Data Adjust page. Every test that
        ' presses this pair presses it again before it ends.
        Key(Main, vbLf)
        Key(Main, ChrW(26))
        Dim Page As HMC4000.Frm_Calibrate_VoltCurrent = Main.fr
        Assert.Equal("数据校准", Page.Text)
        Dim Grid = Page.DataGridView1
        ' The cell values are Objects, so "=" compares them late-bound. And, not AndAlso,
        ' evaluates both cells on every check.
        Assert.True(Harness.PumpUntil(Function() Grid.Rows(5).Cells(1).Value = 1005 And Grid.Rows(58).Cells(1).Value = 1058, 10000))
        Assert.Equal(6458, CInt(Grid.Rows(58).Cells(0).Value))

        For Each Password In {"wrong", HMC4000.Define.InitValue(5)}
            Grid.CurrentCell = Grid.Rows(5).Cells(1)
            Grid.BeginEdit(True)
            Grid.EditingControl.Text = "4321"
            Grid.EndEdit()
            ' The refresh keeps a changed word until it is written.
            Harness.PumpUntil(Function() False, 700)
            Assert.Equal(4321, CInt(Grid.Rows(5).Cells(1).Value))
            HMC4000.Define.OperatePower = 0
            Harness.Answer(Password)
            Page.Button1.PerformClick()
            ' WriteJZData returning to 0 marks the end of the write pass, whether the write was
            ' made or refused.
            Assert.True(Harness.PumpUntil(Function() HMC4000.Define.ComCmd.WriteJZData = 0, 10000))
            Assert.Equal(If(Password = "wrong", 1005, 4321), ControllerStandIn.Register(6405))
            ' Register 6400 staying at 1000 shows that only the edited word is sent.
            Assert.Equal(1000, ControllerStandIn.Register(6400))
            ' Written or refused, the page follows the controller again.
            Assert.True(Harness.PumpUntil(Function() Grid.Rows(5).Cells(1).Value = ControllerStandIn.Register(6405), 10000))
        Next
        HMC4000.Define.OperatePower = 0
        Key(Main, vbLf)
        Key(Main, ChrW(26))
        ControllerStandIn.Stop()
    End Sub

    <Fact>
    Public Sub EveryNodeOpensItsPage()
        Dim Main = Harness.MainWindow()
        Main.HMC4000CANMenuItem.PerformClick()
        Key(Main, vbLf)
        Key(Main, ChrW(26))
        Dim Nodes As New List(Of TreeNode), Pages As New HashSet(Of Type)
        ' Walk is declared before it is assigned so that the lambda can call itself. It visits
        ' parents before their children.
        Dim Walk As Action(Of TreeNodeCollection) = Sub(c)
                                                        For Each n As TreeNode In c
                                                            Nodes.Add(n)
                                                            Walk(n.Nodes)
                                                        Next
                                                    End Sub
        Walk(Main.TreeView1.Nodes)
        For Each n In Nodes
            Main.TreeView1.SelectedNode = n
            Assert.Equal(n.Text, Main.fr.Text)
            Assert.Equal(n.Text, Main.Label1.Text)
            Assert.True(Main.fr.Visible)
            Pages.Add(Main.fr.GetType())
        Next
        ' Many nodes share a page class. The HashSet counts distinct types, not nodes.
        Assert.Equal(14, Pages.Count)
        Key(Main, vbLf)
        Key(Main, ChrW(26))
    End Sub
End Class
