' Stand-in for System.Windows.Forms.DataVisualization.Charting (the .NET chart control; Mono's copy only throws).
' Only the members fm2_contagem, fm2_somatorio, fm2_ciclos and fm2_repnumerica use; Line, Column and Pie series
' are drawn plainly with GDI+.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Line
        Column
        Pie
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    ' Position in percent of the chart (or, for InnerPlotPosition, of the chart area); Auto lets the chart lay it out.
    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
        Friend Function Rect(r As RectangleF) As RectangleF
            Return New RectangleF(r.X + r.Width * X / 100, r.Y + r.Height * Y / 100, r.Width * Width / 100, r.Height * Height / 100)
        End Function
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property Minimum As Double = Double.NaN
        Public Property Interval As Double
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Docking As Docking = Docking.Right
        Public ReadOnly Property Position As New ElementPosition
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
        Public Property AxisLabel As String
    End Class

    ' Every change repaints the chart that holds the collection.
    Public Class ChartList(Of T)
        Inherits Collection(Of T)
        Friend Changed As Action
        ''' <summary>
        ''' Only insertion and clearing report a change here, so removing or replacing an item does
        ''' not repaint, unlike the .NET chart, whose collections redraw on any change.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then CType(CObj(item), Series).Points.Changed = Changed
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartList(Of DataPoint)
        ' A text X value becomes the point's axis label and the point is placed by its index, as in a category axis.
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim p As New DataPoint With {.YValue = CDbl(yValue)}
            If TypeOf xValue Is String Then
                p.XValue = Count + 1
                p.AxisLabel = xValue
            Else
                p.XValue = CDbl(xValue)
            End If
            Add(p)
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits ChartList(Of Series)
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                For Each s In Me
                    If s.Name = name Then Return s
                Next
                Throw New ArgumentException("Série não encontrada: " & name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartList(Of ChartArea)
        Public ReadOnly Property Legends As New ChartList(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Private Shared ReadOnly Cores As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod,
            Color.MediumPurple, Color.Sienna, Color.DeepPink, Color.Teal, Color.Olive, Color.SlateGray, Color.Crimson, Color.DarkCyan}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Dim repintar As Action = Sub() If IsHandleCreated Then Invalidate()
            ChartAreas.Changed = repintar
            Legends.Changed = repintar
            Series.Changed = repintar
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim todo As New RectangleF(0, 0, Width, Height)
            ' Only the first chart area and the first legend are drawn in this stub, unlike the
            ' .NET chart, which draws every area and legend it holds.
            Dim area = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            Dim pie = Series.Count > 0 AndAlso Series(0).ChartType = SeriesChartType.Pie
            Dim resto = todo
            If Legends.Count > 0 Then resto = DesenharLegenda(g, Legends(0), todo, pie)
            If Not area.Position.Auto Then resto = area.Position.Rect(todo)
            If pie Then
                DesenharPizza(g, Series(0), resto)
            Else
                DesenharEixos(g, area, resto)
            End If
        End Sub

        ' Legend entries (one per series, or one per point for a pie) laid out in centred rows; returns the space left.
        Private Function DesenharLegenda(g As Graphics, lg As Legend, todo As RectangleF, pie As Boolean) As RectangleF
            Dim itens As New List(Of String)
            If pie Then
                For Each p In Series(0).Points
                    itens.Add(If(p.AxisLabel, p.XValue.ToString()))
                Next
            Else
                For Each s In Series
                    itens.Add(s.Name)
                Next
            End If
            If itens.Count = 0 Then Return todo
            Dim lin = Font.Height + 4, larg = itens.Select(Function(t) g.MeasureString(t, Font).Width + 22).ToList()
            Dim linhas As New List(Of List(Of Integer)) From {New List(Of Integer)}, w As Single = 0
            For i = 0 To itens.Count - 1
                If w + larg(i) > todo.Width - 8 AndAlso linhas.Last.Count > 0 Then linhas.Add(New List(Of Integer)) : w = 0
                linhas.Last.Add(i) : w += larg(i)
            Next
            Dim caixa As RectangleF, resto = todo
            If Not lg.Position.Auto Then
                caixa = lg.Position.Rect(todo)
            ElseIf lg.Docking = Docking.Top Then
                caixa = New RectangleF(0, 2, todo.Width, lin * linhas.Count) : resto.Y += caixa.Height + 2 : resto.Height -= caixa.Height + 2
            Else
                ' Right, Left and Bottom docking all put the legend in a strip along the bottom in
                ' this stub, while the .NET chart places a Right or Left legend at that side.
                caixa = New RectangleF(0, todo.Height - lin * linhas.Count - 2, todo.Width, lin * linhas.Count) : resto.Height -= caixa.Height + 2
            End If
            Dim y = caixa.Y
            For Each l In linhas
                w = l.Sum(Function(i) larg(i))
                Dim x = If(lg.Alignment = StringAlignment.Center, caixa.X + (caixa.Width - w) / 2, If(lg.Alignment = StringAlignment.Far, caixa.Right - w, caixa.X))
                For Each i In l
                    Using b As New SolidBrush(Cores(i Mod Cores.Length))
                        g.FillRectangle(b, x + 2, CSng(y + (lin - 10) / 2), 14, 10)
                    End Using
                    g.DrawString(itens(i), Font, Brushes.Black, x + 18, y + 2)
                    x += larg(i)
                Next
                y += lin
            Next
            Return resto
        End Function

        Private Sub DesenharPizza(g As Graphics, s As Series, r As RectangleF)
            Dim total = s.Points.Sum(Function(p) p.YValue)
            If total <= 0 Then Return
            Dim d = Math.Min(r.Width, r.Height) - 10, c As New RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d)
            Dim ang As Single = -90
            For i = 0 To s.Points.Count - 1
                Dim v = s.Points(i).YValue, varre = CSng(360 * v / total)
                Using b As New SolidBrush(Cores(i Mod Cores.Length))
                    g.FillPie(b, c.X, c.Y, c.Width, c.Height, ang, varre)
                End Using
                g.DrawPie(Pens.White, c.X, c.Y, c.Width, c.Height, ang, varre)
                Dim meio = (ang + varre / 2) * Math.PI / 180, t = v.ToString()
                Dim tam = g.MeasureString(t, Font)
                If varre > 8 Then g.DrawString(t, Font, Brushes.Black, CSng(c.X + d / 2 + Math.Cos(meio) * d / 3 - tam.Width / 2), CSng(c.Y + d / 2 + Math.Sin(meio) * d / 3 - tam.Height / 2))
                ang += varre
            Next
        End Sub

        ' Rounds a step up to 1, 2 or 5 times a power of ten.
        Private Shared Function Passo(bruto As Double) As Double
            If bruto <= 0 Then Return 1
            Dim p = Math.Pow(10, Math.Floor(Math.Log10(bruto)))
            Return If(bruto <= p, p, If(bruto <= 2 * p, 2 * p, If(bruto <= 5 * p, 5 * p, 10 * p)))
        End Function

        Private Sub DesenharEixos(g As Graphics, area As ChartArea, r As RectangleF)
            Dim pts = Series.SelectMany(Function(s) s.Points).ToList()
            If pts.Count = 0 Then Return
            Dim colunas = Series.Any(Function(s) s.ChartType = SeriesChartType.Column)
            Dim x0 = pts.Min(Function(p) p.XValue), x1 = pts.Max(Function(p) p.XValue)
            If colunas OrElse x1 = x0 Then x0 -= 0.5 : x1 += 0.5
            Dim y1 = pts.Max(Function(p) p.YValue)
            Dim y0 = If(Double.IsNaN(area.AxisY.Minimum), Math.Min(0, pts.Min(Function(p) p.YValue)), area.AxisY.Minimum)
            ' AxisY.Interval is never read here, unlike the .NET chart, which uses a set interval.
            ' The Y step always comes from the data: for sums from 63 to 210, y0 is 0 and 210 / 6
            ' = 35 rounds up to a step of 50, so the axis runs 0 to 250.
            Dim py = Passo((y1 - y0) / 6)
            If Double.IsNaN(area.AxisY.Minimum) Then y0 = Math.Floor(y0 / py) * py
            y1 = If(y1 <= y0, y0 + py, y0 + Math.Ceiling((y1 - y0) / py) * py)

            Dim fh = Font.Height
            Dim rotY As Single = 0
            For v = y0 To y1 + py / 1000 Step py
                rotY = Math.Max(rotY, g.MeasureString(Format(v, "0.##"), Font).Width)
            Next
            Dim ar As RectangleF
            If area.InnerPlotPosition.Auto Then
                Dim esq = rotY + 8 + If(area.AxisY.Title <> "", fh + 4, 0), baixo = fh + 8 + If(area.AxisX.Title <> "", fh + 4, 0)
                ar = New RectangleF(r.X + esq, r.Y + fh / 2 + 4, r.Width - esq - 12, r.Height - baixo - fh / 2 - 4)
            Else
                ar = area.InnerPlotPosition.Rect(r)
            End If
            If ar.Width < 10 OrElse ar.Height < 10 Then Return
            Dim fx = Function(v As Double) CSng(ar.X + (v - x0) / (x1 - x0) * ar.Width)
            Dim fy = Function(v As Double) CSng(ar.Bottom - (v - y0) / (y1 - y0) * ar.Height)

            ' Y grid and labels
            For v = y0 To y1 + py / 1000 Step py
                g.DrawLine(Pens.Gainsboro, ar.X, fy(v), ar.Right, fy(v))
                Dim t = Format(v, "0.##"), tam = g.MeasureString(t, Font)
                g.DrawString(t, Font, Brushes.Black, ar.X - tam.Width - 3, fy(v) - tam.Height / 2)
            Next
            ' X labels: the points' own labels on a category axis, otherwise round steps; overlapping labels are skipped
            Dim rotulos = pts.Where(Function(p) p.AxisLabel IsNot Nothing).GroupBy(Function(p) p.XValue).ToDictionary(Function(k) k.Key, Function(k) k.First.AxisLabel)
            Dim px = If(area.AxisX.Interval > 0, area.AxisX.Interval, Passo((x1 - x0) / Math.Max(1, ar.Width / 60)))
            Dim fim As Single = Single.MinValue
            For v = Math.Ceiling(x0 / px) * px To x1 + px / 1000 Step px
                Dim t = If(rotulos.ContainsKey(v), rotulos(v), If(rotulos.Count > 0, Nothing, Format(v, "0.##")))
                If t Is Nothing Then Continue For
                Dim tam = g.MeasureString(t, Font), x = fx(v) - tam.Width / 2
                If x < fim + 2 Then Continue For
                g.DrawLine(Pens.Gray, fx(v), ar.Bottom, fx(v), ar.Bottom + 3)
                g.DrawString(t, Font, Brushes.Black, x, ar.Bottom + 4)
                fim = x + tam.Width
            Next
            g.DrawRectangle(Pens.Gray, ar.X, ar.Y, ar.Width, ar.Height)
            ' Axis titles
            Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                If area.AxisX.Title <> "" Then g.DrawString(area.AxisX.Title, Font, Brushes.Black, ar.X + ar.Width / 2, ar.Bottom + fh + 6, sf)
                If area.AxisY.Title <> "" Then
                    Dim st = g.Save()
                    g.TranslateTransform(ar.X - rotY - 8 - fh, ar.Y + ar.Height / 2)
                    g.RotateTransform(-90)
                    g.DrawString(area.AxisY.Title, Font, Brushes.Black, 0, 0, sf)
                    g.Restore(st)
                End If
            End Using

            ' Series, clipped to the plot
            g.SetClip(RectangleF.Inflate(ar, 2, 2))
            Dim nCol = Series.Where(Function(s) s.ChartType = SeriesChartType.Column).Count(), iCol = 0
            Dim larg = CSng(ar.Width / (x1 - x0) * 0.8 / Math.Max(1, nCol))
            For i = 0 To Series.Count - 1
                Dim s = Series(i), cor = Cores(i Mod Cores.Length)
                If s.ChartType = SeriesChartType.Column Then
                    Using b As New SolidBrush(cor)
                        For Each p In s.Points
                            Dim x = fx(p.XValue) - larg * nCol / 2 + larg * iCol, topo = fy(Math.Max(p.YValue, y0))
                            g.FillRectangle(b, x, topo, Math.Max(1, larg), ar.Bottom - topo)
                        Next
                    End Using
                    iCol += 1
                ElseIf s.Points.Count > 1 Then
                    Using caneta As New Pen(cor, 2)
                        g.DrawLines(caneta, s.Points.Select(Function(p) New PointF(fx(p.XValue), fy(p.YValue))).ToArray())
                    End Using
                ElseIf s.Points.Count = 1 Then
                    Using b As New SolidBrush(cor)
                        g.FillEllipse(b, fx(s.Points(0).XValue) - 3, fy(s.Points(0).YValue) - 3, 6, 6)
                    End Using
                End If
            Next
            g.ResetClip()
        End Sub
    End Class
End Namespace
