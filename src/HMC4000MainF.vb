''' <summary>
''' Talks over the serial port to a controller that reports one of four HMC4000 models. Works sizes
''' the shared arrays, seeds the configuration, sets the port and enables TmrMain. HMC4000_Main then
''' runs one step of a state machine per call: it opens the port, detects the baud rate and model,
''' polls live data and serves pending ComCmd requests. Configuration moves between two 559-entry
''' arrays: ModConfig holds what was last read from the module, IndataConfig what should be written,
''' and WriteConfig sends only the entries where they differ. Config_To_String and
''' String_To_IndataConfig move eleven text settings between slot blocks and per-language string
''' arrays, and ReadAlarmlog fills EventLog from the log registers.
''' </summary>
Module HMC4000MainF
    ''' <summary>
    ''' Number of words between the starts of consecutive log slots in ReadAlarmlog's address
    ''' arithmetic.
    ''' </summary>
    Private Const ONELOGNUM As UShort = 4

    ''' <summary>
    ''' Prepares the state that HMC4000_Main and the config routines rely on, then enables TmrMain
    ''' as its last step.
    ''' </summary>
    Sub Works()

        ' Sizes are 559 config entries (0 to 558), 16 BitData words, 123 live values and 59
        ' JZSJData values. JZAddrBuf gets one element, which step 9 of HMC4000_Main reads as
        ' "write consecutive registers".
        ReDim IndataConfig(558), ModConfig(558), BitData(15), RealTimeData(122), JZSJData(58), GetName(558), InitConfig(558), JZAddrBuf(0)

        ReadInitValue()
        ReadWords()
        InitConfig_Init()
        AlarmName()
        ' Both arrays start from the same InitConfig contents, so WriteConfig, which compares them
        ' entry by entry, finds nothing to send until one of them changes.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        Config_To_String(0)
        ' The baud rate is kept as text in InitValue(3) and converted on assignment. Eight data
        ' bits and two stop bits are the same settings the baud search in HMC4000_Main uses.
        COM.BaudRate = InitValue(3)
        COM.DataBits = 8
        COM.StopBits = IO.Ports.StopBits.Two
        ' All five baud menu items are cleared first so that only the one matching InitValue(3)
        ' ends up checked; a value outside the five listed leaves none checked.
        FrmMain.ToolStripMenuItem1.Checked = False
        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        FrmMain.ToolStripMenuItem5.Checked = False
        Select Case InitValue(3)
            Case "2400"
                FrmMain.ToolStripMenuItem1.Checked = True
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
            Case "38400"
                FrmMain.ToolStripMenuItem5.Checked = True
        End Select
        FrmMain.TmrMain.Enabled = True
    End Sub


    ''' <summary>
    ''' Hands the eleven edited text settings to Set_Str_Name, CN copies at HMC4000_PYStrStart and
    ''' US copies at HMC4000_PYStrStart_US, ten slots per string. For example, string 3 lands at
    ''' offset 30 in each block.
    ''' </summary>
    Public Sub String_To_IndataConfig()
        Dim i As UShort

        For i = 0 To 10
            ' InitValue(1) = Language.简体中文 selects the CN copy, any other value the US copy. Only
            ' the current language's copy takes the edit, but both are packed.
            Config_string_define(i) = Str_sd(Config_string_define(i), False)
            If InitValue(1) = Language.简体中文 Then
                Config_string_define_CN(i) = Config_string_define(i)
            Else
                Config_string_define_US(i) = Config_string_define(i)
            End If
            Set_Str_Name(HMC4000_PYStrStart + 10 * i, Config_string_define_CN(i), 2)
            Set_Str_Name(HMC4000_PYStrStart_US + 10 * i, Config_string_define_US(i), 2)
        Next

    End Sub

    ''' <summary>
    ''' Unpacks the eleven text settings from the CN and US slot blocks through Get_Str_Name, and
    ''' Config_flag picks which arrays receive them. Flag 1 refreshes only the _dis display arrays,
    ''' flag 2 only the editable arrays, and any other value (0 by default) fills both with the same
    ''' text. The flag is also passed on to Get_Str_Name, and InitValue(1) chooses which language
    ''' becomes the current copy.
    ''' </summary>
    Public Sub Config_To_String(Optional ByVal Config_flag As Byte = 0)
        Dim k2 As UShort


        If Config_flag = 1 Then
            For k2 = 0 To 10
                Config_string_define_CN_dis(k2) = Get_Str_Name(HMC4000_PYStrStart + 10 * k2, Config_flag, True)
                Config_string_define_US_dis(k2) = Get_Str_Name(HMC4000_PYStrStart_US + 10 * k2, Config_flag, True)
                If InitValue(1) = Language.简体中文 Then
                    Config_string_define_dis(k2) = Config_string_define_CN_dis(k2)
                Else
                    Config_string_define_dis(k2) = Config_string_define_US_dis(k2)
                End If
            Next

        ElseIf Config_flag = 2 Then
            For k2 = 0 To 10
                Config_string_define_CN(k2) = Get_Str_Name(HMC4000_PYStrStart + 10 * k2, Config_flag, True)
                Config_string_define_US(k2) = Get_Str_Name(HMC4000_PYStrStart_US + 10 * k2, Config_flag, True)
                If InitValue(1) = Language.简体中文 Then
                    Config_string_define(k2) = Config_string_define_CN(k2)
                Else
                    Config_string_define(k2) = Config_string_define_US(k2)
                End If
            Next
        Else

            For k2 = 0 To 10
                Config_string_define_CN(k2) = Get_Str_Name(HMC4000_PYStrStart + 10 * k2, Config_flag, True)
                Config_string_define_US(k2) = Get_Str_Name(HMC4000_PYStrStart_US + 10 * k2, Config_flag, True)
                If InitValue(1) = Language.简体中文 Then
                    Config_string_define_dis(k2) = Config_string_define_CN(k2)
                    Config_string_define(k2) = Config_string_define_CN(k2)
                Else
                    Config_string_define_dis(k2) = Config_string_define_US(k2)
                    Config_string_define(k2) = Config_string_define_US(k2)
                End If
            Next
        End If

    End Sub


    '读取所有配置数据
    '返回：如果读取成功，则返回True,否则为False
    Public Function ReadConfig() As Boolean
        ' Returns False without using the port when Com_Hold is set, and also when ReadModConfig
        ' fails, after a message. On success, ModConfig, the display strings and the alarm names
        ' all reflect the module's present configuration.
        Dim Ret As Boolean = False

        If Com_Hold = True Then Exit Function

        ' ReadWriteFlag is 1 for reads; step 6 of HMC4000_Main sets it to 2 before a write.
        ReadWriteFlag = 1

        If Not ReadModConfig() Then
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Critical)
            Exit Function
        End If
        ' ReadModConfig leaves its data in InData. Copying it into ModConfig gives WriteConfig its
        ' baseline, and Config_To_String(1) refreshes only the display strings, so pending edits
        ' in the editable strings are kept.
        InData.CopyTo(ModConfig, 0)
        Config_To_String(1)
        AlarmName() '得到所有故障名称
        Ret = True


        Return Ret
    End Function
    ''' <summary>
    ''' Sets all eleven string flags to 1. WriteConfig skips the ten-slot block of any string whose
    ''' flag is not 1.
    ''' </summary>
    Private Sub Config_string_addr_init()
        Dim k2 As UShort
        For k2 = 0 To 10
            Config_string_addr(k2) = 1
        Next

    End Sub
    '写入配置数据
    '返回：写入成功返回为True,否则为False
    Public Function WriteConfig() As Boolean
        ' Writes, one register at a time, each entry where IndataConfig differs from ModConfig,
        ' mapping the array index to a register address section by section. Returns False at once
        ' when Com_Hold is set. Writes nothing unless InitValue(0) starts with HMC4000. Returns
        ' True only when the progress bar ends at 100, which the loop reaches at index 558; a
        ' Cancel after a failed write leaves the bar below that.
        Dim configaddr As UShort
        Dim buf As MsgBoxResult
        Dim i As Integer
        ' Set when the current index must be skipped rather than written; it is cleared after
        ' every index.
        Dim faultread As Boolean = False

        If Com_Hold = True Then Exit Function

        If Mid(InitValue(0), 1, 7) = "HMC4000" Then
            Config_string_addr_init()
            For i = 0 To 558

                ' A CancelFlag of 0 aborts at the first index reached, hides the progress controls
                ' and returns False. Step 6 of HMC4000_Main sets the flag back to 1 when it
                ' finishes.
                If Not (ModConfig(i) = IndataConfig(i)) And (Not CancelFlag = 0) Then
                    If i < HMC4000_PY1 Then
                        ' Each section has its own register base. An index i below HMC4000_PY1
                        ' goes to 4096 + i. Later sections add the offset from their section start
                        ' to their own base, so the first index of the HMC4000_PY1 section writes
                        ' register 4352.
                        configaddr = 4096 + i
                    ElseIf i < HMC4000_PY2 Then
                        ' When RealTimeData(30), the value polled from register 46, is below 35,
                        ' the first differing index at or above 53 sets i to 62. That index and
                        ' everything up to 62 go unwritten, and Next continues at 63.
                        If RealTimeData(30) < 35 Then
                            If i >= 53 Then
                                faultread = True
                                i = 62
                            End If
                        End If
                        configaddr = 4352 + i - HMC4000_PY1
                    ElseIf i < HMC4000_PY3 Then
                        configaddr = 4864 + i - HMC4000_PY2
                        ' Indexes 133 and 168 are skipped only when their new value is 4 and
                        ' RealTimeData(30) is below 21; otherwise they are written normally.
                        If i = 133 Or i = 168 Then
                            If Not (IndataConfig(i) = 4) Or RealTimeData(30) >= 21 Then
                            Else
                                faultread = True
                            End If
                        End If
                    ElseIf i < HMC4000_PY4 Then
                        configaddr = 5888 + i - HMC4000_PY3
                    ElseIf i < HMC4000_PY5 Then
                        configaddr = 6144 + i - HMC4000_PY4
                    ElseIf i < HMC4000_PY6 Then
                        configaddr = 4608 + i - HMC4000_PY5
                    ElseIf i < HMC4000_PYStrStart Then
                        configaddr = 8448 + i - HMC4000_PY6
                    ElseIf i < HMC4000_PYStrStart_US Then
                        ' In the CN string block, configaddr first holds the string number, offset
                        ' \ 10; offset 37 gives string 3. If that string's flag is not 1, i jumps
                        ' to the block's last slot, offset 39, so the rest of the block is
                        ' skipped.
                        configaddr = (i - HMC4000_PYStrStart) \ 10
                        If Not Config_string_addr(configaddr) = 1 Then
                            faultread = True
                            i = HMC4000_PYStrStart + (configaddr + 1) * 10 - 1
                        End If
                        ' CN text slots are written from register 32768 upward; US slots, in the
                        ' branch below, from 36864 upward.
                        configaddr = 32768 + i - HMC4000_PYStrStart

                    Else
                        configaddr = (i - HMC4000_PYStrStart_US) \ 10
                        If Not Config_string_addr(configaddr) = 1 Then
                            faultread = True
                            i = HMC4000_PYStrStart_US + (configaddr + 1) * 10 - 1
                        End If
                        configaddr = 36864 + i - HMC4000_PYStrStart_US
                    End If
                    If Not faultread Then
                        ' Function 6 writes the single value. Retry steps i back by one so that
                        ' Next repeats the same index; Cancel leaves the loop with the bar below
                        ' 100.
                        If Not ReadWriteData(0, 6, configaddr, IndataConfig(i), 0) Then
                            buf = MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Exclamation + MsgBoxStyle.RetryCancel)
                            If buf = MsgBoxResult.Retry Then i = i - 1 Else Exit For
                        End If
                    End If
                ElseIf CancelFlag = 0 Then
                    WriteConfig = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function
                End If
                ' Progress runs from 30 to 100 across the indexes: i = 279 gives 30 + 19530 \ 558
                ' = 65, and only i = 558 gives exactly 100, which the final check depends on.
                FrmMain.ToolStripProgressBar1.Value = 30 + i * 70 \ 558
                faultread = False
            Next
        Else
        End If

        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig = True
    End Function

    '选择控制器型号
    Public Sub ContorlTypeSelect()
        ' Reflects ContorlType in InitValue(0), the menu check marks and the tree view; any value
        ' other than the first three is treated as HMC4000M-MPU. Every name set here starts with
        ' HMC4000, which WriteConfig requires before it writes.
        If (ContorlType = HMC4000CAN) Then
            InitValue(0) = "HMC4000CAN"
            FrmMain.HMC4000CANMenuItem.Checked = True
            FrmMain.HMC4000MPUMenuItem.Checked = False
            FrmMain.HMC4000M_CANMenuItem.Checked = False
            FrmMain.HMC4000M_MPUMenuItem.Checked = False
            FrmMain.TreeLanguage()
            ' Each branch rebuilds the tree text and then selects Nodes.Item(1), so the tree needs
            ' at least two root nodes.
            FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)

        ElseIf (ContorlType = HMC4000MPU) Then
            InitValue(0) = "HMC4000MPU"
            FrmMain.HMC4000CANMenuItem.Checked = False
            FrmMain.HMC4000MPUMenuItem.Checked = True
            FrmMain.HMC4000M_CANMenuItem.Checked = False
            FrmMain.HMC4000M_MPUMenuItem.Checked = False
            FrmMain.TreeLanguage()
            FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
        ElseIf (ContorlType = HMC4000M_CAN) Then
            InitValue(0) = "HMC4000M-CAN"
            FrmMain.HMC4000CANMenuItem.Checked = False
            FrmMain.HMC4000MPUMenuItem.Checked = False
            FrmMain.HMC4000M_CANMenuItem.Checked = True
            FrmMain.HMC4000M_MPUMenuItem.Checked = False
            FrmMain.TreeLanguage()
            FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
        Else
            InitValue(0) = "HMC4000M-MPU"
            FrmMain.HMC4000CANMenuItem.Checked = False
            FrmMain.HMC4000MPUMenuItem.Checked = False
            FrmMain.HMC4000M_CANMenuItem.Checked = False
            FrmMain.HMC4000M_MPUMenuItem.Checked = True
            FrmMain.TreeLanguage()
            FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes.Item(1)
        End If
    End Sub
    '主程序
    Public Sub HMC4000_Main()
        ' WorkNum is incremented first and then chooses the step: 1 opens the port, 2 detects baud
        ' rate and model, 3 polls live data, and 4 to 9 serve pending ComCmd requests. Setting
        ' WorkNum to 0 restarts from step 1 on the next call. A step that ends with its
        ' successor's request pending leaves WorkNum as it is, so the next call advances;
        ' otherwise WorkNum becomes 2, so the next call polls step 3 again.
        Dim i As Integer

        WorkNum = WorkNum + 1
        Select Case WorkNum
            Case 1
                ' A fresh start drops pending config reads, config writes, JZ writes and remote
                ' commands, and queues the model and config detection of step 2.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ' WorkNum goes back to 0 after a port error or a failed open, so the next call
                ' retries step 1.
                If Com_Err = False Then
                    If OpenCom() = False Then
                        WorkNum = 0
                    Else

                    End If
                Else
                    WorkNum = 0
                End If

            Case 2
                ' With RModeConfig clear this step does nothing, and the next call moves on to
                ' step 3.
                If ComCmd.RModeConfig = False Then Exit Select

                '尝试模块通讯波特率
                Try
                    ' Tries 9600, 19200, 38400, 2400 and 4800 in that order, reading one register
                    ' at 6422 after each reopen and stopping at the first answer. InitValue(3)
                    ' follows along, so it keeps the last rate tried. Any exception from the port
                    ' ends the search silently.
                    For i = 0 To 4
                        If COM.IsOpen Then COM.Close()
                        If i = 0 Then
                            COM.BaudRate = 9600
                            InitValue(3) = "9600"
                        ElseIf i = 1 Then
                            COM.BaudRate = 19200
                            InitValue(3) = "19200"
                        ElseIf i = 2 Then
                            COM.BaudRate = 38400
                            InitValue(3) = "38400"
                        ElseIf i = 3 Then
                            COM.BaudRate = 2400
                            InitValue(3) = "2400"
                        ElseIf i = 4 Then
                            COM.BaudRate = 4800
                            InitValue(3) = "4800"
                        End If
                        COM.DataBits = 8
                        COM.StopBits = IO.Ports.StopBits.Two
                        COM.Open()
                        If ReadWriteData(ModAddr, 3, 6422, 1, 0) Then Exit For
                    Next
                Catch ex As Exception
                End Try

                ' The read is repeated outside the Try, so a failure, including an exception that
                ' cut the search short, sends WorkNum back to 0. On success, InData(0) holds the
                ' controller type.
                If Not ReadWriteData(ModAddr, 3, 6422, 1, 0) Then
                    WorkNum = 0
                    Exit Select
                End If
                ContorlType = InData(0)
                ' An unknown type restarts detection. A failed config read also restarts, but
                ' ContorlTypeSelect below still runs.
                If (Not (ContorlType = HMC4000CAN Or ContorlType = HMC4000MPU Or ContorlType = HMC4000M_CAN) And Not (ContorlType = HMC4000M_MPU)) Then WorkNum = 0 : Exit Select
                If Not ReadModConfig() Then
                    WorkNum = 0
                Else
                    InData.CopyTo(ModConfig, 0)
                    Config_To_String(1)
                    AlarmName() '得到所有故障名称
                End If
                ContorlTypeSelect()
                ComCmd.RModeConfig = False


            Case 3
                If Not ReadWriteData(ModAddr, 3, 0, 16, 0) Then WorkNum = 0 : Exit Select
                ReDim BitData(15)
                For i = 0 To 15
                    BitData(i) = InData(i)
                Next
                ' RealTimeData(29) still holds the previous poll's value here, because
                ' RealTimeData is refreshed further down; the title shows the checking text until
                ' a poll has filled it with a known type.
                If RealTimeData(29) = HMC4000MPU Then
                    ContorlTypeStr = "HMC4000MPU"

                ElseIf RealTimeData(29) = HMC4000CAN Then
                    ContorlTypeStr = "HMC4000CAN"
                ElseIf RealTimeData(29) = HMC4000M_MPU Then
                    ContorlTypeStr = "HMC4000M-MPU"
                ElseIf RealTimeData(29) = HMC4000M_CAN Then
                    ContorlTypeStr = "HMC4000M-CAN"
                Else
                    ContorlTypeStr = IIf(InitValue(1) = Language.简体中文, "型号检测中", "Type is checking ")
                End If

                FrmMain.Text = ContorlTypeStr + "  V" + ContorlSoftVerStr
                ' Register 46 is read first because its value decides the size of the live block.
                ' At 35 or more, RealData_PY1 words are read from register 16 and 112 are copied;
                ' from 26 to 34, 109 words; below 26, 107 words.
                If Not ReadWriteData(ModAddr, 3, 46, 30, 0) Then WorkNum = 0 : Exit Select
                RealTimeData(30) = InData(0)

                If RealTimeData(30) >= 35 Then
                    If Not ReadWriteData(ModAddr, 3, 16, RealData_PY1, 0) Then WorkNum = 0 : Exit Select
                    ' Index 30 of this block is register 16 + 30 = 46, so the copy sets
                    ' RealTimeData(30) again from the same register read above.
                    For i = 0 To 111
                        RealTimeData(i) = InData(i)
                    Next
                ElseIf RealTimeData(30) >= 26 Then
                    If Not ReadWriteData(ModAddr, 3, 16, 109, 0) Then WorkNum = 0 : Exit Select
                    For i = 0 To 108
                        RealTimeData(i) = InData(i)
                    Next
                Else
                    If Not ReadWriteData(ModAddr, 3, 16, 107, 0) Then WorkNum = 0 : Exit Select
                    For i = 0 To 106
                        RealTimeData(i) = InData(i)
                    Next
                End If
                ' JZSJData is refreshed only while Tag_treeview is &H121000, taking JZ_PY1 words
                ' from register 6400 into indexes 0 to 58; a failed read restarts from step 1.
                Select Case Tag_treeview
                    Case &H121000
                        If Not ReadWriteData(ModAddr, 3, 6400, JZ_PY1, 0) Then
                            WorkNum = 0
                        Else
                            For i = 0 To 58
                                JZSJData(i) = InData(i)
                            Next
                        End If
                    Case Else
                End Select
                ' Step 4 follows only when a remote command is pending.
                If WorkNum = 3 And ComCmd.RemoteControl = 0 Then WorkNum = 2

            Case 4
                ' ComCmd.RemoteControl is one-based, so value n targets address n - 1 with
                ' function 5. It sends 0 while RemoteContorlFlag is 0 and 65280 (&HFF00)
                ' otherwise; the flag becomes 1 after each write, so only a write made while it is
                ' still 0 sends 0.
                If (ComCmd.RemoteControl = 0) Then WorkNum = 2 : Exit Select
                If (RemoteContorlFlag = 0) Then
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) Then WorkNum = 0 : Exit Select
                Else
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 65280, 0) Then WorkNum = 0 : Exit Select
                End If
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
                If WorkNum = 4 And ComCmd.RConfig = False Then WorkNum = 2
            Case 5
                If (ComCmd.RConfig = False) Then WorkNum = 2 : Exit Select
                ' The model register 6422 is read again so that ContorlType reflects the module
                ' before ReadConfig runs. Display_Output_Costom stays True only for the length of
                ' this read.
                If Not ReadWriteData(ModAddr, 3, 6422, 1, 0) Then WorkNum = 0 : Exit Select
                Display_Output_Costom = True
                ContorlType = InData(0)
                If ReadConfig() Then
                    FrmMain.ToolStripProgressBar1.Value = 100
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0

                    ' Copying the same read into IndataConfig makes it equal to ModConfig, so a
                    ' later write sends only entries changed after this read. Config_To_String(2)
                    ' then reloads the editable strings.
                    InData.CopyTo(IndataConfig, 0)

                    Config_To_String(2)
                    ReadWriteFlag = 1
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True


                    FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = Language.英文, "Current Module:", "当前模块：")
                    FrmMain.ToolStripLabel4.Visible = True
                    ContorlTypeSelect()
                    FrmMain.ToolStripTextBox4.Text = InitValue(0)
                    FrmMain.ToolStripTextBox4.Visible = True

                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

                Else
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))


                End If

                ComCmd.RConfig = False
                Display_Output_Costom = False
                ' Step 6 follows only when a config write is pending.
                If WorkNum = 5 And ComCmd.WConfig = False Then WorkNum = 2
            Case 6
                If (ComCmd.WConfig = False) Then WorkNum = 2 : Exit Select

                ' Power levels 0 and 3 are asked for a password first. Only levels 1, 2, 4 and 5
                ' may write, so a level still 0 or 3 after the dialog gets the refusal message.
                If (OperatePower = 0 Or OperatePower = 3) Then
                    InPW.ShowDialog()
                End If

                If (OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5) Then
                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = True
                    FrmMain.Button1.Text = IIf(InitValue(1) = Language.英文, "Cancel", "取消")
                    FrmMain.Button1.Visible = True
                    ReadWriteFlag = 2
                    FrmMain.fr.Enabled = False
                    FrmMain.fr.Enabled = True
                    ' The edited strings are packed before the module's configuration is read
                    ' again, so WriteConfig compares the pending edits with what the module holds
                    ' now rather than with an older copy.
                    String_To_IndataConfig()

                    ComCmd.RConfig = True
                    If Not ReadModConfig() Then
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        WorkNum = 0
                        Exit Select
                    End If
                    InData.CopyTo(ModConfig, 0)
                    ' After a successful write, the configuration is read back into ModConfig and
                    ' the display strings are refreshed, so the screen shows what the module now
                    ' holds. RModeConfig is True only during that read-back.
                    If (WriteConfig() = True) Then
                        ComCmd.RModeConfig = True
                        If Not ReadModConfig() Then
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.Button1.Visible = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            WorkNum = 0
                        Else
                            InData.CopyTo(ModConfig, 0)
                            Config_To_String(1)
                            AlarmName() '得到所有故障名称
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.Button1.Visible = False
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))

                        End If

                        ComCmd.RModeConfig = False
                    Else
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                Else
                    MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                End If
                ' Re-arms WriteConfig; a CancelFlag left at 0 would make the next write abort at
                ' its first index.
                CancelFlag = 1

                ComCmd.WConfig = False
                ' Step 7 follows only when a log read is pending.
                If WorkNum = 6 And ComCmd.ReadEventLog = False Then WorkNum = 2
            Case 7
                If (ComCmd.ReadEventLog = False) Then WorkNum = 2 : Exit Select
                ' The log is read only when ReadAlarmOrEventLog is set. Either way, the progress
                ' bar is hidden and zeroed and the request is cleared.
                If (ComCmd.ReadAlarmOrEventLog) Then
                    If ReadAlarmlog() Then
                        MsgBox(Info(info_Text.读记录成功))
                    Else
                        MsgBox(Info(info_Text.读记录失败))
                    End If

                End If
                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.ToolStripProgressBar1.Value = 0
                ComCmd.ReadEventLog = False
                If WorkNum = 7 And ComCmd.ClrEventLog = False Then WorkNum = 2
            Case 8
                If (ComCmd.ClrEventLog = False) Then WorkNum = 2 : Exit Select
                ' Clearing accepts any power level from 1 to 5. Level 0 is asked for a password
                ' first, and a level still 0 afterwards leaves the logs untouched without a
                ' message.
                If OperatePower = 0 Then
                    InPW.ShowDialog()
                End If


                If (OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5) Then
                    If (ComCmd.ReadAlarmOrEventLog = True) Then
                        ' Register 24577 is written only if the write of 0 to 24576 succeeded, and
                        ' the grid is emptied only when both writes succeed.
                        If Not ReadWriteData(0, 6, 24576, 0, 0) Then
                            '清除所有报警日志
                            MsgBox(Info(info_Text.清除记录失败))

                        Else

                            If Not ReadWriteData(0, 6, 24577, 0, 0) Then
                                '  清除所有事件日志
                                MsgBox(Info(info_Text.清除记录失败))

                            Else

                                Frm_Display_Event.DataGridView1.Rows.Clear()

                                Frm_Display_Event.DataGridView1.Refresh()
                                MsgBox(Info(info_Text.清除记录成功))
                            End If

                        End If
                    End If

                End If
                ComCmd.ClrEventLog = False
                If WorkNum = 8 And ComCmd.WriteJZData = 0 Then WorkNum = 2
            Case 9
                ' Levels 0 and 2 are asked for a password; levels 1, 3, 4 and 5 may write. For any
                ' other level the request is simply cleared.
                If (ComCmd.WriteJZData = 0) Then WorkNum = 2 : Exit Select
                If (OperatePower = 0 Or OperatePower = 2) Then
                    InPW.ShowDialog()
                End If

                If (OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5) Then

                    For i = 0 To JZDataBuf.Length - 1
                        ' A one-element JZAddrBuf means consecutive registers: JZDataBuf(i) goes
                        ' to ComCmd.WriteJZData + i, so a start of 6400 with three values writes
                        ' 6400, 6401 and 6402. Otherwise JZAddrBuf(i) supplies each address and
                        ' must be at least as long as JZDataBuf. The first failed write clears the
                        ' request and restarts from step 1.
                        If JZAddrBuf.Length = 1 Then
                            If Not ReadWriteData(0, 6, ComCmd.WriteJZData + i, JZDataBuf(i), 0) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Select
                        Else
                            If Not ReadWriteData(0, 6, JZAddrBuf(i), JZDataBuf(i), 0) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Select
                        End If


                    Next
                    ' Shrinking JZAddrBuf back to one element makes consecutive addressing the
                    ' default for the next request; after a failed write it is left unchanged.
                    ReDim JZAddrBuf(0)
                End If
                ComCmd.WriteJZData = 0
                If WorkNum = 9 Then WorkNum = 2

            Case Else
                ' WorkNum values outside 1 to 9 reset to 1, so the next call runs step 2.
                WorkNum = 1
        End Select

    End Sub
    '读取报警记录
    Public Function ReadAlarmlog() As Boolean
        ' Reads the record count and SetLogAddr from registers 24576 and 24577, then one slot per
        ' record, filling an EventLog row with the marker, the name from AlarmLogName, a value, a
        ' date and a time. It then has Frm_Display_Event show the rows. Any failed read returns
        ' False with EventLog partly filled; an empty log returns True without calling the
        ' display.
        Dim inputstring As String
        ' Byte counters cap the log at 255 records and rows.
        Dim i As Byte, EventLen As Byte, SetLogAddr As Byte, Tempi As Byte, rAddr As Byte

        If Not ReadWriteData(ModAddr, 3, 24576, 2, 0) Then
            Return False
        End If
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        EventLen = InData(0)
        SetLogAddr = InData(1)
        ' An empty log leaves EventLog as one empty cell and the progress bar visible at 2.
        If EventLen = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ' Five columns per row: marker, name, value, date, time.
        ReDim EventLog(EventLen - 1, 4)
        rAddr = 0
        ' Slots are four words apart, starting at 24578, and each read takes five words, the fifth
        ' giving the value column. Below 99 records, or when SetLogAddr is 0, slots are read from
        ' the highest down; for example, 3 records are read at 24586, 24582, then 24578.
        If EventLen < 99 Then
            For i = 1 To EventLen
                If Not ReadWriteData(ModAddr, 3, 24576 + (ONELOGNUM * (EventLen - i)) + 2, 5, 0) Then Return False
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ EventLen
                ' The high byte of the first word selects the record kind and the low byte the
                ' item within it; kind 1 also puts the 停机报警 text in column 0. An empty name from
                ' AlarmLogName stops the reading and leaves the remaining rows empty.
                Tempi = InData(0) \ &H100
                If Tempi = 1 Then
                    EventLog(rAddr, 0) = Info(info_Text.停机报警)
                Else
                    EventLog(rAddr, 0) = " "
                End If
                inputstring = AlarmLogName(Tempi, InData(0) And &HFF)
                If Len(inputstring) = 0 Then Exit For
                EventLog(rAddr, 1) = inputstring
                ' The value word is byte-swapped: &H3412 gives &H12 * 256 + &H34 = 4660.
                EventLog(rAddr, 2) = CStr((InData(4) Mod 256) * 256 + (InData(4) >> 8))
                ' The date is "20" followed by the high byte of word 1, its low byte, and the high
                ' byte of word 2. The time takes the low byte of word 2 and both bytes of word 3,
                ' so word 3 = &H1E07 ends the time in 30:07. Each part is padded to two digits.
                EventLog(rAddr, 3) = "20" + Format(InData(1) >> 8, "00") + "-" + Format(InData(1) And &HFF, "00") + "-" + Format(InData(2) >> 8, "00")
                EventLog(rAddr, 4) = Format(InData(2) And &HFF, "00") + ":" + Format(InData(3) >> 8, "00") + ":" + Format(InData(3) And &HFF, "00")
                rAddr = rAddr + 1
            Next
        Else
            If SetLogAddr = 0 Then
                For i = 1 To EventLen

                    If Not ReadWriteData(ModAddr, 3, 24576 + (ONELOGNUM * (EventLen - i)) + 2, 5, 0) Then Return False
                    FrmMain.ToolStripProgressBar1.Value = i * 100 \ EventLen
                    Tempi = InData(0) \ &H100
                    If Tempi = 1 Then
                        EventLog(rAddr, 0) = Info(info_Text.停机报警)
                    Else
                        EventLog(rAddr, 0) = " "
                    End If
                    inputstring = AlarmLogName(Tempi, InData(0) And &HFF)
                    If Len(inputstring) = 0 Then Exit For
                    EventLog(rAddr, 1) = inputstring
                    EventLog(rAddr, 2) = CStr((InData(4) Mod 256) * 256 + (InData(4) >> 8))
                    EventLog(rAddr, 3) = "20" + Format(InData(1) >> 8, "00") + "-" + Format(InData(1) And &HFF, "00") + "-" + Format(InData(2) >> 8, "00")
                    EventLog(rAddr, 4) = Format(InData(2) And &HFF, "00") + ":" + Format(InData(3) >> 8, "00") + ":" + Format(InData(3) And &HFF, "00")
                    rAddr = rAddr + 1
                Next
            Else

                ' With 99 or more records and a nonzero SetLogAddr, slots SetLogAddr - 1 down to 0
                ' are read first, then slots SetLogAddr up to EventLen - 1 in ascending order. For
                ' 100 records and SetLogAddr 3, the order is slots 2, 1, 0, 3, 4, and so on up to
                ' 99.
                For i = 1 To SetLogAddr
                    If Not ReadWriteData(ModAddr, 3, 24576 + (ONELOGNUM * (SetLogAddr - i)) + 2, 5, 0) Then Return False
                    ' Both loops divide by EventLen, so progress rises to SetLogAddr * 100 \
                    ' EventLen in the first loop and continues toward 100 in the second.
                    FrmMain.ToolStripProgressBar1.Value = i * 100 \ EventLen
                    Tempi = InData(0) \ &H100
                    If Tempi = 1 Then
                        EventLog(rAddr, 0) = Info(info_Text.停机报警)
                    Else
                        EventLog(rAddr, 0) = " "
                    End If
                    inputstring = AlarmLogName(Tempi, InData(0) And &HFF)
                    If Len(inputstring) = 0 Then Exit For
                    EventLog(rAddr, 1) = inputstring
                    EventLog(rAddr, 2) = CStr((InData(4) Mod 256) * 256 + (InData(4) >> 8))
                    EventLog(rAddr, 3) = "20" + Format(InData(1) >> 8, "00") + "-" + Format(InData(1) And &HFF, "00") + "-" + Format(InData(2) >> 8, "00")
                    EventLog(rAddr, 4) = Format(InData(2) And &HFF, "00") + ":" + Format(InData(3) >> 8, "00") + ":" + Format(InData(3) And &HFF, "00")
                    rAddr = rAddr + 1

                Next

                For i = SetLogAddr + 1 To EventLen

                    ' Here the address grows with i: i = SetLogAddr + 1 reads slot SetLogAddr.
                    If Not ReadWriteData(ModAddr, 3, 24576 + (ONELOGNUM * (i - 1)) + 2, 5, 0) Then Return False
                    FrmMain.ToolStripProgressBar1.Value = i * 100 \ EventLen
                    Tempi = InData(0) \ &H100
                    If Tempi = 1 Then
                        EventLog(rAddr, 0) = Info(info_Text.停机报警)
                    Else
                        EventLog(rAddr, 0) = " "
                    End If
                    inputstring = AlarmLogName(Tempi, InData(0) And &HFF)
                    If Len(inputstring) = 0 Then Exit For
                    EventLog(rAddr, 1) = inputstring
                    EventLog(rAddr, 2) = CStr((InData(4) Mod 256) * 256 + (InData(4) >> 8))
                    EventLog(rAddr, 3) = "20" + Format(InData(1) >> 8, "00") + "-" + Format(InData(1) And &HFF, "00") + "-" + Format(InData(2) >> 8, "00")
                    EventLog(rAddr, 4) = Format(InData(2) And &HFF, "00") + ":" + Format(InData(3) >> 8, "00") + ":" + Format(InData(3) And &HFF, "00")

                    rAddr = rAddr + 1
                Next
            End If
        End If
        ' The display runs only when every slot read succeeded; a stop on an empty name still
        ' shows the rows filled so far.
        Frm_Display_Event.ReadAlarmLog_Dis()
        Return True
    End Function
End Module
