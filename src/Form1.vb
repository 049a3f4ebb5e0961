' Computes the pedalling power a cyclist needs from mass, temperature, start and finish height,
' wind, time or distance, and bike-type coefficients, and shows it as a summary, a speed table and
' a chart. On load, saved inputs and a bike-type preset fill the controls. The coefficient
' TextChanged handlers keep the module fields in step with the controls, and time, distance and
' speed are held together in cProperty: changing time or distance writes its speed into the speed
' field, and changing speed writes its time back. Opening the results, table or chart tab runs
' Berechnen, which refills both lists and the x, y and y_pl arrays. The chart tab then calls
' createChart, which binds those arrays, so Berechnen has to run first. Printing hands up to 45
' lines of the active list to frmPrint through clsPrint, or previews the chart.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form1

    ''' <summary>
    ''' Standard gravity; used in the air density exponent and in the rolling and climbing power
    ''' terms.
    ''' </summary>
    Const g = 9.80665                        ' Erdbeschleunigung [m / s^2]
    Dim cProperty As New clsProperty         ' Objekt für die Eigenschaften von Geschwindigkeit, Zeit und Strecke
    Dim k As Double                          ' Rollreibungskoeffizient
    Dim a As Double                          ' Stirnfläche [m²]
    Dim cw As Double                         ' Luftwiderstandsbeiwert
    ''' <summary>
    ''' Held as a percentage; Berechnen divides by 100, so 95 means 0.95 and the summed losses are
    ''' raised by about 5 %.
    ''' </summary>
    Dim eta As Double                        ' Wirkungsgrad der Kettenübertragung [%]
    ''' <summary>
    ''' Also the upper bound of x, y and y_pl and of the table loop, so the chart runs from 0 to
    ''' maxspeed km/h in 1 km/h steps.
    ''' </summary>
    Dim maxspeed As Integer                  ' Maximale Geschwindigkeit
    ''' <summary>
    ''' Filled by Berechnen, with index z holding speed z km/h, and bound to the chart by
    ''' createChart; y holds total power and y_pl air drag power.
    ''' </summary>
    Dim x(), y(), y_pl() As Double           ' speichern den zu berechnenden Wert für den Verlauf
    ''' <summary>
    ''' False until the first createChart call; each call flips it, so successive calls alternate
    ''' between the zoomed and the full view.
    ''' </summary>
    Dim ZoomOut As Boolean                   ' Dient als Schalter, ob die Grafik vergrößert wurde

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Eintragen des Fahrradtyps in das ComboBox
        With cboRadtyp.Items
            .Add("Tourenrad auf Asphalt oder festem Weg")
            .Add("Rennrad auf Asphalt")
            .Add("BTM auf Waldweg")
            .Add("Liegerad auf Asphalt")
        End With
        ' Setting SelectedIndex raises cboRadtyp_SelectedIndexChanged, which loads the preset
        ' coefficients; these are not stored in the settings, so manual edits return to the preset
        ' on the next start.
        cboRadtyp.SelectedIndex = My.Settings.cboRadtypInd

        ToolStripButton2.Visible = False
        ToolStripSeparator2.Visible = False

        With My.Settings
            numMasse.NumValue = .m
            numMasse.Text = .m

            numTemp.NumValue = .tmp
            numTemp.Text = .tmp

            numStarthoehe.NumValue = .h0
            numStarthoehe.Text = .h0

            numZielhoehe.NumValue = .h1
            numZielhoehe.Text = .h1

            numGegenwind.NumValue = .gw
            numGegenwind.Text = .gw

            ' When the text changes, these assignments raise num_t_TextChanged and
            ' num_s_TextChanged, which push time and distance into cProperty and fill the speed
            ' field before any results are computed.
            num_t.NumValue = .t
            num_t.Text = .t
            num_s.NumValue = .s
            num_s.Text = .s
        End With

    End Sub

    ''' <summary>
    ''' Saves exactly the inputs that Form1_Load restores; coefficients and max speed are left out
    ''' and come back from the bike-type preset.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Ausführung, wenn die Form geschlossen wird

        With My.Settings()
            .m = numMasse.NumValue
            .tmp = numTemp.NumValue
            .h0 = numStarthoehe.NumValue
            .h1 = numZielhoehe.NumValue
            .gw = numGegenwind.NumValue
            .cboRadtypInd = cboRadtyp.SelectedIndex
            .t = num_t.NumValue
            .s = num_s.NumValue
        End With

    End Sub

    ''' <summary>
    ''' Writing num_v.Text raises num_v_TextChanged when the text differs, which writes num_t.Text
    ''' in turn; the chain stops once a write leaves a field's text unchanged.
    ''' </summary>
    Private Sub num_t_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles num_t.TextChanged
        ' Änderung der Zeit
        With cProperty
            .t = num_t.NumValue
            .s = num_s.NumValue
            num_v.Text = .v
        End With
    End Sub

    Private Sub num_s_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles num_s.TextChanged
        ' Änderung der Strecke
        With cProperty
            .t = num_t.NumValue
            .s = num_s.NumValue
            num_v.Text = .v
        End With
    End Sub

    ''' <summary>
    ''' Keeps the distance fixed and lets cProperty supply the time, the reverse of the two handlers
    ''' above.
    ''' </summary>
    Private Sub num_v_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles num_v.TextChanged
        ' Änderung der Geschwindigkeit
        With cProperty
            .v = num_v.NumValue
            .s = num_s.NumValue
            num_t.Text = .t
        End With
    End Sub

    ''' <summary>
    ''' These five handlers copy manual edits into the module fields, so Berechnen uses whatever the
    ''' user last typed over a preset.
    ''' </summary>
    Private Sub numRollwiderstand_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numRollwiderstand.TextChanged
        k = numRollwiderstand.NumValue
    End Sub

    Private Sub numStirnfläche_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numStirnfläche.TextChanged
        a = numStirnfläche.NumValue
    End Sub

    Private Sub numLuftwiderstand_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numLuftwiderstand.TextChanged
        cw = numLuftwiderstand.NumValue
    End Sub

    Private Sub numWirkungsgrad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numWirkungsgrad.TextChanged
        eta = numWirkungsgrad.NumValue
    End Sub

    Private Sub numMaxSpeed_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numMaxSpeed.TextChanged
        ' CInt turns a fractional entry into a whole number, since maxspeed sizes the arrays and
        ' bounds the loop in Berechnen.
        maxspeed = CInt(numMaxSpeed.NumValue)
    End Sub

    Private Sub cboRadtyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboRadtyp.SelectedIndexChanged
        ' Each case sets the fields directly and then mirrors them into the input controls; an
        ' index outside 0–3, such as -1 with nothing selected, leaves the previous values in
        ' place.
        Select Case cboRadtyp.SelectedIndex
            Case 0
                ' Tourenrad auf Asphalt oder festem Weg
                a = 0.5 : k = 0.02 : cw = 1.1 : eta = 95 : maxspeed = 35
                ' ToString and the fields' NumValue both use the current culture, so the TextChanged
                ' handlers read back the same values.
                numRollwiderstand.Text = k.ToString()
                numStirnfläche.Text = a.ToString()
                numLuftwiderstand.Text = cw.ToString()
                numWirkungsgrad.Text = eta.ToString()
                numMaxSpeed.Text = maxspeed.ToString()
                numRollwiderstand.NumValue = k
                numStirnfläche.NumValue = a
                numLuftwiderstand.NumValue = cw
                numWirkungsgrad.NumValue = eta
                numMaxSpeed.NumValue = maxspeed
            Case 1
                ' Rennrad auf Asphalt
                a = 0.4 : k = 0.015 : cw = 0.92 : eta = 98 : maxspeed = 60
                numRollwiderstand.Text = k.ToString()
                numStirnfläche.Text = a.ToString()
                numLuftwiderstand.Text = cw.ToString()
                numWirkungsgrad.Text = eta.ToString()
                numMaxSpeed.Text = maxspeed.ToString()
                numRollwiderstand.NumValue = k
                numStirnfläche.NumValue = a
                numLuftwiderstand.NumValue = cw
                numWirkungsgrad.NumValue = eta
                numMaxSpeed.NumValue = maxspeed
            Case 2
                ' BTM auf Waldweg
                a = 0.5 : k = 0.04 : cw = 1.0 : eta = 96.0 : maxspeed = 35
                numRollwiderstand.Text = k.ToString()
                numStirnfläche.Text = a.ToString()
                numLuftwiderstand.Text = cw.ToString()
                numWirkungsgrad.Text = eta.ToString()
                numMaxSpeed.Text = maxspeed.ToString()
                numRollwiderstand.NumValue = k
                numStirnfläche.NumValue = a
                numLuftwiderstand.NumValue = cw
                numWirkungsgrad.NumValue = eta
                numMaxSpeed.NumValue = maxspeed
            Case 3
                ' Liegerad auf Asphalt
                a = 0.25 : k = 0.017 : cw = 0.7 : eta = 95 : maxspeed = 35
                numRollwiderstand.Text = k.ToString()
                numStirnfläche.Text = a.ToString()
                numLuftwiderstand.Text = cw.ToString()
                numWirkungsgrad.Text = eta.ToString()
                numMaxSpeed.Text = maxspeed.ToString()
                numRollwiderstand.NumValue = k
                numStirnfläche.NumValue = a
                numLuftwiderstand.NumValue = cw
                numWirkungsgrad.NumValue = eta
                numMaxSpeed.NumValue = maxspeed
        End Select
    End Sub

    ''' <summary>
    ''' Recomputing on every switch to tabs 1–3 means results always reflect the current inputs; the
    ''' input tab hides the print button because there is nothing to print there.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Sichtbarkeit des Druckbuttons auf Ergebnisblatt und Tabelle einstellen

        Select Case TabControl1.SelectedIndex
            Case 0
                ' Eingaben
                ToolStripButton2.Visible = False
                ToolStripSeparator2.Visible = False
            Case 1
                ' Ergebnisse
                Berechnen()     ' Ergebisblatt
                ToolStripButton2.Visible = True
                ToolStripSeparator2.Visible = True
            Case 2
                ' Tabelle
                Berechnen()     ' Tabelle
                ToolStripButton2.Visible = True
                ToolStripSeparator2.Visible = True
            Case 3
                ' Grafik
                Berechnen()     ' Tabelle
                ToolStripButton2.Visible = True
                ToolStripSeparator2.Visible = True
                ' Runs after Berechnen because it binds the freshly filled arrays; it also toggles
                ' the zoom, so repeated visits to this tab alternate between the zoomed and the
                ' full view.
                createChart()   ' Grafik
        End Select
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2.Click
        Dim i, j As Integer

        clsPrint.str0 = "Bicycle"
        clsPrint.str1 = "Leistungsbedarf (Tretleistung) beim Fahrradfahren"
        clsPrint.str2 = Nothing
        clsPrint.str3 = Nothing

        ' Subtracting 1 maps the results, table and chart tabs to cases 0–2; on the input tab the
        ' value is -1 and matches no case.
        Select Case TabControl1.SelectedIndex - 1
            Case 0
                For i = 0 To lstErgebnisse.Items.Count - 1
                    ' Lines past the 45th are dropped; the results list has 29 lines and the table
                    ' at most 34 (three headers plus 31 rows), so both fit.
                    If i < 45 Then clsPrint.str2 = clsPrint.str2 & (lstErgebnisse.Items.Item(i) & vbCrLf)
                Next i
            Case 1
                For j = 0 To lstTabelle.Items.Count - 1
                    If j < 45 Then clsPrint.str2 = clsPrint.str2 & (lstTabelle.Items.Item(j) & vbCrLf)
                Next j
                clsPrint.str3 = "Legende:" & vbCrLf & _
                    "Pr = Rollreibungsleistung" & vbCrLf & _
                    "Pl = Luftwiderstandsleistung" & vbCrLf & _
                    "Ps = Steigungsleistung" & vbCrLf & _
                    "P  = Gesamter Leistungsbedarf (Tretleistung) einschl. Wirkungsgrad"
            Case 2
                ' The chart uses its own print preview; str2 stays Nothing in this case, so
                ' frmPrint is not opened below.
                Chart1.Printing.PrintPreview()
        End Select

        ' VB compares a string with Nothing as if it were the empty string, so frmPrint opens only
        ' when some lines were collected.
        If clsPrint.str2 <> Nothing Then
            Dim fr As New frmPrint
            fr.Show()
        Else : Exit Sub
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton3.Click
        ' The relative name is resolved against the current working directory, not necessarily the
        ' program folder.
        If File.Exists("Bicycle.chm") Then
            Help.ShowHelp(Me, "Bicycle.chm")
        Else
            MsgBox("Die Hilfedatei ""Bicycle.chm"" wurde nicht gefunden!")
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton4.Click
        Dim fa As New frmAbout
        fa.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        fa.Dispose()
    End Sub

    ''' <summary>
    ''' Because createChart flips ZoomOut, this button switches between the top 30 km/h and the full
    ''' range, reusing the arrays from the last Berechnen.
    ''' </summary>
    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetZoom.Click
        ' Chart neu erstellen
        createChart()
    End Sub

    ''' <summary>
    ''' Fills the results list from cProperty's speed and the current inputs, then computes power
    ''' for every whole speed up to maxspeed for the table and the chart arrays.
    ''' </summary>
    Private Sub Berechnen()
        ' Grafik !!!

        Dim t As Double                       ' Zeit h
        Dim i, b As Double                    ' Steigung in Prozent
        Dim h1, h0 As Double
        Dim w As Double                       ' Geschwindigkeit m/s
        Dim wv As Double                      ' Geschwindigkeit m/s + wind
        Dim d As Double                       ' Gegen-/Rückenwind km/h
        Dim z As Integer                      ' Zähler der Berechnungsschleife

        'h0: Starthöhe [m]
        'h1: Zielhöhe [m]
        'b: Höhendifferenz zwischen Start- und Zielhöhe [m]
        'i: Steigung [%]
        'wv: Geschwindigkeit incl. Wind [m/s]
        'd: Windgeschwindigkeit [km/h]
        'm: Masse Fahrrad + Fahrer [kg]
        's: Wegstrecke [km]
        'a: Stirnfläche -> Fahrer und Fahrrad [m²]
        'k: Rollreibungskoeffizient (Rad + Boden)
        'cw: Luftwiderstandsbeiwert (Rad + Fahrer)
        'eta: Wirkungsgrad der Kettenübertragung [%]

        ' Nötige Eingaben von Durchschnittsdaten
        Dim m As Double = numMasse.NumValue                                      ' Masse
        Dim tmp As Double = numTemp.NumValue                                     ' Umgebungstemperatur
        h0 = numStarthoehe.NumValue                                               ' Starthöhe
        h1 = numZielhoehe.NumValue                                               ' Zielhöhe
        d = numGegenwind.NumValue                                                ' Gegenwind

        ' Werte von cProperty
        With cProperty
            ' cProperty's speed is in km/h, and dividing by 3.6 gives m/s (25 km/h → 6.944 m/s);
            ' wind is added before converting, so a positive d raises airspeed as headwind and a
            ' negative one lowers it.
            w = .v / 3.6        ' Geschwindigkeit (kein Wind)
            wv = (.v + d) / 3.6 ' Geschwindigkeit mit Wind
            ' Dieser Wert wird für die Berechnung des Luftwiderstandes benötigt
            b = h1 - h0         ' Höhendifferenz
            ' b in metres over s in kilometres: b / (s · 1000) · 100 = b / s / 10, so 200 m over
            ' 10 km gives 2 %.
            i = b / .s / 10     ' Steigung
            ' t is reused here as the climbing rate in m/h; because b is Double, a zero ride time
            ' gives infinity or NaN rather than an exception.
            t = b / .t          ' Kletterrate
        End With

        ' Air density is evaluated once at the average of start and finish height.
        Dim h As Double = (h0 / 2.0) + (h1 / 2.0) ' Höhenmitte
        ' Barometric formula: 101325 Pa sea-level pressure decays exponentially with height, then
        ' divided by R·T with 287.058 J/(kg·K) for dry air and the temperature in kelvin; h = 0
        ' and 20 °C give 101325 / (287.058 · 293.15) ≈ 1.204 kg/m³.
        Dim rho As Double = _
            (101325 * Math.Exp(-(h * g) / (287.058 * (273.15 + tmp)))) / (287.058 * (273.15 + tmp))

        ' Berechnungen Leistung
        Dim Pr As Double = Math.Floor((w * m * g * k) + 0.5)          ' Roherleistung Reibung
        ' Drag force from the airspeed squared (keeping its sign, so a tailwind faster than the
        ' rider pushes) times the ground speed. This one is truncated, not rounded. Example without
        ' wind: wv = w = 6.944, rho = 1.204, a = 0.5, cw = 1.1 give 110.88, shown as 110 W.
        Dim Pl As Double = Math.Floor((wv * Math.Abs(wv) * w * rho * a * cw) / 2.0)   ' Roherleistung Luftwiderstand
        ' Rolling power (w·m·g·k) and climbing power (w·m·g·i/100) are rounded half up by adding
        ' 0.5 before Floor; 25 km/h, 90 kg and k = 0.02 give 122.58 → 123 W, and a 2 % grade also
        ' gives 123 W, while a downhill grade makes Ps negative.
        Dim Ps As Double = Math.Floor(((w * m * g * i) / 100.0) + 0.5)   ' Leistung Steigung
        ' Dividing by eta as a fraction adds drivetrain losses, then truncates: 123 + 110 + 123 =
        ' 356 W at 95 % gives 374.7 → 374 W.
        Dim P As Double = Math.Floor((Pr + Pl + Ps) _
                          / (eta / 100.0))           ' Gesamtleistung

        ' Ergebnisse in die Liste eintragen
        With lstErgebnisse.Items
            ' Clearing first means repeated tab switches rebuild the list instead of appending to
            ' it.
            .Clear()
            .Add("Masse (Fahrrad + Fahrer + Gepäck)  : " + FormatNumber(m, 1) + " kg")
            .Add("Umgebungstemperatur                : " + FormatNumber(tmp, 1) + " °C")
            .Add("Starthöhe über NN                  : " + FormatNumber(h0, 0) + " m")
            .Add("Zielhöhe über NN                   : " + FormatNumber(h1, 0) + " m")
            .Add("Gegen-/Rückenwind                  : " + FormatNumber(d, 0) + " km/h")
            .Add("") ' Leerzeile
            .Add("Fahrradtyp: " + CStr(cboRadtyp.SelectedItem))
            .Add("") ' Leerzeile
            .Add("Stirnfläche des angestömten Objekts: " + FormatNumber(a, 2) + " m²")
            .Add("Rollwiderstandsbeiwert             : " + FormatNumber(k, 3))
            .Add("Luftwiderstandsbeiwert             : " + FormatNumber(cw, 2))
            .Add("Erdbeschleunigung                  : " + FormatNumber(g, 4) + " m/s²")
            .Add("") ' Leerzeile
            .Add("Fahrzeit                           : " + FormatNumber(cProperty.t, 2) + " h" + " (" + FormatNumber(cProperty.t * 60, 0) + " min)")
            .Add("Wegstrecke                         : " + CStr(cProperty.s) + " km")
            .Add("Geschwindigkeit                    : " + FormatNumber(cProperty.v, 2) + " km/h")
            .Add("") ' Leerzeile
            .Add("Höhendifferenz zw. Start + Ziel    : " + FormatNumber(b, 0) & " m")
            .Add("Steigung                           : " + FormatNumber(i, 2) & " %")
            .Add("Kletterrate                        : " + FormatNumber(t, 0) & " m/h")
            .Add("Luftdichte                         : " + FormatNumber(rho, 3) & " kg/m³")
            .Add("") ' Leerzeile
            .Add("Rollreibungsleistung               : " + FormatNumber(Pr, 0) & " W")
            .Add("Luftwiderstandsleistung            : " + FormatNumber(Pl, 0) & " W")
            .Add("Steigungsleistung                  : " + FormatNumber(Ps, 0) & " W")
            .Add("Wirkungsgrad (Kette, Lager, etc.)  : " + FormatNumber(eta, 2) & " %")
            .Add("") ' Leerzeile
            .Add("Gesamtleistung (Tretleistung)")
            .Add("       einschließlich Wirkungsgrad : " + FormatNumber(P, 0) & " W")
        End With

        ' ReDim without Preserve discards the previous values; each array gets maxspeed + 1
        ' elements, indices 0 to maxspeed.
        ReDim x(maxspeed), y(maxspeed), y_pl(maxspeed) ' x und y wurden global definiert, nun werden die Werte berechnet

        ' Tabelle erzeugen ----------------------------------------------------------------------

        With lstTabelle.Items
            .Clear()
            .Add("Speed" & vbTab & "Zeit" & vbTab & "Länge" & vbTab & "Pr" & vbTab & "Pl" & vbTab & "Ps" & vbTab & "P")
            .Add("km/h" & vbTab & "h" & vbTab & "km" & vbTab & "Watt" & vbTab & "Watt" & vbTab & "Watt" & vbTab & "Watt")
            .Add("----------------------------------------------------")

            ' Berechnung für jeden Geschwindikeitswert (Schleife)
            For z = 0 To maxspeed
                ' t now holds the ride time in hours for the fixed distance at speed z, replacing
                ' the climbing rate shown in the summary.
                t = cProperty.s / z
                ' Unlike the summary, rolling power is not rounded before summing, so P here can
                ' differ by a watt from the summary value at the same speed.
                Pr = (z / 3.6) * m * g * k
                wv = (z + d) / 3.6
                Pl = Math.Floor((wv * Math.Abs(wv) * (z / 3.6) * rho * a * cw) / 2.0)
                Ps = Math.Floor((((z / 3.6) * m * g * i) / 100) + 0.5)
                P = Math.Floor((Pr + Pl + Ps) _
                          / (eta / 100.0))

                ' Every speed goes into the arrays, but only speeds from maxspeed - 30 upward go
                ' into the table; maxspeed 35 lists 5–35 km/h, and a maxspeed below 30 lists every
                ' speed from 0.
                x(z) = z
                y(z) = P
                y_pl(z) = Pl

                ' Nur die obersten 30 km/h bis zur maximalen Geschwindigkeit
                If z >= maxspeed - 30 Then
                    ' Eintragen der berechneten Werte in die Liste
                    .Add(z & "" & vbTab & FormatNumber(t, 2) & "" & vbTab & FormatNumber(cProperty.s, 0) & "" & vbTab & _
                        FormatNumber(Pr, 0) & vbTab & FormatNumber(Pl, 0) & vbTab & FormatNumber(Ps, 0) & vbTab & _
                        FormatNumber(P, 0))
                End If
            Next z
        End With

    End Sub

    ''' <summary>
    ''' Clears and recreates the chart area, legend and series on each call, so settings never
    ''' stack, then plots total power and drag power against speed from the arrays that Berechnen
    ''' filled.
    ''' </summary>
    Private Sub createChart()

        Dim name1 As String
        Dim name2 As String

        ' Grund-Design-Einstellungen
        With Chart1
            .BackColor = Color.WhiteSmoke
            .BackGradientStyle = GradientStyle.TopBottom
            .BackSecondaryColor = Color.White
            .BorderlineColor = Color.FromArgb(26, 59, 105)
            .BorderlineDashStyle = ChartDashStyle.Solid
            .BorderlineWidth = 2
            .Palette = ChartColorPalette.Pastel


            ' Region folgender Eigenschaft(en) setzen
            .ChartAreas.Clear()
            .ChartAreas.Add("ChartArea1")
            ' Achsenbeschriftung für Vertikal- und Horizontalachse
            .ChartAreas("ChartArea1").AxisY.Title = "Leistung [Watt]"
            .ChartAreas("ChartArea1").AxisX.Title = "Geschwindigkeit [km/h]"
            ' Schriftart +-größe
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Arial", 10, FontStyle.Bold)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Arial", 10, FontStyle.Bold)
            'Textfarbe für Achsenbeschriftung
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = Color.Black
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = Color.Black
            ' Feld beginnt bei Achsenlinie
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = False

            ' Because the area was just recreated, the unzoomed branch simply leaves it at full
            ' range; the zoomed branch shows the top 30 km/h, e.g. 30 to 60 for the racing bike.
            If ZoomOut = False Then
                ' Zoom hineinsetzen
                Chart1.ChartAreas("ChartArea1").AxisX.ScaleView.Zoom(maxspeed - 30, maxspeed)

                btnResetZoom.Text = "Zoom Out"
                ZoomOut = True
            Else
                ' Zoom rauszoomen
                btnResetZoom.Text = "Zoom In"
                ZoomOut = False
            End If

            ' Zoom in x-Richtung ermögslichen
            Chart1.ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            Chart1.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            ' Zoom in x-Richtung ermöglichen
            Chart1.ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            ' Distanz zur x-Achse gleich Null (nahe am Null-Strich)
            Chart1.ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True


            ' Legende
            .Legends.Clear()
            .Legends.Add("Legend1")
            .Legends("Legend1").Title = "Legende:"
            .Legends("Legend1").ForeColor = Color.Black
            .Legends("Legend1").Font = New Font("Arial", 8, FontStyle.Regular)
            .Legends("Legend1").TitleSeparator = LegendSeparatorStyle.DotLine
            .Legends("Legend1").Docking = Docking.Bottom
            .Legends("Legend1").Enabled = True

            ' Legendeneigenschaften
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 2
            .Legends("Legend1").BorderDashStyle = ChartDashStyle.Solid


            ' Erste Serie
            .Series.Clear()
            ' The series names also serve as the legend entries.
            name1 = "Gesamtleistung inkl. Wirkungsgrad"
            .Series.Add(name1)
            .Series(name1).ChartType = SeriesChartType.Spline
            .Series(name1).Color = Color.Red
            .Series(name1).BorderWidth = 5

            ' Zweite Serie
            name2 = "Luftwiderstandsleistung"
            .Series.Add(name2)
            .Series(name2).ChartType = SeriesChartType.Spline
            .Series(name2).Color = Color.Blue
            .Series(name2).BorderWidth = 2

            ' Erste Kurve
            .Series(name1).Points.DataBindXY(x, y)
            ' Zweite Kurve
            .Series(name2).Points.DataBindXY(x, y_pl)

        End With

    End Sub

End Class
