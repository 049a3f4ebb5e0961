Imports System.Drawing.Printing

''' <summary>
''' Druckvorschau einer Seite mit den Texten aus clsPrint; die Schaltfläche "Drucken" der Vorschau
''' druckt die Seite auf dem Standarddrucker.
''' </summary>
Public Class frmPrint
    Inherits PrintPreviewDialog

    Friend WithEvents PrintDocument1 As New PrintDocument

    Public Sub New()
        Me.Text = "Druckvorschau"
        Me.Document = PrintDocument1
        ' Monos Vorschau druckt über ihren Druckknopf nicht; der erste Knopf ihrer ToolBar druckt daher hier
        For Each bar As ToolBar In Me.Controls.OfType(Of ToolBar)()
            AddHandler bar.ButtonClick, Sub(s As Object, e As ToolBarButtonClickEventArgs)
                                            If e.Button Is bar.Buttons(0) Then
                                                PrintDocument1.PrintController = New StandardPrintController
                                                PrintDocument1.Print()
                                            End If
                                        End Sub
        Next
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim fntKopf As New Font("Arial", 8)
        Dim fntTitel As New Font("Arial", 14, FontStyle.Bold)
        Dim fntText As New Font("Courier New", 10)    ' feste Zeichenbreite wie lstErgebnisse und lstTabelle
        Dim fmt As New StringFormat
        Dim x As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top

        ' Tabulatoren, damit die Spalten der Tabelle untereinander stehen
        fmt.SetTabStops(0, New Single() {70, 70, 70, 70, 70, 70, 70})

        With e.Graphics
            ' Mono rechnet auf der Druckerfläche in Punkten statt in Hundertstel Zoll: zurückskalieren
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then .ScaleTransform(0.72F, 0.72F)
            .DrawString(clsPrint.str0, fntKopf, Brushes.Black, x, y)
            y += fntKopf.GetHeight(e.Graphics) * 2
            .DrawString(clsPrint.str1, fntTitel, Brushes.Black, x, y)
            y += fntTitel.GetHeight(e.Graphics) * 2
            .DrawString(clsPrint.str2, fntText, Brushes.Black, x, y, fmt)
            ' Die Legende folgt unter den Zeilen
            If clsPrint.str3 IsNot Nothing Then
                y += .MeasureString(clsPrint.str2, fntText, e.MarginBounds.Width, fmt).Height + fntText.GetHeight(e.Graphics)
                .DrawString(clsPrint.str3, fntText, Brushes.Black, x, y, fmt)
            End If
        End With
    End Sub

End Class
