Public Class MyControl
    Inherits UserControl
    Public Enum CVType
        正常显示
        百分比显示
        显示时间
    End Enum
    Public Event myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs)
    Public Property CName As String
    Public Property CNTScale As Long
    Public Property CNumIncrement As Double
    Public Property CNumMax As Double
    Public Property CNumMin As Double
    Public Property CNumPoint As Integer
    Public Property CNumRightMove As Long
    Public Property CRange As String
    Public Property CRangeRightMove As Long
    Public Property CTrackBarRightMove As Long
    Public Property CTrackValue As Long
    Public Property CTrackValue_init As Double
    Public Property CUnit As String
    Public Property CUnit_init As String
    Public Property CViewStyle As CVType
End Class
