''' <summary>
''' Moves battery and power settings between the shared array Define.IndataConfig and this form's
''' track-bar controls. ReadValue copies array slots into the controls, and WriteValue copies them
''' back. The form reads on load and writes on close. EnabledChanged reads or writes depending on
''' Define.ReadWriteFlag and then clears the flag. The rated-voltage control sets the initial value
''' of the four over/under-voltage controls, divided by 10, both when read and whenever it changes.
''' </summary>
Public Class Frm_Bat

    ''' <summary>
    ''' Base index into Define.IndataConfig; every setting on this form lives at Start_Add plus an
    ''' offset (24–27, 30, 31, 34 or 35).
    ''' </summary>
    Dim Start_Add As Integer = HMC4000_PY1
    Private Sub Frm_Bat_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag 1 requests a reload and 2 a save; any other value does nothing. Resetting it to 0
        ' afterwards makes each request run only once.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Bat_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close carries edits into the array even when no flag-2 request came.
        WriteValue() 'JUST FOR safety

    End Sub

    Private Sub Frm_Bat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Language_Translate()
        ReadValue()
        ' A load asked for before the page opened is done; a dialog's EnabledChanged must not repeat it.
        Define.ReadWriteFlag = 0
    End Sub


    Private Sub ReadValue()
        Try
            ''额定电源电压
            MyControl1.CTrackValue = Define.IndataConfig(Start_Add + 25)

            ' Example: a stored rated value of 240 gives each threshold control an initial value
            ' of 24.
            MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl4.CTrackValue_init = MyControl1.CTrackValue / 10
            MyControl7.CTrackValue_init = MyControl1.CTrackValue / 10

            ''电源过压/欠压阈值
            MyControl2.CTrackValue = Define.IndataConfig(Start_Add + 26)
            MyControl5.CTrackValue = Define.IndataConfig(Start_Add + 27)
            ''充电失败电压，偏移量24
            MyControl3.CTrackValue = Define.IndataConfig(Start_Add + 24)
            ''加热温度阈值
            MyControl8.CTrackValue = Define.IndataConfig(Start_Add + 31)
            MyControl6.CTrackValue = Define.IndataConfig(Start_Add + 30)

            ''除尘
            MyControl18.CTrackValue = Define.IndataConfig(Start_Add + 34)
            MyControl17.CTrackValue = Define.IndataConfig(Start_Add + 35)

        Catch ex As Exception
            ' Any failure, such as an index past the array end, shows a translated read error;
            ' controls set before the failure keep their new values.
            MsgBox(Me.Text + "   " + Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' Writes back exactly the eight offsets that ReadValue loads.
    ''' </summary>
    Public Sub WriteValue()
        Try
            ' 额定电源电压 ， 偏移量 25
            Define.IndataConfig(Start_Add + 25) = MyControl1.CTrackValue
            ' 电源过压/欠压阈值，偏移量 26, 27
            Define.IndataConfig(Start_Add + 26) = MyControl2.CTrackValue
            Define.IndataConfig(Start_Add + 27) = MyControl5.CTrackValue
            ''充电失败电压，偏移量24
            Define.IndataConfig(Start_Add + 24) = MyControl3.CTrackValue
            Define.IndataConfig(Start_Add + 31) = MyControl8.CTrackValue
            Define.IndataConfig(Start_Add + 30) = MyControl6.CTrackValue
            ''除尘
            Define.IndataConfig(Start_Add + 34) = MyControl18.CTrackValue
            Define.IndataConfig(Start_Add + 35) = MyControl17.CTrackValue

        Catch ex As Exception
            ' Unlike ReadValue, a failure here shows the full exception text.
            MsgBox(ex.ToString)
        End Try

    End Sub
    Private Sub Language_Translate()
        ''Language translate
        If Define.InitValue(1) = Language.英文 Then ''English
            MyControl1.CName = "Rated Volt"
            MyControl3.CName = "Charge Fail"
            MyControl2.CName = "Bat Over Volt"
            MyControl5.CName = "Bat Under Volt"

            MyControl4.CName = "Bat2 Over Volt"
            MyControl7.CName = "Bat2 Under Volt"

            MyControl8.CName = "Work Time"
            MyControl6.CName = "Rest Time"

            MyControl10.CName = "Cycle Time"
            MyControl9.CName = "Output Time"

            MyControl18.CName = "On"
            MyControl17.CName = "Off"

        Else
        End If
    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Repeats ReadValue's divide-by-10 so the threshold controls follow the rated voltage as
        ' it is moved.
        MyControl2.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl5.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl4.CTrackValue_init = MyControl1.CTrackValue / 10
        MyControl7.CTrackValue_init = MyControl1.CTrackValue / 10
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The checkbox turns every control inside Panel3 on or off together.
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
