''' <summary>
''' Hält Fahrzeit, Wegstrecke und Geschwindigkeit zusammen. Wird nach .t die Strecke .s gesetzt,
''' ergibt sich .v = s / t; wird nach .v die Strecke .s gesetzt, ergibt sich .t = s / v.
''' </summary>
Public Class clsProperty

    Dim _t As Double                         ' Fahrzeit [h]
    Dim _s As Double                         ' Wegstrecke [km]
    Dim _v As Double                         ' Geschwindigkeit [km/h]
    Dim vGegeben As Boolean                  ' True, wenn zuletzt die Geschwindigkeit gesetzt wurde

    Public Property t() As Double
        Get
            Return _t
        End Get
        Set(ByVal value As Double)
            _t = value
            vGegeben = False
        End Set
    End Property

    Public Property s() As Double
        Get
            Return _s
        End Get
        Set(ByVal value As Double)
            _s = value
            ' Die Strecke bleibt, der fehlende Wert wird berechnet
            If vGegeben Then
                _t = _s / _v
            Else
                _v = _s / _t
            End If
        End Set
    End Property

    Public Property v() As Double
        Get
            Return _v
        End Get
        Set(ByVal value As Double)
            _v = value
            vGegeben = True
        End Set
    End Property

End Class
