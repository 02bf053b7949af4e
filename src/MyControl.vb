''' <summary>
''' One setting: its caption, a number box and a track bar that show the same value, the range and
''' the unit. CTrackValue is the raw value kept in IndataConfig; the number box shows it divided by
''' CNTScale. A value outside CNumMin to CNumMax is kept as it is and only shown at the nearest end.
''' </summary>
Public Class MyControl

    ''' <summary>
    ''' ShowValue picks LabelUnit's text by this: 百分比显示 shows a scaled figure, 显示时间 a time from
    ''' DisTime, any other value the plain unit.
    ''' </summary>
    Public Enum CVType
        正常显示 = 0
        百分比显示 = 1
        显示时间 = 2
    End Enum

    Private m_TrackValue As Long
    ''' <summary>
    ''' CNTScale must not be 0: ShowValue divides the raw value by it, and Decimal division by zero
    ''' throws.
    ''' </summary>
    Private m_NTScale As Long = 1
    ''' <summary>
    ''' The defaults give a range of 0 to 100 in steps of 1 with no decimal places.
    ''' </summary>
    Private m_NumMin As Double = 0, m_NumMax As Double = 100, m_NumIncrement As Double = 1, m_NumPoint As Double = 0
    Private m_Unit As String = "", m_Unit_init As String = ""
    Private m_TrackValue_init As Double
    Private m_ViewStyle As CVType
    ''' <summary>
    ''' Pixel offsets added to the fixed x positions 170, 280 and 410 that PlaceParts uses.
    ''' </summary>
    Private m_NumRightMove, m_RangeRightMove, m_TrackBarRightMove As Long
    ' Set while ShowValue moves the number box and the track bar, so that their events keep the value.
    Private Showing As Boolean

    ''' <summary>
    ''' PlaceParts and ShowValue run once so that the default layout, range and value are on screen
    ''' before any property is set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        PlaceParts()
        ShowValue()
    End Sub

    Public Property CName() As String
        Get
            Return LabelName.Text
        End Get
        Set(ByVal value As String)
            LabelName.Text = value
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LabelRange.Text
        End Get
        Set(ByVal value As String)
            LabelRange.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this reruns ShowValue; both ValueChanged handlers write through here, so the number
    ''' box and the track bar stay in step.
    ''' </summary>
    Public Property CTrackValue() As Long
        Get
            Return m_TrackValue
        End Get
        Set(ByVal value As Long)
            m_TrackValue = value
            ShowValue()
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return m_NTScale
        End Get
        Set(ByVal value As Long)
            m_NTScale = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return m_NumMin
        End Get
        Set(ByVal value As Double)
            ' A minimum above the maximum is tolerated: ShowValue takes Math.Min of the two as the
            ' lower end, so min 200 with max 100 gives a range of 100 to 100.
            m_NumMin = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return m_NumMax
        End Get
        Set(ByVal value As Double)
            m_NumMax = value
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return m_NumIncrement
        End Get
        Set(ByVal value As Double)
            m_NumIncrement = value
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return m_NumPoint
        End Get
        Set(ByVal value As Double)
            m_NumPoint = value
            ShowValue()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return m_Unit
        End Get
        Set(ByVal value As String)
            m_Unit = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackValue_init() As Double
        Get
            Return m_TrackValue_init
        End Get
        Set(ByVal value As Double)
            m_TrackValue_init = value
            ShowValue()
        End Set
    End Property

    Public Property CUnit_init() As String
        Get
            Return m_Unit_init
        End Get
        Set(ByVal value As String)
            m_Unit_init = value
            ShowValue()
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return m_ViewStyle
        End Get
        Set(ByVal value As CVType)
            m_ViewStyle = value
            ShowValue()
        End Set
    End Property

    Public Property CNumRightMove() As Long
        Get
            Return m_NumRightMove
        End Get
        Set(ByVal value As Long)
            m_NumRightMove = value
            PlaceParts()
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return m_RangeRightMove
        End Get
        Set(ByVal value As Long)
            m_RangeRightMove = value
            PlaceParts()
        End Set
    End Property

    Public Property CTrackBarRightMove() As Long
        Get
            Return m_TrackBarRightMove
        End Get
        Set(ByVal value As Long)
            m_TrackBarRightMove = value
            PlaceParts()
        End Set
    End Property

    Private Sub PlaceParts()
        NumericUpDown1.Location = New Point(CInt(170 + m_NumRightMove), 4)
        ' Must follow the number box's placement, since the unit label is put 3 pixels past the
        ' box's right edge.
        LabelUnit.Location = New Point(NumericUpDown1.Right + 3, 6)
        TrackBar1.Location = New Point(CInt(280 + m_TrackBarRightMove), 2)
        LabelRange.Location = New Point(CInt(410 + m_RangeRightMove), 6)
    End Sub

    ''' <summary>
    ''' Shows CTrackValue in the number box, the track bar and the unit text, in the current range.
    ''' </summary>
    Private Sub ShowValue()
        Showing = True
        NumericUpDown1.DecimalPlaces = CInt(m_NumPoint)
        NumericUpDown1.Increment = CDec(m_NumIncrement)
        ' The value is clamped only after both ends are set, so it lands inside the new range; raw
        ' 1234 at scale 10 with range 0 to 100 shows 100 in the box while m_TrackValue stays 1234.
        NumericUpDown1.Minimum = CDec(Math.Min(m_NumMin, m_NumMax))
        NumericUpDown1.Maximum = CDec(m_NumMax)
        NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(m_TrackValue) / m_NTScale))
        ' The track bar works in raw units: range 0 to 100 at scale 10 becomes 0 to 1000, and
        ' TrackBar1.Value is then clamped against that.
        TrackBar1.SetRange(CInt(Math.Min(m_NumMin, m_NumMax) * m_NTScale), CInt(m_NumMax * m_NTScale))
        ' At least 1: increment 0.1 at scale 1 gives CInt(0.1) = 0, which becomes 1.
        TrackBar1.SmallChange = Math.Max(1, CInt(m_NumIncrement * m_NTScale))
        TrackBar1.Value = CInt(Math.Max(TrackBar1.Minimum, Math.Min(TrackBar1.Maximum, m_TrackValue)))
        Select Case m_ViewStyle
            Case CVType.百分比显示
                ' Example: init 1500, raw 1050, scale 10 gives 1500 × 1050 / 10 / 100 = 1575,
                ' shown after m_Unit with m_Unit_init appended.
                LabelUnit.Text = m_Unit & " " & Format(m_TrackValue_init * m_TrackValue / m_NTScale / 100, "0") & m_Unit_init
            Case CVType.显示时间
                ' CUInt throws OverflowException when the raw value is negative in this view.
                LabelUnit.Text = DisTime(CUInt(m_TrackValue), 1D / m_NTScale)
            Case Else
                LabelUnit.Text = m_Unit
        End Select
        Showing = False
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If Showing Then Exit Sub
        ' Converts the box's scaled number back to raw units: 12.3 at scale 10 stores 123.
        CTrackValue = CLng(NumericUpDown1.Value * m_NTScale)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If Showing Then Exit Sub
        ' The track bar already holds raw units, so no scaling is needed.
        CTrackValue = TrackBar1.Value
    End Sub
End Class
