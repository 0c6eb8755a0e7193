' Controller stand-in: a Modbus RTU slave (address 1, and 0) on one end of a pseudo-terminal pair.
' Arguments: the pty end, the register file ("register=value" lines), the state file it rewrites.
Module Controller
    Dim Reg(65535) As UShort, Coil(65535) As Boolean, StateFile As String

    Sub Main(ByVal args() As String)
        For Each Line As String In IO.File.ReadAllLines(args(1))
            Dim p() As String = Line.Split("="c)
            If p.Length = 2 Then Reg(CInt(p(0))) = CUShort(p(1))
        Next
        StateFile = args(2)
        Dim Port As New IO.FileStream(args(0), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        SaveState()
        Dim Req(7) As Byte, n As Integer = 0
        Do
            Dim k As Integer = Port.Read(Req, n, 8 - n)
            If k <= 0 Then Exit Do
            n += k
            If n < 8 Then Continue Do
            ' A frame that fails its CRC is slid on by one byte until one fits.
            If Crc(Req, 8) <> 0 Then Array.Copy(Req, 1, Req, 0, 7) : n = 7 : Continue Do
            n = 0
            If Req(0) > 1 Then Continue Do
            Dim Ans As Byte() = Answer(Req)
            Dim c As Integer = Crc(Ans, Ans.Length - 2)
            Ans(Ans.Length - 2) = c And &HFF : Ans(Ans.Length - 1) = c >> 8
            Port.Write(Ans, 0, Ans.Length) : Port.Flush()
        Loop
    End Sub

    ' The reply to one request, its last two bytes left for the CRC.
    Function Answer(ByVal Req() As Byte) As Byte()
        Dim r As Integer = Req(2) * 256 + Req(3), v As Integer = Req(4) * 256 + Req(5)
        Select Case Req(1)
            Case 3
                If v < 1 Or v > 125 Or r + v > 65536 Then Return Fault(Req, 3)
                Dim Ans(4 + 2 * v) As Byte
                Ans(0) = Req(0) : Ans(1) = 3 : Ans(2) = 2 * v
                For i As Integer = 0 To v - 1
                    Ans(3 + 2 * i) = Reg(r + i) >> 8 : Ans(4 + 2 * i) = Reg(r + i) And &HFF
                Next
                Return Ans
            Case 5
                If v <> 0 And v <> &HFF00 Then Return Fault(Req, 3)
                Coil(r) = (v = &HFF00)
            Case 6
                Reg(r) = v
                ' Writing 0 to the log's count or newest-slot word clears the whole event log.
                If v = 0 And (r = 24576 Or r = 24577) Then Array.Clear(Reg, 24576, 2 + 4 * 256)
            Case Else
                Return Fault(Req, 1)
        End Select
        SaveState()
        Dim Echo(7) As Byte
        Array.Copy(Req, Echo, 6)
        Return Echo
    End Function

    Function Fault(ByVal Req() As Byte, ByVal Code As Byte) As Byte()
        Return New Byte() {Req(0), Req(1) Or &H80, Code, 0, 0}
    End Function

    ' CRC-16/Modbus; over a whole frame with its CRC it gives 0.
    Function Crc(ByVal b() As Byte, ByVal n As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            c = c Xor b(i)
            For j As Integer = 1 To 8
                If (c And 1) = 1 Then c = (c >> 1) Xor &HA001 Else c >>= 1
            Next
        Next
        Return c
    End Function

    ' Non-zero registers as "register=value" lines, coils that are on as "C<coil>=1".
    Sub SaveState()
        Dim Lines As New List(Of String)
        For i As Integer = 0 To 65535
            If Reg(i) <> 0 Then Lines.Add(i & "=" & Reg(i))
            If Coil(i) Then Lines.Add("C" & i & "=1")
        Next
        IO.File.WriteAllLines(StateFile & ".tmp", Lines)
        IO.File.Delete(StateFile)
        IO.File.Move(StateFile & ".tmp", StateFile)
    End Sub
End Module
