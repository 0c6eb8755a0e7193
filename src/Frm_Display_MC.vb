' The data display page: live values and the remote keys.
Public Class Frm_Display_MC

    Private Sub Frm_Display_MC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Start()
    End Sub

    Private Sub Frm_Display_MC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrDisplay.Stop()
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' Lbl_Val1 to Lbl_Val29 show registers 16 to 44.
        For i As Integer = 0 To 28
            GroupBox1.Controls("Lbl_Val" & (i + 1)).Text = RealTimeData(i)
        Next
    End Sub

    Private Sub But_Key_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles But_Key1.Click, But_Key2.Click, But_Key4.Click, But_Key5.Click, But_Key8.Click
        ' The key's number; step 4 of HMC4000_Main writes coil number minus one.
        ComCmd.RemoteControl = Mid(sender.Name, 8)
    End Sub
End Class
