' Tests of the power and other settings page (Frm_Bat) and its MyControl editors.
Public Class BatPageTests
    Private Function OpenPage() As HMC4000.Frm_Bat
        ReDim HMC4000.Define.IndataConfig(558)
        HMC4000.Define.IndataConfig(39) = 240 '额定电源电压 24.0 V
        HMC4000.Define.IndataConfig(40) = 110 '过压 110 %
        HMC4000.Define.IndataConfig(38) = 80  '充电失败 8.0 V
        Dim f As New HMC4000.Frm_Bat
        f.Show()
        Return f
    End Function

    Private Sub Toggle(f As Form, flag As Byte)
        HMC4000.Define.ReadWriteFlag = flag
        f.Enabled = False
        f.Enabled = True
    End Sub

    <Fact>
    Public Sub PageShowsConfigAndWritesEditsBack()
        Dim f = OpenPage()
        Try
            Assert.Equal(24.0D, f.MyControl1.NumericUpDown1.Value)
            Assert.Equal(110D, f.MyControl2.NumericUpDown1.Value)
            Assert.Equal(80, f.MyControl3.myTrackBar1.Value)
            ' A drag of the track bar moves the number box and is saved as value × CNTScale.
            f.MyControl3.myTrackBar1.Value = 125
            Assert.Equal(12.5D, f.MyControl3.NumericUpDown1.Value)
            f.MyControl2.NumericUpDown1.Value = 95
            Toggle(f, 2)
            Assert.Equal(125US, HMC4000.Define.IndataConfig(38))
            Assert.Equal(95US, HMC4000.Define.IndataConfig(40))
            Assert.Equal(0, HMC4000.Define.ReadWriteFlag)
            ' A load request shows the values read since.
            HMC4000.Define.IndataConfig(39) = 120
            Toggle(f, 1)
            Assert.Equal("12.0", f.MyControl1.NumericUpDown1.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RatedVoltageDrivesPercentVolts()
        Dim f = OpenPage()
        Try
            Assert.Equal("26.4V", f.MyControl2.Label4.Text)
            f.MyControl1.myTrackBar1.Value = 120
            Assert.Equal("13.2V", f.MyControl2.Label4.Text)
            Assert.Equal("0.0V", f.MyControl7.Label4.Text)
            f.MyControl7.NumericUpDown1.Value = 50
            Assert.Equal("6.0V", f.MyControl7.Label4.Text)
            Assert.False(f.MyControl1.Label4.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TimeShowsHoursMinutesSeconds()
        Dim f = OpenPage()
        Try
            f.MyControl9.NumericUpDown1.Value = 3725
            Assert.Equal("1h2m5s", f.MyControl9.Label4.Text)
            f.MyControl10.NumericUpDown1.Value = 150
            Assert.Equal("2h30m0s", f.MyControl10.Label4.Text)
        Finally
            f.Close()
        End Try
    End Sub
End Class
