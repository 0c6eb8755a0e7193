' Skeleton: stands in until this part is written.
Module Communication
    Public Function OpenCom() As Boolean
        Return False
    End Function
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal Func As Byte, ByVal Reg As UInt32, ByVal Value As UInt32, ByVal Start As Integer) As Boolean
        Return False
    End Function
    Public Function ReadModConfig() As Boolean
        Return False
    End Function
End Module
