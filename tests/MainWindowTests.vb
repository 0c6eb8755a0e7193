' Tests of the main window: its start, menus, bars and the password dialog.
Public Class MainWindowTests

    Private Shared Function Names(ByVal Nodes As TreeNodeCollection) As String()
        ' The texts of one level of nodes, in tree order.
        Return Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsTree()
        Dim f = Harness.MainWindow()
        Assert.True(f.IsMdiContainer)
        ' The deleted settings file means the program starts in Chinese.
        Assert.Equal({"模块配置", "模块监控", "模块校准"}, Names(f.TreeView1.Nodes))
        Assert.Equal("文件(&F)", f.FileMenu.Text)
    End Sub

    <Fact>
    Public Sub TypeRebuildsTree()
        Dim f = Harness.MainWindow()
        ' The M-CAN type drops 发电设置 from the first node but keeps three root nodes.
        f.HMC4000M_CANMenuItem.PerformClick()
        Assert.Equal("HMC4000M-CAN", HMC4000.Define.InitValue(0))
        Assert.Equal({False, False, True, False}, {f.HMC4000CANMenuItem.Checked, f.HMC4000MPUMenuItem.Checked, f.HMC4000M_CANMenuItem.Checked, f.HMC4000M_MPUMenuItem.Checked})
        Assert.DoesNotContain("发电设置", Names(f.TreeView1.Nodes(0).Nodes))
        Assert.Equal(3, f.TreeView1.Nodes.Count)
        f.HMC4000CANMenuItem.PerformClick()
        ' Switching back rebuilds the node, and only the chosen type stays checked.
        Assert.Contains("发电设置", Names(f.TreeView1.Nodes(0).Nodes))
        Assert.True(f.HMC4000CANMenuItem.Checked And Not f.HMC4000M_CANMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub NewStartsDefaultConfiguration()
        Dim f = Harness.MainWindow()
        ' Changes a value and the file box so the test can see the New command reset both.
        HMC4000.Define.IndataConfig(228) = 7
        f.ToolStripTextBox4.Text = "old.hgm"
        f.HMC4000MPUMenuItem2.PerformClick()
        ' The whole of IndataConfig must equal InitConfig, element by element.
        Assert.Equal(HMC4000.Define.InitConfig, HMC4000.Define.IndataConfig)
        Assert.Equal("", f.ToolStripTextBox4.Text)
        Assert.Equal("HMC4000MPU", HMC4000.Define.InitValue(0))
        Assert.True(f.HMC4000MPUMenuItem.Checked)
        ' Switches back to HMC4000CAN, the type the other tests expect.
        f.HMC4000CANMenuItem1.PerformClick()
        Assert.Equal("HMC4000CAN", HMC4000.Define.InitValue(0))
    End Sub

    <Fact>
    Public Sub BarsFoldAndUnfold()
        Dim f = Harness.MainWindow()
        ' The width before folding must be over 100, so the 22-pixel fold is told apart from it.
        Dim Width As Integer = f.Panel1.Width
        Assert.True(Width > 100)
        f.Button2.PerformClick()
        Assert.Equal(22, f.Panel1.Width)
        Assert.False(f.Panel3.Visible)
        Assert.Equal(">", f.Button2.Text)
        ' Opened again from the strip, a click in the page folds it back.
        f.Button3.PerformClick()
        Assert.True(f.Panel3.Visible)
        ' OnClick is protected, so it is called through reflection to act as a click on the open
        ' page.
        f.fr.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.fr, {EventArgs.Empty})
        Assert.False(f.Panel3.Visible)
        ' Button3 then Button2 unfolds the bar back to the width it had at first.
        f.Button3.PerformClick()
        f.Button2.PerformClick()
        Assert.Equal(Width, f.Panel1.Width)
        Assert.True(f.Panel3.Visible)
        Assert.Equal("<", f.Button2.Text)
    End Sub

    <Fact>
    Public Sub PasswordsGiveTheirLevels()
        Dim f = Harness.MainWindow()
        Dim Levels As New List(Of Integer)
        ' Each password is typed into the dialog. "wrong" drops to 0, and InitValue(6) typed again
        ' shows that level 4 can be regained.
        For Each Password In {HMC4000.Define.InitValue(4), HMC4000.Define.InitValue(5), HMC4000.Define.InitValue(6), "wrong", HMC4000.Define.InitValue(6)}
            Harness.Answer(Password)
            f.操作权限ToolStripMenuItem.PerformClick()
            Levels.Add(HMC4000.Define.OperatePower)
        Next
        ' Cancelling keeps the current level, so the list ends with 4 twice.
        Harness.Answer(DialogResult.Cancel)
        f.操作权限ToolStripMenuItem.PerformClick()
        Levels.Add(HMC4000.Define.OperatePower)
        Assert.Equal({2, 3, 4, 0, 4, 4}, Levels)
        ' Opened again, the box no longer holds the last password.
        Assert.Equal("", Global.HMC4000.My.MyProject.Forms.InPW.TextBox1.Text)
        ' Resets the level so that other tests start without rights.
        HMC4000.Define.OperatePower = 0
    End Sub

    <Fact>
    Public Sub HelpFilesStandBesideTheProgram()
        For Each Name In {"Help_CN.chm", "Help_US.chm"}
            Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Name)), Name)
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsVersion()
        Dim f = Harness.MainWindow()
        Harness.Seen.Clear()
        f.AboutToolStripMenuItem.PerformClick()
        ' Single() also requires that About showed exactly one message box.
        Assert.Contains(HMC4000.Define.ContorlSoftVerStr, Harness.Seen.Single())
    End Sub

    <Fact>
    Public Sub CancelStopsTheWrite()
        Dim f = Harness.MainWindow()
        ' PerformClick does nothing on a hidden button, so it is shown for the click and hidden
        ' again afterwards.
        f.Button1.Visible = True
        f.Button1.PerformClick()
        ' The click sets CancelFlag to 0. The test then puts back 1.
        Assert.Equal(0, HMC4000.Define.CancelFlag)
        HMC4000.Define.CancelFlag = 1
        f.Button1.Visible = False
    End Sub

    <Fact>
    Public Sub LanguageSwitchTurnsTexts()
        Dim f = Harness.MainWindow()
        f.英文ToolStripMenuItem.PerformClick()
        ' One click changes both the menu texts and the tree's node texts.
        Assert.Equal({"&File", "Edit Config"}, {f.FileMenu.Text, f.TreeView1.Nodes(0).Text})
        f.中文ToolStripMenuItem.PerformClick()
        Assert.Equal({"文件(&F)", "模块配置"}, {f.FileMenu.Text, f.TreeView1.Nodes(0).Text})
    End Sub

End Class
