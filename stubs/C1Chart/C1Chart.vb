' Stand-in for the ComponentOne C1Chart control (C1.Win.C1Chart), which no registry serves.
' Only the members that FenraTia calls. The drawing is handed to ZedGraph: group 0's series are
' drawn against AxisY, group 1's against AxisY2, over AxisX. The chart file is plain text of the
' series and their points.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports ZedGraph

Namespace C1.Win.C1Chart

    Public Enum Chart2DTypeEnum
        XYPlot
    End Enum

    Public Enum BorderStyleEnum
        None
    End Enum

    Public Enum TickLabelsEnum
        Near
    End Enum

    Public Enum CompassEnum
        South
    End Enum

    Public Enum FormatEnum
        General
    End Enum

    Public Enum LinePatternEnum
        Solid
        Dash
    End Enum

    Public Enum SymbolShapeEnum
        None
    End Enum

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' PropBag is stored and never read in this stub, unlike C1Chart, where setting it applies
        ''' the serialized chart settings it holds.
        ''' </summary>
        Public Property PropBag As String
        Public ReadOnly Property ChartGroups As New ChartGroups(Me)
        Public ReadOnly Property ChartArea As New Area
        ''' <summary>
        ''' Title has only Visible here, and the pane is always built with an empty title, so Header
        ''' shows no text, while C1Chart's Header and Footer carry their own text and style; Footer
        ''' is never drawn here at all.
        ''' </summary>
        Public ReadOnly Property Header As New Title
        Public ReadOnly Property Footer As New Title

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Width > 0 AndAlso Height > 0 Then MakePane(ClientRectangle).Draw(e.Graphics)
        End Sub

        ''' <summary>Saves the chart as a picture of its current size.</summary>
        Public Sub SaveImage(ByVal fileName As String, ByVal format As Imaging.ImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 100), Math.Max(Height, 100))
                Using g As Graphics = Graphics.FromImage(bmp)
                    MakePane(New Rectangle(0, 0, bmp.Width, bmp.Height)).Draw(g)
                End Using
                bmp.Save(fileName, format)
            End Using
        End Sub

        ''' <summary>Writes every series of both groups with its points to a text file.</summary>
        Public Sub SaveChartToFile(ByVal fileName As String)
            Using w As New StreamWriter(fileName)
                For g As Integer = 0 To 1
                    For Each s As ChartDataSeries In ChartGroups(g).ChartData.SeriesList
                        w.WriteLine(String.Join(vbTab, "S", g, s.LineStyle.Color.ToArgb(), s.LineStyle.Thickness, s.LegendEntry, s.Label))
                        For i As Integer = 0 To s.PointData.Length - 1
                            w.WriteLine(String.Format(CultureInfo.InvariantCulture, "P{0}{1}{0}{2}", vbTab, s.PointData(i).X, s.PointData(i).Y))
                        Next
                    Next
                Next
            End Using
        End Sub

        ''' <summary>Replaces all series by those of a file written by SaveChartToFile.</summary>
        Public Sub LoadChartFromFile(ByVal fileName As String)
            Dim lines As String() = File.ReadAllLines(fileName)
            ChartGroups(0).ChartData.SeriesList.RemoveAll()
            ChartGroups(1).ChartData.SeriesList.RemoveAll()
            Dim s As ChartDataSeries = Nothing
            For Each line As String In lines
                Dim f As String() = line.Split(ControlChars.Tab)
                If f(0) = "S" Then
                    s = ChartGroups(CInt(f(1))).ChartData.SeriesList.AddNewSeries()
                    s.LineStyle.Color = Color.FromArgb(CInt(f(2)))
                    s.LineStyle.Thickness = CInt(f(3))
                    s.LegendEntry = CBool(f(4))
                    s.Label = f(5)
                ElseIf f(0) = "P" Then
                    s.PointData.Length += 1
                    s.PointData(s.PointData.Length - 1) = New PointF(Single.Parse(f(1), CultureInfo.InvariantCulture), Single.Parse(f(2), CultureInfo.InvariantCulture))
                End If
            Next
            Invalidate()
        End Sub

        ''' <summary>Shows the chart area's settings for editing; the chart is redrawn after.</summary>
        Public Sub ShowProperties()
            Using f As New Form With {.Text = "Eigenschaften", .Size = New Size(400, 500), .StartPosition = FormStartPosition.CenterParent}
                f.Controls.Add(New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = ChartArea})
                f.ShowDialog(Me)
            End Using
            Invalidate()
        End Sub

        Private Function MakePane(ByVal rect As Rectangle) As GraphPane
            Dim pane As New GraphPane(rect, "", "", "")
            pane.Title.IsVisible = Header.Visible
            pane.Fill = New Fill(BackColor)
            pane.Border.IsVisible = ChartArea.Style.Border.BorderStyle <> BorderStyleEnum.None
            pane.Chart.Fill = New Fill(ChartArea.PlotArea.BackColor)
            pane.Chart.Border.IsVisible = ChartArea.PlotArea.Boxed
            pane.Legend.IsVisible = False
            SetAxis(pane.XAxis, ChartArea.AxisX)
            SetAxis(pane.YAxis, ChartArea.AxisY)
            SetAxis(pane.Y2Axis, ChartArea.AxisY2)
            pane.Y2Axis.IsVisible = True
            For g As Integer = 0 To 1
                For Each s As ChartDataSeries In ChartGroups(g).ChartData.SeriesList
                    Dim points As New PointPairList()
                    For i As Integer = 0 To s.PointData.Length - 1
                        points.Add(s.PointData(i).X, s.PointData(i).Y)
                    Next
                    ' Symbols are always off here and each series' SymbolStyle.Shape is ignored,
                    ' whereas C1Chart draws point markers from SymbolStyle.
                    Dim curve As LineItem = pane.AddCurve(s.Label, points, s.LineStyle.Color, SymbolType.None)
                    curve.Line.Width = s.LineStyle.Thickness
                    curve.IsY2Axis = g = 1
                    curve.Label.IsVisible = s.LegendEntry
                    pane.Legend.IsVisible = pane.Legend.IsVisible OrElse s.LegendEntry
                Next
            Next
            pane.Legend.FontSpec.FontColor = ChartArea.PlotArea.ForeColor
            pane.Legend.Fill = New Fill(ChartArea.PlotArea.BackColor)
            pane.AxisChange()
            Return pane
        End Function

        Private Shared Sub SetAxis(ByVal z As ZedGraph.Axis, ByVal a As Axis)
            z.Title.Text = a.Text
            z.Title.FontSpec.FontColor = a.ForeColor
            z.Scale.FontSpec.FontColor = a.ForeColor
            z.Scale.MagAuto = False
            z.Color = a.ForeColor
            z.Scale.MinAuto = a.AutoMin
            z.Scale.MaxAuto = a.AutoMax
            If Not a.AutoMin Then z.Scale.Min = a.Min
            If Not a.AutoMax Then z.Scale.Max = a.Max
            z.MajorTic.IsAllTics = a.TickMajor <> 0
            z.MinorTic.IsAllTics = a.TickMinor <> 0
            SetGrid(z.MajorGrid, a.GridMajor)
            SetGrid(z.MinorGrid, a.GridMinor)
        End Sub

        ''' <summary>Serves both grids: ZedGraph's MajorGrid derives from MinorGrid.</summary>
        Private Shared Sub SetGrid(ByVal z As ZedGraph.MinorGrid, ByVal g As ChartGridStyle)
            z.IsVisible = g.Visible
            z.Color = g.Color
            z.DashOff = If(g.Pattern = LinePatternEnum.Dash, 4, 0)
        End Sub
    End Class

    Public Class ChartGroups
        Private ReadOnly groups As ChartGroup()

        Friend Sub New(ByVal chart As C1Chart)
            groups = {New ChartGroup(chart), New ChartGroup(chart)}
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ChartGroup
            Get
                Return groups(index)
            End Get
        End Property
    End Class

    Public Class ChartGroup
        ''' <summary>
        ''' ChartType is never read in this stub, so every group is drawn as lines; C1Chart draws
        ''' each group in the chart type set here and offers bar, pie, area and other types besides
        ''' XYPlot.
        ''' </summary>
        Public Property ChartType As Chart2DTypeEnum
        Public ReadOnly Property ChartData As ChartData

        Friend Sub New(ByVal chart As C1Chart)
            ChartData = New ChartData(chart)
        End Sub
    End Class

    Public Class ChartData
        Public ReadOnly Property SeriesList As ChartDataSeriesCollection

        Friend Sub New(ByVal chart As C1Chart)
            SeriesList = New ChartDataSeriesCollection(chart)
        End Sub
    End Class

    Public Class ChartDataSeriesCollection
        Inherits List(Of ChartDataSeries)
        Private ReadOnly chart As C1Chart

        Friend Sub New(ByVal chart As C1Chart)
            Me.chart = chart
        End Sub

        Public Overloads Sub RemoveAll()
            Clear()
            chart.Invalidate()
        End Sub

        Public Function AddNewSeries() As ChartDataSeries
            Dim s As New ChartDataSeries(chart)
            Add(s)
            Return s
        End Function
    End Class

    Public Class ChartDataSeries
        Public ReadOnly Property PointData As ChartDataArray
        Public ReadOnly Property SymbolStyle As New ChartSymbolStyle
        Public ReadOnly Property LineStyle As New ChartLineStyle
        Public Property LegendEntry As Boolean
        Public Property Label As String = ""

        Friend Sub New(ByVal chart As C1Chart)
            PointData = New ChartDataArray(chart)
        End Sub
    End Class

    ''' <summary>The points of a series; it keeps its identity when Length grows.</summary>
    Public Class ChartDataArray
        Private ReadOnly chart As C1Chart
        Private points As PointF() = {}

        Friend Sub New(ByVal chart As C1Chart)
            Me.chart = chart
        End Sub

        Public Property Length As Integer
            Get
                Return points.Length
            End Get
            Set(ByVal value As Integer)
                Array.Resize(points, value)
                chart.Invalidate()
            End Set
        End Property

        Default Public Property Item(ByVal index As Integer) As PointF
            Get
                Return points(index)
            End Get
            Set(ByVal value As PointF)
                points(index) = value
                chart.Invalidate()
            End Set
        End Property
    End Class

    Public Class ChartSymbolStyle
        Public Property Shape As SymbolShapeEnum
    End Class

    Public Class ChartLineStyle
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 1
    End Class

    Public Class Title
        Public Property Visible As Boolean = True
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Area
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property PlotArea As New PlotArea
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Style
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property Border As New Border
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Border
        ''' <summary>
        ''' Only BorderStyle is checked, and only against None, to switch the pane border on or off;
        ''' Color and Thickness are ignored here, while C1Chart draws the border with them.
        ''' </summary>
        Public Property BorderStyle As BorderStyleEnum
        Public Property Color As Color
        Public Property Thickness As Integer
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PlotArea
        Public Property BackColor As Color = Color.White
        Public Property ForeColor As Color = Color.Black
        Public Property Boxed As Boolean = True
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Axis
        Public Property ForeColor As Color = Color.Black
        Public Property Text As String = ""
        Public Property TickMajor As Integer
        Public Property TickMinor As Integer
        ''' <summary>
        ''' SetAxis never reads TickLabels, Compass, AnnoFormat, AutoMajor, AutoMinor or Thickness,
        ''' so changing them, even through ShowProperties, leaves the drawing unchanged in this
        ''' stub, unlike C1Chart.
        ''' </summary>
        Public Property TickLabels As TickLabelsEnum
        Public Property Compass As CompassEnum
        Public Property AnnoFormat As FormatEnum
        Public Property AutoMax As Boolean = True
        Public Property AutoMin As Boolean = True
        Public Property Min As Double
        Public Property Max As Double
        Public Property AutoMajor As Boolean = True
        Public Property AutoMinor As Boolean = True
        Public Property Thickness As Integer = 1
        Public ReadOnly Property GridMajor As New ChartGridStyle
        Public ReadOnly Property GridMinor As New ChartGridStyle
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ChartGridStyle
        Public Property AutoSpace As Boolean = True
        Public Property Color As Color = Color.Gray
        Public Property Pattern As LinePatternEnum
        Public Property Visible As Boolean
    End Class

End Namespace
