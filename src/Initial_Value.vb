' Initial_Value: the names SaveFile and print write before each configuration value.
Module Initial_Value
    '参数名称：0~338 用模块寄存器地址（WriteConfig 的地址表），339~360 为 11 个中文及 11 个英文字符串
    Public Sub Fun_Name_init()
        Dim First() As Integer = {0, HMC4000_PY1, HMC4000_PY2, HMC4000_PY3, HMC4000_PY4, HMC4000_PY5, HMC4000_PY6}
        Dim Base() As Integer = {4096, 4352, 4864, 5888, 6144, 4608, 8448}
        Dim C As Boolean = InitValue(1) = Language.简体中文
        Dim k As Integer
        For i As Integer = 0 To 338
            k = 6
            Do While First(k) > i
                k -= 1
            Loop
            GetName(i) = IIf(C, "寄存器", "Register ") & (Base(k) + i - First(k))
        Next
        For i As Integer = 0 To 10
            GetName(HMC4000_PYStrStart + i) = IIf(C, "中文字符串", "Chinese String ") & (i + 1)
            GetName(350 + i) = IIf(C, "英文字符串", "English String ") & (i + 1)
        Next
    End Sub
End Module
