' Stand-in for the commercial chart library this program was written against. It draws the
' charts itself with System.Drawing and has only the members this program calls.
'
' Colours are Integers &HAARRGGBB in which AA is the transparency: &H00 is opaque and &HFF is
' fully transparent, so &HFF000000 and -1 draw nothing. Text may carry markup of the form
' <*...*>; it is removed and the rest is drawn as plain text. Data points that are NaN,
' infinite or absurdly large (1E150 or more) are skipped.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace ChartDirector

    ''' <summary>Picture box that shows the image made by XYChart.makeImage.</summary>
    Public Class WinChartViewer
        Inherits PictureBox

        ''' <summary>Kept only so the designer code can set it; it changes nothing.</summary>
        Public Property AutomaticDelay As Integer
    End Class

    ''' <summary>Shared helpers and the colour conversions.</summary>
    Public Class Chart

        ''' <summary>Accepts any code, checks nothing and returns an empty message.</summary>
        Public Shared Function setLicenseCode(ByVal code As String) As String
            Return ""
        End Function

        ''' <summary>Converts a colour to &HAARRGGBB with AA the transparency (0 is opaque).</summary>
        Public Shared Function CColor(ByVal c As Color) As Integer
            Return ((255 - CInt(c.A)) << 24) Or (c.ToArgb() And &HFFFFFF)
        End Function

        Friend Shared Function ToColor(ByVal c As Integer) As Color
            Return Color.FromArgb(255 - ((c >> 24) And &HFF), (c >> 16) And &HFF, (c >> 8) And &HFF, c And &HFF)
        End Function

        Friend Shared Function Visible(ByVal c As Integer) As Boolean
            Return ((c >> 24) And &HFF) <> &HFF
        End Function

        Friend Shared Function Usable(ByVal v As Double) As Boolean
            Return Not Double.IsNaN(v) AndAlso Math.Abs(v) < 1.0E+150
        End Function

        ''' <summary>
        ''' ChartDirector reads the text inside &lt;*...*&gt; as formatting markup for things like
        ''' font and colour and draws the styled result; this stub deletes every such tag, and Trim
        ''' also drops leading and trailing spaces, so only the plain words are drawn.
        ''' </summary>
        Friend Shared Function StripMarkup(ByVal text As String) As String
            If text Is Nothing Then Return ""
            Return Regex.Replace(text, "<\*.*?\*>", "").Trim()
        End Function

        ''' <summary>Makes a font from a font file name such as "arialbi.ttf": the family is
        ''' always Arial (or the default sans serif), and "bi", "bd" or "i" at the end of the name
        ''' give bold italic, bold or italic.</summary>
        Friend Shared Function MakeFont(ByVal fileName As String, ByVal size As Double) As Font
            Dim name As String = IO.Path.GetFileNameWithoutExtension(If(fileName, "")).ToLowerInvariant()
            Dim style As FontStyle = FontStyle.Regular
            If name.EndsWith("bi") Then
                style = FontStyle.Bold Or FontStyle.Italic
            ElseIf name.EndsWith("bd") Then
                style = FontStyle.Bold
            ElseIf name.EndsWith("i") Then
                style = FontStyle.Italic
            End If
            Dim points As Single = CSng(If(size > 0 AndAlso size < 200, size, 8))
            Try
                ' ChartDirector takes the typeface from the named font file, so a name such as
                ' "timesbd.ttf" gives Times New Roman; here any name gives Arial, and only the
                ' ending of the name decides the style.
                Return New Font("Arial", points, style, GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return New Font(FontFamily.GenericSansSerif, points, style, GraphicsUnit.Point)
            End Try
        End Function

        ''' <summary>Fills a box, then draws its edge and a raised border of the given width.</summary>
        Friend Shared Sub DrawBox(ByVal g As Graphics, ByVal r As Rectangle, ByVal bg As Integer, ByVal edge As Integer, ByVal raised As Integer)
            If Visible(bg) Then
                Using b As New SolidBrush(ToColor(bg))
                    g.FillRectangle(b, r)
                End Using
            End If
            For i As Integer = 0 To Math.Min(raised, 4) - 1
                Dim x0 As Integer = r.Left + i, y0 As Integer = r.Top + i
                Dim x1 As Integer = r.Right - 1 - i, y1 As Integer = r.Bottom - 1 - i
                g.DrawLine(Pens.White, x0, y0, x1, y0)
                g.DrawLine(Pens.White, x0, y0, x0, y1)
                g.DrawLine(Pens.Gray, x0, y1, x1, y1)
                g.DrawLine(Pens.Gray, x1, y0, x1, y1)
            Next
            If Visible(edge) Then
                Using p As New Pen(ToColor(edge))
                    g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>A box with a background: the legend, and the base of the title.</summary>
    Public Class Box
        Friend BgColor As Integer = -1
        Friend EdgeColor As Integer = -1
        Friend Raised As Integer
        Friend X, Y As Integer
        Friend FontName As String = ""
        Friend FontSize As Double = 8
        Friend FontColor As Integer = 0
        Friend Vertical As Boolean

        Public Sub setBackground(ByVal color As Integer, Optional ByVal edgeColor As Integer = -1, Optional ByVal raisedEffect As Integer = 0)
            BgColor = color
            Me.EdgeColor = edgeColor
            Raised = raisedEffect
        End Sub
    End Class

    ''' <summary>The chart title, drawn as a bar across the top of the chart.</summary>
    Public Class TextBox
        Inherits Box
        Friend Text As String = ""
    End Class

    ''' <summary>One axis: its title, line width, label style and optional fixed scale.</summary>
    Public Class Axis
        Friend Title As String = ""
        Friend TitleAlignment As Integer
        Friend TitleGap As Integer = 2
        Friend Width As Integer = 1
        Friend LabelFont As String = ""
        Friend LabelSize As Double = 8
        Friend LabelColor As Integer = 0
        Friend HasScale As Boolean
        Friend Lower, Upper As Double

        Public Sub setTitle(ByVal text As String)
            Title = Chart.StripMarkup(text)
        End Sub

        ''' <summary>The alignment is kept but titles are always centred; the gap is the space in
        ''' pixels between the labels and the title.</summary>
        Public Sub setTitlePos(ByVal alignment As Integer, ByVal gap As Integer)
            TitleAlignment = alignment
            TitleGap = Math.Max(0, Math.Min(gap, 50))
        End Sub

        Public Sub setWidth(ByVal width As Integer)
            Me.Width = Math.Max(1, Math.Min(width, 10))
        End Sub

        Public Sub setLabelStyle(ByVal font As String, ByVal size As Double, ByVal color As Integer)
            LabelFont = font
            LabelSize = size
            LabelColor = color
        End Sub

        Public Sub setLinearScale(ByVal lowerLimit As Double, ByVal upperLimit As Double)
            Lower = lowerLimit
            Upper = upperLimit
            HasScale = Chart.Usable(lowerLimit) AndAlso Chart.Usable(upperLimit) AndAlso upperLimit <> lowerLimit
        End Sub
    End Class

    ''' <summary>One data set of a layer: its values, colour and legend name.</summary>
    Friend Class Series
        Friend Values As Double()
        Friend Color As Integer
        Friend Name As String
    End Class

    ''' <summary>A layer of data sets that share the x data and the line width.</summary>
    Public Class Layer
        Friend DataSets As New List(Of Series)
        Friend XData As Double()
        Friend LineWidth As Integer = 1

        Public Sub addDataSet(ByVal data As Double(), ByVal color As Integer, Optional ByVal name As String = "")
            DataSets.Add(New Series With {.Values = If(data, New Double() {}), .Color = color, .Name = If(name, "")})
        End Sub

        Public Sub setXData(ByVal data As Double())
            XData = data
        End Sub

        Public Sub setLineWidth(ByVal width As Integer)
            LineWidth = Math.Max(1, Math.Min(width, 20))
        End Sub

        Public Function getLine(Optional ByVal index As Integer = 0) As Line
            Return New Line(Me, index)
        End Function

        ''' <summary>The x value of point i: the x data if set, else i. NaN if there is none.</summary>
        Friend Function XAt(ByVal i As Integer) As Double
            If XData Is Nothing Then Return i
            If i < XData.Length Then Return XData(i)
            Return Double.NaN
        End Function
    End Class

    Public Class LineLayer
        Inherits Layer
    End Class

    ''' <summary>Drawn like a line layer, as straight segments between the points.</summary>
    Public Class SplineLayer
        Inherits Layer
    End Class

    ''' <summary>One data set of a layer, as passed to addInterLineLayer.</summary>
    Public Class Line
        Friend ReadOnly Owner As Layer
        Friend ReadOnly Index As Integer

        Friend Sub New(ByVal owner As Layer, ByVal index As Integer)
            Me.Owner = owner
            Me.Index = index
        End Sub

        Friend Function Data() As Series
            If Index < 0 OrElse Index >= Owner.DataSets.Count Then Return Nothing
            Return Owner.DataSets(Index)
        End Function
    End Class

    ''' <summary>A chart of lines against an x axis and a y axis.</summary>
    Public Class XYChart
        Inherits Chart

        Private ReadOnly chartWidth, chartHeight, bgColor, edgeColor, raised As Integer
        Private plotX As Integer = 30, plotY As Integer = 20, plotW, plotH As Integer
        Private plotBg As Integer = -1, plotAltBg As Integer = -1, plotEdge As Integer = -1
        Private hGrid As Integer = -1, vGrid As Integer = -1
        Private title As TextBox
        Private legend As Box
        Private ReadOnly x As New Axis, y As New Axis
        Private ReadOnly layers As New List(Of Layer)
        Private ReadOnly fills As New List(Of Tuple(Of Line, Line, Integer, Integer))

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal bgColor As Integer, ByVal edgeColor As Integer, ByVal raisedEffect As Integer)
            chartWidth = Math.Max(1, width)
            chartHeight = Math.Max(1, height)
            Me.bgColor = bgColor
            Me.edgeColor = edgeColor
            raised = raisedEffect
            plotW = Math.Max(1, chartWidth - 40)
            plotH = Math.Max(1, chartHeight - 40)
        End Sub

        Public Sub setPlotArea(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal bgColor As Integer, ByVal altBgColor As Integer, ByVal edgeColor As Integer, ByVal hGridColor As Integer, ByVal vGridColor As Integer)
            plotX = x
            plotY = y
            plotW = Math.Max(1, Math.Min(width, 10000))
            plotH = Math.Max(1, Math.Min(height, 10000))
            plotBg = bgColor
            plotAltBg = altBgColor
            plotEdge = edgeColor
            hGrid = hGridColor
            vGrid = vGridColor
        End Sub

        Public Function addTitle(ByVal text As String, ByVal font As String, ByVal size As Double, ByVal color As Integer) As TextBox
            title = New TextBox With {.Text = StripMarkup(text), .FontName = font, .FontSize = size, .FontColor = color}
            Return title
        End Function

        Public Function addLegend(ByVal x As Integer, ByVal y As Integer, ByVal vertical As Boolean, ByVal font As String, ByVal size As Double) As Box
            legend = New Box With {.X = x, .Y = y, .Vertical = vertical, .FontName = font, .FontSize = size}
            Return legend
        End Function

        Public Function xAxis() As Axis
            Return x
        End Function

        Public Function yAxis() As Axis
            Return y
        End Function

        Public Function addLineLayer2() As LineLayer
            Dim layer As New LineLayer
            layers.Add(layer)
            Return layer
        End Function

        ''' <summary>
        ''' ChartDirector draws a spline layer as a smooth curve through its points; this stub puts
        ''' it in the same list as line layers, and makeImage joins its points with straight
        ''' segments.
        ''' </summary>
        Public Function addSplineLayer(ByVal data As Double(), ByVal color As Integer, ByVal name As String) As SplineLayer
            Dim layer As New SplineLayer
            layer.addDataSet(data, color, name)
            layers.Add(layer)
            Return layer
        End Function

        ''' <summary>Fills between two lines: color1 where line1 is above line2, color2 where it
        ''' is below.</summary>
        Public Sub addInterLineLayer(ByVal line1 As Line, ByVal line2 As Line, ByVal color1 As Integer, ByVal color2 As Integer)
            If line1 IsNot Nothing AndAlso line2 IsNot Nothing Then fills.Add(Tuple.Create(line1, line2, color1, color2))
        End Sub

        Public Function makeImage() As Image
            Dim bmp As New Bitmap(chartWidth, chartHeight, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.SmoothingMode = SmoothingMode.AntiAlias
                DrawBox(g, New Rectangle(0, 0, chartWidth, chartHeight), bgColor, -1, raised)
                Dim xLo, xHi, yLo, yHi As Double
                FindRange(x, True, xLo, xHi)
                FindRange(y, False, yLo, yHi)
                Dim xStep As Double = NiceStep(xHi - xLo), yStep As Double = NiceStep(yHi - yLo)
                If Not y.HasScale Then
                    yLo = Math.Floor(yLo / yStep) * yStep
                    yHi = Math.Ceiling(yHi / yStep) * yStep
                End If
                Dim xTicks As List(Of Double) = Ticks(xLo, xHi, xStep), yTicks As List(Of Double) = Ticks(yLo, yHi, yStep)
                Dim plot As New Rectangle(plotX, plotY, plotW, plotH)

                ' Plot area, alternate bands and grid.
                DrawBox(g, plot, plotBg, -1, 0)
                If Visible(plotAltBg) Then
                    Using b As New SolidBrush(ToColor(plotAltBg))
                        For i As Integer = 0 To yTicks.Count - 2 Step 2
                            Dim a As Single = MapY(yTicks(i), yLo, yHi), c As Single = MapY(yTicks(i + 1), yLo, yHi)
                            g.FillRectangle(b, plotX, c, plotW, a - c)
                        Next
                    End Using
                End If
                If Visible(hGrid) Then
                    Using p As New Pen(ToColor(hGrid))
                        For Each t As Double In yTicks
                            g.DrawLine(p, plotX, MapY(t, yLo, yHi), plotX + plotW, MapY(t, yLo, yHi))
                        Next
                    End Using
                End If
                If Visible(vGrid) Then
                    Using p As New Pen(ToColor(vGrid))
                        For Each t As Double In xTicks
                            g.DrawLine(p, MapX(t, xLo, xHi), plotY, MapX(t, xLo, xHi), plotY + plotH)
                        Next
                    End Using
                End If

                ' Fills between lines, then the lines, both inside the plot area.
                g.SetClip(plot)
                For Each f As Tuple(Of Line, Line, Integer, Integer) In fills
                    DrawFill(g, f.Item1, f.Item2, f.Item3, f.Item4, xLo, xHi, yLo, yHi)
                Next
                For Each layer As Layer In layers
                    For Each s As Series In layer.DataSets
                        If Not Visible(s.Color) Then Continue For
                        Using p As New Pen(ToColor(s.Color), layer.LineWidth)
                            p.LineJoin = LineJoin.Round
                            Dim run As New List(Of PointF)
                            For i As Integer = 0 To s.Values.Length
                                Dim xv As Double = If(i < s.Values.Length, layer.XAt(i), Double.NaN)
                                Dim yv As Double = If(i < s.Values.Length, s.Values(i), Double.NaN)
                                If Usable(xv) AndAlso Usable(yv) Then
                                    run.Add(New PointF(MapX(xv, xLo, xHi), MapY(yv, yLo, yHi)))
                                Else
                                    If run.Count >= 2 Then g.DrawLines(p, run.ToArray())
                                    run.Clear()
                                End If
                            Next
                        End Using
                    Next
                Next
                g.ResetClip()

                If Visible(plotEdge) Then
                    Using p As New Pen(ToColor(plotEdge))
                        g.DrawRectangle(p, plot)
                    End Using
                End If
                DrawAxes(g, xTicks, yTicks, xLo, xHi, yLo, yHi)
                DrawTitle(g)
                DrawLegend(g)
                If Visible(edgeColor) Then
                    Using p As New Pen(ToColor(edgeColor))
                        g.DrawRectangle(p, 0, 0, chartWidth - 1, chartHeight - 1)
                    End Using
                End If
            End Using
            Return bmp
        End Function

        ''' <summary>The axis range: the fixed scale if set, else the data's minimum and maximum
        ''' (x from the layers' x data, or the point index where there is none).</summary>
        Private Sub FindRange(ByVal axis As Axis, ByVal isX As Boolean, ByRef lo As Double, ByRef hi As Double)
            If axis.HasScale Then
                lo = axis.Lower
                hi = axis.Upper
                Return
            End If
            lo = Double.MaxValue
            hi = Double.MinValue
            For Each layer As Layer In layers
                For Each s As Series In layer.DataSets
                    For i As Integer = 0 To s.Values.Length - 1
                        Dim xv As Double = layer.XAt(i), yv As Double = s.Values(i)
                        If Not (Usable(xv) AndAlso Usable(yv)) Then Continue For
                        Dim v As Double = If(isX, xv, yv)
                        lo = Math.Min(lo, v)
                        hi = Math.Max(hi, v)
                    Next
                Next
            Next
            If lo > hi Then
                lo = 0
                hi = 1
            ElseIf hi - lo < Math.Max(1.0E-12, Math.Abs(hi) * 1.0E-12) Then
                lo -= 0.5
                hi += 0.5
            End If
        End Sub

        ''' <summary>A step of 1, 2 or 5 times a power of ten giving about five intervals.</summary>
        Private Shared Function NiceStep(ByVal range As Double) As Double
            range = Math.Abs(range)
            If Not Usable(range) OrElse range = 0 Then Return 1
            Dim raw As Double = range / 5
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f As Double = raw / mag
            Return If(f < 1.5, 1, If(f < 3.5, 2, If(f < 7.5, 5, 10))) * mag
        End Function

        Private Shared Function Ticks(ByVal lo As Double, ByVal hi As Double, ByVal stepSize As Double) As List(Of Double)
            Dim result As New List(Of Double)
            If hi < lo Then
                Dim t As Double = lo : lo = hi : hi = t
            End If
            Dim first As Double = Math.Ceiling(lo / stepSize - 1.0E-9)
            For k As Integer = 0 To 50
                Dim v As Double = (first + k) * stepSize
                If v > hi + stepSize * 1.0E-9 Then Exit For
                If Math.Abs(v) < stepSize * 1.0E-9 Then v = 0
                result.Add(v)
            Next
            Return result
        End Function

        Private Function MapX(ByVal v As Double, ByVal lo As Double, ByVal hi As Double) As Single
            Return Clamp(plotX + (v - lo) / (hi - lo) * plotW)
        End Function

        Private Function MapY(ByVal v As Double, ByVal lo As Double, ByVal hi As Double) As Single
            Return Clamp(plotY + plotH - (v - lo) / (hi - lo) * plotH)
        End Function

        Private Shared Function Clamp(ByVal p As Double) As Single
            If Double.IsNaN(p) Then Return 0
            Return CSng(Math.Max(-100000.0, Math.Min(100000.0, p)))
        End Function

        ''' <summary>The line's pixel y in each pixel column of the plot area (NaN where the line
        ''' does not reach), taking the first segment that covers a column.</summary>
        Private Function ColumnYs(ByVal line As Line, ByVal xLo As Double, ByVal xHi As Double, ByVal yLo As Double, ByVal yHi As Double) As Single()
            Dim ys(plotW) As Single
            For c As Integer = 0 To plotW
                ys(c) = Single.NaN
            Next
            Dim s As Series = line.Data()
            If s Is Nothing Then Return ys
            For i As Integer = 0 To s.Values.Length - 2
                Dim x0 As Double = line.Owner.XAt(i), x1 As Double = line.Owner.XAt(i + 1)
                Dim v0 As Double = s.Values(i), v1 As Double = s.Values(i + 1)
                If Not (Usable(x0) AndAlso Usable(x1) AndAlso Usable(v0) AndAlso Usable(v1)) Then Continue For
                Dim px0 As Double = MapX(x0, xLo, xHi) - plotX, px1 As Double = MapX(x1, xLo, xHi) - plotX
                Dim py0 As Double = MapY(v0, yLo, yHi), py1 As Double = MapY(v1, yLo, yHi)
                If px1 < px0 Then
                    Dim t As Double = px0 : px0 = px1 : px1 = t
                    t = py0 : py0 = py1 : py1 = t
                End If
                Dim c0 As Integer = CInt(Math.Max(0, Math.Ceiling(px0)))
                Dim c1 As Integer = CInt(Math.Min(plotW, Math.Floor(px1)))
                For c As Integer = c0 To c1
                    If Not Single.IsNaN(ys(c)) Then Continue For
                    ys(c) = CSng(If(px1 > px0, py0 + (c - px0) / (px1 - px0) * (py1 - py0), py0))
                Next
            Next
            Return ys
        End Function

        Private Sub DrawFill(ByVal g As Graphics, ByVal line1 As Line, ByVal line2 As Line, ByVal color1 As Integer, ByVal color2 As Integer, ByVal xLo As Double, ByVal xHi As Double, ByVal yLo As Double, ByVal yHi As Double)
            Dim a As Single() = ColumnYs(line1, xLo, xHi, yLo, yHi), b As Single() = ColumnYs(line2, xLo, xHi, yLo, yHi)
            Dim oldMode As SmoothingMode = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.None
            Using above As New SolidBrush(ToColor(color1)), below As New SolidBrush(ToColor(color2))
                For c As Integer = 0 To plotW - 1
                    If Single.IsNaN(a(c)) OrElse Single.IsNaN(b(c)) OrElse a(c) = b(c) Then Continue For
                    ' A smaller pixel y is a higher value, so line1 is above where a < b.
                    Dim isAbove As Boolean = a(c) < b(c)
                    If Not Visible(If(isAbove, color1, color2)) Then Continue For
                    g.FillRectangle(If(isAbove, above, below), plotX + c, Math.Min(a(c), b(c)), 1, Math.Abs(a(c) - b(c)))
                Next
            End Using
            g.SmoothingMode = oldMode
        End Sub

        Private Sub DrawAxes(ByVal g As Graphics, ByVal xTicks As List(Of Double), ByVal yTicks As List(Of Double), ByVal xLo As Double, ByVal xHi As Double, ByVal yLo As Double, ByVal yHi As Double)
            Dim bottom As Integer = plotY + plotH
            Using xPen As New Pen(Color.Black, x.Width), yPen As New Pen(Color.Black, y.Width)
                g.DrawLine(xPen, plotX, bottom, plotX + plotW, bottom)
                g.DrawLine(yPen, plotX, plotY, plotX, bottom)
            End Using
            Dim labelHeight As Single = 0
            Using xFont As Font = MakeFont(x.LabelFont, x.LabelSize), xBrush As New SolidBrush(ToColor(x.LabelColor)),
                  yFont As Font = MakeFont(y.LabelFont, y.LabelSize), yBrush As New SolidBrush(ToColor(y.LabelColor))
                labelHeight = xFont.GetHeight(g)
                For Each t As Double In xTicks
                    Dim px As Single = MapX(t, xLo, xHi)
                    g.DrawLine(Pens.Black, px, bottom, px, bottom + 3)
                    Dim text As String = t.ToString("G6")
                    Dim size As SizeF = g.MeasureString(text, xFont)
                    If Visible(x.LabelColor) Then g.DrawString(text, xFont, xBrush, px - size.Width / 2, bottom + 3)
                Next
                For Each t As Double In yTicks
                    Dim py As Single = MapY(t, yLo, yHi)
                    g.DrawLine(Pens.Black, plotX - 3, py, plotX, py)
                    Dim text As String = t.ToString("G6")
                    Dim size As SizeF = g.MeasureString(text, yFont)
                    If Visible(y.LabelColor) Then g.DrawString(text, yFont, yBrush, plotX - 3 - size.Width, py - size.Height / 2)
                Next
            End Using
            Using titleFont As Font = MakeFont("arialbd.ttf", 8)
                If x.Title <> "" Then
                    Dim size As SizeF = g.MeasureString(x.Title, titleFont)
                    g.DrawString(x.Title, titleFont, Brushes.Black, plotX + (plotW - size.Width) / 2, bottom + 3 + labelHeight + x.TitleGap)
                End If
                If y.Title <> "" Then
                    Dim size As SizeF = g.MeasureString(y.Title, titleFont)
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(1, plotY + (plotH + size.Width) / 2)
                    g.RotateTransform(-90)
                    g.DrawString(y.Title, titleFont, Brushes.Black, 0, 0)
                    g.Restore(state)
                End If
            End Using
        End Sub

        Private Sub DrawTitle(ByVal g As Graphics)
            If title Is Nothing Then Return
            Using f As Font = MakeFont(title.FontName, title.FontSize), b As New SolidBrush(ToColor(title.FontColor))
                Dim size As SizeF = g.MeasureString(title.Text, f)
                Dim bar As New Rectangle(0, 0, chartWidth, CInt(Math.Ceiling(size.Height)) + 2)
                DrawBox(g, bar, title.BgColor, title.EdgeColor, title.Raised)
                If Visible(title.FontColor) Then g.DrawString(title.Text, f, b, (chartWidth - size.Width) / 2, 1)
            End Using
        End Sub

        ''' <summary>A short line in each named data set's colour, followed by its name.</summary>
        Private Sub DrawLegend(ByVal g As Graphics)
            If legend Is Nothing Then Return
            Dim entries As New List(Of Series)
            For Each layer As Layer In layers
                For Each s As Series In layer.DataSets
                    If StripMarkup(s.Name) <> "" Then entries.Add(s)
                Next
            Next
            If entries.Count = 0 Then Return
            Using f As Font = MakeFont(legend.FontName, legend.FontSize)
                Dim lineHeight As Single = f.GetHeight(g) + 2
                Dim widths As New List(Of Single)
                Dim total As Single = 0, widest As Single = 0
                For Each s As Series In entries
                    Dim w As Single = 16 + g.MeasureString(StripMarkup(s.Name), f).Width + 6
                    widths.Add(w)
                    total += w
                    widest = Math.Max(widest, w)
                Next
                Dim boxW As Integer = CInt(If(legend.Vertical, widest, total)) + 4
                Dim boxH As Integer = CInt(If(legend.Vertical, lineHeight * entries.Count, lineHeight)) + 4
                DrawBox(g, New Rectangle(legend.X, legend.Y, boxW, boxH), legend.BgColor, legend.EdgeColor, legend.Raised)
                Dim px As Single = legend.X + 2, py As Single = legend.Y + 2
                For i As Integer = 0 To entries.Count - 1
                    Using p As New Pen(ToColor(entries(i).Color), 2)
                        If Visible(entries(i).Color) Then g.DrawLine(p, px, py + lineHeight / 2, px + 12, py + lineHeight / 2)
                    End Using
                    g.DrawString(StripMarkup(entries(i).Name), f, Brushes.Black, px + 16, py)
                    If legend.Vertical Then py += lineHeight Else px += widths(i)
                Next
            End Using
        End Sub
    End Class

End Namespace
