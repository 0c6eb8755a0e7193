' Prints the controller configuration and manages the collapsible side panels and the serial
' stop-bit menu. The print command first writes a text snapshot to PrintConfigTemp.hgm next to the
' executable, one "name=value" line per IndataConfig entry. It then hands a PrintDocument to a
' page-setup dialog and a print preview, and pd_PrintPage reads the snapshot back page by page
' through the shared streamToPrint reader, with PageNum telling it when to open and close that
' reader. The panel handlers share tools_bool, which marks auto-hide mode, and Panel1_With, which
' keeps Panel1's width while it is shrunk to 22 pixels.
Imports System.IO

Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the panels are in auto-hide mode entered through Button2; in that mode
    ''' Button3_MouseEnter reopens the panels and Label1_Click folds them away again.
    ''' </summary>
    Dim tools_bool As Boolean
    ''' <summary>
    ''' Width Panel1 returns to when expanded; each collapse and every splitter move store the
    ''' current width here, and 200 is used if Panel1 is expanded before either has happened.
    ''' </summary>
    Dim Panel1_With As Integer = 200

    ''' <summary>
    ''' Builds the snapshot file, then previews it; a failure while writing the file closes it and
    ''' shows the print-error message without opening any dialog.
    ''' </summary>
    Private Sub printButton_Click() Handles 打印PToolStripMenuItem.Click
        Dim FileNumTemp As Integer

        Dim info As String = ""
        ' 1001 slots, but Hold_i only reaches 350, so the unfilled slots stay Nothing and the
        ' loop below skips them.
        Dim PrintLines As String() = New String(1000) {}
        Dim Hold_i As Integer = 0
        Try
            FileNumTemp = FreeFile()
            ' OpenMode.Output replaces any earlier snapshot, so each print starts from a fresh
            ' file that pd_PrintPage reads back.
            FileOpen(FileNumTemp, Application.StartupPath + "\PrintConfigTemp.hgm", OpenMode.Output)

            ReadWriteFlag = 2
            fr.Enabled = False
            fr.Enabled = True


            ' InitValue(1) = Language.简体中文 selects the Chinese texts here and in every lookup
            ' below; any other value selects English.
            If InitValue(1) = Language.简体中文 Then
                ' The controller type is the first line of the file, so an HMC4000 snapshot holds
                ' 351 lines: this header plus 350 entries.
                Print(FileNumTemp, "控制器型号=" + InitValue(0) + vbCrLf)
            Else
                Print(FileNumTemp, "Controller Type=" + InitValue(0) + vbCrLf)
            End If


            ' Only HMC4000 controllers get the entry lines; for any other type the file and the
            ' printout hold just the header line.
            If Mid(InitValue(0), 1, 7) = "HMC4000" Then
                Hold_i = 0
                While Hold_i < 350
                    ' Values from 32768 up go through Common.Cint16 and print as negative numbers.
                    If IndataConfig(Hold_i) > 32767 Then
                        info = GetName(Hold_i) + "=" + Common.Cint16(IndataConfig(Hold_i)).ToString()
                    Else
                        info = GetName(Hold_i) + "=" + IndataConfig(Hold_i).ToString()
                    End If

                    ' Case labels are one less than the entry index: Hold_i = 54 matches Case 53
                    ' and prints with two decimals, and Hold_i = 1 matches Case 0 with one
                    ' decimal. An index matching no label keeps the plain or signed number set
                    ' just above.
                    Select Case Hold_i - 1


                        Case 0, 6, 10, 14, 18, 22, 26, 30, 34, 38, 42, 46, 50, 54, 57, 58, 73, 81, 85, 89, 93, 97, 101, 105, 109, 113, 117, 121, 125, 135, 139, 143, 147, 151, 155, 159, 163, 167, 171, 175, 179, 183, 193, 196, 199, 200, 201, 210, 214, 217, 220, 223, 226, 229
                            ' Divides the signed value by 10 and shows one decimal, so a signed
                            ' value of 125 prints as 12.5.
                            info = GetName(Hold_i) + "=" + Format(Common.Cint16(IndataConfig(Hold_i)) / 10, "0.0")

                        Case 53, 2291, 2298, 2305, 2312, 2319
                            ' Same with 100 and two decimals, so a signed value of 1234 prints as
                            ' 12.34.
                            info = GetName(Hold_i) + "=" + Format(Common.Cint16(IndataConfig(Hold_i)) / 100, "0.00")

                        Case 1, 4, 8, 12, 16, 20, 24, 28, 32, 36, 40, 44, 48, 52, 56, 76, 79, 83, 87, 91, 95, 99, 103, 107, 111, 115, 119, 123, 127, 133, 137, 141, 145, 149, 153, 157, 161, 165, 169, 173, 177, 181, 191, 194, 197, 213, 216, 219, 222, 225, 228
                            ' Only 0 and 1 get enable text; any other value leaves info at the
                            ' number set before the Select.
                            If InitValue(1) = Language.简体中文 Then
                                If IndataConfig(Hold_i) = 0 Then
                                    info = GetName(Hold_i) + "=" + "不使能"
                                ElseIf IndataConfig(Hold_i) = 1 Then
                                    info = GetName(Hold_i) + "=" + "使能"
                                End If
                            Else
                                If IndataConfig(Hold_i) = 0 Then
                                    info = GetName(Hold_i) + "=" + "UnEnable"
                                ElseIf IndataConfig(Hold_i) = 1 Then
                                    info = GetName(Hold_i) + "=" + "Enable"
                                End If
                            End If

                        Case 207
                            If InitValue(1) = Language.简体中文 Then
                                ' The stored value indexes the text table for the chosen language;
                                ' the cases below follow the same pattern, each with its own pair
                                ' of tables.
                                info = GetName(Hold_i) + "=" + Language_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + Language_E(IndataConfig(Hold_i))
                            End If

                        Case 447
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + GOV_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + GOV_E(IndataConfig(Hold_i))
                            End If

                        Case 455
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + AVR_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + AVR_E(IndataConfig(Hold_i))
                            End If

                        Case 479
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + GOV_ADJ_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + GOV_ADJ_E(IndataConfig(Hold_i))
                            End If

                        Case 480
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + AVR_ADJ_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + AVR_ADJ_E(IndataConfig(Hold_i))
                            End If

                        Case 7, 11, 15, 19, 23, 27, 31, 35, 39, 43, 47, 51, 55, 59, 82, 86, 90, 94, 98, 102, 106, 110, 114, 118, 122, 126, 128, 136, 140, 144, 148, 152, 156, 160, 164, 168, 172, 176, 180, 184, 215, 218, 221, 224, 227, 230, 232, 247, 262, 277, 292, 307, 322, 337, 352, 367, 381, 385, 389, 393, 397, 401, 405, 409, 413, 417, 421, 425, 429, 433, 437
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + AlarmType_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + AlarmType_E(IndataConfig(Hold_i))
                            End If

                        Case 234, 249, 264, 279, 294, 309, 324, 339, 354, 369, 527, 532, 537, 542, 547, 552, 557, 562, 567, 572, 577, 582, 587, 592, 597, 602, 607, 612, 617, 622, 627, 632, 637, 642, 647, 652, 657, 662, 667, 672, 677, 682
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + AlarmType_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + AlarmType_E(IndataConfig(Hold_i))
                            End If

                        Case 231, 246, 261, 276, 291, 306, 321, 336, 351, 366, 524, 529, 534, 539, 544, 549, 554, 559, 564, 569, 574, 579, 584, 589, 594, 599, 604, 609, 614, 619, 624, 629, 634, 639, 644, 649, 654, 659, 664, 669, 674, 679
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + Input_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + Input_E(IndataConfig(Hold_i))
                            End If

                        Case 525, 530, 535, 540, 545, 550, 555, 560, 565, 570, 575, 580, 585, 590, 595, 600, 605, 610, 615, 620, 625, 630, 635, 640, 645, 650, 655, 660, 665, 670, 675, 680
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + InputAv_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + InputAv_E(IndataConfig(Hold_i))
                            End If

                        Case 233, 248, 263, 278, 293, 308, 323, 338, 353, 368, 526, 531, 536, 541, 546, 551, 556, 561, 566, 571, 576, 581, 586, 591, 596, 601, 606, 611, 616, 621, 626, 631, 636, 641, 646, 651, 656, 661, 666, 671, 676, 681
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + InputRanage_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + InputRanage_E(IndataConfig(Hold_i))
                            End If

                        Case 382, 386, 390, 394, 398, 402, 406, 410, 414, 418, 422, 426, 430, 434, 438, 685, 689, 693, 697, 701, 705, 709, 713, 717, 721, 725, 729, 733, 737, 741, 745, 749, 753, 757, 761, 765, 769, 773, 777, 781, 785, 789, 793, 797, 801, 805, 809, 813, 817, 821, 825, 829, 833, 837, 841, 845, 849, 853, 857, 861, 865, 869, 873, 877, 881, 885, 889, 893, 897, 901, 905, 909, 913, 917, 921, 925, 929, 933, 937
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + Output_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + Output_E(IndataConfig(Hold_i))
                            End If

                        Case 684, 688, 692, 696, 700, 704, 708, 712, 716, 720, 724, 728, 732, 736, 740, 744, 748, 752, 756, 760, 764, 768, 772, 776, 780, 784, 788, 792, 796, 800, 804, 808, 812, 816, 820, 824, 828, 832, 836, 840, 844, 848, 852, 856, 860, 864, 868, 872, 876, 880, 884, 888, 892, 896, 900, 904, 908, 912, 916, 920, 924, 928, 932, 936
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + OutputAv_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + OutputAv_E(IndataConfig(Hold_i))
                            End If

                        Case 814, 818, 822, 826, 830, 834, 838, 842, 846, 850, 854, 858, 862, 866, 870, 874, 878, 882, 886, 890, 894, 898, 902, 906, 910, 914, 918, 922, 926, 930, 934, 938
                            If InitValue(1) = Language.简体中文 Then
                                info = GetName(Hold_i) + "=" + LED_C(IndataConfig(Hold_i))
                            Else
                                info = GetName(Hold_i) + "=" + LED_E(IndataConfig(Hold_i))
                            End If

                    End Select


                    ' Each slot holds one finished line, and the loop below writes the slots in
                    ' index order, so the file keeps entry order.
                    PrintLines(Hold_i) = info
                    Hold_i += 1
                End While
            End If

            Dim i As Integer = 0

            For i = 0 To PrintLines.GetUpperBound(0)

                ' Empty slots are skipped, and only the array's top slot would be written without
                ' a line break.
                If PrintLines(i) Is Nothing Then
                Else

                    If i = PrintLines.GetUpperBound(0) Then
                        Print(FileNumTemp, PrintLines(i))
                    Else
                        Print(FileNumTemp, PrintLines(i) + vbCrLf)
                    End If
                End If
            Next
            FileClose(FileNumTemp)

        Catch ex As Exception
            ' The file number is closed on failure too, so it isn't left open, and printing is
            ' abandoned before any dialog appears.
            FileClose(FileNumTemp)
            MsgBox(Common.Info(info_Text.打印发生错误))
            Exit Sub
        End Try

        Try
            ' pd_PrintPage sizes its columns and line spacing from printFont, so it must be set
            ' before any page is rendered.
            printFont = New Font("Arial", 10)
            Dim pd As New Printing.PrintDocument()
            AddHandler pd.PrintPage, AddressOf pd_PrintPage

            ' PageNum = 0 makes the first rendered page open the snapshot file.
            PageNum = 0

            If Mid(InitValue(0), 1, 7) = "HMC4000" Then
                If InitValue(1) = Language.简体中文 Then

                    pd.DocumentName = "HMC4000模块配置清单"

                Else
                    pd.DocumentName = "HMC4000 Configuration"
                End If

            Else
                If InitValue(1) = Language.简体中文 Then

                    pd.DocumentName = "RPU560模块配置清单"

                Else
                    pd.DocumentName = "RPU560 Configuration"
                End If
            End If
            Dim psd As New PageSetupDialog
            psd.Document = pd
            ' Margins are in hundredths of an inch; the top margin of 150 leaves room for the
            ' title and page label, which pd_PrintPage draws at heights 10 and 30, above the
            ' margin area.
            psd.PageSettings.Margins.Top = 150
            ' The preview renders its pages through pd_PrintPage; cancelling page setup ends the
            ' command here without a preview.
            If psd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim pr As New PrintPreviewDialog
                pr.Document = pd
                pr.ShowDialog()
            Else
                Exit Sub
            End If
            ' Closes the reader once the preview is dismissed; pd_PrintPage also closes it after
            ' drawing the last page.
            streamToPrint.Close()
        Catch ex As Exception
            ' PageNum is non-zero only between the first page and the last, which is while
            ' pd_PrintPage holds the reader open.
            If PageNum <> 0 Then
                streamToPrint.Close()
            End If

            MsgBox(Common.Info(info_Text.打印发生错误))
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Draws one page of the snapshot in two columns, reading lines from the shared streamToPrint;
    ''' it runs once per page for as long as it sets HasMorePages to True.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Dim BaseNum As UInteger = 0
        Dim Lines As UInteger
        Dim i As Integer = 0
        Dim X As Single = ev.MarginBounds.Left
        Dim Y As Single = ev.MarginBounds.Top
        Dim UpDownPosition As Single = 0
        Dim strLine As String = Nothing
        If PageNum = 0 Then
            ' Only the first page opens the reader; each later page continues from where the
            ' previous page stopped reading.
            streamToPrint = New StreamReader(Application.StartupPath + "\PrintConfigTemp.hgm", System.Text.Encoding.Default)
        End If

        ' Two columns per page, so BaseNum is twice the lines that fit in one column; for example,
        ' a height of 900 with a font height of 16 gives Int(56.25) = 56, so BaseNum is 112.
        BaseNum = 2 * Int(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics))

        ' -Int(-x) rounds up. The page total is the file's line count over BaseNum; for example,
        ' 351 / 112 = 3.13 gives 4 pages.
        Lines = -Int(-File.ReadAllLines(Application.StartupPath + "\PrintConfigTemp.hgm").Length / BaseNum)

        ' Incremented after the page total is computed, so the first page is labelled page 1.
        PageNum += 1
        Dim TitleFont As New Font("Arial", 14)

        If InitValue(1) = Language.简体中文 Then

            If Mid(InitValue(0), 1, 7) = "HMC4000" Then
                ev.Graphics.DrawString("HMC4000模块配置清单", TitleFont, Brushes.Black, X, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560模块配置清单", TitleFont, Brushes.Black, X, 10, New StringFormat())
            End If

            ' The page label starts 100 units left of the margin width, near the top right, in the
            ' smaller body font.
            ev.Graphics.DrawString("第" & PageNum & "页  共" & Lines & "页", printFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        Else


            If Mid(InitValue(0), 1, 7) = "HMC4000" Then
                ev.Graphics.DrawString("HMC4000 Configuration", TitleFont, Brushes.Black, X, 10, New StringFormat())
            Else
                ev.Graphics.DrawString("RPU560 Configuration", TitleFont, Brushes.Black, X, 10, New StringFormat())
            End If

            ev.Graphics.DrawString("Page " & PageNum & "of " & Lines, printFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        End If
        TitleFont.Dispose()
        ' Draws up to BaseNum lines; a short final page stops as soon as the file runs out.
        While i < BaseNum
            strLine = streamToPrint.ReadLine()
            If strLine Is Nothing Then
                Exit While
            End If

            ' The first half of the lines fills the left column down from the top margin; the rest
            ' restart at the top of the right column, half the margin width across. With BaseNum
            ' 112, the line at i = 56 is drawn at the top of the right column.
            If i < (BaseNum / 2) Then
                UpDownPosition = Y + i * printFont.GetHeight(ev.Graphics)
                ev.Graphics.DrawString(strLine, printFont, Brushes.Black, X, UpDownPosition, New StringFormat())
            Else
                UpDownPosition = Y + (i - (BaseNum / 2)) * printFont.GetHeight(ev.Graphics)
                ev.Graphics.DrawString(strLine, printFont, Brushes.Black, X + ev.MarginBounds.Width / 2, UpDownPosition, New StringFormat())
            End If

            i += 1
        End While
        ' EndOfStream decides whether another page follows. On the last page PageNum returns to 0
        ' and the reader is closed, so a later render, such as printing from the preview, reopens
        ' the file and numbers again from page 1.
        If Not (streamToPrint.EndOfStream) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            PageNum = 0
            streamToPrint.Close()
        End If
    End Sub


    ''' <summary>
    ''' Toggles auto-hide mode. Entering it saves Panel1's width before shrinking Panel1 to 22, so
    ''' leaving the mode restores the user's width; saving after the shrink would restore 22
    ''' instead.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If tools_bool = False Then

            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Me.Panel1.Width
            Me.Panel1.Width = 22


            Me.Panel2.Visible = True

            Me.Button2.Text = ">"
        Else
            Me.Button2.Text = "<"
            Me.Panel2.Visible = False
            Me.Panel1.Width = Me.Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
        tools_bool = Not tools_bool
    End Sub

    ''' <summary>
    ''' Collapses or expands the panels depending on Panel3's visibility, without changing
    ''' tools_bool; the expand branch leaves Panel2 showing, unlike leaving auto-hide through
    ''' Button2.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If Me.Panel3.Visible = True Then

            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Me.Panel1.Width
            Me.Panel1.Width = 22


            Me.Panel2.Visible = True
        Else

            Me.Panel2.Visible = True
            Me.Panel1.Width = Me.Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' In auto-hide mode, pointing at Button3 reopens the panels at the saved width, and
    ''' Label1_Click folds them away again.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        If tools_bool = True Then

            Me.Panel1.Width = Me.Panel1_With
            Me.Panel2.Visible = True
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the saved width in step with the splitter, so the next expand returns to the width the
    ''' user dragged to.
    ''' </summary>
    Private Sub Splitter2_SplitterMoved(ByVal sender As System.Object, ByVal e As SplitterEventArgs) Handles Splitter2.SplitterMoved
        Me.Panel1_With = Me.Panel1.Width
    End Sub

    ''' <summary>
    ''' A click on the label, menu, toolbar or status strip collapses the panels, but only in
    ''' auto-hide mode while they are open; the width is saved before the shrink, as in
    ''' Button2_Click.
    ''' </summary>
    Public Sub Label1_Click() Handles MenuStrip.Click, Label1.Click, ToolStrip.Click, StatusStrip.Click
        If tools_bool And Me.Panel3.Visible Then

            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Me.Panel1_With = Me.Panel1.Width
            Me.Panel1.Width = 22


            Me.Panel2.Visible = True
        End If

    End Sub

    Private Sub ToolStripStatusLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel6.Click

    End Sub

    ''' <summary>
    ''' printFont, streamToPrint and PageNum carry state from printButton_Click into pd_PrintPage
    ''' and from one page to the next.
    ''' </summary>
    Dim printFont As System.Drawing.Font
    Dim streamToPrint As System.IO.StreamReader

    Dim PageNum As Integer

    ''' <summary>
    ''' The two stop-bit items work as a radio pair: each sets COM's stop bits and updates both
    ''' check marks only when the setting reads back as requested.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        COM.StopBits = StopBits.Two
        If COM.StopBits = StopBits.Two Then
            Me.ToolStripMenuItem7.Checked = True 'True选中 False为不选中 
            Me.ToolStripMenuItem8.Checked = False
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        COM.StopBits = StopBits.One
        If COM.StopBits = StopBits.One Then
            Me.ToolStripMenuItem7.Checked = False
            Me.ToolStripMenuItem8.Checked = True 'True选中 False为不选中
        End If
    End Sub
End Class
