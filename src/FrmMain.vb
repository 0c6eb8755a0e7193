' Runs the main MDI window: it loads HMC4000 configuration files into the shared config arrays,
' maps tree-node tags to child pages, lists the ports and module addresses, and asks before
' exiting. Opening a file reads it twice, first for the version and type, then for values placed
' by a running index, and it ends by clicking the menu item of the loaded type. Selecting a tree
' node closes the page held in fr, stores the node tag in Tag_treeview and calls TreeViewEvents,
' which picks the page and shows it as an MDI child. Pressing Ctrl+J and then Ctrl+Z adds or
' removes the Data Adjust node, and PNodeIndex and ChildIndex track it. The chosen port is kept in
' InitValue(2), and communication is reopened on each change.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.IO
Imports System.IO.Ports
Imports System.Data
Imports System.Diagnostics

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True once loading finishes; it is separate from the LFlag local declared inside
    ''' OpenFile.
    ''' </summary>
    Private LFlag As Boolean
    ''' <summary>
    ''' Position of the Data Adjust node: set to 2 and 1 when the key sequence adds it, and to 0 and
    ''' 0 when it is removed. AfterSelect reads them to decide whether node 2 may expand.
    ''' </summary>
    Private PNodeIndex As Integer, ChildIndex As Integer
    ''' <summary>
    ''' Page currently shown. It starts as an empty Form so AfterSelect can call Close before any
    ''' page exists; TreeViewEvents replaces it with the chosen page.
    ''' </summary>
    Public fr As New Form

    ''' <summary>
    ''' 打开已保存的控制模块
    ''' </summary>
    '''<param name="sender">System.Object</param>
    '''<param name="e">System.EventArgs</param>
    ''' <remarks></remarks>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click

        Dim Ver As Double, VerNo As Int32, No As Int32

        Dim OpenDialog As New OpenFileDialog()
        ' iIndex is the next array slot, n counts header entries skipped, and FileIndex is the
        ' number of header entries before the type entry. This LFlag is local and latches the
        ' older-layout mode.
        Dim ContorlType As String = "", mStr As String = "", iIndex As UInt16 = 0, FileIndex As UInt16 = 0, n As UInt16 = 0, LFlag As Boolean = False
        OpenDialog.Filter = "config.hgm|*.hgm"
        If OpenDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Display_Output_Costom = True
            Dim Filename As String = OpenDialog.FileName
            ToolStripTextBox4.Text = Filename
            ToolStripTextBox4.Visible = True
            ToolStripLabel4.Text = IIf(InitValue(1) = Language.英文, "Config File:", "配置文件：")
            ToolStripLabel4.Visible = True
            Try
                No = FreeFile()
                ' First pass: read entries until the first one that is not a version entry, which
                ' is taken as the type.
                FileOpen(No, Filename, OpenMode.Input)
                Do While Not EOF(No)
                    Input(No, mStr)
                    ' Drops everything up to the "=" plus one character, so "Type= HMC4000CAN"
                    ' yields "HMC4000CAN"; with no "=", only the first character is cut.
                    mStr = mStr.Substring(mStr.IndexOf("=") + 2)
                    If Mid(mStr, 1, 3) = "Ver" Then
                        Ver = Val(Mid(mStr, 4, 3))
                        VerNo = Val(Mid(mStr, 4, 1) & Mid(mStr, 6, 1) & Mid(mStr, 8, 1) & Mid(mStr, 10, 1))
                    Else
                        ContorlType = mStr.Trim()
                        Exit Do
                    End If
                Loop
                ' A version entry adds one more header entry to skip in the second pass: with a
                ' version entry, two entries (version and type) are skipped; without it, only one.
                If Ver > 0 Then FileIndex += 1
                FileClose(No)
                ' Loading goes on only when the type read from the file starts with HMC4000. It
                ' then replaces the currently selected type.
                If Mid(ContorlType, 1, 7) = "HMC4000" Then
                    InitValue(0) = ContorlType

                    ' Second pass reopens the file from the start; header entries are skipped by
                    ' counting n until it passes FileIndex.
                    No = FreeFile()
                    FileOpen(No, Filename, OpenMode.Input)
                    Do While Not EOF(No)
                        Input(No, mStr)
                        Dim statstrdata As String = mStr
                        ' Here only the "=" itself is dropped, and LTrim below removes the leading
                        ' space, unlike the first pass.
                        mStr = mStr.Substring(mStr.IndexOf("=") + 1)
                        If statstrdata.EndsWith("1.0.0.0") Or statstrdata.EndsWith("1.0.0.1") Or LFlag Then

                            LFlag = True
                            If n > FileIndex Then
                                ' For VerNo below 1005, the value at slot 283 is followed directly
                                ' by slot 286, because iIndex is set to 285 and then incremented;
                                ' slots 284 and 285 keep their current values.
                                If iIndex = 283 And VerNo < 1005 Then
                                    IndataConfig(iIndex) = LTrim(mStr)
                                    iIndex = 285
                                ElseIf iIndex < HMC4000_PYStrStart Then
                                    IndataConfig(iIndex) = LTrim(mStr)
                                ElseIf iIndex < HMC4000_PYStrStart + 11 Then
                                    Config_string_define_CN(iIndex - HMC4000_PYStrStart) = LTrim(mStr)
                                ElseIf iIndex < HMC4000_PYStrStart + 11 + 11 Then
                                    Config_string_define_US(iIndex - HMC4000_PYStrStart - 11) = LTrim(mStr)
                                End If
                                ' In the older layout the file has no values for slots 224 to 235,
                                ' so they get defaults (20 at 228 and 234, 0 elsewhere), and the
                                ' next entry lands at 236.
                                If iIndex = 223 Then
                                    IndataConfig(iIndex + 1) = 0
                                    IndataConfig(iIndex + 2) = 0
                                    IndataConfig(iIndex + 3) = 0
                                    IndataConfig(iIndex + 4) = 0
                                    IndataConfig(iIndex + 5) = 20
                                    IndataConfig(iIndex + 6) = 0
                                    IndataConfig(iIndex + 7) = 0
                                    IndataConfig(iIndex + 8) = 0
                                    IndataConfig(iIndex + 9) = 0
                                    IndataConfig(iIndex + 10) = 0
                                    IndataConfig(iIndex + 11) = 20
                                    IndataConfig(iIndex + 12) = 0
                                    iIndex = 223 + 12
                                End If
                                iIndex += 1
                            Else
                                n += 1
                            End If
                        Else
                            If n > FileIndex Then
                                ' Files with VerNo below 1014 have no slots 54 to 62: the entry at
                                ' 53 is followed by slot 63. A file without a version entry has
                                ' VerNo 0, so both this gap and the gap at 283 apply.
                                If iIndex = 53 And VerNo < 1014 Then
                                    IndataConfig(iIndex) = LTrim(mStr)
                                    iIndex = 62
                                ElseIf iIndex = 283 And VerNo < 1005 Then
                                    IndataConfig(iIndex) = LTrim(mStr)
                                    iIndex = 285
                                ElseIf iIndex < HMC4000_PYStrStart Then
                                    IndataConfig(iIndex) = LTrim(mStr)
                                ElseIf iIndex < HMC4000_PYStrStart + 11 Then
                                    Config_string_define_CN(iIndex - HMC4000_PYStrStart) = LTrim(mStr)
                                ElseIf iIndex < HMC4000_PYStrStart + 11 + 11 Then
                                    Config_string_define_US(iIndex - HMC4000_PYStrStart - 11) = LTrim(mStr)
                                End If
                                iIndex += 1
                            Else
                                n += 1
                            End If
                        End If
                    Loop
                    FileClose(No)

                    ' Copies the 11 strings (0 to 10) for the current UI language into the active
                    ' table; any language other than Simplified Chinese uses the English set.
                    iIndex = 0
                    Do
                        If InitValue(1) = Language.简体中文 Then
                            Config_string_define(iIndex) = Config_string_define_CN(iIndex)
                        Else
                            Config_string_define(iIndex) = Config_string_define_US(iIndex)
                        End If
                        iIndex += 1
                    Loop While iIndex <= 10
                    ReadWriteFlag = 1
                    fr.Enabled = False
                    fr.Enabled = True
                    ' Clicking the matching menu item lets its handler apply the type. A type that
                    ' starts with HMC4000 but matches none of the four names keeps the loaded
                    ' values without a click.
                    If ContorlType = "HMC4000CAN" Then
                        HMC4000CANMenuItem.PerformClick()
                    ElseIf ContorlType = "HMC4000MPU" Then
                        HMC4000MPUMenuItem.PerformClick()
                    ElseIf ContorlType = "HMC4000M-CAN" Then
                        HMC4000M_CANMenuItem.PerformClick()
                    ElseIf ContorlType = "HMC4000M-MPU" Then
                        HMC4000M_MPUMenuItem.PerformClick()
                    End If
                Else

                    ' A type not starting with HMC4000 stops here, and the config arrays are left
                    ' untouched.
                    MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    FileClose(No)

                End If
                Display_Output_Costom = False
            Catch
                ' A read error clears the loading flag and reports it; by then the arrays may
                ' already hold part of the file's values.
                Display_Output_Costom = False
                MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                FileClose(No)
            End Try
        End If
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' Closes the previous page first, then expands only the group whose text was clicked, in
        ' either language. Node 2 is touched only when Data Adjust was added by the key sequence
        ' or the type is not RPU560.
        fr.Close()
        Select Case e.Node.Text
            Case "模块配置", "Edit Config"
                TreeView1.Nodes(0).Expand()
                TreeView1.Nodes(1).Collapse()
                If (PNodeIndex = 2 And ChildIndex = 1) Or Not InitValue(0) = "RPU560" Then
                    TreeView1.Nodes(2).Collapse()
                End If
            Case "模块监控", "Module Monitoring"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Expand()
                If (PNodeIndex = 2 And ChildIndex = 1) Or Not InitValue(0) = "RPU560" Then
                    TreeView1.Nodes(2).Collapse()
                End If
            Case "模块校准", "Module Adjust"
                TreeView1.Nodes(0).Collapse()
                TreeView1.Nodes(1).Collapse()
                If (PNodeIndex = 2 And ChildIndex = 1) Or Not InitValue(0) = "RPU560" Then
                    TreeView1.Nodes(2).Expand()
                End If
        End Select
        ' A node without a Tag gives 0 here. TreeViewEvents treats 0 as a configuration tag for
        ' the title and then leaves through Case Else.
        Tag_treeview = CInt(e.Node.Tag)
        TreeViewEvents(e.Node.Text)

    End Sub
    ''' <summary>
    ''' The page is chosen by Tag_treeview, not by TextStr; TextStr becomes both the header label
    ''' and the page caption.
    ''' </summary>
    Public Sub TreeViewEvents(ByVal TextStr As String)
        ' Tags below &H110000 are configuration pages, whose title shows the configured
        ' type. Other pages keep the previous type only while communication works, ContorlType is
        ' 0 to 3 and RealTimeData(29) is 0 to 3. Otherwise they show "Type is checking".
        If Tag_treeview < &H110000 Then
            ContorlTypeStr = InitValue(0)
        ElseIf ComData_Err Or Com_Err Then
            ContorlTypeStr = IIf(InitValue(1) = Language.简体中文, "型号检测中", "Type is checking ")
        ElseIf ContorlType = HMC4000CAN Or ContorlType = HMC4000MPU Or ContorlType = HMC4000M_CAN Or ContorlType = HMC4000M_MPU Then
            If RealTimeData(29) = HMC4000CAN Then
            ElseIf RealTimeData(29) = HMC4000M_CAN Then
            ElseIf RealTimeData(29) = HMC4000MPU Then
            ElseIf RealTimeData(29) = HMC4000M_MPU Then
            Else
                ContorlTypeStr = IIf(InitValue(1) = Language.简体中文, "型号检测中", "Type is checking ")
            End If
        Else
            ContorlTypeStr = IIf(InitValue(1) = Language.简体中文, "型号检测中", "Type is checking ")
        End If

        ' Each tag maps to one form instance. The four sensor tags reuse Frm_Sensor1 and differ
        ' only in Sensor_Frm_Num (1 to 4) and the group caption.
        Select Case Tag_treeview
            Case &H100000
                fr = Frm_StateDelay
            Case &H101000
                fr = Frm_Engine
            Case &H101100
                fr = Frm_Engine_Speed
            Case &H101200
                fr = Frm_Bat
            Case &H102000
                fr = Frm_Sensor1 : Sensor_Frm_Num = 1 '扩展模拟量输入
                With Frm_Sensor1
                    If InitValue(1) = Language.简体中文 Then .GroupBox1.Text = "水温" Else .GroupBox1.Text = "Water Temperature"
                End With
            Case &H102100
                fr = Frm_Sensor1 : Sensor_Frm_Num = 2 '扩展模拟量输入
                With Frm_Sensor1
                    If InitValue(1) = Language.简体中文 Then .GroupBox1.Text = "油压" Else .GroupBox1.Text = "Oil Pressure"
                End With
            Case &H102200
                fr = Frm_Sensor1 : Sensor_Frm_Num = 3 '扩展模拟量输入
                With Frm_Sensor1
                    If InitValue(1) = Language.简体中文 Then .GroupBox1.Text = "可编程传感器1" Else .GroupBox1.Text = "Config Sensor 1"
                End With
            Case &H102300
                fr = Frm_Sensor1 : Sensor_Frm_Num = 4 '扩展模拟量输入
                With Frm_Sensor1
                    If InitValue(1) = Language.简体中文 Then .GroupBox1.Text = "可编程传感器2" Else .GroupBox1.Text = "Config Sensor 2"
                End With
            Case &H103000
                fr = Frm_Gens
            Case &H103100
                fr = Frm_Current

            Case &H104000
                Input_Frm_Num = 1 '扩展开关量
                fr = Frm_Input
            Case &H105000
                Output_Frm_Num = 1
                fr = Frm_Out_Relay
            Case &H106000
                fr = Frm_Module
            Case &H110000
                fr = Frm_Display_MC
            Case &H111000
                fr = Frm_Display_Event
            Case &H120000
                fr = Frm_Calibrate_DateTime
            Case &H121000
                fr = Frm_Calibrate_VoltCurrent
            ' Unknown tags, including group nodes with no page of their own, leave before the
            ' title is set, so nothing is shown after AfterSelect closed the old page.
            Case Else
                Exit Sub
        End Select
        AddHandler fr.Click, AddressOf Me.StateChange
        Label1.Text = TextStr
        ' Window title, for example "HMC4000CAN  V" followed by the version string.
        Text = ContorlTypeStr & "  V" & ContorlSoftVerStr
        fr.Text = TextStr
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' Shown maximized as an MDI child without a control box, so it fills the parent window.
        fr.MdiParent = Me '主窗体（父窗体）
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()

    End Sub


    Public Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' SaveConfig runs before the prompt, so settings are written even when the user cancels.
        ' OK ends the process at once with End; Cancel keeps the window open.
        SaveConfig()
        Dim Flg As MsgBoxResult = MsgBox(Info(info_Text.退出), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(info_Text.警告))
        If Flg = MsgBoxResult.Ok Then
            e.Cancel = False
            End
        ElseIf Flg = MsgBoxResult.Cancel Then
            e.Cancel = True
        End If

    End Sub
    Private Sub FrmMain_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Ctrl+J arrives as a line feed and Ctrl+Z as character 26. Any other key clears KeyName,
        ' so the sequence matches only when J is followed directly by Z with KeyName starting
        ' empty.
        If e.KeyChar = vbLf Then
            KeyName = KeyName & "J"
        ElseIf e.KeyChar = ChrW(26) Then
            KeyName = KeyName & "Z"
        Else
            KeyName = ""
        End If

        If KeyName = "JZ" Then
            ' With node 2 present: two or more children means Data Adjust is shown, so it is
            ' removed; an RPU560 with children loses the whole node; otherwise Data Adjust is
            ' added.
            If TreeView1.Nodes.Count > 2 Then
                If TreeView1.Nodes(2).Nodes.Count > 1 Then
                    TreeView1.Nodes(2).Nodes(1).Remove()
                    ChildIndex = 0
                    PNodeIndex = 0
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                ElseIf TreeView1.Nodes(2).Nodes.Count > 0 And InitValue(0) = "RPU560" Then
                    TreeView1.Nodes(2).Nodes(0).Remove()
                    ChildIndex = 0
                    PNodeIndex = 0
                    TreeView1.Nodes(2).Remove()
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                Else
                    If InitValue(1) = Language.简体中文 Then
                        TreeView1.Nodes(2).Nodes.Add("数据校准")
                    Else
                        TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                    End If
                    ' For RPU560, Data Adjust is the only child. Other types keep the date/time
                    ' page (&H120000) at child 0, and Data Adjust (&H121000) becomes child 1.
                    If InitValue(0) = "RPU560" Then
                        TreeView1.Nodes(2).Tag = &H121000
                        TreeView1.Nodes(2).Nodes(0).Tag = &H121000
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(0)
                    Else
                        TreeView1.Nodes(2).Tag = &H120000
                        TreeView1.Nodes(2).Nodes(1).Tag = &H121000
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                    End If
                    ChildIndex = 1
                    PNodeIndex = 2
                End If
            Else
                ' With no node 2 yet, the adjust group is created with Data Adjust as its only
                ' child; both are tagged &H121000, so selecting either one opens the data adjust
                ' page.
                If InitValue(1) = Language.简体中文 Then
                    TreeView1.Nodes.Add("模块校准")
                    TreeView1.Nodes(2).Nodes.Add("数据校准")
                Else
                    TreeView1.Nodes.Add("Module Adjust")
                    TreeView1.Nodes(2).Nodes.Add("Data Adjust")
                End If
                ChildIndex = 1
                PNodeIndex = 2
                TreeView1.Nodes(2).Tag = &H121000
                TreeView1.Nodes(2).Nodes(0).Tag = &H121000
                TreeView1.SelectedNode = TreeView1.Nodes(2)
            End If
            KeyName = ""
        End If

    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim myProcess As String = Process.GetCurrentProcess.ProcessName
        ' If another process with the same name is running, a message is shown and this window
        ' closes.
        Dim Temp_Count As Integer = Process.GetProcessesByName(myProcess).Length
        If Temp_Count > 1 Then
            MsgBox(Info(info_Text.是否打开此应用程序))
            Close()
        End If
        Dim eAdd As Integer = 0
        ' Fills the address list with 1 to 254, the same range the text handler accepts.
        ToolStripTextBox3.BeginUpdate()
        For eAdd = 1 To 254 '加载GPS串口COM
            ToolStripTextBox3.Items.Add(eAdd)
        Next eAdd
        ToolStripTextBox3.EndUpdate()
        HMC4000MainF.Works()
        ComCheck()
        If InitValue(0) = "HMC4000CAN" Then
            HMC4000CANMenuItem.Checked = True
            HMC4000MPUMenuItem.Checked = False
            HMC4000M_CANMenuItem.Checked = False
            HMC4000M_MPUMenuItem.Checked = False
        ElseIf InitValue(0) = "HMC4000MPU" Then
            HMC4000CANMenuItem.Checked = False
            HMC4000MPUMenuItem.Checked = True
            HMC4000M_CANMenuItem.Checked = False
            HMC4000M_MPUMenuItem.Checked = False
        ElseIf InitValue(0) = "HMC4000M-CAN" Then
            HMC4000CANMenuItem.Checked = False
            HMC4000MPUMenuItem.Checked = False
            HMC4000M_CANMenuItem.Checked = True
            HMC4000M_MPUMenuItem.Checked = False
        ElseIf InitValue(0) = "HMC4000M-MPU" Then
            HMC4000CANMenuItem.Checked = False
            HMC4000MPUMenuItem.Checked = False
            HMC4000M_CANMenuItem.Checked = False
            HMC4000M_MPUMenuItem.Checked = True
        End If

        ' Nodes(0) is read right after the tree is cleared, so the language menu click must leave
        ' at least one root node.
        TreeView1.Nodes.Clear()
        If InitValue(1) = Language.简体中文 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf InitValue(1) = Language.英文 Then
            英文ToolStripMenuItem.PerformClick()
        End If
        LFlag = True
        ' An empty first group falls back to an Edit Config node and the HMC4000CAN type, with the
        ' config file label hidden.
        If TreeView1.Nodes(0).Nodes.Count = 0 Then
            If InitValue(1) = Language.简体中文 Then
                TreeView1.Nodes.Add("模块配置")
            Else
                TreeView1.Nodes.Add("Edit Config")
            End If
            InitValue(0) = "HMC4000CAN"
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            HMC4000CANMenuItem.Checked = True
            ToolStripTextBox4.Text = ""
            HMC4000CANMenuItem.PerformClick()
        Else

        End If
        TreeView1.Nodes(0).Expand()
        ' Selecting node 1 raises AfterSelect, which opens that node's page at start-up; this
        ' needs at least two root nodes.
        TreeView1.SelectedNode = TreeView1.Nodes(1)
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ToolStripTextBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox3.SelectedIndexChanged
        ' The list items are 1 to 254, so a selected item always fits a Byte.
        ModAddr = CType(ToolStripTextBox3.Text, Byte)
    End Sub
    Private Sub ToolStripTextBox3_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox3.TextChanged
        ' Out-of-range or non-numeric text becomes 1: "300", or "abc" (Val gives 0), sets ModAddr
        ' to 1 and rewrites the box to "1". The rewrite raises TextChanged again, which then finds
        ' the text unchanged and stops.
        ModAddr = IIf(Val(ToolStripTextBox3.Text) > 254 Or Val(ToolStripTextBox3.Text) < 1, 1, Val(ToolStripTextBox3.Text))
        If ToolStripTextBox3.Text <> CStr(ModAddr) Then ToolStripTextBox3.Text = ModAddr
    End Sub
    Public Sub ComCheck()
        ' Errors in this routine are skipped, and the next statement runs.
        On Error Resume Next
        端口UToolStripMenuItem.DropDownItems.Clear()
        ToolStripSplitButton1.Items.Clear()
        端口UToolStripMenuItem.DropDownItems.Add("USB")
        ' USB always comes first, then the port names in the same order in both the menu and the
        ' combo, so an index in one matches the other.
        ToolStripSplitButton1.Items.Add("USB")
        ToolStripSplitButton1.Items.AddRange(SerialPort.GetPortNames())

        If SerialPort.GetPortNames.GetLongLength(0) Then
            Dim eMenu As Byte = 0
            For eMenu = 0 To (SerialPort.GetPortNames.GetLongLength(0) - 1)
                端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(eMenu))
            Next eMenu
        End If

        If ToolStripSplitButton1.Items.Count > 0 Then
            ' An empty saved port selects index 0 (USB), and a saved name not in the list also
            ' falls back to 0. Changing the selection raises SelectedIndexChanged, which stores
            ' the port and calls OpenCom.
            If Len(InitValue(2)) = 0 Then
                ToolStripSplitButton1.SelectedIndex = 0
                端口UToolStripMenuItem.DropDownItems(0).Select()
            Else
                ToolStripSplitButton1.SelectedItem = InitValue(2)
                If ToolStripSplitButton1.SelectedItem Is Nothing Then ToolStripSplitButton1.SelectedIndex = 0
            End If
            If USB_Com = False Then OpenCom()
        Else
            端口UToolStripMenuItem.DropDownItems.Add("COM1")
            ' If the combo ends up empty, COM1 is listed and Com_Err is set, so page titles show
            ' the type-checking text.
            ToolStripSplitButton1.Items.Add("COM1")
            Com_Err = True
            ToolStripSplitButton1.Text = "COM1"
        End If
    End Sub

    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
        Dim eIndex As Byte = 0
        ' Maps the highlighted menu item to the same index in the combo; this depends on both
        ' lists holding the same entries in the same order.
        For eIndex = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
            If 端口UToolStripMenuItem.DropDownItems(eIndex).Selected Then ToolStripSplitButton1.SelectedIndex = eIndex : Exit Sub
        Next

    End Sub

    ''' <summary>
    ''' When the menu opens, highlights the entry for the current combo selection, so the menu
    ''' matches the combo.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening
        端口UToolStripMenuItem.DropDownItems(ToolStripSplitButton1.SelectedIndex).Select()
    End Sub

    Private Sub ToolStripSplitButton1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged

        ' Stores the chosen port text in InitValue(2), which ComCheck reads back. The address box
        ' is shown only for serial ports, not USB, and communication is reopened on every change.
        InitValue(2) = ToolStripSplitButton1.Text
        If InitValue(2) = "USB" Then
            ToolStripLabel3.Visible = False
            ToolStripTextBox3.Visible = False
        Else
            ToolStripLabel3.Visible = True
            ToolStripTextBox3.Visible = True

        End If

        OpenCom()
    End Sub

End Class
