' Stand-in for SoftwareFX ChartFX Lite (not on NuGet): only the members this program calls. The chart keeps
' the values, colours and legends it is given and draws them as a pie or a bar chart with GDI+ in OnPaint.
Imports System.Drawing.Drawing2D

Namespace SoftwareFX.ChartFX.Lite

    Public Enum Gallery
        Bar
        Pie
    End Enum

    Public Enum COD
        Values
    End Enum

    Public Enum ChartGrid
        XY
    End Enum

    Public Class Axis
        ''' <summary>Top of the value scale. A value above it raises the scale to that value.</summary>
        Public Property Max As Double
    End Class

    Public Class PointAttributes
        ''' <summary>Color.Empty draws the point in a palette colour.</summary>
        Public Property Color As Color
    End Class

    Public Class Chart
        Inherits Control

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod}

        Private ReadOnly data As New List(Of List(Of Double))
        Private ReadOnly attributes As New Dictionary(Of Integer, PointAttributes)
        Private ReadOnly legends As New Dictionary(Of Integer, String)
        Private ReadOnly _axisY As New Axis()

        Public Property Gallery As Gallery
        Public Property Grid As ChartGrid
        Public Property LegendBox As Boolean
        Public Property PointLabels As Boolean
        Public Property Chart3D As Boolean
        Public Property PointLabelColor As Color = Color.Black

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property NSeries As Integer
            Get
                Return data.Count
            End Get
            Set(ByVal value As Integer)
                While data.Count < value
                    data.Add(New List(Of Double))
                End While
                If data.Count > value Then data.RemoveRange(value, data.Count - value)
            End Set
        End Property

        ''' <summary>Starts a new set of values: all points are cleared. The sizes are only hints, because
        ''' Value() grows the table to whatever series and point is written.</summary>
        Public Sub OpenData(ByVal type As COD, ByVal nSeries As Integer, ByVal nPoints As Integer)
            If NSeries < nSeries Then NSeries = nSeries
            For Each series In data
                series.Clear()
            Next
        End Sub

        Public Sub CloseData(ByVal type As COD)
            Invalidate()
        End Sub

        Public Property Value(ByVal series As Integer, ByVal point As Integer) As Double
            Get
                If series < data.Count AndAlso point < data(series).Count Then Return data(series)(point)
                Return 0
            End Get
            Set(ByVal v As Double)
                If NSeries <= series Then NSeries = series + 1
                While data(series).Count <= point
                    data(series).Add(0)
                End While
                data(series)(point) = v
            End Set
        End Property

        Public ReadOnly Property Point(ByVal index As Integer) As PointAttributes
            Get
                If Not attributes.ContainsKey(index) Then attributes(index) = New PointAttributes()
                Return attributes(index)
            End Get
        End Property

        Public Property Legend(ByVal index As Integer) As String
            Get
                If legends.ContainsKey(index) Then Return legends(index)
                Return String.Empty
            End Get
            Set(ByVal v As String)
                legends(index) = v
            End Set
        End Property

        Public ReadOnly Property AxisY As Axis
            Get
                Return _axisY
            End Get
        End Property

        ''' <summary>Redraws with the scale taken again from AxisY.Max and the values.</summary>
        Public Sub RecalcScale()
            Invalidate()
        End Sub

        Private ReadOnly Property PointCount As Integer
            Get
                Dim n As Integer = 0
                For Each series In data
                    n = Math.Max(n, series.Count)
                Next
                Return n
            End Get
        End Property

        Private Function PointColor(ByVal index As Integer) As Color
            If attributes.ContainsKey(index) AndAlso Not attributes(index).Color.IsEmpty Then Return attributes(index).Color
            Return Palette(index Mod Palette.Length)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-10, -10)
            Dim count As Integer = PointCount
            If count = 0 Then Return

            If LegendBox Then
                area.Width -= PaintLegend(g, area, count) + 10
            End If
            If area.Width <= 0 OrElse area.Height <= 0 Then Return

            If Gallery = Gallery.Pie Then
                PaintPie(g, area, count)
            Else
                PaintBars(g, area, count)
            End If
        End Sub

        ''' <summary>Draws the legend at the right edge of area and returns its width.</summary>
        Private Function PaintLegend(ByVal g As Graphics, ByVal area As Rectangle, ByVal count As Integer) As Integer
            Dim lineHeight As Integer = Font.Height + 4
            Dim textWidth As Integer = 0
            For i As Integer = 0 To count - 1
                textWidth = Math.Max(textWidth, CInt(Math.Ceiling(g.MeasureString(Legend(i), Font).Width)))
            Next
            Dim box As New Rectangle(area.Right - textWidth - 30, area.Top, textWidth + 30, lineHeight * count + 8)
            g.DrawRectangle(Pens.Gray, box)
            For i As Integer = 0 To count - 1
                Dim y As Integer = box.Top + 4 + i * lineHeight
                Using b As New SolidBrush(PointColor(i))
                    g.FillRectangle(b, box.Left + 6, y + 2, 12, 12)
                End Using
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(Legend(i), Font, b, box.Left + 24, y)
                End Using
            Next
            Return box.Width
        End Function

        Private Sub PaintPie(ByVal g As Graphics, ByVal area As Rectangle, ByVal count As Integer)
            ' One pie for the first series; negative values count as 0.
            Dim total As Double = 0
            For i As Integer = 0 To count - 1
                total += Math.Max(0, Value(0, i))
            Next
            If total <= 0 Then Return

            Dim side As Integer = Math.Min(area.Width, area.Height)
            Dim depth As Integer = If(Chart3D, side \ 10, 0)
            Dim height As Integer = If(Chart3D, (side - depth) \ 2, side)
            Dim rect As New Rectangle(area.Left + (area.Width - side) \ 2, area.Top + (area.Height - height - depth) \ 2, side, height)

            For layer As Integer = depth To 0 Step -1
                Dim start As Single = -90
                For i As Integer = 0 To count - 1
                    Dim sweep As Single = CSng(Math.Max(0, Value(0, i)) / total * 360)
                    If sweep > 0 Then
                        Dim c As Color = If(layer = 0, PointColor(i), ControlPaint.Dark(PointColor(i)))
                        Using b As New SolidBrush(c)
                            g.FillPie(b, rect.X, rect.Y + layer, rect.Width, rect.Height, start, sweep)
                        End Using
                        If layer = 0 Then g.DrawPie(Pens.Gray, rect.X, rect.Y, rect.Width, rect.Height, start, sweep)
                    End If
                    start += sweep
                Next
            Next

            If PointLabels Then
                Dim start As Double = -90
                For i As Integer = 0 To count - 1
                    Dim sweep As Double = Math.Max(0, Value(0, i)) / total * 360
                    If sweep > 0 Then
                        Dim angle As Double = (start + sweep / 2) * Math.PI / 180
                        Dim x As Single = CSng(rect.Left + rect.Width / 2 + Math.Cos(angle) * rect.Width * 0.3)
                        Dim y As Single = CSng(rect.Top + rect.Height / 2 + Math.Sin(angle) * rect.Height * 0.3)
                        DrawLabel(g, Value(0, i).ToString(), x, y)
                    End If
                    start += sweep
                Next
            End If
        End Sub

        Private Sub PaintBars(ByVal g As Graphics, ByVal area As Rectangle, ByVal count As Integer)
            Dim scale As Double = _axisY.Max
            For Each series In data
                For Each v In series
                    scale = Math.Max(scale, v)
                Next
            Next
            If scale <= 0 Then scale = 1

            ' Room on the left for the scale numbers.
            Dim axisWidth As Integer = CInt(g.MeasureString(scale.ToString("0.##"), Font).Width) + 6
            Dim plot As New Rectangle(area.Left + axisWidth, area.Top + Font.Height \ 2, area.Width - axisWidth, area.Height - Font.Height)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return

            Using b As New SolidBrush(ForeColor)
                For k As Integer = 0 To 4
                    Dim y As Integer = plot.Bottom - plot.Height * k \ 4
                    Dim text As String = (scale * k / 4).ToString("0.##")
                    g.DrawString(text, Font, b, plot.Left - g.MeasureString(text, Font).Width - 2, y - Font.Height \ 2)
                    If Grid = ChartGrid.XY Then g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y)
                Next
            End Using
            Dim groupWidth As Single = CSng(plot.Width / count)
            If Grid = ChartGrid.XY Then
                For p As Integer = 1 To count - 1
                    g.DrawLine(Pens.LightGray, plot.Left + groupWidth * p, plot.Top, plot.Left + groupWidth * p, plot.Bottom)
                Next
            End If
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            Dim barWidth As Single = groupWidth * 0.6F / Math.Max(1, data.Count)
            Dim depth As Single = If(Chart3D, Math.Min(barWidth / 3, 12), 0)
            For p As Integer = 0 To count - 1
                For s As Integer = 0 To data.Count - 1
                    Dim h As Single = CSng(Math.Max(0, Value(s, p)) / scale * plot.Height)
                    Dim bar As New RectangleF(plot.Left + groupWidth * p + groupWidth * 0.2F + barWidth * s, plot.Bottom - h, barWidth - depth, h)
                    If depth > 0 Then
                        Using side As New SolidBrush(ControlPaint.Dark(PointColor(p)))
                            g.FillPolygon(side, New PointF() {New PointF(bar.Right, bar.Top), New PointF(bar.Right + depth, bar.Top - depth), New PointF(bar.Right + depth, bar.Bottom - depth), New PointF(bar.Right, bar.Bottom)})
                        End Using
                        Using top As New SolidBrush(ControlPaint.Light(PointColor(p)))
                            g.FillPolygon(top, New PointF() {New PointF(bar.Left, bar.Top), New PointF(bar.Left + depth, bar.Top - depth), New PointF(bar.Right + depth, bar.Top - depth), New PointF(bar.Right, bar.Top)})
                        End Using
                    End If
                    Using b As New SolidBrush(PointColor(p))
                        g.FillRectangle(b, bar)
                    End Using
                    If PointLabels Then
                        ' Inside the top of the bar when it is tall enough, otherwise just above it.
                        Dim y As Single = If(h > Font.Height * 1.5, bar.Top + Font.Height * 0.75F, bar.Top - depth - Font.Height * 0.75F)
                        DrawLabel(g, Value(s, p).ToString(), bar.Left + bar.Width / 2, y)
                    End If
                Next
            Next
        End Sub

        ''' <summary>Draws text centred on (x, y) in PointLabelColor.</summary>
        Private Sub DrawLabel(ByVal g As Graphics, ByVal text As String, ByVal x As Single, ByVal y As Single)
            Dim size As SizeF = g.MeasureString(text, Font)
            Using b As New SolidBrush(PointLabelColor)
                g.DrawString(text, Font, b, x - size.Width / 2, y - size.Height / 2)
            End Using
        End Sub

    End Class

End Namespace
