''' <summary>
''' 配置项编辑控件：名称、数值框、单位、滑块和范围。
''' CValue 是模块中存放的原始值，显示值 = CValue / CNTScale（CNumPoint 位小数），输入限制在 CNumMin..CNumMax。
''' </summary>
Public Class EditConfig_

    Public Enum CVType
        View = 0    '不显示滑块
        CView = 1   '显示滑块
    End Enum

    ''' <summary>
    ''' _CValue is the raw module value. The number box shows _CValue / _CNTScale, and the slider
    ''' shows the raw value unscaled.
    ''' </summary>
    Private _CValue As Long
    Private _CNTScale As Long = 1
    Private _CNumRightMove As Long
    Private _CRangeRightMove As Long
    Private _CView As String = "CView"
    Private _CViewStyle As CVType = CVType.CView
    ''' <summary>
    ''' Showing is True while ShowValue runs. Setting NumValue.Value raises ValueChanged, and
    ''' without this guard that handler would recompute _CValue from the clamped display value.
    ''' </summary>
    Private Showing As Boolean

    Public Property CName() As String
        Get
            Return LabelName.Text
        End Get
        Set(ByVal value As String)
            LabelName.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LabelUnit.Text
        End Get
        Set(ByVal value As String)
            LabelUnit.Text = value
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

    Public Property CNTScale() As Long
        Get
            Return _CNTScale
        End Get
        Set(ByVal value As Long)
            ' A zero scale is stored as 1, which keeps ShowValue from dividing by zero.
            _CNTScale = IIf(value = 0, 1, value)
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return NumValue.Increment
        End Get
        Set(ByVal value As Double)
            NumValue.Increment = CDec(value)
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return NumValue.Maximum
        End Get
        Set(ByVal value As Double)
            ' ShowValue runs again so the displayed value is clamped to the new bounds.
            NumValue.Maximum = CDec(value)
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return NumValue.Minimum
        End Get
        Set(ByVal value As Double)
            NumValue.Minimum = CDec(value)
            ShowValue()
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return NumValue.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            ' CInt rounds half to even, so 2.5 gives 2 decimal places and 3.5 gives 4.
            NumValue.DecimalPlaces = CInt(value)
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return TrackValue.Maximum
        End Get
        Set(ByVal value As Double)
            ' The slider range is in raw units, unlike the number box, which shows scaled units.
            TrackValue.Maximum = CInt(value)
            ShowValue()
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return TrackValue.Minimum
        End Get
        Set(ByVal value As Double)
            TrackValue.Minimum = CInt(value)
            ShowValue()
        End Set
    End Property

    '数值框右移的像素
    Public Property CNumRightMove() As Long
        Get
            Return _CNumRightMove
        End Get
        Set(ByVal value As Long)
            ' Each control moves by the difference from the last setting, so offsets do not add
            ' up. Setting 10 and then 15 moves 10 and then 5 more pixels.
            NumValue.Left += value - _CNumRightMove
            LabelUnit.Left += value - _CNumRightMove
            _CNumRightMove = value
        End Set
    End Property

    '范围标签右移的像素
    Public Property CRangeRightMove() As Long
        Get
            Return _CRangeRightMove
        End Get
        Set(ByVal value As Long)
            ' This moves by the same difference rule as CNumRightMove.
            LabelRange.Left += value - _CRangeRightMove
            _CRangeRightMove = value
        End Set
    End Property

    Public Property CView() As String
        Get
            Return _CView
        End Get
        Set(ByVal value As String)
            _CView = value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return _CViewStyle
        End Get
        Set(ByVal value As CVType)
            _CViewStyle = value
            TrackValue.Visible = (value = CVType.CView)
        End Set
    End Property

    Public Property CValue() As Long
        Get
            Return _CValue
        End Get
        Set(ByVal value As Long)
            _CValue = value
            ShowValue()
        End Set
    End Property

    '原始值显示到数值框和滑块（超出范围时显示边界值）
    Private Sub ShowValue()
        Showing = True
        ' Worked example: _CValue 1234 with scale 100 gives 12.34, computed in Decimal arithmetic.
        Dim v As Decimal = CDec(_CValue) / _CNTScale
        ' Only the display is clamped; _CValue keeps its out-of-range value until the user edits
        ' it.
        NumValue.Value = Math.Min(Math.Max(v, NumValue.Minimum), NumValue.Maximum)
        TrackValue.Value = CInt(Math.Min(Math.Max(_CValue, TrackValue.Minimum), TrackValue.Maximum))
        Showing = False
    End Sub

    Private Sub NumValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.ValueChanged
        If Showing Then Exit Sub
        ' With scale 100, an entry of 12.345 gives 1234.5. Math.Round on a Decimal rounds half to
        ' even, so 1234 is stored. ShowValue then syncs the slider.
        _CValue = CLng(Math.Round(NumValue.Value * _CNTScale))
        ShowValue()
    End Sub

    'Mono 的数值框在文字被重设为相同内容后，把随后的一次输入当作自己的修改，离开时不取值；这里离开时按文字取值（与回车相同）
    Private Sub NumValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.Leave
        Dim v As Decimal
        ' The text is parsed with the current culture, and text that is not a number is ignored.
        ' Setting Value raises ValueChanged, which updates _CValue.
        If Decimal.TryParse(NumValue.Text, v) Then NumValue.Value = Math.Min(Math.Max(v, NumValue.Minimum), NumValue.Maximum)
    End Sub

    Private Sub TrackValue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackValue.Scroll
        ' The slider value is already raw, so it is stored without scaling.
        _CValue = TrackValue.Value
        ShowValue()
    End Sub

End Class
