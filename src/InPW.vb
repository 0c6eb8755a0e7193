' The password dialog that sets OperatePower.
Public Class InPW

    ''' <summary>
    ''' Each load sets the captions from the language in InitValue(1) and clears TextBox1, so a
    ''' reopened dialog never shows the last password typed.
    ''' </summary>
    Private Sub InPW_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = IIf(InitValue(1) = Language.英文, "Password", "密码")
        Label1.Text = IIf(InitValue(1) = Language.英文, "Enter the password:", "请输入密码：")
        OK_Button.Text = IIf(InitValue(1) = Language.英文, "OK", "确定")
        Cancel_Button.Text = IIf(InitValue(1) = Language.英文, "Cancel", "取消")
        TextBox1.Clear()
    End Sub

    ''' <summary>
    ''' The checks run in order from InitValue(4), so a text that matches two entries gets the lower
    ''' level. Any other text, including an empty one, sets OperatePower to 0 and drops the earlier
    ''' level.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' 技术员1, 技术员2 and 工程师 give levels 2, 3 and 4; any other password gives 0.
        If TextBox1.Text = InitValue(4) Then
            OperatePower = 2
        ElseIf TextBox1.Text = InitValue(5) Then
            OperatePower = 3
        ElseIf TextBox1.Text = InitValue(6) Then
            OperatePower = 4
        Else
            OperatePower = 0
        End If
    End Sub

End Class
