' The Data Adjust page: shows the 59 calibration words from register 6400 (JZSJData) and writes them (step 9).
Public Class Frm_Calibrate_VoltCurrent

    ' Words the user changed; the refresh keeps them until they are written.
    Dim Edited(58) As Boolean

    ''' <summary>
    ''' Row i holds register 6400 + i (for example, row 5 shows 6405 with JZSJData(5)); Timer1_Tick,
    ''' CellEndEdit and Button1_Click index rows by this order.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        If InitValue(1) = Language.简体中文 Then
            Column1.HeaderText = "寄存器"
            Column2.HeaderText = "数值"
            Button1.Text = "写入"
        Else
            Column1.HeaderText = "Register"
            Column2.HeaderText = "Value"
            Button1.Text = "Write"
        End If
        For i = 0 To 58
            DataGridView1.Rows.Add(6400 + i, JZSJData(i))
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        For i = 0 To 58
            ' A row takes the live value only when it is not marked edited, not the row of the
            ' cell being edited, and differs from JZSJData.
            If Not Edited(i) And Not (DataGridView1.IsCurrentCellInEditMode AndAlso DataGridView1.CurrentCell.RowIndex = i) And DataGridView1.Rows(i).Cells(1).Value <> JZSJData(i) Then
                DataGridView1.Rows(i).Cells(1).Value = JZSJData(i)
            End If
        Next
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' The mark is set only when the entry differs from the live word, so typing back the
        ' current value lets the refresh resume.
        Edited(e.RowIndex) = DataGridView1.Rows(e.RowIndex).Cells(1).Value <> JZSJData(e.RowIndex)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        ' Every row is copied, edited or not, and all marks are cleared so refreshing resumes
        ' after the write.
        ReDim JZDataBuf(58)
        For i = 0 To 58
            JZDataBuf(i) = DataGridView1.Rows(i).Cells(1).Value
            Edited(i) = False
        Next
        ComCmd.WriteJZData = 6400
        WorkNum = 8 ' the next step is 9
    End Sub
End Class
