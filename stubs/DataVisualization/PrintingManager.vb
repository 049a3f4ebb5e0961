' Stand-in für System.Windows.Forms.DataVisualization.Charting außerhalb von Windows,
' weil Monos eigene Bibliothek nur ein hohles Gerüst ist. Hier: Drucken des Diagramms.
Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>Druckt das Diagramm; PrintPreview zeigt zuerst die Seitenansicht.</summary>
    Public Class PrintingManager
        Private ReadOnly mChart As Chart

        Friend Sub New(ByVal chart As Chart)
            mChart = chart
        End Sub

        ''' <summary>Öffnet die Seitenansicht; deren Druckknopf druckt auf dem Standarddrucker.</summary>
        Public Sub PrintPreview()
            Using doc As New PrintDocument, dlg As New PrintPreviewDialog
                doc.DocumentName = If(mChart.Name = "", "Chart", mChart.Name)
                AddHandler doc.PrintPage, AddressOf PrintPage
                With dlg
                    .Document = doc
                    .Width = 800 : .Height = 600
                    ' Monos Seitenansicht druckt über ihren Druckknopf nicht (sie schreibt nur eine
                    ' Konsolenmeldung); der erste Knopf ihrer ToolBar druckt daher hier.
                    For Each c As Control In .Controls
                        Dim bar As ToolBar = TryCast(c, ToolBar)
                        If bar IsNot Nothing AndAlso bar.Buttons.Count > 0 Then
                            Dim printButton As ToolBarButton = bar.Buttons(0)
                            AddHandler bar.ButtonClick, Sub(s As Object, e As ToolBarButtonClickEventArgs)
                                                            If e.Button Is printButton Then PrintNow(doc)
                                                        End Sub
                        End If
                    Next
                    .ShowDialog()
                End With
            End Using
        End Sub

        ''' <summary>Druckt das Dokument auf dem Standarddrucker.</summary>
        Private Sub PrintNow(ByVal doc As PrintDocument)
            Try
                doc.PrintController = New StandardPrintController
                doc.Print()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Zeichnet das Diagramm als Bild (dreifache Auflösung) seitenverhältnisgetreu in den
        ''' Seitenrand; direkt auf Monos Druckerfläche gezeichnet verrutschen Texte und Beschnitt.
        ''' </summary>
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Const Factor As Integer = 3
            Dim w As Integer = Math.Max(1, mChart.Width)
            Dim h As Integer = Math.Max(1, mChart.Height)
            Dim mb As Rectangle = e.MarginBounds
            Dim scale As Double = Math.Min(mb.Width / w, mb.Height / h)
            Using bmp As New Bitmap(w * Factor, h * Factor)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.ScaleTransform(Factor, Factor)
                    mChart.PaintChart(g, New Rectangle(0, 0, w, h), False)
                End Using
                e.Graphics.DrawImage(bmp, New Rectangle(mb.X, mb.Y, CInt(w * scale), CInt(h * scale)))
            End Using
            e.HasMorePages = False
        End Sub
    End Class

End Namespace
