' FrmMain's handlers for the menu items, Button1 and the pages' clicks.
Partial Public Class FrmMain

    Private Sub 模块MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HMC4000CANMenuItem.Click, HMC4000MPUMenuItem.Click, HMC4000M_CANMenuItem.Click, HMC4000M_MPUMenuItem.Click
        ' The item's text is the type name, and only its item stays checked.
        InitValue(0) = sender.Text
        For Each Item As ToolStripMenuItem In 模块MToolStripMenuItem.DropDownItems
            Item.Checked = Item Is sender
        Next
        TreeLanguage()
    End Sub

    Private Sub 新建MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HMC4000CANMenuItem1.Click, HMC4000MPUMenuItem1.Click, HMC4000M_CANMenuItem1.Click, HMC4000M_MPUMenuItem1.Click, HMC4000CANMenuItem2.Click, HMC4000MPUMenuItem2.Click, HMC4000M_CANMenuItem2.Click, HMC4000M_MPUMenuItem2.Click
        InitConfig.CopyTo(IndataConfig, 0)
        Config_To_String(2)
        ReadWriteFlag = 1
        fr.Enabled = False
        fr.Enabled = True
        ToolStripTextBox4.Text = ""
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ' Both 新建 lists hold the types in the order of the 模块 menu.
        模块MToolStripMenuItem.DropDownItems(sender.Owner.Items.IndexOf(sender)).PerformClick()
    End Sub

    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 在线更新ToolStripMenuItem.Click
        WorkNum = 0
    End Sub

    Private Sub 操作权限ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 操作权限ToolStripMenuItem.Click
        InPW.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox(Application.ProductName & "  V" & ContorlSoftVerStr, MsgBoxStyle.Information)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        CancelFlag = 0
    End Sub

    ' Under Mono a maximized page with AutoSize resizes itself without end; it is sized by the window.
    Private Sub FrmMain_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.AutoSize = False
    End Sub

    Private Sub StateChange(ByVal sender As Object, ByVal e As EventArgs)
        Label1_Click()
    End Sub

End Class
