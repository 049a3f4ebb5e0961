' Stand-in für System.Windows.Forms.DataVisualization.Charting außerhalb von Windows,
' weil Monos eigene Bibliothek nur ein hohles Gerüst ist. Hier: Diagrammbereich, Achsen,
' Legende, Datenreihen, Datenpunkte und die benannten Sammlungen.
Namespace System.Windows.Forms.DataVisualization.Charting

    ' Gemeinsame Basis der benannten Elemente; Owner ist das Diagramm, in dem das Element steckt.
    Public MustInherit Class ChartNamedElement
        Friend Owner As Chart
        Public Property Name As String = ""

        Friend Sub Repaint()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    ' Sammlung benannter Elemente: Add(element), Add(name), Clear, Item(index) und Item(name).
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Private ReadOnly mOwner As Chart

        Friend Sub New(ByVal owner As Chart)
            mOwner = owner
        End Sub

        ' Legt ein neues Element mit diesem Namen an, fügt es hinzu und gibt es zurück.
        Public Overloads Function Add(ByVal name As String) As T
            Dim item As New T
            item.Name = name
            Add(item)
            Return item
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("Kein Element mit dem Namen '" & name & "' vorhanden.")
                Return Me(i)
            End Get
        End Property

        Public Overloads Function IndexOf(ByVal name As String) As Integer
            For i As Integer = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            If item Is Nothing Then Throw New ArgumentNullException("item")
            item.Owner = mOwner
            MyBase.InsertItem(index, item)
            mOwner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            mOwner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each item As T In Me
                item.Owner = Nothing
            Next
            MyBase.ClearItems()
            mOwner.Invalidate()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(ByVal owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    ' Diagrammbereich mit X- und Y-Achse und dem Auswahl-Cursor in X-Richtung.
    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
            AxisX = New Axis(Me, True)
            AxisY = New Axis(Me, False)
        End Sub

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property CursorX As New Cursor
    End Class

    ' Eine Achse: Titel, Schrift, Farbe und der sichtbare Ausschnitt (ScaleView).
    Public Class Axis
        Friend ReadOnly Area As ChartArea
        Friend ReadOnly IsX As Boolean

        Friend Sub New(ByVal area As ChartArea, ByVal isX As Boolean)
            Me.Area = area
            Me.IsX = isX
            ScaleView = New AxisScaleView(Me)
        End Sub

        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property TitleForeColor As Color = Color.Black
        ' Nur gespeichert: die Achse beginnt immer am Rand des Ausschnitts.
        Public Property IsMarginVisible As Boolean = True
        Public ReadOnly Property ScaleView As AxisScaleView
        Public ReadOnly Property ScrollBar As New AxisScrollBar
    End Class

    ' Sichtbarer Ausschnitt einer Achse: der mit Zoom gesetzte Bereich, sonst alle Punkte.
    ' Gezeichnet wird nur der Zoom der X-Achse; die Y-Achse passt sich den sichtbaren Punkten an.
    Public Class AxisScaleView
        Private ReadOnly mAxis As Axis
        Friend Zoomed As Boolean
        Friend ZoomStart, ZoomEnd As Double

        Friend Sub New(ByVal axis As Axis)
            mAxis = axis
        End Sub

        ' Erlaubt das Zoomen mit der Maus (zusammen mit CursorX.IsUserSelectionEnabled).
        Public Property Zoomable As Boolean = True

        ' Zeigt nur noch den Bereich viewStart bis viewEnd.
        Public Sub Zoom(ByVal viewStart As Double, ByVal viewEnd As Double)
            ZoomStart = Math.Min(viewStart, viewEnd)
            ZoomEnd = Math.Max(viewStart, viewEnd)
            Zoomed = True
            mAxis.Area.Repaint()
        End Sub

        ' Unterer und oberer Rand des sichtbaren Bereichs (NaN, solange der Bereich in keinem Diagramm steckt).
        Public ReadOnly Property ViewMinimum As Double
            Get
                Return Limit(True)
            End Get
        End Property

        Public ReadOnly Property ViewMaximum As Double
            Get
                Return Limit(False)
            End Get
        End Property

        Private Function Limit(ByVal lower As Boolean) As Double
            Dim x0, x1, y0, y1 As Double
            If Zoomed AndAlso mAxis.IsX Then Return If(lower, ZoomStart, ZoomEnd)
            If mAxis.Area.Owner Is Nothing Then Return Double.NaN
            mAxis.Area.Owner.GetRanges(mAxis.Area, x0, x1, y0, y1)
            If mAxis.IsX Then Return If(lower, x0, x1)
            Return If(lower, y0, y1)
        End Function
    End Class

    ' Bildlaufleiste der Achse (nur gespeichert).
    Public Class AxisScrollBar
        Public Property IsPositionedInside As Boolean = True
    End Class

    ' Cursor eines Diagrammbereichs; IsUserSelectionEnabled erlaubt das Aufziehen eines Bereichs.
    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
    End Class

    ' Legende mit Titel und je einem Eintrag pro Datenreihe.
    Public Class Legend
        Inherits ChartNamedElement

        Public Property Title As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property TitleSeparator As LegendSeparatorStyle = LegendSeparatorStyle.None
        Public Property Docking As Docking = Docking.Bottom
        Public Property Enabled As Boolean = True
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    ' Datenreihe: Darstellung und Punkte. Leere Namen bei ChartArea/Legend heißen "das erste".
    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As DataPointCollection
    End Class

    ' Ein Datenpunkt: X-Wert und Y-Werte.
    Public Class DataPoint
        Public Sub New(ByVal xValue As Double, ByVal yValue As Double)
            Me.XValue = xValue
            YValues = New Double() {yValue}
        End Sub

        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    ' Die Punkte einer Datenreihe.
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly mSeries As Series

        Friend Sub New(ByVal series As Series)
            mSeries = series
        End Sub

        ' Ersetzt alle Punkte durch die Paare (xValue(i), yValues(i)).
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal yValues As IEnumerable)
            If xValue Is Nothing OrElse yValues Is Nothing Then Throw New ArgumentNullException("xValue/yValues")
            Clear()
            Dim ys As IEnumerator = yValues.GetEnumerator()
            For Each xv As Object In xValue
                If Not ys.MoveNext() Then Exit For
                Add(New DataPoint(Convert.ToDouble(xv), Convert.ToDouble(ys.Current)))
            Next
            mSeries.Repaint()
        End Sub
    End Class

End Namespace
