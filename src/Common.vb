' Skeleton: stands in until this part is written.
Module Common
    Public Function Info(ByVal Index As info_Text) As String
        Return Index.ToString()
    End Function
    Public Function Cint16(ByVal Value As UShort) As Short
        Return 0
    End Function
    Public Sub changeLanguage(ByVal Culture As String, ByVal Frm As Form)
    End Sub
    Public Sub ReadWords()
    End Sub
    Public Sub ReadInitValue()
    End Sub
    Public Sub SaveConfig()
    End Sub
    Public Sub InitConfig_Init()
    End Sub
    Public Sub AlarmName()
    End Sub
    Public Function AlarmLogName(ByVal Kind As Byte, ByVal Code As Byte) As String
        Return ""
    End Function
    Public Function Get_Str_Name(ByVal Start As Integer, ByVal Flag As Byte, ByVal Dis As Boolean) As String
        Return ""
    End Function
    Public Sub Set_Str_Name(ByVal Start As Integer, ByVal Text As String, ByVal Mode As Byte)
    End Sub
    Public Function Str_sd(ByVal Text As String, ByVal Flag As Boolean) As String
        Return Text
    End Function
    Public Function BitDataN(ByVal Word As UShort, ByVal N As Integer) As Boolean
        Return False
    End Function
    Public Language_C(), Language_E(), AlarmType_C(), AlarmType_E(), Input_C(), Input_E(), InputRanage_C(), InputRanage_E(), InputAv_C(), InputAv_E(), Output_C(), Output_E(), OutputAv_C(), OutputAv_E(), LED_C(), LED_E(), GOV_C(), GOV_E(), AVR_C(), AVR_E(), GOV_ADJ_C(), GOV_ADJ_E(), AVR_ADJ_C(), AVR_ADJ_E() As String
End Module
Module Initial_Value
    Public Sub Fun_Name_init()
    End Sub
End Module
