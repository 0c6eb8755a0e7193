' Handles the main form's menu, toolbar and timer actions: choosing the serial baud rate, the
' polling tick that updates connection and alarm status, opening help, requesting a module read or
' write, switching between Chinese and English, saving the configuration to a text file, and
' rebuilding the navigation tree. Click handlers mostly set shared state (ComCmd flags, WorkNum,
' InitValue entries) and leave the work to the timer tick, which calls HMC4000MainF.HMC4000_Main
' each cycle and then shows ComData_Err, Com_Err and BitData in the status bar. Both language
' handlers set InitValue(1) before calling TreeLanguage, because TreeLanguage builds its text from
' that value. SaveFile and the two save handlers write IndataConfig and the string tables as "name
' = value" lines.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits Form


    ''' <summary>
    ''' Sets the serial baud rate from one of five menu items and stores it in InitValue(3), with
    ''' fixed 8-bit, two-stop-bit framing. When InitValue(2) is "USB", the empty branch means the
    ''' click changes nothing, including the check marks.
    ''' </summary>
    Private Sub 波特率MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        If InitValue(2) = "USB" Then

        Else
            Dim IndexMenu As ToolStripMenuItem = sender
            ' The port stays closed when this handler returns; nothing here opens it again.
            If COM.IsOpen Then
                COM.Close()
            End If

            ' Every item is unchecked first so that only the matched item ends up checked after
            ' the Select.
            ToolStripMenuItem1.Checked = False
            ToolStripMenuItem2.Checked = False
            ToolStripMenuItem3.Checked = False
            ToolStripMenuItem4.Checked = False
            ToolStripMenuItem5.Checked = False

            ' Items are matched by control Name, e.g. ToolStripMenuItem3 gives 9600. A renamed
            ' item matches no Case: the baud rate stays as it was and no item is left checked.
            Select Case IndexMenu.Name
                Case "ToolStripMenuItem1"
                    COM.BaudRate = 2400
                    InitValue(3) = 2400
                    ToolStripMenuItem1.Checked = True
                Case "ToolStripMenuItem2"
                    COM.BaudRate = 4800
                    InitValue(3) = 4800
                    ToolStripMenuItem2.Checked = True
                Case "ToolStripMenuItem3"
                    COM.BaudRate = 9600
                    InitValue(3) = 9600
                    ToolStripMenuItem3.Checked = True

                Case "ToolStripMenuItem4"
                    COM.BaudRate = 19200
                    InitValue(3) = 19200
                    ToolStripMenuItem4.Checked = True
                Case "ToolStripMenuItem5"
                    COM.BaudRate = 38400
                    InitValue(3) = 38400
                    ToolStripMenuItem5.Checked = True
            End Select

            ' The same framing is applied whatever rate was chosen.
            COM.DataBits = 8
            COM.StopBits = StopBits.Two
        End If

    End Sub


    ''' <summary>
    ''' The timer is stopped for the whole cycle and restarted at the end, so the interval picked in
    ''' this pass counts from when the work finishes.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        TmrMain.Stop()

        ' Everything below reads ComData_Err, Com_Err, BitData and the ComCmd flags as they stand
        ' after this call returns.
        HMC4000MainF.HMC4000_Main()
        ' Failure path: polling slows to 500 ms and the read and write actions are disabled until
        ' a good cycle enables them again.
        If ComData_Err Or Com_Err Then
            TmrMain.Interval = 500
            ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.未连接)
            ToolStripButton9.Enabled = False
            ToolStripButton8.Enabled = False
            写入配置WToolStripMenuItem.Enabled = False
            读取配置RToolStripMenuItem.Enabled = False
            ' Tag alternates between 0 and 1 so the icon swaps on each failed tick, making it
            ' blink every 500 ms. An unset Tag does not equal 1, so the first failure shows 通讯故障.
            If ToolStripStatusLabel2.Tag = 1 Then
                ToolStripStatusLabel2.Image = My.Resources.通讯连接
                ToolStripStatusLabel2.Tag = 0
            Else
                ToolStripStatusLabel2.Image = My.Resources.通讯故障
                ToolStripStatusLabel2.Tag = 1
            End If


            ' If a read-mode or write request is still flagged when the link fails, its progress
            ' bar and Button1 are hidden.
            If ComCmd.RModeConfig Or ComCmd.WConfig Then
                ToolStripProgressBar1.Visible = False

                Button1.Visible = False
            End If
            ToolStripStatusLabel6.Visible = False
        Else
            ' While connected, WorkNum 2 polls every 500 ms and any other WorkNum polls every 5
            ' ms. This is how the read and write requests below speed up the loop.
            If WorkNum <> 2 Then
                TmrMain.Interval = 5
            Else
                TmrMain.Interval = 500
            End If

            ToolStripStatusLabel2.Text = Common.Info(ParaSet.info_Text.已连接)
            ToolStripStatusLabel2.Image = My.Resources.通讯正常
            ToolStripButton9.Enabled = True
            读取配置RToolStripMenuItem.Enabled = True

            ' Writing stays disabled while a real-time form (Frm_实时 or Frm_实时1) is the current
            ' child form; reading is allowed there.
            If fr.Name = "Frm_实时1" Or fr.Name = "Frm_实时" Then
                ToolStripButton8.Enabled = False
                写入配置WToolStripMenuItem.Enabled = False
            Else
                ToolStripButton8.Enabled = True
                写入配置WToolStripMenuItem.Enabled = True
            End If

            ' The alarm banner is only managed for the four HMC4000 types; for other types it
            ' keeps whatever state it had. The bit-1 test comes first, so when both bits are set
            ' the red 停机报警 banner wins over the yellow warning.
            If ContorlType = HMC4000CAN Or ContorlType = HMC4000MPU Or ContorlType = HMC4000M_CAN Or ContorlType = HMC4000M_MPU Then

                If BitDataN(BitData(0), 1) Then
                    ToolStripStatusLabel6.Visible = True
                    ToolStripStatusLabel6.Text = Common.Info(ParaSet.info_Text.停机报警)
                    ToolStripStatusLabel6.ForeColor = Color.White
                    ToolStripStatusLabel6.BackColor = Color.Red
                ElseIf BitDataN(BitData(0), 2) Then
                    ToolStripStatusLabel6.Visible = True
                    ToolStripStatusLabel6.Text = Common.Info(ParaSet.info_Text.警告报警)
                    ToolStripStatusLabel6.ForeColor = Color.Black
                    ToolStripStatusLabel6.BackColor = Color.Yellow

                Else
                    ToolStripStatusLabel6.Text = ""
                    ToolStripStatusLabel6.Visible = False

                End If

            End If

        End If

        TmrMain.Start()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        OpenHelp()
    End Sub

    ''' <summary>
    ''' Picks the help file by UI language from the application folder. Chinese gets Help_CN.chm;
    ''' English and any other value get Help_US.chm.
    ''' </summary>
    Public Sub OpenHelp()

        Dim HelpFile As String = ""
        If InitValue(1) = Language.简体中文 Then
            HelpFile = Application.StartupPath + "\Help_CN.chm"
        ElseIf InitValue(1) = Language.英文 Then
            HelpFile = Application.StartupPath + "\Help_US.chm"
        Else
            HelpFile = Application.StartupPath + "\Help_US.chm"
        End If
        Help.ShowHelp(Me, HelpFile)
    End Sub
    '获取
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, 读取配置RToolStripMenuItem.Click
        '如果用户单击了“确定”...
        If MsgBox(Common.Info(ParaSet.info_Text.确认读模块配置), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, _
          Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            ' Nothing is sent here. Setting RConfig and WorkNum 4 makes the tick run at 5 ms, and
            ' the progress bar is reset to 0 and shown for the transfer.
            ComCmd.RConfig = True
            WorkNum = 4
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = True

        End If

    End Sub
    '写入
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, 写入配置WToolStripMenuItem.Click
        '如果用户单击了“确定”...
        If MsgBox(Common.Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, _
         Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then

            ' Write request after confirmation: it raises WConfig and sets WorkNum 5. Unlike the
            ' read request, the progress bar is not reset or shown here.
            ComCmd.WConfig = True
            WorkNum = 5
        End If


    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ComCheck()


    End Sub

    ''' <summary>
    ''' Switches to Chinese. Without LFlag it only stores the language, rebuilds the tree and
    ''' relocalizes the form. With LFlag it also closes the child form, saves the 11 editable
    ''' strings (indices 0 to 10) into the table of the language being left, loads them and their
    ''' display copies from the Chinese tables, and reopens the calibration form if that was the
    ''' child form.
    ''' </summary>
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
        Try
            英文ToolStripMenuItem.Checked = False
            中文ToolStripMenuItem.Checked = True

            英文EnglishToolStripMenuItem.Checked = False
            简体中文ToolStripMenuItem.Checked = True

            Button3.Image = My.Resources.C_tools
            If Not LFlag Then
                ' Set before TreeLanguage, which chooses Chinese or English text from
                ' InitValue(1).
                InitValue(1) = Language.简体中文

                ' Each of the four recognised models calls TreeLanguage; any other model name
                ' leaves the tree in the old language.
                If InitValue(0) = "HMC4000CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000MPU" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-MPU" Then
                    TreeLanguage()
                End If

                Common.changeLanguage("zh-CN", Me)
            Else
                fr.Close()
                Dim i As Integer
                Dim i1 As Integer
                For i = 0 To 10
                    ' This test still sees the old language because InitValue(1) is only changed
                    ' after the loop. Example: coming from English, entries 0 to 10 go into
                    ' Config_string_define_US. Moving the assignment above the loop would
                    ' overwrite the Chinese table instead.
                    If InitValue(1) = Language.简体中文 Then
                        Config_string_define_CN(i) = Config_string_define(i)
                    Else
                        Config_string_define_US(i) = Config_string_define(i)
                    End If
                Next
                InitValue(1) = Language.简体中文

                If InitValue(0) = "HMC4000CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000MPU" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-MPU" Then
                    TreeLanguage()
                End If

                Common.changeLanguage("zh-CN", Me)

                For i1 = 0 To 10

                    ' Loads the strings being edited and their display copies from the Chinese
                    ' tables, replacing what was saved above.
                    Config_string_define(i1) = Config_string_define_CN(i1)
                    Config_string_define_dis(i1) = Config_string_define_CN_dis(i1)

                Next

                ' fr still refers to the form closed above, so its Name tells whether calibration
                ' was open. It is reopened as the Frm_Calibrate_VoltCurrent instance, maximized
                ' inside this MDI parent, with a Chinese title.
                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "数据校准"
                    Label1.Text = "数据校准"
                    Text = InitValue(0)

                    fr.AutoScroll = True
                    fr.AutoSize = True
                    fr.AutoSizeMode = AutoSizeMode.GrowAndShrink

                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized
                    fr.Show()
                End If

                ' Selecting the root raises the tree's AfterSelect event on the rebuilt nodes.
                TreeView1.Nodes.Item(0).Expand()
                TreeView1.SelectedNode = TreeView1.Nodes.Item(0)

            End If

            ' Reapplies the tool panel layout after relocalizing. Collapsed mode saves Panel1's
            ' width in Panel1_With and shrinks the panel to 22 pixels; expanded mode restores the
            ' saved width.
            If tools_bool Then
                Panel3.Visible = False
                Splitter2.Visible = False
                Panel1_With = Panel1.Width

                Panel1.Width = 22
                Panel2.Visible = True

                Button2.Text = ">"
            Else
                Button2.Text = "<"
                Panel2.Visible = False
                Panel1.Width = Panel1_With
                Panel3.Visible = True
                Splitter2.Visible = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' English counterpart of the Chinese handler. It follows the same steps but uses the "en-US"
    ''' culture, the E_tools image, the _US string tables and the "Data Adjust" title.
    ''' </summary>
    Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, 英文EnglishToolStripMenuItem.Click
        Try
            英文ToolStripMenuItem.Checked = True
            中文ToolStripMenuItem.Checked = False

            英文EnglishToolStripMenuItem.Checked = True
            简体中文ToolStripMenuItem.Checked = False
            Button3.Image = My.Resources.E_tools
            If Not LFlag Then
                InitValue(1) = Language.英文
                If InitValue(0) = "HMC4000CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000MPU" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-MPU" Then
                    TreeLanguage()
                End If
                Common.changeLanguage("en-US", Me)
            Else
                fr.Close()
                Dim i As Integer
                Dim i1 As Integer
                For i = 0 To 10
                    ' As in the Chinese handler, this runs before InitValue(1) changes, so the
                    ' strings are saved into the table of the language being left.
                    If InitValue(1) = Language.简体中文 Then
                        Config_string_define_CN(i) = Config_string_define(i)
                    Else
                        Config_string_define_US(i) = Config_string_define(i)
                    End If
                Next
                InitValue(1) = Language.英文
                If InitValue(0) = "HMC4000CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000MPU" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-CAN" Then
                    TreeLanguage()
                ElseIf InitValue(0) = "HMC4000M-MPU" Then
                    TreeLanguage()
                End If
                Common.changeLanguage("en-US", Me)

                For i1 = 0 To 10

                    ' Loads the strings being edited and their display copies from the English
                    ' tables.
                    Config_string_define(i1) = Config_string_define_US(i1)
                    Config_string_define_dis(i1) = Config_string_define_US_dis(i1)

                Next

                If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                    fr = Frm_Calibrate_VoltCurrent
                    fr.Text = "Data Adjust"
                    Label1.Text = "Data Adjust"
                    Text = InitValue(0)

                    fr.AutoScroll = True
                    fr.AutoSize = True
                    fr.AutoSizeMode = AutoSizeMode.GrowAndShrink

                    fr.MdiParent = Me
                    fr.ControlBox = False
                    fr.WindowState = FormWindowState.Maximized
                    fr.Show()
                End If
                TreeView1.Nodes.Item(0).Expand()
                TreeView1.SelectedNode = TreeView1.Nodes.Item(0)
            End If


            If tools_bool Then
                Panel3.Visible = False
                Splitter2.Visible = False
                Panel1_With = Panel1.Width

                Panel1.Width = 22
                Panel2.Visible = True

                Button2.Text = ">"
            Else
                Button2.Text = "<"
                Panel2.Visible = False
                Panel1.Width = Panel1_With
                Panel3.Visible = True
                Splitter2.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the configuration as text lines "name = value" and returns True on success or False
    ''' on any exception. The header gives the version and controller type, with the type label in
    ''' the current language. HMC4000 models then get entries 0 to 360.
    ''' </summary>
    Private Function SaveFile(ByVal FileName As String) As Boolean
        Dim Freefilenum As Integer

        Dim i As Integer = 0

        Try
            Initial_Value.Fun_Name_init()
            ' FreeFile returns an unused file number for FileOpen; Output mode replaces any
            ' existing file.
            Freefilenum = FreeFile()
            FileOpen(Freefilenum, FileName, OpenMode.Output)
            ' These calls run before any line is printed because the loop reads IndataConfig and
            ' the string tables that String_To_IndataConfig and Fun_Name_init prepare.
            ReadWriteFlag = 2
            fr.Enabled = False
            fr.Enabled = True
            String_To_IndataConfig()
            ' Print adds no line break itself, so each line carries its own vbNewLine.
            Print(Freefilenum, "File version = Ver" & ContorlSoftVerStr & vbNewLine)
            If InitValue(1) = Language.简体中文 Then
                Print(Freefilenum, "控制器型号 = " & InitValue(0) & vbNewLine)
            Else
                Print(Freefilenum, "Controller Type = " & InitValue(0) & vbNewLine)
            End If
            ' Mid is 1-based, so this tests the first seven characters. Other models produce a
            ' file with only the two header lines.
            If Mid(InitValue(0), 1, 7) = "HMC4000" Then
                For i = 0 To 360
                    ' Indices below HMC4000_PYStrStart print numbers from IndataConfig. Indices
                    ' from there up to 349 print Chinese strings starting at table index 0, and
                    ' 350 to 360 print English strings with a further offset of 11. Example: i =
                    ' 350 reads Config_string_define_US(350 - HMC4000_PYStrStart - 11).
                    If i < HMC4000_PYStrStart Then
                        Print(Freefilenum, GetName(i) & " = " & CStr(IndataConfig(i)) & vbNewLine)
                    ElseIf i < 350 Then
                        Print(Freefilenum, GetName(i) & " = " & Config_string_define_CN(i - HMC4000_PYStrStart) & vbNewLine)
                    ElseIf i < 361 Then
                        Print(Freefilenum, GetName(i) & " = " & Config_string_define_US(i - HMC4000_PYStrStart - 11) & vbNewLine)
                    End If

                Next
            End If

            FileClose(Freefilenum)
            Return True
        Catch

            FileClose(Freefilenum)

            Return False

        End Try
    End Function

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        ' Saves straight to the path in ToolStripTextBox4 only if it is longer than five
        ' characters and does not begin with "HMC4000". IndexOf returns -1 when the text is
        ' absent, which also passes. Example: "HMC4000CAN" gives 0 and goes to Save As; "C:\a.hgm"
        ' gives -1 and is saved directly. A failed save also falls back to Save As.
        If (Len(ToolStripTextBox4.Text) > 5) And (ToolStripTextBox4.Text.IndexOf("HMC4000") <> 0) Then
            '存在文件
            If SaveFile(ToolStripTextBox4.Text) = False Then
                另存为ToolStripMenuItem_Click(sender, e)
            End If
        Else
            另存为ToolStripMenuItem_Click(sender, e)
        End If

    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        ' Asks for a .hgm path and shows it with a localized label. The path is stored in
        ' ToolStripTextBox4 so a later Save reuses it without the dialog. Cancelling changes
        ' nothing.
        Dim MDFile As SaveFileDialog = New SaveFileDialog()

        With MDFile
            .FileName = ""
            .Filter = "config.hgm|*.hgm"  '设置文件保存类型

            If (MDFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then   'ShowDiaLog()选择确定
                ' Only the 英文 setting gives the English label; every other language value shows
                ' the Chinese one.
                ToolStripLabel4.Text = IIf(InitValue(1) = Language.英文, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True

                ToolStripTextBox4.Text = (MDFile.FileName)

                ToolStripTextBox4.Visible = True
                If (SaveFile(ToolStripTextBox4.Text)) Then
                    MsgBox(Common.Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.保存))
                Else
                    MsgBox(Common.Info(ParaSet.info_Text.错误))
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the navigation tree in the current language and gives each node a Tag. Tags are set
    ''' by position, so they must follow the same model conditions that decide which nodes exist.
    ''' </summary>
    Public Sub TreeLanguage()
        ' Mono's Clear would select another node and run AfterSelect on the half-cleared tree.
        TreeView1.SelectedNode = Nothing
        If InitValue(1) = Language.简体中文 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes

                .Add("定时器设置")
                .Add("发动机设置")
                .Add("传感器设置")
                ' The generator group exists only for HMC4000CAN and HMC4000MPU. The two M models
                ' get six configuration groups instead of seven, and every later group moves up
                ' one index.
                If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then
                    .Add("发电设置")
                Else

                End If
                .Add("开关量输入口设置")
                .Add("继电器输出口设置")
                .Add("模块设置")

            End With

            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("发动机选项")
                .Add("转速设置")
                .Add("电源及其它")
            End With

            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("水温")
                .Add("油压")
                .Add("可编程传感器1")
                .Add("可编程传感器2")

            End With

            ' Nodes(3) is the generator group only for these two models, so its children are added
            ' under the same condition.
            If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then
                With TreeView1.Nodes(0).Nodes(3).Nodes
                    .Add("发电设置")
                    .Add("负载设置")
                End With
            Else

            End If

            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("数据监控")
                .Add("历史记录")
            End With

            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The data-calibration child appears only for this PNodeIndex and ChildIndex pair. The
            ' same condition guards its Tag further down, so both must change together.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf InitValue(1) = Language.英文 Then
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Edit Config")
            With TreeView1.Nodes(0).Nodes

                .Add("Timers")
                .Add("Engine")
                .Add("Sensor")
                If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then
                    .Add("Generator")
                Else

                End If

                .Add("Digital Inputs")
                .Add("Relay Outputs")
                .Add("Module")
            End With

            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("Engine Options")
                .Add("Speed Set")
                .Add("Other Set")

            End With

            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("Water Temperature")
                .Add("Oil Pressure")
                .Add("Config Sensor 1")
                .Add("Config Sensor 2")
            End With

            If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then

                With TreeView1.Nodes(0).Nodes(3).Nodes
                    .Add("Generator Set")
                    .Add("Load Set")
                End With
            Else

            End If
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display")
                .Add("Event Log")
            End With

            With TreeView1.Nodes(1).Nodes(0).Nodes
            End With


            TreeView1.Nodes.Add("Module Adjust")


            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If


        Else

        End If
        ' Tags are set after either language branch, so a node keeps the same Tag in both
        ' languages. The first child of each group shares its parent's Tag, e.g. Nodes(0) and
        ' Nodes(0).Nodes(0) both get &H100000.
        TreeView1.Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(1).Tag = &H101000
        TreeView1.Nodes(0).Nodes(2).Tag = &H102000
        ' Because of the shifted indices, the same group keeps the same Tag on every model.
        ' Example: Digital Inputs is Nodes(0).Nodes(4) on HMC4000CAN and Nodes(0).Nodes(3) on
        ' HMC4000M-CAN, but gets &H104000 on both.
        If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then
            TreeView1.Nodes(0).Nodes(3).Tag = &H103000
            TreeView1.Nodes(0).Nodes(4).Tag = &H104000
            TreeView1.Nodes(0).Nodes(5).Tag = &H105000
            TreeView1.Nodes(0).Nodes(6).Tag = &H106000
        Else
            TreeView1.Nodes(0).Nodes(3).Tag = &H104000
            TreeView1.Nodes(0).Nodes(4).Tag = &H105000
            TreeView1.Nodes(0).Nodes(5).Tag = &H106000
        End If
        TreeView1.Nodes(0).Nodes(1).Nodes(0).Tag = &H101000
        TreeView1.Nodes(0).Nodes(1).Nodes(1).Tag = &H101100
        TreeView1.Nodes(0).Nodes(1).Nodes(2).Tag = &H101200

        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = &H102000
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = &H102100
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = &H102200
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = &H102300
        If InitValue(0) = "HMC4000CAN" Or InitValue(0) = "HMC4000MPU" Then
            TreeView1.Nodes(0).Nodes(3).Nodes(0).Tag = &H103000
            TreeView1.Nodes(0).Nodes(3).Nodes(1).Tag = &H103100
        Else

        End If
        TreeView1.Nodes(1).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(1).Tag = &H111000

        TreeView1.Nodes(2).Tag = &H120000
        TreeView1.Nodes(2).Nodes(0).Tag = &H120000
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Nodes(1).Tag = &H121000
        End If
        ' Pairs with the BeginUpdate call in the Chinese branch.
        TreeView1.EndUpdate()
    End Sub


End Class
