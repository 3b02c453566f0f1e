' Draws a progress-bar control that shows the most recently added value as a rectangle, scaled
' against a running maximum, with an optional border. Values come in through AddValue, which
' stores them and raises the maximum when it is exceeded. OnPaint then takes the last stored
' value, turns it into pixels through GetRelativeValue and GetValueRectangle, and fills or
' outlines it. The colour properties keep cached pens and a brush in step with their colours. The
' constructor must create these before any setter runs, because each setter disposes the previous
' object, and every property change invalidates the control to trigger a repaint.
Imports System.ComponentModel

Public Class ucProgressBar

#Region "Variabeln"
    Private _colorBorder As Color = Color.Blue
    Private _colorValue As Color = Color.Orange
    Private _colorAverageRectangle As Color = Color.Green

    Private _drawBorder As Boolean = True
    Private _drawValueFilled As Boolean = True
    Private _drawVertical As Boolean = False
    Private _maximumValue As Single = 100
    Private _drawAverageRectangle As Boolean = True

    ''' <summary>
    ''' Pens and the brush are cached so OnPaint does not allocate them on each repaint; they are
    ''' created in New and replaced by the colour setters.
    ''' </summary>
    Private _borderPen As Pen
    Private _valuePen As Pen
    Private _valueBrush As SolidBrush
    Private _averagePen As Pen

    ''' <summary>
    ''' Every added value is kept in order, but only the last one is drawn.
    ''' </summary>
    Private _lstValues As New Generic.List(Of Single)

#End Region

#Region "Eigenschaften"
    <Browsable(True)> _
    Public Property colorBorder() As Color
        Get
            Return _colorBorder
        End Get
        Set(ByVal value As Color)
            _colorBorder = value
            ' The old pen is disposed before it is replaced so its GDI handle is released; this
            ' relies on the constructor having already created it.
            _borderPen.Dispose()
            _borderPen = New Pen(value)
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property colorValue() As Color
        Get
            Return _colorValue
        End Get
        Set(ByVal value As Color)
            _colorValue = value
            _valueBrush.Dispose()
            _valuePen.Dispose()
            _valueBrush = New SolidBrush(value)
            _valuePen = New Pen(value)
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property colorAverage() As Color
        Get
            Return _colorAverageRectangle
        End Get
        Set(ByVal value As Color)
            _colorAverageRectangle = value
            _averagePen.Dispose()
            _averagePen = New Pen(value)
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property drawBorder() As Boolean
        Get
            Return _drawBorder
        End Get
        Set(ByVal value As Boolean)
            _drawBorder = value
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property drawValueFilled() As Boolean
        Get
            Return _drawValueFilled
        End Get
        Set(ByVal value As Boolean)
            _drawValueFilled = value
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property drawVertical() As Boolean
        Get
            Return _drawVertical
        End Get
        Set(ByVal value As Boolean)
            ' Returning early when nothing changes matters because switching orientation swaps
            ' Width and Height, so setting the same value again would rotate the control a second
            ' time.
            If value = _drawVertical Then Exit Property
            _drawVertical = value
            If value Then
                SetVertical()
            Else
                SetHorizontal()
            End If
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property maximumValue() As Single
        Get
            Return _maximumValue
        End Get
        Set(ByVal value As Single)
            _maximumValue = value
            Me.Invalidate()
        End Set
    End Property

    <Browsable(True)> _
    Public Property drawAverageRectangle() As Boolean
        Get
            Return _drawAverageRectangle
        End Get
        Set(ByVal value As Boolean)
            _drawAverageRectangle = value
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region "OnPaint"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        EnableDoubleBuffering()
        _borderPen = New Pen(colorBorder)
        _valuePen = New Pen(colorValue)
        _valueBrush = New SolidBrush(colorValue)
        _averagePen = New Pen(colorAverage)
    End Sub

    Public Sub AddValue(ByVal value As Single)
        ' The maximum only grows here, so earlier values shrink in proportion; for example, adding
        ' 150 while the maximum is 100 makes 150 fill the full length. Setting it through the
        ' property also invalidates.
        If value > maximumValue Then
            maximumValue = value
        End If
        _lstValues.Add(value)
        Me.Invalidate()
    End Sub
    Public Sub Reset()
        _lstValues.Clear()
        ' Restoring the maximum through the property also triggers the repaint that shows the
        ' cleared list.
        maximumValue = 100
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim graph As Graphics = e.Graphics
        graph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        'Get Last Value
        Dim lastValue As Single
        ' With no values stored, the bar is drawn for zero.
        If _lstValues.Count = 0 Then
            lastValue = 0
        Else
            lastValue = _lstValues(_lstValues.Count - 1)
        End If

        'Draw Value Rectangle
        Dim rctValue As Rectangle = GetValueRectangle(lastValue, 1)
        If drawAverageRectangle = True Then
            If drawValueFilled = True Then
                graph.FillRectangle(_valueBrush, rctValue)
            Else
                graph.DrawRectangle(_valuePen, rctValue)
            End If
        Else 'Draw normal value rectangle
            If drawValueFilled = True Then
                graph.FillRectangle(_valueBrush, rctValue)
            Else
                graph.DrawRectangle(_valuePen, rctValue)
            End If
        End If

        'Draw Border
        If drawBorder Then
            graph.DrawRectangle(_borderPen, GetBorderRectangle())
        End If
    End Sub

    Private Function GetValueRectangle(ByVal value As Single, ByVal offset As Integer) As Rectangle
        Dim rctValue As New Rectangle
        If drawVertical Then
            Dim y As Single = GetRelativeValue(value)
            ' Vertical bars grow upward from the bottom: with Height 200 and a relative length of
            ' 50, Y is 200-50+1 = 151 and Height is 50-1-1-1 = 47.
            rctValue = New Rectangle With {.X = 0 + offset, .Y = CInt(Me.Height - y + offset), .Width = Me.Width - offset - offset - 1, .Height = CInt(y - offset - offset - 1)}
        Else
            ' The offset insets the bar from each edge, and the extra -1 keeps it inside the
            ' border; for example, a relative length of 100 gives Width 97 starting at X 1.
            rctValue = New Rectangle With {.X = 0 + offset, .Y = 0 + offset, .Width = CInt(GetRelativeValue(value) - offset - offset - 1), .Height = Me.Height - offset - offset - 1}
        End If
        Return rctValue
    End Function
    Private Function GetBorderRectangle() As Rectangle
        ' One pixel is taken off because DrawRectangle with a one-pixel pen covers Width+1 pixels,
        ' which would otherwise push the right and bottom edges outside the control.
        Return New Rectangle With {.X = 0, .Y = 0, .Width = Me.Width - 1, .Height = Me.Height - 1}
    End Function
    Private Function GetRelativeValue(ByVal value As Single) As Single
        ' For example, value 50 against maximum 200 gives 25 percent, so a horizontal bar 400
        ' pixels wide yields 100 pixels.
        Dim prct As Single = value * 100 / maximumValue
        If drawVertical = True Then
            Return CSng((Me.Height / 100) * prct)
        End If
        Return CSng((Me.Width / 100) * prct)
    End Function

    Private Sub SetVertical()
        ' Swaps width and height so a bar laid out horizontally becomes tall and narrow;
        ' SetHorizontal performs the same swap back.
        Me.Size = New Size(Me.Height, Me.Width)
    End Sub

    Private Sub SetHorizontal()
        Me.Size = New Size(Me.Height, Me.Width)
    End Sub
#End Region

    Private Sub EnableDoubleBuffering()
        ' Together these styles make the control paint everything in OnPaint into an off-screen
        ' buffer and skip the separate background erase, which avoids flicker when values arrive
        ' often.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        UpdateStyles()
    End Sub

End Class
