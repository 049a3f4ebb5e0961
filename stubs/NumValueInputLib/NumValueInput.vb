' Stand-in (Ersatz) für die Steuerelement-Bibliothek NumValueInput, die kein Paket-Registry
' anbietet. Nachgebaut sind nur die Mitglieder, die Form1 und sein Designer benutzen.
'
' Ein Textfeld für Zahlen:
' - NumValue übernimmt die Zahl aus dem Text (wie CDbl sie liest), bevor TextChanged läuft.
' - Es nimmt nur Ziffern, das Dezimaltrennzeichen der Kultur, das Minuszeichen und Steuertasten.
' - Negative Zahlen erscheinen in NegativColor.
' - Erst beim Verlassen (Validating) wird geprüft und ggf. eine Meldung (Ja/Nein) gezeigt;
'   Text und Eigenschaften aus dem Code lösen nie eine Meldung aus.

Public Class NumValueInput
    Inherits TextBox

    Private mNumValue As Double
    Private mNegativColor As Color = Color.Red
    Private mErrorColor As Color = Color.Red
    Private mToolTipText As String = ""
    Private mTip As New System.Windows.Forms.ToolTip()

    ' Einfache Einstellungen (Vorgaben wie im Designer von Form1)
    Public Property Decimale As Integer = 2
    Public Property CalculateExact As Boolean = True
    Public Property NegativValue As Boolean = True
    Public Property MinimumValue As Double = Double.MinValue
    Public Property MaximumValue As Double = Double.MaxValue
    Public Property ErrorMsg As String = "Nur numerische Eingaben!"
    Public Property ErrorNegativMsg As String = "Negative Eingaben sind nicht zulässig!"
    Public Property ErrorMinMaxMsg As String = "Die Eingabe ist nicht im zulässigen Wertebereich!"
    Public Property ErrorMsgPart As String = "Weiter (und die Eingabe auf 0 setzen)? "
    Public Property ErrorMsgTitle As String = "Eingabefehler"

    ' Farben, die vor der Negativ- bzw. Fehlerfarbe galten
    Private mIsNegativ As Boolean
    Private mNormalFore As Color
    Private mIsError As Boolean
    Private mNormalBack As Color
    ' Vom Benutzer betreten oder bearbeitet seit der letzten bestandenen Prüfung
    Private mBetreten As Boolean

    Public Sub New()
        ' ShowAlways: Hinweis auch ohne aktives Fenster (unter Xvfb ohne Fenstermanager)
        mTip.ShowAlways = True
        ToolTip = "Nur numerische Eingaben"
    End Sub

    ' Die Zahl des Feldes; ohne CalculateExact auf Decimale Stellen gerundet
    Public Property NumValue() As Double
        Get
            Return mNumValue
        End Get
        Set(ByVal value As Double)
            If Not CalculateExact Then value = Math.Round(value, Math.Max(0, Math.Min(15, Decimale)))
            mNumValue = value
            ZeigeNegativ(value < 0)
        End Set
    End Property

    Public Property NegativColor() As Color
        Get
            Return mNegativColor
        End Get
        Set(ByVal value As Color)
            mNegativColor = value
            If mIsNegativ Then ForeColor = value
        End Set
    End Property

    Public Property ErrorColor() As Color
        Get
            Return mErrorColor
        End Get
        Set(ByVal value As Color)
            mErrorColor = value
            If mIsError Then BackColor = value
        End Set
    End Property

    ' Hinweistext, der erscheint, wenn die Maus auf dem Feld ruht
    Public Property ToolTip() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal value As String)
            mToolTipText = value
            mTip.SetToolTip(Me, value)
        End Set
    End Property

    ' Liest den Text wie CDbl; False, wenn er keine Zahl ist
    Private Function LiesZahl(ByVal s As String, ByRef d As Double) As Boolean
        Try
            d = CDbl(s)
            Return Not Double.IsNaN(d)
        Catch
            Return False
        End Try
    End Function

    ' Prüft den Text; gibt die Fehlermeldung zurück oder Nothing, wenn er passt
    Private Function PruefeText() As String
        Dim d As Double
        If Not LiesZahl(Text, d) Then Return ErrorMsg
        If d < 0 AndAlso Not NegativValue Then Return ErrorNegativMsg
        If d < MinimumValue OrElse d > MaximumValue Then Return ErrorMinMaxMsg
        Return Nothing
    End Function

    Private Sub ZeigeNegativ(ByVal negativ As Boolean)
        If negativ = mIsNegativ Then Exit Sub
        If negativ Then mNormalFore = ForeColor
        mIsNegativ = negativ
        If negativ Then ForeColor = mNegativColor Else ForeColor = mNormalFore
    End Sub

    Private Sub ZeigeFehler(ByVal fehler As Boolean)
        If fehler = mIsError Then Exit Sub
        If fehler Then mNormalBack = BackColor
        mIsError = fehler
        If fehler Then BackColor = mErrorColor Else BackColor = mNormalBack
    End Sub

    ' Zuerst NumValue aktualisieren, dann die TextChanged-Handler (Form1 liest dort NumValue)
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Dim d As Double
        If LiesZahl(Text, d) Then NumValue = d
        If mIsError AndAlso PruefeText() Is Nothing Then ZeigeFehler(False)
        If Focused Then mBetreten = True
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        mBetreten = True
        MyBase.OnEnter(e)
    End Sub

    ' Nur Ziffern, Dezimaltrennzeichen, Minus und Steuerzeichen (Rücktaste usw.) zulassen
    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        Dim c As Char = e.KeyChar
        With CultureInfo.CurrentCulture.NumberFormat
            If Not ((c >= "0"c AndAlso c <= "9"c) OrElse Char.IsControl(c) OrElse c = "-"c _
                    OrElse CStr(c) = .NumberDecimalSeparator OrElse CStr(c) = .NegativeSign) Then
                e.Handled = True
            End If
        End With
        MyBase.OnKeyPress(e)
    End Sub

    ' Beim Verlassen prüfen: Ja setzt 0 und lässt den Fokus gehen, Nein behält ihn.
    ' Nur Felder, die der Benutzer betreten hat: Mono prüft beim Schließen der Form alle
    ' Felder, auch solche, deren Text nur aus dem Code kommt.
    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        Dim msg As String = Nothing
        If mBetreten Then msg = PruefeText()
        If msg Is Nothing Then
            ZeigeFehler(False)
            mBetreten = False
        ElseIf MessageBox.Show(msg & vbCrLf & ErrorMsgPart, ErrorMsgTitle, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            ZeigeFehler(False)
            Text = "0"
            mBetreten = False
        Else
            ZeigeFehler(True)
            e.Cancel = True
        End If
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then mTip.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
