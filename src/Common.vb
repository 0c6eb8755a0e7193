' Common: texts in both languages, settings file, alarm names, print tables and string packing.
Module Common
    ''' <summary>
    ''' English texts, indexed by the position of each info_Text member, so this list must follow
    ''' the same order as the info_Text members.
    ''' </summary>
    Private Words_E() As String = {"Save", "Shutdown Alarm", "Write data failed", "Wrong password or no permission", "Connected", "Printing error", "Error opening file", "Prompt", "File saved", "Wrong file type", "The program is already open", "Not connected", "Module configuration written", "Clearing records failed", "Records cleared", "Write the configuration to the module? Non-professionals must not operate", "Read the module configuration?", "Warning", "Warning Alarm", "Reading data failed", "Configuration read", "Configuration data error", "Reading records failed", "Records read", "Exit?", "Error"}
    ''' <summary>
    ''' The Chinese texts are the info_Text member names themselves, with each "_" turned into a
    ''' full-width comma; for example 确认将配置写入模块_非专业人员请勿操作 becomes "确认将配置写入模块，非专业人员请勿操作".
    ''' </summary>
    Private Words_C() As String = Array.ConvertAll([Enum].GetNames(GetType(info_Text)), Function(Name) Name.Replace("_", "，"))
    ''' <summary>
    ''' Get_Str_Name, Set_Str_Name and Str_sd all use this encoding, so byte counts and packed words
    ''' agree with each other.
    ''' </summary>
    Private GB As System.Text.Encoding = System.Text.Encoding.GetEncoding(936) '控制器字库编码 GB2312
    Private IniFile As String = Application.StartupPath + "\HMC4000.ini"

    ''' <summary>
    ''' Print tables, indexed by a configuration word: a value no entry names prints as its number.
    ''' Print (Hold_i below 350) never reaches InputAv to AVR_ADJ, so they stay empty.
    ''' </summary>
    Public Language_C(), Language_E(), AlarmType_C(), AlarmType_E(), Input_C(), Input_E(), InputRanage_C(), InputRanage_E(), InputAv_C(), InputAv_E(), Output_C(), Output_E(), OutputAv_C(), OutputAv_E(), LED_C(), LED_E(), GOV_C(), GOV_E(), AVR_C(), AVR_E(), GOV_ADJ_C(), GOV_ADJ_E(), AVR_ADJ_C(), AVR_ADJ_E() As String

    Public Function Info(ByVal Index As info_Text) As String
        ' Any value of InitValue(1) other than the Chinese setting falls back to English.
        If InitValue(1) = Language.简体中文 Then Return Words_C(Index)
        Return Words_E(Index)
    End Function

    '配置字按有符号16位数读：65535 为 -1
    Public Function Cint16(ByVal Value As UShort) As Short
        ' Words above 32767 wrap to negative values; for example 32768 becomes -32768.
        If Value > 32767 Then Return Value - 65536
        Return Value
    End Function

    '切换界面语言：按新语言重新加载窗体、控件及菜单项的资源
    Public Sub changeLanguage(ByVal Culture As String, ByVal Frm As Form)
        ' The UI culture has to be set before the resource manager applies anything, so that the
        ' localized resources are picked; "$this" is the key used for the form itself.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(Culture)
        Dim Res As New System.ComponentModel.ComponentResourceManager(Frm.GetType())
        Res.ApplyResources(Frm, "$this")
        ApplyControls(Res, Frm.Controls)
    End Sub

    Private Sub ApplyControls(ByVal Res As System.ComponentModel.ComponentResourceManager, ByVal Controls As Control.ControlCollection)
        For Each C As Control In Controls
            ' Resources are looked up by control name, and child controls are handled recursively.
            ' ToolStrip items are not in Controls, so they are walked separately.
            Res.ApplyResources(C, C.Name)
            If TypeOf C Is ToolStrip Then ApplyItems(Res, CType(C, ToolStrip).Items)
            ApplyControls(Res, C.Controls)
        Next
    End Sub

    Private Sub ApplyItems(ByVal Res As System.ComponentModel.ComponentResourceManager, ByVal Items As ToolStripItemCollection)
        For Each I As ToolStripItem In Items
            Res.ApplyResources(I, I.Name)
            ' Drop-down menus can nest, so their items are applied recursively as well.
            If TypeOf I Is ToolStripDropDownItem Then ApplyItems(Res, CType(I, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

    '加载打印表及参数名称
    Public Sub ReadWords()
        ' There are 65536 entries, so any 16-bit configuration word can index a table directly; by
        ' default each entry's text is its own number.
        Dim N(65535) As String
        For i As Integer = 0 To 65535
            N(i) = CStr(i)
        Next
        ' These four tables refer to the same array N, so a change made through one of them is
        ' seen through all four.
        Input_C = N : Input_E = N : InputRanage_C = N : InputRanage_E = N
        Language_C = Named(N, "简体中文", "英文", "其它")
        Language_E = Named(N, "Simplified Chinese", "English", "Other")
        AlarmType_C = Named(N, "报警停机", "警告", "指示")
        AlarmType_E = Named(N, "Shutdown", "Warning", "Indication")
        Initial_Value.Fun_Name_init()
    End Sub

    Private Function Named(ByVal N() As String, ByVal ParamArray Names() As String) As String()
        ' Clone gives each named table its own copy, so the names overwrite only its first
        ' entries; for example Language_C(1) is "英文" while Language_C(5) stays "5".
        Named = N.Clone()
        Names.CopyTo(Named, 0)
    End Function

    '读取设置文件（无文件时用默认值）
    Public Sub ReadInitValue()
        ' These defaults follow the InitStr key order. Index 1 is the language, index 2 the port
        ' name used by OpenCom and index 3 the baud rate.
        InitValue = {"HMC4000CAN", "0", "", "9600", "1111", "2222", "3333"}
        If Not IO.File.Exists(IniFile) Then Exit Sub
        For Each Line As String In IO.File.ReadAllLines(IniFile)
            ' The key is the text before the first "=" and the value is everything after it, so a
            ' value may itself contain "=". Unknown keys are ignored, and a later duplicate key
            ' overrides an earlier one.
            Dim i As Integer = Array.IndexOf(InitStr, Line.Split("="c)(0))
            If i >= 0 Then InitValue(i) = Line.Substring(Line.IndexOf("=") + 1)
        Next
    End Sub

    Public Sub SaveConfig()
        ' Exactly seven "key=value" lines are written, in InitStr order, which is the format
        ' ReadInitValue parses back.
        Dim Lines(6) As String
        For i As Integer = 0 To 6
            Lines(i) = InitStr(i) & "=" & InitValue(i)
        Next
        IO.File.WriteAllLines(IniFile, Lines)
    End Sub

    '新建配置：OpenFile 所述默认值，228、234 为 20，其余为 0
    Public Sub InitConfig_Init()
        Array.Clear(InitConfig, 0, InitConfig.Length)
        InitConfig(228) = 20
        InitConfig(234) = 20
    End Sub

    '得到所有故障名称
    Public Sub AlarmName()
        ' There is one entry per possible byte code (0-255); entry 0 is "" because AlarmLogName
        ' returns that for code 0.
        ReDim GetActionName(255)
        For i As Integer = 0 To 255
            GetActionName(i) = AlarmLogName(0, i)
        Next
    End Sub

    '记录代码的名称；代码 0 为空记录，返回 ""
    Public Function AlarmLogName(ByVal Kind As Byte, ByVal Code As Byte) As String
        ' The name depends only on Code and the language; for example Code 7 gives "Fault 7" in
        ' English.
        If Code = 0 Then Return ""
        If InitValue(1) = Language.简体中文 Then Return "故障 " & Code
        Return "Fault " & Code
    End Function

    '取字符串：十个字，每字两字节（高字节在前），0 结束；Flag 1 取模块读回值
    Public Function Get_Str_Name(ByVal Start As Integer, ByVal Flag As Byte, ByVal Dis As Boolean) As String
        ' A Flag other than 1 reads from IndataConfig.
        Dim Src() As UShort = IIf(Flag = 1, ModConfig, IndataConfig)
        Dim B(19) As Byte
        For i As Integer = 0 To 9
            ' The high byte comes first; for example the word &H4142 gives the bytes 41 42, which
            ' read as "AB".
            B(2 * i) = Src(Start + i) >> 8
            B(2 * i + 1) = Src(Start + i) And &HFF
        Next
        ' The text ends at the first zero character; a name that fills all 20 bytes has no
        ' terminator and is returned whole.
        Return GB.GetString(B).Split(ChrW(0))(0)
    End Function

    '存字符串到 IndataConfig(Start ~ Start+9)，不足补 0
    Public Sub Set_Str_Name(ByVal Start As Integer, ByVal Text As String, ByVal Mode As Byte)
        ' After trimming to at most 20 bytes, ReDim Preserve pads with zero bytes. For example,
        ' "AB" stores &H4142 in IndataConfig(Start) and 0 in the next nine words.
        Dim B() As Byte = GB.GetBytes(Str_sd(Text, False))
        ReDim Preserve B(19)
        For i As Integer = 0 To 9
            IndataConfig(Start + i) = B(2 * i) * 256 + B(2 * i + 1)
        Next
    End Sub

    '截取十个字（20 字节）能存下的部分，不截半个汉字
    Public Function Str_sd(ByVal Text As String, ByVal Flag As Boolean) As String
        ' Whole characters are removed from the end, so a double-byte character is never split.
        ' For example, 11 Chinese characters are 22 bytes, so one is removed to reach 20.
        Do While GB.GetByteCount(Text) > 20
            Text = Text.Remove(Text.Length - 1)
        Loop
        Return Text
    End Function

    '字的第 N 位（从 0 起）是否为 1
    Public Function BitDataN(ByVal Word As UShort, ByVal N As Integer) As Boolean
        ' For example, Word 6 (binary 110) gives True for N = 1 and False for N = 0.
        Return (Word And (1 << N)) <> 0
    End Function
End Module
