' Tests of the module code: strings packed into the configuration, texts in both languages, settings file.
Public Class ModulesTests
    Implements IDisposable
    ' Define's arrays as they were, put back after each test for the tests that share the program.
    Private ReadOnly Kept As Dictionary(Of Reflection.FieldInfo, Object) = GetType(HMC4000.Define).GetFields().Where(Function(f) f.FieldType.IsArray AndAlso f.GetValue(Nothing) IsNot Nothing).ToDictionary(Function(f) f, Function(f) CType(f.GetValue(Nothing), Array).Clone())

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Field In Kept
            Field.Key.SetValue(Nothing, Field.Value)
        Next
    End Sub

    Private Shared Sub Prepare(ByVal Lang As String)
        ReDim HMC4000.Define.IndataConfig(558), HMC4000.Define.ModConfig(558), HMC4000.Define.GetName(558)
        HMC4000.Common.ReadInitValue()
        HMC4000.Define.InitValue(1) = Lang
        HMC4000.Common.ReadWords()
    End Sub

    <Fact>
    Public Sub StringsSurvivePackingAndUnpacking()
        Prepare("0")
        For i = 0 To 10
            HMC4000.Define.Config_string_define(i) = "" : HMC4000.Define.Config_string_define_US(i) = ""
        Next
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
        HMC4000.HMC4000MainF.Config_To_String(2)
        Assert.Equal("发电机组控制器中文名", HMC4000.Define.Config_string_define(0))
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
        Assert.Equal("寄存器8462", HMC4000.Define.GetName(300))
        Prepare("1")
        Assert.Equal("Not connected", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.未连接))
        Assert.Equal("Error", HMC4000.Common.Info(HMC4000.ParaSet.info_Text.错误))
        Assert.Equal("Fault 5", HMC4000.Common.AlarmLogName(1, 5))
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
            Assert.Equal({"HMC4000CAN", "0", "", "9600", "1111", "2222", "3333"}, HMC4000.Define.InitValue)
            HMC4000.Define.InitValue(1) = 1
            HMC4000.Define.InitValue(2) = "/dev/ttyUSB7"
            HMC4000.Define.InitValue(5) = "abc"
            HMC4000.Common.SaveConfig()
            Assert.Contains("技术员2=abc", IO.File.ReadAllLines(File))
            HMC4000.Define.InitValue = Nothing
            HMC4000.Common.ReadInitValue()
            Assert.Equal({"HMC4000CAN", "1", "/dev/ttyUSB7", "9600", "1111", "abc", "3333"}, HMC4000.Define.InitValue)
        Finally
            IO.File.Delete(File)
        End Try
    End Sub
End Class
