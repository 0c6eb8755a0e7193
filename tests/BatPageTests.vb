' Tests of the power and other settings page (Frm_Bat) and its MyControl editors.
Public Class BatPageTests
    Private ReadOnly Saved() As UShort

    Public Sub New()
        Harness.MainWindow()
        Saved = HMC4000.Define.IndataConfig.Clone()
    End Sub

    ' Opens the page from the tree (发动机设置 → 电源及其它) as a user does.
    Private Function OpenPage() As HMC4000.Frm_Bat
        Dim f = Harness.MainWindow()
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(1)
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(1).Nodes(2)
        Return f.fr
    End Function

    ' The load (1) and save (2) requests the program makes through the page's EnabledChanged.
    Private Sub Request(ByVal Flag As Byte)
        HMC4000.Define.ReadWriteFlag = Flag
        Harness.MainWindow().fr.Enabled = False
        Harness.MainWindow().fr.Enabled = True
    End Sub

    Private Sub Restore()
        Saved.CopyTo(HMC4000.Define.IndataConfig, 0)
        Request(1)
    End Sub

    <Fact>
    Public Sub PageShowsConfigAndWritesEditsBack()
        Dim p = OpenPage()
        Try
            ' Values read from the module, a file or a new configuration show on a load request.
            HMC4000.Define.IndataConfig(39) = 240 '额定电源电压 24.0 V
            HMC4000.Define.IndataConfig(40) = 110 '过压 110 %
            HMC4000.Define.IndataConfig(38) = 80  '充电失败 8.0 V
            Request(1)
            Assert.Equal({"24.0", "110", "8.0"}, {p.MyControl1.NumericUpDown1.Text, p.MyControl2.NumericUpDown1.Text, p.MyControl3.NumericUpDown1.Text})
            ' A drag of the track bar moves the number box and is saved as value × CNTScale.
            p.MyControl3.myTrackBar1.Value = 125
            Assert.Equal("12.5", p.MyControl3.NumericUpDown1.Text)
            p.MyControl2.NumericUpDown1.Value = 95
            Request(2)
            Assert.Equal({125US, 95US}, {HMC4000.Define.IndataConfig(38), HMC4000.Define.IndataConfig(40)})
            Assert.Equal(0, HMC4000.Define.ReadWriteFlag)
        Finally
            Restore()
        End Try
    End Sub

    <Fact>
    Public Sub EditSurvivesSaveAsAfterNewOnTheDataPage()
        Dim f = Harness.MainWindow()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "hmc4000_bat.hgm")
        IO.File.Delete(Path)
        Try
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes(0) '数据监控
            f.HMC4000CANMenuItem1.PerformClick()
            OpenPage().MyControl1.NumericUpDown1.Value = 12
            Harness.Answer(Path, DialogResult.OK)
            f.另存为ToolStripMenuItem.PerformClick()
            Assert.Contains(HMC4000.Define.GetName(39) & " = 120", IO.File.ReadAllLines(Path))
        Finally
            Restore()
        End Try
    End Sub

    <Fact>
    Public Sub RatedVoltageDrivesPercentVolts()
        Dim p = OpenPage()
        Try
            p.MyControl1.myTrackBar1.Value = 240
            p.MyControl2.NumericUpDown1.Value = 110
            Assert.Equal("26.4V", p.MyControl2.Label4.Text)
            p.MyControl1.myTrackBar1.Value = 120
            Assert.Equal("13.2V", p.MyControl2.Label4.Text)
            p.MyControl7.NumericUpDown1.Value = 50
            Assert.Equal("6.0V", p.MyControl7.Label4.Text)
            Assert.False(p.MyControl1.Label4.Visible)
        Finally
            Restore()
        End Try
    End Sub

    <Fact>
    Public Sub TimeShowsHoursMinutesSeconds()
        Dim p = OpenPage()
        Try
            p.MyControl9.NumericUpDown1.Value = 3725
            Assert.Equal("1h2m5s", p.MyControl9.Label4.Text)
            p.MyControl10.NumericUpDown1.Value = 150
            Assert.Equal("2h30m0s", p.MyControl10.Label4.Text)
        Finally
            Restore()
        End Try
    End Sub
End Class
