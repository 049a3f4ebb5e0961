''' <summary>
''' Texte für den Ausdruck: Form1 füllt sie, frmPrint druckt sie.
''' </summary>
Public Class clsPrint

    Public Shared str0 As String             ' Kopfzeile (Programmname)
    Public Shared str1 As String             ' Überschrift
    Public Shared str2 As String             ' Zeilen des Ergebnisblattes bzw. der Tabelle
    Public Shared str3 As String             ' Legende der Tabelle (sonst Nothing)

End Class
