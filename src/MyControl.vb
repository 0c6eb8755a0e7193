' Editor control of Frm_Bat: caption, track bar and number box moving together, unit and range.
Public Class MyControl
    ''' <summary>
    ''' Setup reads this to choose Label4's text: hidden for 正常显示, a share of CTrackValue_init for
    ''' 百分比显示, or hours, minutes and seconds for 显示时间.
    ''' </summary>
    Public Enum CVType
        正常显示
        百分比显示
        显示时间
    End Enum
    ''' <summary>
    ''' Raised after every change of NumericUpDown1, whether typed, set from code or made by
    ''' dragging the track bar, and only after Setup has refreshed the control.
    ''' </summary>
    Public Event myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' mScale is used only when CTrackValue converts values. mPoint sets both the box's decimals
    ''' and the integer scale of the track bar.
    ''' </summary>
    Dim mScale As Long = 1, mInc As Double = 1, mMax As Double = 100, mMin As Double = 0, mPoint As Integer = 0
    ''' <summary>
    ''' Pixel offsets that Setup adds to the fixed left positions of the track bar, the number box
    ''' and the range label.
    ''' </summary>
    Dim mNumMove, mRangeMove, mTrackMove As Long
    Dim mInit As Double, mUnitInit As String = "", mStyle As CVType

    Public Property CName() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property
    Public Property CUnit() As String
        Get
            Return Label2.Text
        End Get
        Set(ByVal value As String)
            Label2.Text = value
            ' Setup runs again because the time display reads Label2: a unit of "min" multiplies
            ' the value by 60.
            Setup()
        End Set
    End Property
    Public Property CRange() As String
        Get
            Return Label3.Text
        End Get
        Set(ByVal value As String)
            Label3.Text = value
        End Set
    End Property
    ''' <summary>存储值 = 显示值 × CNTScale（如 240 = 24.0 V）</summary>
    Public Property CNTScale() As Long
        Get
            Return mScale
        End Get
        Set(ByVal value As Long)
            ' Unlike the other setters, this one does not call Setup. It only changes later reads
            ' and writes of CTrackValue, so set it before CTrackValue.
            mScale = value
        End Set
    End Property
    Public Property CNumIncrement() As Double
        Get
            Return mInc
        End Get
        Set(ByVal value As Double)
            mInc = value : Setup()
        End Set
    End Property
    Public Property CNumMax() As Double
        Get
            Return mMax
        End Get
        Set(ByVal value As Double)
            mMax = value : Setup()
        End Set
    End Property
    Public Property CNumMin() As Double
        Get
            Return mMin
        End Get
        Set(ByVal value As Double)
            mMin = value : Setup()
        End Set
    End Property
    Public Property CNumPoint() As Integer
        Get
            Return mPoint
        End Get
        Set(ByVal value As Integer)
            mPoint = value : Setup()
        End Set
    End Property
    Public Property CNumRightMove() As Long
        Get
            Return mNumMove
        End Get
        Set(ByVal value As Long)
            mNumMove = value : Setup()
        End Set
    End Property
    Public Property CRangeRightMove() As Long
        Get
            Return mRangeMove
        End Get
        Set(ByVal value As Long)
            mRangeMove = value : Setup()
        End Set
    End Property
    Public Property CTrackBarRightMove() As Long
        Get
            Return mTrackMove
        End Get
        Set(ByVal value As Long)
            mTrackMove = value : Setup()
        End Set
    End Property
    Public Property CTrackValue() As Long
        Get
            ' Returns the stored form of the value. With CNTScale 10, a box showing 24.0 gives
            ' 240.
            Return Math.Round(NumericUpDown1.Value * mScale)
        End Get
        Set(ByVal value As Long)
            ' The reverse conversion: 240 / 10 shows 24.0. A result outside CNumMin..CNumMax makes
            ' NumericUpDown throw ArgumentOutOfRangeException.
            NumericUpDown1.Value = CDec(value) / mScale
        End Set
    End Property
    ''' <summary>百分比显示时的100%基准值</summary>
    Public Property CTrackValue_init() As Double
        Get
            Return mInit
        End Get
        Set(ByVal value As Double)
            mInit = value : Setup()
        End Set
    End Property
    Public Property CUnit_init() As String
        Get
            Return mUnitInit
        End Get
        Set(ByVal value As String)
            mUnitInit = value : Setup()
        End Set
    End Property
    Public Property CViewStyle() As CVType
        Get
            Return mStyle
        End Get
        Set(ByVal value As CVType)
            mStyle = value : Setup()
        End Set
    End Property

    ''' <summary>范围、位置与附加显示随属性刷新；滑块以 10^CNumPoint 为整数刻度。</summary>
    Private Sub Setup()
        ' The track bar holds only integers, so the range and position are multiplied by k. With
        ' CNumPoint 1, 24.0 becomes 240.
        Dim k As Double = 10 ^ mPoint
        NumericUpDown1.DecimalPlaces = mPoint
        NumericUpDown1.Increment = mInc
        NumericUpDown1.Minimum = mMin
        NumericUpDown1.Maximum = mMax
        myTrackBar1.SetRange(Math.Round(mMin * k), Math.Round(mMax * k))
        ' This is at least 1, so the arrow keys still move the bar when CNumIncrement × k rounds
        ' to 0.
        myTrackBar1.SmallChange = Math.Max(1, Math.Round(mInc * k))
        ' Setting the bar raises myTrackBar1_ValueChanged. That handler writes back the same
        ' number, so the box does not change again and the cycle stops.
        myTrackBar1.Value = Math.Round(NumericUpDown1.Value * k)
        myTrackBar1.Left = 130 + mTrackMove
        NumericUpDown1.Left = 285 + mNumMove
        ' Label2 and Label4 follow the box's right edge, so they move with CNumRightMove. Label3
        ' keeps a fixed column of its own.
        Label2.Location = New Point(NumericUpDown1.Right + 2, 9)
        Label4.Location = New Point(NumericUpDown1.Right + 32, 9)
        Label3.Location = New Point(440 + mRangeMove, 9)
        Dim v As Decimal = NumericUpDown1.Value
        Label4.Visible = mStyle <> CVType.正常显示
        If mStyle = CVType.百分比显示 Then
            ' Example: a box value of 110 with a base of 24 gives 110 × 24 / 100 = 26.4, shown as
            ' "26.4V" when the unit is "V".
            Label4.Text = Format(v * CDec(mInit) / 100, "0.0") & mUnitInit
        ElseIf mStyle = CVType.显示时间 Then
            ' Example: 150 with unit "min" is 9000 s, giving "2h30m0s". 3725 s gives 1h, (3725 \
            ' 60) Mod 60 = 2m and 5s. Here \ binds tighter than Mod.
            Dim s As Long = v * IIf(Label2.Text = "min", 60, 1)
            Label4.Text = (s \ 3600) & "h" & (s \ 60 Mod 60) & "m" & (s Mod 60) & "s"
        End If
    End Sub

    Private Sub myTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles myTrackBar1.ValueChanged
        ' Divides the bar's integer by 10^CNumPoint: 125 with one decimal gives 12.5.
        NumericUpDown1.Value = myTrackBar1.Value / 10 ^ mPoint
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' Setup runs first, so the bar and Label4 already show the new value when listeners of the
        ' event read them.
        Setup()
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub
End Class
