<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Bat
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Bat))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MyControl17 = New HMC4000.MyControl
        Me.MyControl18 = New HMC4000.MyControl
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.MyControl6 = New HMC4000.MyControl
        Me.MyControl8 = New HMC4000.MyControl
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.MyControl7 = New HMC4000.MyControl
        Me.MyControl4 = New HMC4000.MyControl
        Me.MyControl5 = New HMC4000.MyControl
        Me.MyControl2 = New HMC4000.MyControl
        Me.MyControl3 = New HMC4000.MyControl
        Me.MyControl1 = New HMC4000.MyControl
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MyControl9 = New HMC4000.MyControl
        Me.MyControl10 = New HMC4000.MyControl
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyControl17)
        Me.GroupBox1.Controls.Add(Me.MyControl18)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'MyControl17
        '
        Me.MyControl17.CName = "关闭"
        Me.MyControl17.CNTScale = CType(1, Long)
        Me.MyControl17.CNumIncrement = 1
        Me.MyControl17.CNumMax = 100
        Me.MyControl17.CNumMin = 0
        Me.MyControl17.CNumPoint = 0
        Me.MyControl17.CNumRightMove = CType(-25, Long)
        Me.MyControl17.CRange = "(0-100)%"
        Me.MyControl17.CRangeRightMove = CType(-5, Long)
        Me.MyControl17.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl17.CTrackValue = CType(0, Long)
        Me.MyControl17.CTrackValue_init = 0
        Me.MyControl17.CUnit = "%"
        Me.MyControl17.CUnit_init = " "
        Me.MyControl17.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl17, "MyControl17")
        Me.MyControl17.Name = "MyControl17"
        '
        'MyControl18
        '
        Me.MyControl18.CName = "开启"
        Me.MyControl18.CNTScale = CType(1, Long)
        Me.MyControl18.CNumIncrement = 1
        Me.MyControl18.CNumMax = 100
        Me.MyControl18.CNumMin = 0
        Me.MyControl18.CNumPoint = 0
        Me.MyControl18.CNumRightMove = CType(-25, Long)
        Me.MyControl18.CRange = "(0-100)%"
        Me.MyControl18.CRangeRightMove = CType(-5, Long)
        Me.MyControl18.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl18.CTrackValue = CType(0, Long)
        Me.MyControl18.CTrackValue_init = 0
        Me.MyControl18.CUnit = "%"
        Me.MyControl18.CUnit_init = " "
        Me.MyControl18.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl18, "MyControl18")
        Me.MyControl18.Name = "MyControl18"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyControl6)
        Me.GroupBox2.Controls.Add(Me.MyControl8)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'MyControl6
        '
        Me.MyControl6.CName = "关闭"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1
        Me.MyControl6.CNumMax = 100
        Me.MyControl6.CNumMin = 0
        Me.MyControl6.CNumPoint = 0
        Me.MyControl6.CNumRightMove = CType(-25, Long)
        Me.MyControl6.CRange = "(0-100)°C"
        Me.MyControl6.CRangeRightMove = CType(-5, Long)
        Me.MyControl6.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CTrackValue_init = 0
        Me.MyControl6.CUnit = "°C"
        Me.MyControl6.CUnit_init = "CUnit_init"
        Me.MyControl6.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl8
        '
        Me.MyControl8.CName = "打开"
        Me.MyControl8.CNTScale = CType(1, Long)
        Me.MyControl8.CNumIncrement = 1
        Me.MyControl8.CNumMax = 100
        Me.MyControl8.CNumMin = 0
        Me.MyControl8.CNumPoint = 0
        Me.MyControl8.CNumRightMove = CType(-25, Long)
        Me.MyControl8.CRange = "(0-100)°C"
        Me.MyControl8.CRangeRightMove = CType(-5, Long)
        Me.MyControl8.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl8.CTrackValue = CType(0, Long)
        Me.MyControl8.CTrackValue_init = 0
        Me.MyControl8.CUnit = "°C"
        Me.MyControl8.CUnit_init = "CUnit_init"
        Me.MyControl8.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl8, "MyControl8")
        Me.MyControl8.Name = "MyControl8"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MyControl7)
        Me.GroupBox3.Controls.Add(Me.MyControl4)
        Me.GroupBox3.Controls.Add(Me.MyControl5)
        Me.GroupBox3.Controls.Add(Me.MyControl2)
        Me.GroupBox3.Controls.Add(Me.MyControl3)
        Me.GroupBox3.Controls.Add(Me.MyControl1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'MyControl7
        '
        Me.MyControl7.CName = "电源2欠压阈值"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1
        Me.MyControl7.CNumMax = 200
        Me.MyControl7.CNumMin = 0
        Me.MyControl7.CNumPoint = 0
        Me.MyControl7.CNumRightMove = CType(-25, Long)
        Me.MyControl7.CRange = "(0-200)%"
        Me.MyControl7.CRangeRightMove = CType(-5, Long)
        Me.MyControl7.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl7.CTrackValue = CType(0, Long)
        Me.MyControl7.CTrackValue_init = 0
        Me.MyControl7.CUnit = "%"
        Me.MyControl7.CUnit_init = "V"
        Me.MyControl7.CViewStyle = HMC4000.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl7, "MyControl7")
        Me.MyControl7.Name = "MyControl7"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "电源2过压阈值"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1
        Me.MyControl4.CNumMax = 200
        Me.MyControl4.CNumMin = 0
        Me.MyControl4.CNumPoint = 0
        Me.MyControl4.CNumRightMove = CType(-25, Long)
        Me.MyControl4.CRange = "(0-200)%"
        Me.MyControl4.CRangeRightMove = CType(-5, Long)
        Me.MyControl4.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CTrackValue_init = 0
        Me.MyControl4.CUnit = "%"
        Me.MyControl4.CUnit_init = "V"
        Me.MyControl4.CViewStyle = HMC4000.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "电源欠压阈值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1
        Me.MyControl5.CNumMax = 200
        Me.MyControl5.CNumMin = 0
        Me.MyControl5.CNumPoint = 0
        Me.MyControl5.CNumRightMove = CType(-25, Long)
        Me.MyControl5.CRange = "(0-200)%"
        Me.MyControl5.CRangeRightMove = CType(-5, Long)
        Me.MyControl5.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CTrackValue_init = 0
        Me.MyControl5.CUnit = "%"
        Me.MyControl5.CUnit_init = "V"
        Me.MyControl5.CViewStyle = HMC4000.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "电源过压阈值"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 200
        Me.MyControl2.CNumMin = 0
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = CType(-25, Long)
        Me.MyControl2.CRange = "(0-200)%"
        Me.MyControl2.CRangeRightMove = CType(-5, Long)
        Me.MyControl2.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CTrackValue_init = 0
        Me.MyControl2.CUnit = "%"
        Me.MyControl2.CUnit_init = "V"
        Me.MyControl2.CViewStyle = HMC4000.MyControl.CVType.百分比显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "充电失败电压"
        Me.MyControl3.CNTScale = CType(10, Long)
        Me.MyControl3.CNumIncrement = 0.1
        Me.MyControl3.CNumMax = 60
        Me.MyControl3.CNumMin = 0
        Me.MyControl3.CNumPoint = 1
        Me.MyControl3.CNumRightMove = CType(-25, Long)
        Me.MyControl3.CRange = "(0-60.0)V"
        Me.MyControl3.CRangeRightMove = CType(-5, Long)
        Me.MyControl3.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CTrackValue_init = 0
        Me.MyControl3.CUnit = "V"
        Me.MyControl3.CUnit_init = "CUnit_init"
        Me.MyControl3.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "额定电源电压"
        Me.MyControl1.CNTScale = CType(10, Long)
        Me.MyControl1.CNumIncrement = 0.1
        Me.MyControl1.CNumMax = 60
        Me.MyControl1.CNumMin = 0
        Me.MyControl1.CNumPoint = 1
        Me.MyControl1.CNumRightMove = CType(-25, Long)
        Me.MyControl1.CRange = "(0-60.0)V"
        Me.MyControl1.CRangeRightMove = CType(-5, Long)
        Me.MyControl1.CTrackBarRightMove = CType(-20, Long)
        Me.MyControl1.CTrackValue = CType(0, Long)
        Me.MyControl1.CTrackValue_init = 0
        Me.MyControl1.CUnit = "V"
        Me.MyControl1.CUnit_init = "CUnit_init"
        Me.MyControl1.CViewStyle = HMC4000.MyControl.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MyControl9)
        Me.Panel3.Controls.Add(Me.MyControl10)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'MyControl9
        '
        Me.MyControl9.CName = "润滑时间"
        Me.MyControl9.CNTScale = CType(1, Long)
        Me.MyControl9.CNumIncrement = 1
        Me.MyControl9.CNumMax = 7200
        Me.MyControl9.CNumMin = 0
        Me.MyControl9.CNumPoint = 0
        Me.MyControl9.CNumRightMove = CType(-25, Long)
        Me.MyControl9.CRange = "(0-7200)s"
        Me.MyControl9.CRangeRightMove = CType(-5, Long)
        Me.MyControl9.CTrackBarRightMove = CType(-15, Long)
        Me.MyControl9.CTrackValue = CType(0, Long)
        Me.MyControl9.CTrackValue_init = 0
        Me.MyControl9.CUnit = "s"
        Me.MyControl9.CUnit_init = "CUnit_init"
        Me.MyControl9.CViewStyle = HMC4000.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl9, "MyControl9")
        Me.MyControl9.Name = "MyControl9"
        '
        'MyControl10
        '
        Me.MyControl10.CName = "润滑周期"
        Me.MyControl10.CNTScale = CType(1, Long)
        Me.MyControl10.CNumIncrement = 1
        Me.MyControl10.CNumMax = 7200
        Me.MyControl10.CNumMin = 0
        Me.MyControl10.CNumPoint = 0
        Me.MyControl10.CNumRightMove = CType(-25, Long)
        Me.MyControl10.CRange = "(0-7200)min"
        Me.MyControl10.CRangeRightMove = CType(-5, Long)
        Me.MyControl10.CTrackBarRightMove = CType(-15, Long)
        Me.MyControl10.CTrackValue = CType(0, Long)
        Me.MyControl10.CTrackValue_init = 0
        Me.MyControl10.CUnit = "min"
        Me.MyControl10.CUnit_init = "V"
        Me.MyControl10.CViewStyle = HMC4000.MyControl.CVType.显示时间
        resources.ApplyResources(Me.MyControl10, "MyControl10")
        Me.MyControl10.Name = "MyControl10"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Frm_Bat
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Frm_Bat"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl1 As HMC4000.MyControl
    Friend WithEvents MyControl3 As HMC4000.MyControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl6 As HMC4000.MyControl
    Friend WithEvents MyControl8 As HMC4000.MyControl
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyControl9 As HMC4000.MyControl
    Friend WithEvents MyControl10 As HMC4000.MyControl
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl5 As HMC4000.MyControl
    Friend WithEvents MyControl2 As HMC4000.MyControl
    Friend WithEvents MyControl7 As HMC4000.MyControl
    Friend WithEvents MyControl4 As HMC4000.MyControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyControl17 As HMC4000.MyControl
    Friend WithEvents MyControl18 As HMC4000.MyControl

End Class
