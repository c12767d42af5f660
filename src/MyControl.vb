''' <summary>
''' One setting on a page: its name, a track bar and a number box that move together, the unit, the
''' range text and a derived view (a share of a base value, or a duration). CTrackValue is the
''' stored value, CTrackValue / CNTScale the value shown in the number box.
''' </summary>
Public Class MyControl
    ''' <summary>
    ''' 百分比显示 makes ViewText show a share of CTrackValue_init, 显示时间 a duration through DisTime, and
    ''' 正常显示 nothing.
    ''' </summary>
    Public Enum CVType
        正常显示 = 0
        百分比显示 = 1
        显示时间 = 2
    End Enum

    ''' <summary>
    ''' Raised by SetValue only when the stored value really changes, whether the track bar, the
    ''' number box or CTrackValue set in code changed it; ShowValue's own control updates never
    ''' raise it.
    ''' </summary>
    Public Event myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Places of the number box, the range text and the track bar before the *RightMove offsets.
    Private Const NumLeft As Integer = 232
    Private Const RangeLeft As Integer = 362
    Private Const TrackLeft As Integer = 160

    ''' <summary>
    ''' Kept in stored units and never clamped to the range; only the controls show a clamped copy.
    ''' </summary>
    Private mValue As Long
    Private mNumMin As Double = 0
    Private mNumMax As Double = 100
    Private mNumIncrement As Double = 1
    Private mNumPoint As Double = 0
    ''' <summary>
    ''' Divisor from stored to shown units: 10 shows a stored 415 as 41.5. ShowValue and ViewText
    ''' divide by it, so it must not be zero.
    ''' </summary>
    Private mScale As Long = 1
    Private mValueInit As Double
    Private mUnitInit As String = ""
    Private mViewStyle As CVType = CVType.正常显示
    Private mNumMove, mRangeMove, mTrackMove As Long
    ' Set while the track bar and the number box are moved from code, so their events are not
    ' taken as the user's.
    Private Updating As Boolean

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Each range or format setter re-runs ShowValue, so limits may be set in any order; a minimum
    ''' above the maximum is sorted there.
    ''' </summary>
    Public Property CNumMin() As Double
        Get
            Return mNumMin
        End Get
        Set(ByVal value As Double)
            mNumMin = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return mNumMax
        End Get
        Set(ByVal value As Double)
            mNumMax = value
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return mNumIncrement
        End Get
        Set(ByVal value As Double)
            mNumIncrement = value
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return mNumPoint
        End Get
        Set(ByVal value As Double)
            mNumPoint = value
            ShowValue()
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return mScale
        End Get
        Set(ByVal value As Long)
            mScale = value
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' Setting from code goes through SetValue, so it raises myTrackBar1_ValueChange when the value
    ''' differs.
    ''' </summary>
    Public Property CTrackValue() As Long
        Get
            Return mValue
        End Get
        Set(ByVal value As Long)
            SetValue(value)
        End Set
    End Property

    ''' <summary>
    ''' Refreshes only the view label; the track bar and the number box do not depend on it.
    ''' </summary>
    Public Property CTrackValue_init() As Double
        Get
            Return mValueInit
        End Get
        Set(ByVal value As Double)
            mValueInit = value
            LblView.Text = ViewText()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
        End Set
    End Property

    Public Property CUnit_init() As String
        Get
            Return mUnitInit
        End Get
        Set(ByVal value As String)
            mUnitInit = value
            LblView.Text = ViewText()
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Text written here lasts only until the next ViewText refresh, which any value, range or view
    ''' setting triggers.
    ''' </summary>
    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return mViewStyle
        End Get
        Set(ByVal value As CVType)
            mViewStyle = value
            LblView.Text = ViewText()
        End Set
    End Property

    Public Property CNumRightMove() As Long
        Get
            Return mNumMove
        End Get
        Set(ByVal value As Long)
            mNumMove = value
            ' LblUnit follows the number box's right edge two pixels away, so moving the box
            ' carries the unit with it.
            NumericUpDown1.Left = NumLeft + value
            LblUnit.Left = NumericUpDown1.Right + 2
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return mRangeMove
        End Get
        Set(ByVal value As Long)
            mRangeMove = value
            LblRange.Left = RangeLeft + value
        End Set
    End Property

    Public Property CTrackBarRightMove() As Long
        Get
            Return mTrackMove
        End Get
        Set(ByVal value As Long)
            mTrackMove = value
            myTrackBar1.Left = TrackLeft + value
        End Set
    End Property

    Private Sub SetValue(ByVal value As Long)
        Dim Changed As Boolean = (value <> mValue)
        mValue = value
        ShowValue()
        If Changed Then RaiseEvent myTrackBar1_ValueChange(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Puts the range and the stored value into the track bar (stored units) and the number box
    ''' (shown units); a value outside the range is shown at the nearer end and kept as it is.
    ''' </summary>
    Private Sub ShowValue()
        Dim Low As Double = Math.Min(mNumMin, mNumMax)
        Dim High As Double = Math.Max(mNumMin, mNumMax)
        ' Setting Minimum, Maximum or Value below can raise ValueChanged on either control;
        ' without this flag the handlers would call SetValue with a clamped or rounded value and
        ' overwrite mValue.
        Updating = True
        NumericUpDown1.DecimalPlaces = CInt(mNumPoint)
        NumericUpDown1.Increment = CDec(mNumIncrement)
        NumericUpDown1.Minimum = CDec(Low)
        NumericUpDown1.Maximum = CDec(High)
        ' Both controls throw on a value outside their range, so the shown value is clamped:
        ' mValue 415, scale 10 and maximum 40 show 40 while mValue stays 415.
        NumericUpDown1.Value = Math.Min(Math.Max(CDec(mValue) / mScale, NumericUpDown1.Minimum), NumericUpDown1.Maximum)
        ' The track bar works in stored units: a range of 0 to 50 with scale 10 becomes 0 to 500.
        myTrackBar1.Minimum = CInt(Low * mScale)
        myTrackBar1.Maximum = CInt(High * mScale)
        ' One shown increment in stored units, at least 1: increment 0.05 with scale 10 gives
        ' CInt(0.5) = 0, raised to 1.
        myTrackBar1.SmallChange = Math.Max(1, CInt(mNumIncrement * mScale))
        ' A tenth of the span, at least 1: 0 to 500 gives 50.
        myTrackBar1.LargeChange = Math.Max(1, (myTrackBar1.Maximum - myTrackBar1.Minimum) \ 10)
        myTrackBar1.Value = CInt(Math.Min(Math.Max(mValue, myTrackBar1.Minimum), myTrackBar1.Maximum))
        Updating = False
        LblView.Text = ViewText()
    End Sub

    Private Function ViewText() As String
        Select Case mViewStyle
            Case CVType.百分比显示
                ' Base 400, stored 1100 and scale 10 give 400 * 1100 / 10 / 100 = 440, shown as
                ' 440 followed by mUnitInit.
                Return Format(mValueInit * mValue / mScale / 100, "0.##") & mUnitInit
            Case CVType.显示时间
                ' The stored count times 1 / scale goes to DisTime: stored 25 with scale 10 shows
                ' 2.5s.
                Return DisTime(mValue, 1D / mScale)
            Case Else
                Return ""
        End Select
    End Function

    Private Sub myTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTrackBar1.ValueChanged
        If Not Updating Then SetValue(myTrackBar1.Value)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Shown units times the scale back to stored units, rounded by CLng: 41.5 with scale 10
        ' stores 415.
        If Not Updating Then SetValue(CLng(NumericUpDown1.Value * mScale))
    End Sub
End Class
