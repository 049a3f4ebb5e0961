' Stand-in für System.Windows.Forms.DataVisualization.Charting außerhalb von Windows,
' weil Monos eigene Bibliothek nur ein hohles Gerüst ist. Hier: das Steuerelement Chart,
' das Zeichnen (Hintergrund, Achsen, Kurven, Legende) und das Zoomen mit der Maus.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' Zuletzt auf dem Bildschirm gezeichnete Zeichenfläche und X-Ausschnitt (für die Maus)
        Private mPlot As Rectangle
        Private mPlotArea As ChartArea
        Private mViewMin, mViewMax As Double
        ' Auswahl mit der Maus (Pixel-X von Anfang und Ende)
        Private mDragging As Boolean
        Private mDragStart, mDragEnd As Integer

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Legends = New LegendCollection(Me)
            Series = New SeriesCollection(Me)
            Printing = New PrintingManager(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or _
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Printing As PrintingManager
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BorderlineColor As Color = Color.White
        Public Property BorderlineDashStyle As ChartDashStyle = ChartDashStyle.NotSet
        Public Property BorderlineWidth As Integer = 1
        ' Nur gespeichert; Reihen ohne eigene Farbe werden stahlblau gezeichnet.
        Public Property Palette As ChartColorPalette = ChartColorPalette.None

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            PaintChart(e.Graphics, ClientRectangle, True)
            MyBase.OnPaint(e)
        End Sub

        ' Zeichnet das ganze Diagramm aus dem aktuellen Zustand in bounds.
        Friend Sub PaintChart(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal onScreen As Boolean)
            If bounds.Width < 10 OrElse bounds.Height < 10 Then Return
            g.SmoothingMode = SmoothingMode.AntiAlias

            ' Hintergrund: oben BackColor, unten BackSecondaryColor
            If BackGradientStyle = GradientStyle.TopBottom AndAlso Not BackSecondaryColor.IsEmpty Then
                Using br As New LinearGradientBrush(bounds, BackColor, BackSecondaryColor, LinearGradientMode.Vertical)
                    g.FillRectangle(br, bounds)
                End Using
            Else
                Using br As New SolidBrush(BackColor)
                    g.FillRectangle(br, bounds)
                End Using
            End If

            ' Rahmen
            Dim inner As Rectangle = bounds
            If BorderlineDashStyle <> ChartDashStyle.NotSet AndAlso BorderlineWidth > 0 Then
                Using p As New Pen(BorderlineColor, BorderlineWidth)
                    g.DrawRectangle(p, bounds.X + BorderlineWidth / 2.0F, bounds.Y + BorderlineWidth / 2.0F, _
                                    bounds.Width - BorderlineWidth, bounds.Height - BorderlineWidth)
                End Using
                inner.Inflate(-BorderlineWidth, -BorderlineWidth)
            End If
            inner.Inflate(-6, -6)

            ' Legende unten, darüber der erste Diagrammbereich
            For Each lg As Legend In Legends
                If lg.Enabled Then
                    inner.Height -= DrawLegend(g, lg, inner) + 6
                    Exit For
                End If
            Next
            ' Only the first chart area is drawn in this stub; the library draws every area of the
            ' chart.
            If ChartAreas.Count > 0 AndAlso inner.Width > 40 AndAlso inner.Height > 40 Then
                DrawArea(g, ChartAreas(0), inner, onScreen)
            End If
        End Sub

        ' Die Reihen eines Bereichs bzw. einer Legende (leerer Name bei der Reihe = erstes Element).
        Private Function SeriesIn(ByVal area As ChartArea, ByVal lg As Legend) As List(Of Series)
            Dim list As New List(Of Series)
            For Each s As Series In Series
                If area IsNot Nothing Then
                    If If(s.ChartArea = "", ChartAreas.IndexOf(area) = 0, s.ChartArea = area.Name) Then list.Add(s)
                ElseIf If(s.Legend = "", Legends.IndexOf(lg) = 0, s.Legend = lg.Name) Then
                    list.Add(s)
                End If
            Next
            Return list
        End Function

        ' X-Ausschnitt (Zoom oder alle Punkte) und der dazu passende, auf Teilstriche gerundete Y-Bereich.
        Friend Sub GetRanges(ByVal area As ChartArea, ByRef xMin As Double, ByRef xMax As Double, _
                             ByRef yMin As Double, ByRef yMax As Double)
            Dim list As List(Of Series) = SeriesIn(area, Nothing)
            With area.AxisX.ScaleView
                If .Zoomed Then
                    xMin = .ZoomStart : xMax = .ZoomEnd
                Else
                    xMin = Double.MaxValue : xMax = Double.MinValue
                    For Each s As Series In list
                        For Each p As DataPoint In s.Points
                            If IsFinite(p) Then xMin = Math.Min(xMin, p.XValue) : xMax = Math.Max(xMax, p.XValue)
                        Next
                    Next
                    If xMin > xMax Then xMin = 0 : xMax = 1
                End If
            End With
            If xMax - xMin < 0.000000001 Then xMax = xMin + 1

            ' Y-Achse an die sichtbaren Punkte anpassen, bei positiven Werten ab Null
            yMin = Double.MaxValue : yMax = Double.MinValue
            For Each s As Series In list
                For Each p As DataPoint In s.Points
                    If IsFinite(p) AndAlso p.XValue >= xMin AndAlso p.XValue <= xMax Then
                        yMin = Math.Min(yMin, p.YValues(0)) : yMax = Math.Max(yMax, p.YValues(0))
                    End If
                Next
            Next
            If yMin > yMax Then yMin = 0 : yMax = 1
            If yMin > 0 Then yMin = 0
            Dim stp As Double = NiceStep(yMax - yMin, 5)
            yMin = Math.Floor(yMin / stp) * stp
            yMax = Math.Max(Math.Ceiling(yMax / stp) * stp, yMin + stp)
        End Sub

        Private Shared Function IsFinite(ByVal p As DataPoint) As Boolean
            If p.YValues Is Nothing OrElse p.YValues.Length = 0 Then Return False
            Dim sum As Double = p.XValue + p.YValues(0)
            Return Not (Double.IsNaN(sum) OrElse Double.IsInfinity(sum))
        End Function

        ' Runder Teilstrich-Abstand (1, 2 oder 5 mal eine Zehnerpotenz) für etwa count Teile.
        Private Shared Function NiceStep(ByVal range As Double, ByVal count As Integer) As Double
            If Not (range > 0) OrElse Double.IsInfinity(range) Then Return 1
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(range / count)))
            Dim norm As Double = range / count / mag
            Return mag * If(norm <= 1, 1, If(norm <= 2, 2, If(norm <= 5, 5, 10)))
        End Function

        Private Shared Function Ticks(ByVal lo As Double, ByVal hi As Double, ByVal stp As Double) As List(Of Double)
            Dim list As New List(Of Double)
            Dim v As Double = Math.Ceiling(lo / stp - 0.000001) * stp
            Do While v <= hi + stp * 0.000001 AndAlso list.Count < 100
                list.Add(Math.Round(v, 10))
                v += stp
            Loop
            Return list
        End Function

        Private Sub DrawArea(ByVal g As Graphics, ByVal area As ChartArea, ByVal r As Rectangle, ByVal onScreen As Boolean)
            Dim xMin, xMax, yMin, yMax As Double
            GetRanges(area, xMin, xMax, yMin, yMax)
            Dim xTicks As List(Of Double) = Ticks(xMin, xMax, NiceStep(xMax - xMin, 7))
            Dim yTicks As List(Of Double) = Ticks(yMin, yMax, NiceStep(yMax - yMin, 5))
            Dim lblH As Single = g.MeasureString("0", Font).Height
            Dim lblW As Single = 0
            For Each v As Double In yTicks
                lblW = Math.Max(lblW, g.MeasureString(v.ToString("0.##"), Font).Width)
            Next
            Dim yTitleH As Single = If(area.AxisY.Title = "", 0, g.MeasureString(area.AxisY.Title, area.AxisY.TitleFont).Height + 4)
            Dim xTitleH As Single = If(area.AxisX.Title = "", 0, g.MeasureString(area.AxisX.Title, area.AxisX.TitleFont).Height + 4)

            ' Zeichenfläche innerhalb der Beschriftungen
            Dim left As Integer = r.X + CInt(yTitleH + lblW + 8)
            Dim top As Integer = r.Y + CInt(lblH / 2) + 2
            Dim right As Integer = r.Right - CInt(g.MeasureString(xMax.ToString("0.##"), Font).Width / 2) - 4
            Dim bottom As Integer = r.Bottom - CInt(xTitleH + lblH + 6)
            If right - left < 20 OrElse bottom - top < 20 Then Return
            Dim plot As New Rectangle(left, top, right - left, bottom - top)
            If onScreen Then mPlot = plot : mPlotArea = area : mViewMin = xMin : mViewMax = xMax
            Dim px As Func(Of Double, Single) = Function(v) CSng(plot.Left + (v - xMin) / (xMax - xMin) * plot.Width)
            Dim py As Func(Of Double, Single) = Function(v) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)

            ' Gitternetz, Achsen, Teilstriche mit Beschriftung
            Using grid As New Pen(Color.FromArgb(215, 215, 215)), axisPen As New Pen(Color.Black), _
                  txt As New SolidBrush(Color.Black), sf As New StringFormat
                sf.Alignment = StringAlignment.Center : sf.LineAlignment = StringAlignment.Near
                For Each v As Double In xTicks
                    g.DrawLine(grid, px(v), plot.Top, px(v), plot.Bottom)
                    g.DrawLine(axisPen, px(v), plot.Bottom, px(v), plot.Bottom + 4)
                    g.DrawString(v.ToString("0.##"), Font, txt, px(v), plot.Bottom + 5, sf)
                Next
                sf.Alignment = StringAlignment.Far : sf.LineAlignment = StringAlignment.Center
                For Each v As Double In yTicks
                    g.DrawLine(grid, plot.Left, py(v), plot.Right, py(v))
                    g.DrawLine(axisPen, plot.Left - 4, py(v), plot.Left, py(v))
                    g.DrawString(v.ToString("0.##"), Font, txt, plot.Left - 5, py(v), sf)
                Next
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

                ' Achsentitel, der Y-Titel um 90 Grad gedreht
                sf.Alignment = StringAlignment.Center : sf.LineAlignment = StringAlignment.Near
                With area.AxisX
                    Using br As New SolidBrush(.TitleForeColor)
                        g.DrawString(.Title, .TitleFont, br, plot.Left + plot.Width / 2.0F, r.Bottom - xTitleH + 2, sf)
                    End Using
                End With
                With area.AxisY
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(r.X, plot.Top + plot.Height / 2.0F)
                    g.RotateTransform(-90)
                    Using br As New SolidBrush(.TitleForeColor)
                        g.DrawString(.Title, .TitleFont, br, 0, 0, sf)
                    End Using
                    g.Restore(state)
                End With
            End Using

            ' Kurven: sichtbare Punkte plus je ein Nachbar links und rechts, auf die Zeichenfläche beschnitten
            Dim clipState As GraphicsState = g.Save()
            g.SetClip(plot)
            For Each s As Series In SeriesIn(area, Nothing)
                Dim pts As New List(Of PointF)
                With s.Points
                    For i As Integer = 0 To .Count - 1
                        If Not IsFinite(.Item(i)) Then Continue For
                        Dim xv As Double = .Item(i).XValue
                        If (xv >= xMin AndAlso xv <= xMax) OrElse _
                           (xv < xMin AndAlso i + 1 < .Count AndAlso .Item(i + 1).XValue >= xMin) OrElse _
                           (xv > xMax AndAlso i > 0 AndAlso .Item(i - 1).XValue <= xMax) Then
                            pts.Add(New PointF(px(xv), py(.Item(i).YValues(0))))
                        End If
                    Next
                End With
                If pts.Count < 2 Then Continue For
                Using pen As New Pen(SeriesColor(s), Math.Max(1, s.BorderWidth))
                    pen.LineJoin = LineJoin.Round
                    ' Every chart type other than Spline is drawn as a polyline here, while the
                    ' library draws columns, points, areas and its other types in their own form.
                    If s.ChartType = SeriesChartType.Spline Then g.DrawCurve(pen, pts.ToArray()) Else g.DrawLines(pen, pts.ToArray())
                End Using
            Next
            g.Restore(clipState)

            ' Auswahlband beim Ziehen mit der Maus
            If onScreen AndAlso mDragging Then
                Using br As New SolidBrush(Color.FromArgb(90, Color.SteelBlue))
                    g.FillRectangle(br, Math.Min(mDragStart, mDragEnd), plot.Top, Math.Abs(mDragEnd - mDragStart), plot.Height)
                End Using
            End If
        End Sub

        Private Shared Function SeriesColor(ByVal s As Series) As Color
            Return If(s.Color.IsEmpty, Color.SteelBlue, s.Color)
        End Function

        ' Zeichnet die Legende zentriert unten in r und gibt ihre Höhe zurück. Die Einträge
        ' (Linie in der Farbe der Reihe und ihr Name) stehen nebeneinander, notfalls untereinander.
        Private Function DrawLegend(ByVal g As Graphics, ByVal lg As Legend, ByVal r As Rectangle) As Integer
            Const Pad As Integer = 5, Sample As Integer = 24, Gap As Integer = 14
            Dim items As List(Of Series) = SeriesIn(Nothing, lg)
            Dim rowH As Single = lg.Font.GetHeight(g) + 4
            Dim titleFont As New Font(lg.Font, FontStyle.Bold)
            Dim titleSize As SizeF = If(lg.Title = "", SizeF.Empty, g.MeasureString(lg.Title, titleFont))
            Dim sepH As Integer = If(lg.Title <> "" AndAlso lg.TitleSeparator <> LegendSeparatorStyle.None, 4, 0)
            Dim itemW As Single = 0, rowW As Single = 0
            For Each s As Series In items
                itemW = Math.Max(itemW, Sample + 4 + g.MeasureString(s.Name, lg.Font).Width)
                rowW += If(rowW > 0, Gap, 0) + Sample + 4 + g.MeasureString(s.Name, lg.Font).Width
            Next
            Dim oneRow As Boolean = rowW + 2 * Pad <= r.Width
            Dim contentW As Single = Math.Max(titleSize.Width, If(oneRow, rowW, itemW))
            Dim width As Integer = CInt(Math.Min(r.Width, contentW + 2 * Pad + 2))
            Dim height As Integer = CInt(2 * Pad + titleSize.Height + sepH + If(items.Count = 0, 0, If(oneRow, 1, items.Count) * rowH))
            Dim box As New Rectangle(r.X + (r.Width - width) \ 2, r.Bottom - height, width, height)

            With lg
                If .BorderDashStyle <> ChartDashStyle.NotSet AndAlso .BorderWidth > 0 AndAlso Not .BorderColor.IsEmpty Then
                    Using p As New Pen(.BorderColor, .BorderWidth)
                        g.DrawRectangle(p, box)
                    End Using
                End If
                Dim y As Single = box.Y + Pad
                Using txt As New SolidBrush(.ForeColor), dots As New Pen(.ForeColor)
                    If .Title <> "" Then
                        g.DrawString(.Title, titleFont, txt, box.X + (box.Width - titleSize.Width) / 2, y)
                        y += titleSize.Height
                        dots.DashStyle = DashStyle.Dot
                        If sepH > 0 Then g.DrawLine(dots, box.X + Pad, y + 1, box.Right - Pad, y + 1)
                        y += sepH
                    End If
                    Dim x As Single = box.X + (box.Width - If(oneRow, rowW, itemW)) / 2
                    For Each s As Series In items
                        Using pen As New Pen(SeriesColor(s), Math.Min(Math.Max(1, s.BorderWidth), 5))
                            g.DrawLine(pen, x, y + rowH / 2, x + Sample, y + rowH / 2)
                        End Using
                        g.DrawString(s.Name, .Font, txt, x + Sample + 4, y + 2)
                        If oneRow Then x += Sample + 4 + g.MeasureString(s.Name, .Font).Width + Gap Else y += rowH
                    Next
                End Using
            End With
            titleFont.Dispose()
            Return height
        End Function

        ' ---- Zoomen: mit gedrückter linker Maustaste einen X-Bereich aufziehen ----

        Private Function ClampX(ByVal x As Integer) As Integer
            Return Math.Max(mPlot.Left, Math.Min(mPlot.Right, x))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso mPlotArea IsNot Nothing AndAlso mPlotArea.Owner Is Me AndAlso _
               mPlotArea.CursorX.IsUserSelectionEnabled AndAlso mPlotArea.AxisX.ScaleView.Zoomable AndAlso _
               mPlot.Contains(e.Location) Then
                mDragging = True
                mDragStart = e.X : mDragEnd = e.X
                Capture = True
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mDragging Then mDragEnd = ClampX(e.X) : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Not mDragging Then Return
            mDragging = False
            Capture = False
            mDragEnd = ClampX(e.X)
            ' A finished drag only sets the zoom; this stub draws no scroll bar or zoom-reset
            ' button and raises no SelectionRangeChanged or AxisViewChanged event, unlike the
            ' library.
            If Math.Abs(mDragEnd - mDragStart) >= 3 Then
                Dim perPixel As Double = (mViewMax - mViewMin) / mPlot.Width
                mPlotArea.AxisX.ScaleView.Zoom(mViewMin + (mDragStart - mPlot.Left) * perPixel, _
                                               mViewMin + (mDragEnd - mPlot.Left) * perPixel)
            End If
            Invalidate()
        End Sub

    End Class

End Namespace
