' 串口通讯：打开端口，Modbus RTU 读写，读取全部组态
Module Communication
    '打开端口
    '返回：打开成功返回True,否则为False
    Public Function OpenCom() As Boolean
        Try
            ' The port is closed before its name changes, because the port name cannot be set
            ' while the port is open. Com_Err records the outcome for the polling timer.
            If COM.IsOpen Then COM.Close()
            COM.PortName = InitValue(2)
            COM.Open()
            Com_Err = False
        Catch ex As Exception
            Com_Err = True
        End Try
        Return Not Com_Err
    End Function

    '计算CRC-16/Modbus，结果存入CRCL、CRCH
    Private Sub CRC16(ByVal Buf() As Byte, ByVal Len As Integer)
        ' This is CRC-16/Modbus: the start value is &HFFFF and the reflected polynomial is &HA001.
        ' The result goes into the shared CRCL/CRCH, with the low byte transmitted first.
        Dim crc As UShort = &HFFFF
        Dim i, j As Integer
        For i = 0 To Len - 1
            crc = crc Xor Buf(i)
            For j = 1 To 8
                If crc And 1 Then crc = (crc >> 1) Xor &HA001 Else crc = crc >> 1
            Next
        Next
        CRCL = crc And &HFF
        CRCH = crc >> 8
    End Sub

    '一次Modbus RTU收发：功能3读Value个寄存器到InData(Start起)，功能5写线圈，功能6写寄存器
    '返回：应答正确返回True,否则为False
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal Func As Byte, ByVal Reg As UInt32, ByVal Value As UInt32, ByVal Start As Integer) As Boolean
        Dim TxBuf(7) As Byte
        ' A function-3 reply is address, function, byte count, 2×Value data bytes and 2 CRC bytes,
        ' so Value 125 means 255 bytes. Write replies echo the 8-byte request.
        Dim RxLen As Integer = IIf(Func = 3, 5 + 2 * Value, 8)
        Dim RxBuf(RxLen - 1) As Byte
        Dim n, i As Integer
        Dim EndTime As Date

        ' The flag is set at the start and cleared only at the very end, so every early return
        ' leaves it set.
        ComData_Err = True
        TxBuf(0) = Addr
        TxBuf(1) = Func
        ' Register and value are sent high byte first.
        TxBuf(2) = (Reg >> 8) And &HFF
        TxBuf(3) = Reg And &HFF
        TxBuf(4) = (Value >> 8) And &HFF
        TxBuf(5) = Value And &HFF
        CRC16(TxBuf, 6)
        TxBuf(6) = CRCL
        TxBuf(7) = CRCH
        Try
            ' Bytes left over from an earlier exchange are discarded so they cannot be taken as
            ' this reply.
            COM.DiscardInBuffer()
            COM.Write(TxBuf, 0, 8)
            ' 等待应答（收发时间之外再留300ms），期间窗口保持响应；异常应答（5字节）提前结束
            EndTime = Now.AddMilliseconds(300 + (8 + RxLen) * 11000 \ COM.BaudRate)
            Do While n < RxLen And Not (n >= 5 And RxBuf(1) <> Func)
                If COM.BytesToRead > 0 Then
                    ' At most the remaining length is read, so RxBuf cannot overrun.
                    n = n + COM.Read(RxBuf, n, Math.Min(COM.BytesToRead, RxLen - n))
                ElseIf Now > EndTime Then
                    Exit Do
                Else
                    Application.DoEvents()
                End If
            Loop
        Catch ex As Exception
            Return False
        End Try

        ' A short reply, an exception reply or a wrong address all fail here.
        If n < RxLen Or RxBuf(0) <> Addr Or RxBuf(1) <> Func Then Return False
        If Func = 3 And RxBuf(2) <> 2 * Value Then Return False
        CRC16(RxBuf, RxLen - 2)
        If RxBuf(RxLen - 2) <> CRCL Or RxBuf(RxLen - 1) <> CRCH Then Return False
        If Func = 3 Then
            ' InData只增不减
            If InData Is Nothing OrElse InData.Length < Start + Value Then ReDim Preserve InData(Start + Value - 1)
            For i = 0 To Value - 1
                ' Each register is rebuilt high byte first.
                InData(Start + i) = RxBuf(3 + 2 * i) * 256 + RxBuf(4 + 2 * i)
            Next
        End If
        ComData_Err = False
        Return True
    End Function

    '读取全部组态数据到InData(0~558)，地址分块与WriteConfig相同，每次最多读125个
    '返回：读取成功返回True,否则为False
    Public Function ReadModConfig() As Boolean
        ' Each row is an InData start index and the register address where that block begins. The
        ' next row's start is this block's end, and the PYMAX row only marks the end of the last
        ' block.
        Dim Block(,) As Integer = {{0, 4096}, {HMC4000_PY1, 4352}, {HMC4000_PY2, 4864}, {HMC4000_PY3, 5888}, {HMC4000_PY4, 6144}, {HMC4000_PY5, 4608}, {HMC4000_PY6, 8448}, {HMC4000_PYStrStart, 32768}, {HMC4000_PYStrStart_US, 36864}, {HMC4000_PYMAX, 0}}
        Dim i, j As Integer

        FrmMain.ToolStripProgressBar1.Value = 0
        For i = 0 To 8
            For j = Block(i, 0) To Block(i + 1, 0) - 1 Step 125
                ' Chunk j reads register address + (j − start) into InData(j); for example, if the
                ' first block is longer than 125 words, its chunks start at 4096 and 4221. The
                ' first failure stops the loop, leaving earlier chunks in InData.
                If Not ReadWriteData(ModAddr, 3, Block(i, 1) + j - Block(i, 0), Math.Min(125, Block(i + 1, 0) - j), j) Then Return False
            Next
            ' Progress runs on a 0-30 scale in proportion to the words read so far, and reaches 30
            ' after the last block.
            FrmMain.ToolStripProgressBar1.Value = Block(i + 1, 0) * 30 \ HMC4000_PYMAX
        Next
        Return True
    End Function
End Module
