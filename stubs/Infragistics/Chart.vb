' Stand-in for Infragistics.Win.UltraWinChart.UltraChart and the Infragistics.UltraChart.* types it
' needs (the Infragistics WinForms chart). Written from how the program's files use it; no chart
' renderer is rebuilt: the chart keeps the series, axes and ranges the code sets and draws each XY
' series as a polyline on linear or logarithmic axes, with grid lines and axis labels. Each x axis
' label goes through ChartDrawItem (a Text primitive) before it is drawn.
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Linq
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Styles = Infragistics.UltraChart.Shared.Styles
Imports ChartLook = Infragistics.UltraChart.Resources.Appearance
Imports Primitives = Infragistics.UltraChart.Core.Primitives
Imports ChartEvents = Infragistics.UltraChart.Shared.Events
Imports ISeries = Infragistics.UltraChart.Data.Series.ISeries

Namespace Infragistics.UltraChart.Shared.Styles

    Public Enum ChartType
        LineChart = 3
        ScatterChart = 4
    End Enum

    Public Enum PaintElementType
        None = 0
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        None = 0
        Auto = 1
    End Enum

    Public Enum TextOrientation
        Horizontal = 0
        VerticalLeftFacing = 1
    End Enum

    Public Enum LineDrawStyle
        Dot = 2
    End Enum

    Public Enum AxisRangeType
        Custom = 1
    End Enum

    Public Enum AxisIntervalType
        Days = 4
    End Enum

    Public Enum AxisTickStyle
        Percentage = 0
        DataInterval = 1
        Smart = 2
    End Enum

    Public Enum NumericAxisType
        Linear = 0
        Logarithmic = 1
    End Enum

    Public Enum ColorModels
        RangeColors = 1
    End Enum

    Public Enum NullHandling
        DontPlot = 1
    End Enum

    Public Enum SymbolIcon
        None = 0
        BoxEmpty = 2
    End Enum

    Public Enum AxisItemLabelFormat
        DataValue = 2
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Data.Series

    Public Interface ISeries
    End Interface

End Namespace

Namespace Infragistics.UltraChart.Core.Primitives

    ''' <summary>Something the chart draws; Path names the chart part it belongs to.</summary>
    Public MustInherit Class Primitive
        Public Property Path As String
    End Class

    Public Class Text
        Inherits Primitive

        Private sText As String

        Public Sub New(ByVal sPath As String, ByVal sTextString As String)
            Path = sPath
            sText = sTextString
        End Sub
        Public Function GetTextString() As String
            Return sText
        End Function
        Public Sub SetTextString(ByVal sTextString As String)
            sText = sTextString
        End Sub
    End Class

End Namespace

Namespace Infragistics.UltraChart.Shared.Events

    Public Class ChartDrawItemEventArgs
        Inherits EventArgs

        Public Sub New(ByVal oPrimitive As Primitives.Primitive)
            Primitive = oPrimitive
        End Sub
        Public ReadOnly Property Primitive As Primitives.Primitive
    End Class

    Public Delegate Sub ChartDrawItemEventHandler(ByVal sender As Object, ByVal e As ChartDrawItemEventArgs)

End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance

    Public Class PaintElement
        Public Sub New()
        End Sub
        Public Sub New(ByVal cFill As Color)
            Fill = cFill
        End Sub
        Public Property ElementType As Styles.PaintElementType
        Public Property Fill As Color = Color.Empty
    End Class

    Public Class GradientEffect
    End Class

    Public Class ChartArea
    End Class

    Public Class LineChartAppearance
        Public Property NullHandling As Styles.NullHandling
    End Class

    Public Class LineAppearance
        Public Property Thickness As Integer = 1
    End Class

    Public Class ScatterChartAppearance
        Public Property ConnectWithLines As Boolean
        Public Property Icon As Styles.SymbolIcon
        Public ReadOnly Property LineAppearance As New LineAppearance
    End Class

    Public Class CompositeChartAppearance
        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
    End Class

    ''' <summary>Where an XY series reads its points: two columns of a DataTable.</summary>
    Public Class XYSeriesData
        Public Property DataSource As Object
        Public Property ValueXColumn As String
        Public Property ValueYColumn As String
    End Class

    Public Class XYSeries
        Implements ISeries

        Friend oOwner As Control
        Friend ReadOnly Points As New List(Of (X As Double, Y As Double))

        Public ReadOnly Property PEs As New List(Of PaintElement)
        Public ReadOnly Property Data As New XYSeriesData

        ''' <summary>Reads the points from Data.DataSource; rows with an empty X or Y are not plotted.</summary>
        Public Sub DataBind()
            Points.Clear()
            Dim oList As IList = If(TypeOf Data.DataSource Is IListSource, CType(Data.DataSource, IListSource).GetList(), TryCast(Data.DataSource, IList))
            If oList IsNot Nothing Then
                For Each oRow As Object In oList
                    Dim drv As DataRowView = TryCast(oRow, DataRowView)
                    If drv Is Nothing Then Continue For
                    Dim oX As Object = drv(Data.ValueXColumn), oY As Object = drv(Data.ValueYColumn)
                    If IsDBNull(oX) OrElse IsDBNull(oY) Then Continue For
                    Points.Add((Convert.ToDouble(oX), Convert.ToDouble(oY)))
                Next
            End If
            If oOwner IsNot Nothing Then oOwner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of ISeries)

        Private oOwner As Control

        Friend Sub New(ByVal oChart As Control)
            oOwner = oChart
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ISeries)
            MyBase.InsertItem(index, item)
            If TypeOf item Is XYSeries Then CType(item, XYSeries).oOwner = oOwner
            oOwner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            oOwner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            oOwner.Invalidate()
        End Sub
    End Class

    Public Class GridLinesAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property Color As Color = Color.Gainsboro
        Public Property DrawStyle As Styles.LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class LabelLayout
        Public Property Behavior As Styles.AxisLabelLayoutBehaviors
    End Class

    Public Class LabelStyle
        Public Property Font As Font = New Font("Verdana", 7.0!)
        Public Property FontColor As Color = Color.DimGray
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As Styles.TextOrientation
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayout
    End Class

    Public Class AxisLabelAppearance
        Inherits LabelStyle
        Public Property ItemFormat As Styles.AxisItemLabelFormat
        Public Property ItemFormatString As String = "<DATA_VALUE:0.##>"
        Public ReadOnly Property SeriesLabels As New LabelStyle
    End Class

    Public Class AxisItem
        Public Property Visible As Boolean = True
        Public Property Extent As Integer = 40
        Public Property LineThickness As Integer = 1
        Public Property LogZero As Double = 1
        Public Property NumericAxisType As Styles.NumericAxisType
        Public Property RangeType As Styles.AxisRangeType
        Public Property RangeMin As Double
        Public Property RangeMax As Double
        Public Property TickmarkInterval As Double
        Public Property TickmarkIntervalType As Styles.AxisIntervalType
        Public Property TickmarkStyle As Styles.AxisTickStyle = Styles.AxisTickStyle.Smart
        Public ReadOnly Property Labels As New AxisLabelAppearance
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance With {.Visible = True}
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance With {.Color = Color.LightGray}
    End Class

    Public Class AxisAppearance
        Public Property BackColor As Color = Color.Empty
        Public Property PE As New PaintElement
        Public ReadOnly Property X As New AxisItem
        Public ReadOnly Property Y As New AxisItem
        Public ReadOnly Property X2 As New AxisItem With {.Visible = False}
        Public ReadOnly Property Y2 As New AxisItem With {.Visible = False}
        Public ReadOnly Property Z As New AxisItem With {.Visible = False}
        Public ReadOnly Property Z2 As New AxisItem With {.Visible = False}
    End Class

    Public Class BorderAppearance
        Public Property Thickness As Integer = 1
    End Class

    Public Class ColorAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color
        Public Property ColorEnd As Color
        Public Property ModelStyle As Styles.ColorModels
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New List(Of Object)
    End Class

    Public Class TitleAppearance
        Public Property Extent As Integer
        Public Property Font As Font = New Font("Microsoft Sans Serif", 10.0!)
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Center
        Public Property Text As String = ""
        Public Property Visible As Boolean
    End Class

    Public Class TooltipsAppearance
        Public Property FormatString As String
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinChart

    ''' <summary>XY chart: the bound series as polylines inside the axis ranges (see the file comment).</summary>
    Public Class UltraChart
        Inherits InitializableControl

        Private Shared ReadOnly aPalette() As Color = {Color.Blue, Color.Red, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown, Color.Teal, Color.Magenta}
        Private oSeries As ChartLook.SeriesCollection

        Public Event ChartDrawItem As ChartEvents.ChartDrawItemEventHandler

        Public Sub New()
            oSeries = New ChartLook.SeriesCollection(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property ChartType As Styles.ChartType
        Public ReadOnly Property Series As ChartLook.SeriesCollection
            Get
                Return oSeries
            End Get
        End Property
        Public ReadOnly Property Axis As New ChartLook.AxisAppearance
        Public ReadOnly Property Border As New ChartLook.BorderAppearance
        ''' <summary>
        ''' The stub never reads ColorModel. A series without its own Fill takes its colour from the
        ''' fixed aPalette, whereas Infragistics colours such series from the chart's ColorModel
        ''' settings.
        ''' </summary>
        Public ReadOnly Property ColorModel As New ChartLook.ColorAppearance
        ''' <summary>
        ''' Effects added to this list are kept but never applied when this stub paints, while
        ''' Infragistics renders the chart effects it is given.
        ''' </summary>
        Public ReadOnly Property Effects As New ChartLook.EffectsAppearance
        Public Property LineChart As New ChartLook.LineChartAppearance
        Public ReadOnly Property ScatterChart As New ChartLook.ScatterChartAppearance
        Public ReadOnly Property CompositeChart As New ChartLook.CompositeChartAppearance
        Public ReadOnly Property TitleBottom As New ChartLook.TitleAppearance
        ''' <summary>
        ''' This stub stores the tooltip settings but shows no tooltips at all, unlike Infragistics,
        ''' which uses these settings for the tooltips it shows over data points.
        ''' </summary>
        Public ReadOnly Property Tooltips As New ChartLook.TooltipsAppearance
        Public Property EmptyChartText As String = ""

        ''' <summary>An axis as drawn: its range, whether logarithmic, and the pixel span it maps to.</summary>
        Private Class AxisScale
            Public rMin, rMax As Double, bLog As Boolean, rFrom, rTo As Single

            Public Function Map(ByVal r As Double) As Single
                Dim f As Double = If(bLog, (Math.Log10(r) - Math.Log10(rMin)) / (Math.Log10(rMax) - Math.Log10(rMin)), (r - rMin) / (rMax - rMin))
                Return CSng(rFrom + f * (rTo - rFrom))
            End Function
            Public Function Fits(ByVal r As Double) As Boolean
                Return Not Double.IsNaN(r) AndAlso Not Double.IsInfinity(r) AndAlso (Not bLog OrElse r > 0)
            End Function
        End Class

        Private Function MakeScale(ByVal oAxis As ChartLook.AxisItem, ByVal bX As Boolean, ByVal rFrom As Single, ByVal rTo As Single) As AxisScale
            Dim s As New AxisScale With {.bLog = (oAxis.NumericAxisType = Styles.NumericAxisType.Logarithmic), .rFrom = rFrom, .rTo = rTo}
            If oAxis.RangeType = Styles.AxisRangeType.Custom Then
                s.rMin = oAxis.RangeMin : s.rMax = oAxis.RangeMax
            Else
                s.rMin = Double.MaxValue : s.rMax = Double.MinValue
                For Each oSer As ISeries In oSeries
                    Dim xy As ChartLook.XYSeries = TryCast(oSer, ChartLook.XYSeries)
                    If xy Is Nothing Then Continue For
                    For Each p In xy.Points
                        Dim r As Double = If(bX, p.X, p.Y)
                        If Not s.Fits(r) Then Continue For
                        s.rMin = Math.Min(s.rMin, r) : s.rMax = Math.Max(s.rMax, r)
                    Next
                Next
                If s.rMin > s.rMax Then s.rMin = 0 : s.rMax = 1
            End If
            ' A logarithmic axis shows no value at or below 0: LogZero stands in for it.
            If s.bLog AndAlso s.rMin <= 0 Then s.rMin = If(oAxis.LogZero > 0, oAxis.LogZero, 0.1)
            If s.rMax <= s.rMin Then s.rMax = If(s.bLog, s.rMin * 10, s.rMin + 1)
            Return s
        End Function

        ''' <summary>Tick values: decades on a log axis, TickmarkInterval (or a round step) on a linear one.</summary>
        Private Shared Function Ticks(ByVal oAxis As ChartLook.AxisItem, ByVal s As AxisScale) As List(Of Double)
            Dim aTicks As New List(Of Double)
            If s.bLog Then
                ' Decades; a range within less than two decades gets the 2..9 steps as well.
                Dim k0 As Integer = CInt(Math.Floor(Math.Log10(s.rMin))), k1 As Integer = CInt(Math.Ceiling(Math.Log10(s.rMax)))
                Dim lStep As Integer = Math.Max(1, CInt(Math.Ceiling((k1 - k0 + 1) / 12.0)))
                For k As Integer = k0 To k1 Step lStep
                    aTicks.Add(Math.Pow(10, k))
                Next
                If aTicks.Where(Function(r) r >= s.rMin AndAlso r <= s.rMax).Count < 2 Then aTicks = LogSteps(s)
                Return aTicks.Where(Function(r) r >= s.rMin * 0.999999 AndAlso r <= s.rMax * 1.000001).ToList
            End If
            Dim rStep As Double = oAxis.TickmarkInterval
            If oAxis.TickmarkStyle <> Styles.AxisTickStyle.DataInterval OrElse rStep <= 0 OrElse (s.rMax - s.rMin) / rStep > 40 Then
                Dim rRaw As Double = (s.rMax - s.rMin) / 8
                Dim rExp As Double = Math.Pow(10, Math.Floor(Math.Log10(rRaw)))
                Dim f As Double = rRaw / rExp
                rStep = If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * rExp
            End If
            Dim rStart As Double = Math.Ceiling(s.rMin / rStep - 0.000000001) * rStep
            For i As Integer = 0 To 1000
                Dim r As Double = rStart + i * rStep
                If r > s.rMax + rStep * 0.000000001 Then Exit For
                aTicks.Add(r)
            Next
            Return aTicks
        End Function

        ''' <summary>The 1..9 steps of each decade in the range of a log axis.</summary>
        Private Shared Function LogSteps(ByVal s As AxisScale) As List(Of Double)
            Dim aSteps As New List(Of Double)
            For k As Integer = CInt(Math.Floor(Math.Log10(s.rMin))) To CInt(Math.Ceiling(Math.Log10(s.rMax)))
                For m As Integer = 1 To 9
                    Dim r As Double = m * Math.Pow(10, k)
                    If r >= s.rMin * 0.999999 AndAlso r <= s.rMax * 1.000001 Then aSteps.Add(r)
                Next
            Next
            Return aSteps
        End Function

        ''' <summary>"&lt;DATA_VALUE:0.##&gt;" in the format string becomes the value in that number format.</summary>
        Private Shared Function FormatLabel(ByVal sFormat As String, ByVal rValue As Double) As String
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(sFormat, ""), "<DATA_VALUE(:([^>]*))?>")
            If Not m.Success Then Return rValue.ToString("0.##")
            Dim sNumber As String = If(m.Groups(2).Value = "", "G", m.Groups(2).Value)
            Return sFormat.Replace(m.Value, rValue.ToString(sNumber))
        End Function

        Private Shared Sub DrawLine(ByVal g As Graphics, ByVal oLines As ChartLook.GridLinesAppearance, ByVal p1 As PointF, ByVal p2 As PointF)
            Using oPen As New Pen(Color.FromArgb(oLines.AlphaLevel, oLines.Color))
                If oLines.DrawStyle = Styles.LineDrawStyle.Dot Then oPen.DashStyle = DashStyle.Dot
                g.DrawLine(oPen, p1, p2)
            End Using
        End Sub

        ''' <summary>Draws a label below (bX) or left of the anchor point, turned upwards when vertical.</summary>
        Private Shared Sub DrawLabel(ByVal g As Graphics, ByVal sText As String, ByVal oStyle As ChartLook.LabelStyle, ByVal p As PointF, ByVal bX As Boolean)
            Dim oSize As SizeF = g.MeasureString(sText, oStyle.Font)
            Using oBrush As New SolidBrush(oStyle.FontColor)
                If oStyle.Orientation = Styles.TextOrientation.Horizontal Then
                    If bX Then
                        g.DrawString(sText, oStyle.Font, oBrush, p.X - oSize.Width / 2, p.Y)
                    Else
                        g.DrawString(sText, oStyle.Font, oBrush, p.X - oSize.Width, p.Y - oSize.Height / 2)
                    End If
                Else
                    Dim oState As GraphicsState = g.Save()
                    If bX Then
                        g.TranslateTransform(p.X - oSize.Height / 2, p.Y + oSize.Width)
                    Else
                        g.TranslateTransform(p.X - oSize.Height, p.Y + oSize.Width / 2)
                    End If
                    g.RotateTransform(-90)
                    g.DrawString(sText, oStyle.Font, oBrush, 0, 0)
                    g.Restore(oState)
                End If
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim oX As ChartLook.AxisItem = Axis.X
            Dim oY As ChartLook.AxisItem = Axis.Y
            Dim lBottom As Integer = If(TitleBottom.Visible, TitleBottom.Extent, 0)
            Dim rPlot As Rectangle = Rectangle.FromLTRB(Math.Max(oY.Extent, 20) + 5, 20, Width - Padding.Right - 10, Height - Math.Max(oX.Extent, 20) - lBottom)
            If rPlot.Width < 10 OrElse rPlot.Height < 10 Then Exit Sub
            Dim cBack As Color = ColorOr(Axis.BackColor, ColorOr(Axis.PE.Fill, Color.White))
            Using oBrush As New SolidBrush(cBack)
                g.FillRectangle(oBrush, rPlot)
            End Using
            Dim sX As AxisScale = MakeScale(oX, True, rPlot.Left, rPlot.Right)
            Dim sY As AxisScale = MakeScale(oY, False, rPlot.Bottom, rPlot.Top)

            ' Grid lines and labels of the y axis
            Dim aY As List(Of Double) = Ticks(oY, sY)
            If sY.bLog AndAlso oY.MinorGridLines.Visible Then
                For Each r As Double In LogSteps(sY)
                    DrawLine(g, oY.MinorGridLines, New PointF(rPlot.Left, sY.Map(r)), New PointF(rPlot.Right, sY.Map(r)))
                Next
            End If
            For Each r As Double In aY
                Dim y As Single = sY.Map(r)
                If oY.MajorGridLines.Visible Then DrawLine(g, oY.MajorGridLines, New PointF(rPlot.Left, y), New PointF(rPlot.Right, y))
                If oY.Visible AndAlso oY.Labels.Visible Then DrawLabel(g, FormatLabel(oY.Labels.ItemFormatString, r), oY.Labels, New PointF(rPlot.Left - 3, y), False)
            Next

            ' Grid lines and labels of the x axis; each label text may be rewritten in ChartDrawItem.
            For Each r As Double In Ticks(oX, sX)
                Dim x As Single = sX.Map(r)
                If oX.MajorGridLines.Visible Then DrawLine(g, oX.MajorGridLines, New PointF(x, rPlot.Top), New PointF(x, rPlot.Bottom))
                If oX.Visible AndAlso oX.Labels.Visible Then
                    Dim oText As New Primitives.Text("Border.Title.Grid.X", FormatLabel(oX.Labels.ItemFormatString, r))
                    ' This stub raises ChartDrawItem only for the x axis label texts, each
                    ' carrying the path "Border.Title.Grid.X". Infragistics raises it for every
                    ' primitive it draws, so handlers that filter on Path and the primitive type
                    ' see far fewer calls here.
                    RaiseEvent ChartDrawItem(Me, New ChartEvents.ChartDrawItemEventArgs(oText))
                    DrawLabel(g, oText.GetTextString, oX.Labels, New PointF(x, rPlot.Bottom + 3), True)
                End If
            Next
            Using oPen As New Pen(Color.DimGray, oY.LineThickness)
                If oY.Visible Then g.DrawLine(oPen, rPlot.Left, rPlot.Top, rPlot.Left, rPlot.Bottom)
                If oX.Visible Then g.DrawLine(oPen, rPlot.Left, rPlot.Bottom, rPlot.Right, rPlot.Bottom)
            End Using
            If TitleBottom.Visible AndAlso TitleBottom.Text <> "" Then
                Using oFormat As New StringFormat With {.Alignment = TitleBottom.HorizontalAlign}
                    g.DrawString(TitleBottom.Text, TitleBottom.Font, Brushes.Black, New RectangleF(0, Height - lBottom, Width, lBottom), oFormat)
                End Using
            End If

            ' The series
            Dim bScatter As Boolean = (ChartType = Styles.ChartType.ScatterChart)
            Dim lThickness As Integer = If(bScatter, ScatterChart.LineAppearance.Thickness, 2)
            Dim lIndex As Integer = 0
            g.SetClip(Rectangle.Inflate(rPlot, 2, 2))
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each oSer As ISeries In oSeries
                Dim xy As ChartLook.XYSeries = TryCast(oSer, ChartLook.XYSeries)
                If xy Is Nothing Then Continue For
                Dim cLine As Color = If(xy.PEs.Count > 0 AndAlso Not xy.PEs(0).Fill.IsEmpty, xy.PEs(0).Fill, aPalette(lIndex Mod aPalette.Length))
                lIndex += 1
                Dim aPoints As New List(Of PointF)
                For Each p In xy.Points
                    If sX.Fits(p.X) AndAlso sY.Fits(p.Y) Then aPoints.Add(New PointF(sX.Map(p.X), sY.Map(p.Y)))
                Next
                Using oPen As New Pen(cLine, lThickness)
                    If aPoints.Count > 1 AndAlso (Not bScatter OrElse ScatterChart.ConnectWithLines) Then g.DrawLines(oPen, aPoints.ToArray)
                    ' Every symbol other than None is drawn as a small empty square of 4 pixels in
                    ' this stub, whereas Infragistics draws the shape that the chosen SymbolIcon
                    ' names.
                    If bScatter AndAlso ScatterChart.Icon <> Styles.SymbolIcon.None Then
                        oPen.Width = 1
                        For Each p As PointF In aPoints
                            g.DrawRectangle(oPen, p.X - 2, p.Y - 2, 4, 4)
                        Next
                    End If
                End Using
            Next
            g.ResetClip()
        End Sub
    End Class

End Namespace
