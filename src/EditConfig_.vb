''' <summary>
''' One row of a configuration page: name, track bar, number box, range and view. CValue is the raw
''' value the module stores; the number box shows CValue / CNTScale, the track bar the raw value.
''' </summary>
Public Class EditConfig_
    ''' <summary>
    ''' Picks the text ShowView puts into the view label. One style shows the scaled value with
    ''' CNumPoint decimals and CUnit. The other takes the scaled value as seconds and shows it as a
    ''' TimeSpan, without the unit.
    ''' </summary>
    Public Enum CVType
        正常显示 = 0
        显示时间
    End Enum

    ''' <summary>
    ''' Raised after every CValue set, once CView shows the value, so a page can put its own text
    ''' into CView.
    ''' </summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Raw value. A CValue set keeps it within the track range, but changing CTrackMin or CTrackMax
    ''' later does not move it, because ShowValue only limits what the controls show.
    ''' </summary>
    Private m_Value As Long
    ''' <summary>
    ''' Divisor between the raw value and the shown number. At 0 the division in ShowValue is
    ''' infinite or NaN and CDec throws, so it must stay nonzero.
    ''' </summary>
    Private m_Scale As Long = 1
    Private m_NumPoint As Integer
    Private m_NumMin As Double, m_NumMax As Double = 100, m_NumIncrement As Double = 1
    Private m_TrackMin As Double, m_TrackMax As Double = 100
    Private m_Unit As String = ""
    Private m_ViewStyle As CVType
    Private m_NumRightMove As Long, m_RangeRightMove As Long
    ''' <summary>
    ''' True while ShowValue sets the controls, so their ValueChanged handlers do not set CValue
    ''' again and start another round of ShowValue and ShowView.
    ''' </summary>
    Private Updating As Boolean

    Public Property CValue() As Long
        Get
            Return m_Value
        End Get
        Set(ByVal value As Long)
            ' Brought to the nearest end of the track range.
            m_Value = Math.Min(Math.Max(value, CLng(m_TrackMin)), CLng(m_TrackMax))
            ' The controls are set before ShowView raises CValueChange, so a handler already sees
            ' the track bar and number box at the new value.
            ShowValue()
            ShowView()
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return m_ViewStyle
        End Get
        Set(ByVal value As CVType)
            m_ViewStyle = value
            ' A style change alone redraws the view text and raises CValueChange, though the value
            ' has not changed.
            ShowView()
        End Set
    End Property

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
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

    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return m_Unit
        End Get
        Set(ByVal value As String)
            m_Unit = value
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return m_Scale
        End Get
        Set(ByVal value As Long)
            ' Only the controls are refreshed. The view text keeps the old scaled value until the
            ' next CValue or CViewStyle set.
            m_Scale = value
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Integer
        Get
            Return m_NumPoint
        End Get
        Set(ByVal value As Integer)
            m_NumPoint = value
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

    Public Property CNumMin() As Double
        Get
            Return m_NumMin
        End Get
        Set(ByVal value As Double)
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

    Public Property CTrackMin() As Double
        Get
            Return m_TrackMin
        End Get
        Set(ByVal value As Double)
            m_TrackMin = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return m_TrackMax
        End Get
        Set(ByVal value As Double)
            m_TrackMax = value
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' Pixels the number box moves right of its default place (negative: left).
    ''' </summary>
    Public Property CNumRightMove() As Long
        Get
            Return m_NumRightMove
        End Get
        Set(ByVal value As Long)
            ' Moves by the difference from the last offset, so offsets do not add up: setting 70
            ' and then 50 moves the box right 70 and then back 20.
            NumericUpDown1.Left += CInt(value - m_NumRightMove)
            m_NumRightMove = value
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return m_RangeRightMove
        End Get
        Set(ByVal value As Long)
            LblRange.Left += CInt(value - m_RangeRightMove)
            m_RangeRightMove = value
        End Set
    End Property

    ''' <summary>
    ''' Puts the ranges and the value into the track bar and the number box, each held to its own
    ''' range, without feeding the change back into CValue.
    ''' </summary>
    Private Sub ShowValue()
        Updating = True
        ' A reversed range is skipped and the bar keeps its old one, for example while CTrackMin
        ' is set above the old maximum before CTrackMax is raised.
        If m_TrackMin <= m_TrackMax Then TrackBar1.SetRange(CInt(m_TrackMin), CInt(m_TrackMax))
        ' Held to the bar's actual range, which can differ from the stored one after a skipped
        ' SetRange, since a value outside it makes the track bar throw.
        TrackBar1.Value = CInt(Math.Min(Math.Max(m_Value, TrackBar1.Minimum), TrackBar1.Maximum))
        NumericUpDown1.DecimalPlaces = m_NumPoint
        NumericUpDown1.Increment = CDec(m_NumIncrement)
        If m_NumMin <= m_NumMax Then
            NumericUpDown1.Minimum = CDec(m_NumMin)
            NumericUpDown1.Maximum = CDec(m_NumMax)
        End If
        ' Example: raw 380 with scale 10 gives 38. With CNumMax 30 the box shows 30 while CValue
        ' stays 380.
        NumericUpDown1.Value = Math.Min(Math.Max(CDec(m_Value / m_Scale), NumericUpDown1.Minimum), NumericUpDown1.Maximum)
        Updating = False
    End Sub

    Private Sub ShowView()
        If m_ViewStyle = CVType.显示时间 Then
            ' Example: raw 3661 with scale 1 shows 01:01:01.
            LblView.Text = TimeSpan.FromSeconds(m_Value / m_Scale).ToString()
        Else
            ' Example: raw 2305, scale 100, CNumPoint 2 and unit V give 23.05V.
            LblView.Text = (m_Value / m_Scale).ToString("F" & m_NumPoint) & m_Unit
        End If
        RaiseEvent CValueChange(Me, System.EventArgs.Empty)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' A user move goes through the CValue setter, which clamps it and updates the number box
        ' and the view.
        If Not Updating Then CValue = TrackBar1.Value
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' The shown number times the scale, rounded by CLng to the nearest whole number with
        ' halves to even: 3.25 with scale 10 gives 32.
        If Not Updating Then CValue = CLng(NumericUpDown1.Value * m_Scale)
    End Sub
End Class
