' Tests of the configuration files and printing, through the main window's menus.
Public Class FileTests

    <Fact>
    Public Sub SavedFileNamesEachValueAndOpensBackUnchanged()
        Dim f = Harness.MainWindow()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "hmc4000_test.hgm")
        IO.File.Delete(Path)
        ' Starts a new HMC4000CAN configuration, so the file holds known values apart from the
        ' three set below.
        f.HMC4000CANMenuItem1.PerformClick()
        HMC4000.Define.IndataConfig(100) = 245
        HMC4000.Define.IndataConfig(338) = 65535
        HMC4000.Define.Config_string_define(3) = "发电机组"
        ' The reply is queued before the click, so the save dialog gets this path and OK when it
        ' opens.
        Harness.Answer(Path, DialogResult.OK)
        f.另存为ToolStripMenuItem.PerformClick()
        Dim Lines() As String = IO.File.ReadAllLines(Path)
        Assert.Equal("File version = Ver1.0.1.4", Lines(0))
        Assert.Equal("控制器型号 = HMC4000CAN", Lines(1))
        ' Two header lines plus 361 values, indices 0 to 360.
        Assert.Equal(363, Lines.Length)
        Assert.Equal(HMC4000.Define.GetName(100) & " = 245", Lines(2 + 100))
        ' All 361 names differ, so no two values in the file share a key.
        Assert.Equal(361, Lines.Skip(2).Select(Function(l) l.Split("="c)(0)).Distinct().Count())

        ' A new M-MPU configuration, then the file brings back its type, values and strings.
        f.HMC4000M_MPUMenuItem1.PerformClick()
        ' The new M-MPU configuration cleared index 100, so the 245 checked later must come from
        ' the file.
        Assert.Equal(0, CInt(HMC4000.Define.IndataConfig(100)))
        ' A lone string is typed into the open dialog's text box and then accepted.
        Harness.Answer(Path)
        f.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("HMC4000CAN", HMC4000.Define.InitValue(0))
        ' Opening a file switches the selected controller type to the file's type.
        Assert.True(f.HMC4000CANMenuItem.Checked)
        Assert.Equal(245, CInt(HMC4000.Define.IndataConfig(100)))
        Assert.Equal(65535, CInt(HMC4000.Define.IndataConfig(338)))
        Assert.Equal("发电机组", HMC4000.Define.Config_string_define(3))
        Assert.Equal(Path, f.ToolStripTextBox4.Text)
    End Sub

    <Fact>
    Public Sub WrongFileTypeIsRefused()
        Dim f = Harness.MainWindow()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "hmc4000_bad.hgm")
        ' "abc" is not a number, so the file is refused with the open-error message.
        IO.File.WriteAllText(Path, "File version = Ver1.0.1.4" & vbNewLine & "控制器型号 = HMC4000CAN" & vbNewLine & "x = abc" & vbNewLine)
        Harness.Seen.Clear()
        Harness.Answer(Path, DialogResult.OK)
        f.OpenToolStripMenuItem.PerformClick()
        ' Exactly one message box appeared.
        Assert.Equal({HMC4000.Common.Info(HMC4000.ParaSet.info_Text.打开文件时出错)}, Harness.Seen)

        ' A file of another controller type is refused, and the selected type stays.
        Dim Type As String = HMC4000.Define.InitValue(0)
        ' A known name with a valid value but another controller type gives the type-error message
        ' instead.
        IO.File.WriteAllText(Path, "File version = Ver1.0.1.4" & vbNewLine & "控制器型号 = RPU560" & vbNewLine & HMC4000.Define.GetName(0) & " = 5" & vbNewLine)
        Harness.Seen.Clear()
        Harness.Answer(Path, DialogResult.OK)
        f.OpenToolStripMenuItem.PerformClick()
        Assert.Equal({HMC4000.Common.Info(HMC4000.ParaSet.info_Text.文件类型错误)}, Harness.Seen)
        Assert.Equal(Type, HMC4000.Define.InitValue(0))
    End Sub

    <Fact>
    Public Sub PrintListsTheConfiguration()
        Dim f = Harness.MainWindow()
        f.HMC4000CANMenuItem1.PerformClick()
        HMC4000.Define.IndataConfig(1) = 235
        HMC4000.Define.IndataConfig(2) = 1
        Harness.Seen.Clear()
        ' The first dialog that printing opens gets OK and the next gets Cancel.
        Harness.Answer(DialogResult.OK, DialogResult.Cancel)
        f.打印PToolStripMenuItem.PerformClick()
        ' An empty join means printing showed no message box at all.
        Assert.Equal("", String.Join("|", Harness.Seen))
        Dim Lines() As String = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm"))
        Assert.Equal(351, Lines.Length)
        Assert.Equal(HMC4000.Define.GetName(1) & "=23.5", Lines(2))
        Assert.Equal(HMC4000.Define.GetName(2) & "=使能", Lines(3))
    End Sub
End Class
