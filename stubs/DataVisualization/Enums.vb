' Stand-in für System.Windows.Forms.DataVisualization.Charting außerhalb von Windows,
' weil Monos eigene Bibliothek nur ein hohles Gerüst ist. Hier: die Aufzählungen, nur mit
' den Werten, die Bicycle braucht.
Namespace System.Windows.Forms.DataVisualization.Charting

    ' Hintergrundverlauf; gezeichnet wird TopBottom (BackColor oben, BackSecondaryColor unten).
    Public Enum GradientStyle
        None
        TopBottom
    End Enum

    ' Linienart von Rahmen; NotSet zeichnet keinen Rahmen.
    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum

    ' Farbpalette (nur gespeichert).
    Public Enum ChartColorPalette
        None
        Pastel
    End Enum

    ' Trennlinie unter dem Legendentitel.
    Public Enum LegendSeparatorStyle
        None
        DotLine
    End Enum

    ' Lage der Legende; sie steht stets unten.
    Public Enum Docking
        Bottom
    End Enum

    ' Line verbindet die Punkte gerade, Spline als glatte Kurve.
    Public Enum SeriesChartType
        Line
        Spline
    End Enum

End Namespace
