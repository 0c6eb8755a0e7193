' The event log page: shows EventLog and starts steps 7 (read) and 8 (clear) of HMC4000_Main.
Public Class Frm_Display_Event

    Private Sub Frm_Display_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If InitValue(1) = Language.简体中文 Then
            Column1.HeaderText = "类型"
            Column2.HeaderText = "名称"
            Column3.HeaderText = "数值"
            Column4.HeaderText = "日期"
            Column5.HeaderText = "时间"
            Button1.Text = "读取记录"
            Button2.Text = "清除记录"
        Else
            Column1.HeaderText = "Kind"
            Column2.HeaderText = "Name"
            Column3.HeaderText = "Value"
            Column4.HeaderText = "Date"
            Column5.HeaderText = "Time"
            Button1.Text = "Read Log"
            Button2.Text = "Clear Log"
        End If
    End Sub

    Public Sub ReadAlarmLog_Dis()
        Dim i As Integer
        DataGridView1.Rows.Clear()
        ' ReadAlarmlog stops at an empty name, leaving the later rows Nothing.
        For i = 0 To EventLog.GetUpperBound(0)
            If EventLog(i, 1) Is Nothing Then Exit For
            DataGridView1.Rows.Add(EventLog(i, 0), EventLog(i, 1), EventLog(i, 2), EventLog(i, 3), EventLog(i, 4))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ReadEventLog = True
        ComCmd.ReadAlarmOrEventLog = True
        WorkNum = 6 ' the next step is 7
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ComCmd.ClrEventLog = True
        ComCmd.ReadAlarmOrEventLog = True
        WorkNum = 7 ' the next step is 8
    End Sub
End Class
