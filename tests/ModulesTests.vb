' Tests of the module code: strings packed into the configuration, texts in both languages, settings file, print tables, log names.
Public Class ModulesTests
    Implements IDisposable
    ' Define's arrays as the running program has them, put back after each test.
    Private ReadOnly Kept As Dictionary(Of Reflection.FieldInfo, Object)

    Public Sub New()
        Harness.MainWindow()
        ' Clones every non-null public array field of Define at the start of each test. Tests may
        ' then change these arrays or replace them, as with ReDim or Nothing.
        Kept = GetType(HMC4000.Define).GetFields().Where(Function(f) f.FieldType.IsArray AndAlso f.GetValue(Nothing) IsNot Nothing).ToDictionary(Function(f) f, Function(f) CType(f.GetValue(Nothing), Array).Clone())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Field In Kept
            ' Puts each clone back into its field in place of whatever array the test left there.
            Field.Key.SetValue(Nothing, Field.Value)
        Next
    End Sub

    Private Shared Sub Prepare(ByVal Lang As String)
        ' The texts below come out in Chinese with "0" and in English with "1". ReadWords runs
        ' after the language is set.
        HMC4000.Define.InitValue(1) = Lang
        HMC4000.Common.ReadWords()
    End Sub

    <Fact>
    Public Sub StringsSurvivePackingAndUnpacking()
        Prepare("0")
        ' A fresh ModConfig of 559 zero words, so the module's copy holds no strings.
        ReDim HMC4000.Define.ModConfig(558)
        For i = 0 To 10
            ' All 11 strings in both arrays are emptied, so only the three set below are packed.
            HMC4000.Define.Config_string_define(i) = "" : HMC4000.Define.Config_string_define_US(i) = ""
        Next
        ' This string has 15 characters; unpacking shows that only the first 10 survive.
        HMC4000.Define.Config_string_define(0) = "发电机组控制器中文名称超过十字"
        HMC4000.Define.Config_string_define(1) = "A发电机组控制器中文名"
        HMC4000.Define.Config_string_define_US(10) = "Generator set 1"
        HMC4000.HMC4000MainF.String_To_IndataConfig()
        ' GB2312, high byte first, unused bytes 0; the cut never leaves half a character.
        Assert.Equal(&HB7A2, CInt(HMC4000.Define.IndataConfig(339)))
        Assert.Equal(&H41B7, CInt(HMC4000.Define.IndataConfig(349)))
        Assert.Equal(&HC400, CInt(HMC4000.Define.IndataConfig(358)))
        Assert.Equal(&H7220, CInt(HMC4000.Define.IndataConfig(553)))
        HMC4000.Define.Config_string_define_CN(0) = ""
        ' Flag 2 unpacks the words just packed into IndataConfig.
        HMC4000.HMC4000MainF.Config_To_String(2)
        Assert.Equal("发电机组控制器中文名", HMC4000.Define.Config_string_define(0))
        ' In GB2312, "A" plus nine Chinese characters fills 19 bytes. A tenth character would need
        ' 21, so it is dropped.
        Assert.Equal("A发电机组控制器中文", HMC4000.Define.Config_string_define_CN(1))
        Assert.Equal("Generator set 1", HMC4000.Define.Config_string_define_US(10))
        ' Flag 1 reads the module's copy, which here is still empty.
        HMC4000.HMC4000MainF.Config_To_String(1)
        Assert.Equal("", HMC4000.Define.Config_string_define_dis(0))
    End Sub

    <Fact>
    Public Sub TextsFollowTheLanguage()
        Prepare("0")
        Assert.Equal("未连接", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.未连接))
        Assert.Equal("确认将配置写入模块，非专业人员请勿操作", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作))
        Assert.Equal("故障 5", HMC4000.Common.AlarmLogName(1, 5))
        ' Names come from Fun_Name_init in the current language, so they switch along with the
        ' other texts.
        Assert.Equal("寄存器8462", HMC4000.Define.GetName(300))
        Prepare("1")
        Assert.Equal("Not connected", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.未连接))
        Assert.Equal("Error", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.错误))
        Assert.Equal("Fault 5", HMC4000.Common.AlarmLogName(1, 5))
        ' Type 0 with code 0 gives an empty name.
        Assert.Equal("", HMC4000.Common.AlarmLogName(0, 0))
        Assert.Equal("Register 4608", HMC4000.Define.GetName(275))
        Assert.Equal("English String 11", HMC4000.Define.GetName(360))
    End Sub

    <Fact>
    Public Sub SettingsKeptAcrossRestart()
        Dim File As String = Application.StartupPath + "\HMC4000.ini"
        IO.File.Delete(File)
        Try
            HMC4000.Common.ReadInitValue()
            ' The seven values the program uses when no settings file exists.
            Assert.Equal({"HMC4000CAN", "0", "", "9600", "1111", "2222", "3333"}, HMC4000.Define.InitValue)
            HMC4000.Define.InitValue(1) = 1
            HMC4000.Define.InitValue(2) = "/dev/ttyUSB7"
            HMC4000.Define.InitValue(5) = "abc"
            HMC4000.Common.SaveConfig()
            ' The value of InitValue(5) is saved under the key 技术员2, the same one InPW reads as
            ' the second level's password.
            Assert.Contains("技术员2=abc", IO.File.ReadAllLines(File))
            ' Emptying InitValue makes the check below depend on the file alone, not on values
            ' left in memory.
            HMC4000.Define.InitValue = Nothing
            HMC4000.Common.ReadInitValue()
            Assert.Equal({"HMC4000CAN", "1", "/dev/ttyUSB7", "9600", "1111", "abc", "3333"}, HMC4000.Define.InitValue)
        Finally
            IO.File.Delete(File)
        End Try
    End Sub

    <Fact>
    Public Sub ControllerConfigPrintsAndLogStopsAtEmptySlot()
        Dim f = Harness.MainWindow()
        ' 4099 is index 3 (printed signed), 5917 index 232 (an Input entry); 32768.. hold string 1, "发电";
        ' log slot 1 holds a stop alarm, code 5, slot 0 is empty.
        HMC4000.Define.InitValue(2) = ControllerStandIn.Start("6422=1" & vbLf & "4099=65535" & vbLf & "5917=40000" & vbLf & "32768=47010" & vbLf & "32769=46567" & vbLf & "24576=2" & vbLf & "24582=261")
        Try
            ' Connects the program to the controller just started on the port in InitValue(2).
            f.ComCheck()
            Harness.Seen.Clear()
            ' Both message boxes of the read get OK. The second one is the completion message.
            Harness.Answer(DialogResult.OK, DialogResult.OK)
            f.ToolStripButton9.PerformClick()
            Assert.True(Harness.PumpUntil(Function() Harness.Seen.Count = 2, 10000))
            Assert.Equal(HMC4000.Common.Info(HMC4000.info_Text.读取配置完成), Harness.Seen(1))
            Assert.Equal("发电", HMC4000.Define.Config_string_define_CN(0))
            Harness.Answer(DialogResult.Cancel)
            ' Printing is cancelled, but PrintConfigTemp.hgm has already been written and is read
            ' below.
            f.打印PToolStripMenuItem.PerformClick()
            Dim Listed As String() = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm"))
            Assert.Equal(351, Listed.Length)
            ' The stored 65535 prints as −1.
            Assert.Contains(HMC4000.Define.GetName(3) & "=-1", Listed)
            Assert.Contains(HMC4000.Define.GetName(232) & "=40000", Listed)
            Assert.Contains(HMC4000.Define.GetName(339) & "=47010", Listed)
            Assert.Contains(HMC4000.Define.GetName(340) & "=46567", Listed)

            ' The log read is requested by setting these flags directly, not through a menu.
            HMC4000.Define.ComCmd.ReadEventLog = True
            HMC4000.Define.ComCmd.ReadAlarmOrEventLog = True
            HMC4000.Define.WorkNum = 6
            Assert.True(Harness.PumpUntil(Function() Harness.Seen.Count = 3))
            Assert.Equal(HMC4000.Common.Info(HMC4000.info_Text.读记录成功), Harness.Seen(2))
            ' Slot 1 of the controller's log becomes row 0: a stop alarm with code 5.
            Assert.Equal({HMC4000.Common.Info(HMC4000.info_Text.停机报警), HMC4000.Common.AlarmLogName(1, 5)}, {HMC4000.Define.EventLog(0, 0), HMC4000.Define.EventLog(0, 1)})
            Assert.Null(HMC4000.Define.EventLog(1, 1))
        Finally
            ' Left as the other tests expect: the program has seen the controller go.
            ControllerStandIn.Stop()
            ' Waits until Com_Err shows that the program has noticed the controller stopping.
            Harness.PumpUntil(Function() HMC4000.Define.Com_Err)
        End Try
    End Sub
End Class
