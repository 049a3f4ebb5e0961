Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

' Ein kurzer Test je Aufgabe des Programms, durch Form1, wie das Programm es aufbaut.
Public Class Form1Tests

    <Fact>
    Sub Start_zeigt_Eingaben_mit_Vorgaben_und_Voreinstellung_des_Radtyps()
        ' Run executes the body on its own STA thread with en-US culture and reset settings, and
        ' Start shows a fresh Form1 and pumps pending messages, so every value asserted here is a
        ' startup default rather than something left over from another test.
        Run(Sub()
                Dim f = Start()
                Assert.Equal("Leistungsbedarf (Tretleistung) beim Fahrradfahren berechnen", f.Text)
                Assert.Equal("Eingaben", f.TabControl1.SelectedTab.Text)
                Assert.Equal(4, f.cboRadtyp.Items.Count)
                ' All texts are compared as one array, so a single call reports every differing
                ' field; the defaults give 55 km in 2 h.
                Assert.Equal({"80", "20", "0", "0", "0", "2", "55"},
                             {f.numMasse.Text, f.numTemp.Text, f.numStarthoehe.Text, f.numZielhoehe.Text,
                              f.numGegenwind.Text, f.num_t.Text, f.num_s.Text})
                ' With no selection from the user, the combo box already shows the touring bike,
                ' and the five coefficient fields below carry its values.
                Assert.Equal("Tourenrad auf Asphalt oder festem Weg", f.cboRadtyp.Text)
                ' The decimal point in "0.5" comes from the en-US culture that Run sets, not from
                ' the machine's culture.
                Assert.Equal({"0.5", "0.02", "1.1", "95", "35"},
                             {f.numStirnfläche.Text, f.numRollwiderstand.Text, f.numLuftwiderstand.Text,
                              f.numWirkungsgrad.Text, f.numMaxSpeed.Text})
                ' The print button is expected to be hidden while the input tab is selected.
                Assert.False(f.ToolStripButton2.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Radtyp_setzt_seine_Beiwerte()
        Run(Sub()
                Dim f = Start()
                ' Selecting an index from code is enough to replace all five coefficient texts at
                ' once.
                f.cboRadtyp.SelectedIndex = 1
                Assert.Equal({"0.4", "0.015", "0.92", "98", "60"},
                             {f.numStirnfläche.Text, f.numRollwiderstand.Text, f.numLuftwiderstand.Text,
                              f.numWirkungsgrad.Text, f.numMaxSpeed.Text})
            End Sub)
    End Sub

    <Fact>
    Sub Von_Hand_geaenderter_Beiwert_geht_in_die_Berechnung()
        Run(Sub()
                Dim f = Start()
                ' Wie beim Tippen: erst leer (Rücktaste), dann "-", dann die neue Zahl
                For Each t In {"", "-", "0.9"}
                    ' Setting Text from code never triggers the NumValueInput message, because the
                    ' field is not focused; "" and "-" fail to parse, so NumValue keeps its old
                    ' value until "0.9" arrives.
                    f.numLuftwiderstand.Text = t
                Next
                f.TabControl1.SelectedIndex = 1
                Assert.Contains("Luftwiderstandsbeiwert             : 0.90", Lines(f.lstErgebnisse))
                ' Air drag power scales with the coefficient: 147 W × 0.9 / 1.1 ≈ 120.3 W, shown
                ' as 120 W.
                Assert.Contains("Luftwiderstandsleistung            : 120 W", Lines(f.lstErgebnisse))
            End Sub)
    End Sub

    <Fact>
    Sub Zeit_und_Strecke_ergeben_Geschwindigkeit_Geschwindigkeit_ergibt_Zeit()
        Run(Sub()
                Dim f = Start()
                ' Speed is distance over time: 55 km / 2 h = 27.5 km/h, compared to 6 decimal
                ' places because num_v holds a computed double.
                Assert.Equal(27.5, CDbl(f.num_v.Text), 6)
                f.num_t.Text = "4"
                ' Changing the time recomputes the speed: 55 / 4 = 13.75 km/h.
                Assert.Equal(55 / 4, CDbl(f.num_v.Text), 6)
                f.num_s.Text = "60"
                ' Changing the distance recomputes the speed as well: 60 / 4 = 15 km/h.
                Assert.Equal(15.0, CDbl(f.num_v.Text), 6)
                f.num_v.Text = "20"
                ' Entering a speed recomputes the time from the distance (60 / 20 = 3 h).
                Assert.Equal(3.0, CDbl(f.num_t.Text), 6)
                ' The distance itself stays unchanged when the speed is entered.
                Assert.Equal("60", f.num_s.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Ergebnisblatt_fuer_bekannte_Eingaben()
        Run(Sub()
                Dim f = Start()
                ' Index 1 is the results tab; the sheet is read from the lstErgebnisse items after
                ' switching to it.
                f.TabControl1.SelectedIndex = 1
                Dim l = Lines(f.lstErgebnisse)
                For Each erwartet In {"Masse (Fahrrad + Fahrer + Gepäck)  : 80.0 kg",
                                      "Fahrradtyp: Tourenrad auf Asphalt oder festem Weg",
                                      "Geschwindigkeit                    : 27.50 km/h",
                                      "Luftdichte                         : 1.204 kg/m³",
                                      "Rollreibungsleistung               : 120 W",
                                      "Luftwiderstandsleistung            : 147 W",
                                      "Steigungsleistung                  : 0 W",
                                      "       einschließlich Wirkungsgrad : 281 W"}
                    ' The expected total includes efficiency: (120 + 147 + 0) W / 0.95 ≈ 281 W.
                    Assert.Contains(erwartet, l)
                Next
                ' The print button is expected to become visible once the results tab is shown.
                Assert.True(f.ToolStripButton2.Visible)
                ' Gegenwind: Luftgeschwindigkeit zum Quadrat mal Geschwindigkeit über Grund;
                ' ohne Radtyp (eigener Text oder Esc in der Liste) bleiben die Beiwerte
                f.numGegenwind.Text = "10"
                ' Index -1 means no bike type is selected, so the sheet's type line ends empty
                ' while the coefficient fields keep their values.
                f.cboRadtyp.SelectedIndex = -1
                f.TabControl1.SelectedIndex = 2
                f.TabControl1.SelectedIndex = 1
                ' With 10 km/h headwind the air speed is 37.5 instead of 27.5 km/h: 147 W ×
                ' (37.5/27.5)² ≈ 273 W, shown as 274 W from the unrounded value.
                Assert.Contains("Luftwiderstandsleistung            : 274 W", Lines(f.lstErgebnisse))
                Assert.Contains("Fahrradtyp: ", Lines(f.lstErgebnisse))
            End Sub)
    End Sub

    <Fact>
    Sub Tabelle_listet_die_obersten_31_Geschwindigkeiten()
        Run(Sub()
                Dim f = Start()
                f.TabControl1.SelectedIndex = 2
                Dim l = Lines(f.lstTabelle)
                ' The table has three header lines followed by 31 rows, one per speed.
                Assert.Equal(3 + 31, l.Length)
                Assert.StartsWith("5" & vbTab, l(3))
                ' This is the last row, at 35 km/h: 55 km / 35 km/h ≈ 1.57 h, and 153 W ≈ 120 W ×
                ' 35/27.5 is the rolling power at that speed.
                Assert.Equal("35" & vbTab & "1.57" & vbTab & "55" & vbTab & "153" & vbTab & "304" & vbTab & "0" & vbTab & "480", l(33))
                f.numGegenwind.Text = "10"
                f.TabControl1.SelectedIndex = 1
                f.TabControl1.SelectedIndex = 2
                ' Column 4 is the air drag power: 304 W × (45/35)² ≈ 503 W with 10 km/h headwind.
                Assert.Equal("503", Lines(f.lstTabelle)(33).Split(CChar(vbTab))(4))
            End Sub)
    End Sub

    <Fact>
    Sub Falsche_Eingabe_fragt_Ja_setzt_0_Nein_behaelt_den_Fokus()
        Run(Sub()
                Dim f = Start()
                Const Teil = vbCrLf & "Weiter (und die Eingabe auf 0 setzen)? "
                ' Focusing the field from code runs OnEnter, which marks the field as entered;
                ' only entered fields are checked in OnValidating.
                f.numMasse.Focus()
                f.numMasse.Text = "500"
                ' MessageBox.Show blocks modally, so the answering timer must be registered before
                ' the focus change that raises the dialog; its ticks still run inside the modal
                ' loop.
                Dim meldung = AnswerMsgBox("No")
                f.numTemp.Focus()
                Assert.Equal("Eingabefehler: Die Eingabe ist nicht im zulässigen Wertebereich!" & Teil, meldung())
                Assert.Same(f.numMasse, f.ActiveControl)
                ' The No answer cancels validation, which keeps the focus on the field and paints
                ' it in ErrorColor, red by default.
                Assert.Equal(Color.Red, f.numMasse.BackColor)

                meldung = AnswerMsgBox("Yes")
                f.numTemp.Focus()
                Assert.NotNull(meldung())
                ' The Yes answer writes "0" into the field and lets the focus move on.
                Assert.Equal("0", f.numMasse.Text)
                Assert.Same(f.numTemp, f.ActiveControl)

                f.numStirnfläche.Focus()
                f.numStirnfläche.Text = "-0.5"
                meldung = AnswerMsgBox("Yes")
                f.numTemp.Focus()
                Assert.Equal("Eingabefehler: Negative Eingaben sind nicht zulässig!" & Teil, meldung())
                Assert.Equal("0", f.numStirnfläche.Text)

                f.numGegenwind.Focus()
                ' An empty text makes CDbl throw inside LiesZahl, so the non-numeric message is
                ' the one shown.
                f.numGegenwind.Text = ""
                meldung = AnswerMsgBox("Yes")
                f.numTemp.Focus()
                Assert.Equal("Eingabefehler: Nur numerische Eingaben!" & Teil, meldung())
            End Sub)
    End Sub

    <Fact>
    Sub Grafik_zeigt_Gesamt_und_Luftwiderstandsleistung_mit_Zoom()
        Run(Sub()
                Dim f = Start()
                f.TabControl1.SelectedIndex = 2
                ' Skip(3) drops the header lines, leaving rows whose column 0 is the speed.
                Dim tabelle = Lines(f.lstTabelle).Skip(3).Select(Function(z) z.Split(CChar(vbTab))).ToArray()
                f.TabControl1.SelectedIndex = 3
                Dim gesamt = f.Chart1.Series("Gesamtleistung inkl. Wirkungsgrad").Points
                Dim luft = f.Chart1.Series("Luftwiderstandsleistung").Points
                Assert.Equal({36, 36}, {gesamt.Count, luft.Count})
                For Each zeile In tabelle
                    ' The point index equals the speed in column 0, so the table's total (column
                    ' 6) and air drag (column 4) must match the chart values exactly.
                    Assert.Equal({CDbl(zeile(6)), CDbl(zeile(4))}, {gesamt(CInt(zeile(0))).YValues(0), luft(CInt(zeile(0))).YValues(0)})
                Next
                ' The button label and the axis view alternate on each click: Zoom Out with view
                ' 5–35, then Zoom In with view 0–35, then back again.
                For Each erwartet In {"Zoom Out 5 35", "Zoom In 0 35", "Zoom Out 5 35"}
                    With f.Chart1.ChartAreas("ChartArea1").AxisX.ScaleView
                        Assert.Equal(erwartet, f.btnResetZoom.Text & " " & .ViewMinimum & " " & .ViewMaximum)
                    End With
                    f.btnResetZoom.PerformClick()
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Druck_von_Ergebnisblatt_und_Tabelle()
        Run(Sub()
                Dim f = Start()
                f.TabControl1.SelectedIndex = 1
                f.ToolStripButton2.PerformClick()
                ' The results tab prints through a frmPrint window, and exactly one such window is
                ' expected to be open.
                Dim fr = Application.OpenForms.OfType(Of frmPrint).Single()
                Assert.Equal(String.Concat(Lines(f.lstErgebnisse).Select(Function(z) z & vbCrLf)), clsPrint.str2)
                Assert.Null(clsPrint.str3)
                ' Die Seite entsteht, und der Druckknopf der Vorschau druckt sie auf dem Standarddrucker
                Dim seiten As Integer = 0
                AddHandler fr.Document.EndPrint, Sub(s, e) seiten += 1
                Dim bar = fr.Controls.OfType(Of ToolBar).Single()
                ' ToolBar offers no public way to click a button, so the protected OnButtonClick
                ' is invoked by reflection to raise ButtonClick for the first button.
                GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                ' EndPrint fires once per print job, so a count of 1 means the click printed
                ' exactly one job.
                Assert.Equal(1, seiten)
                Assert.IsType(Of StandardPrintController)(fr.Document.PrintController)
                fr.Close()

                f.TabControl1.SelectedIndex = 2
                f.ToolStripButton2.PerformClick()
                Assert.Equal(String.Concat(Lines(f.lstTabelle).Select(Function(z) z & vbCrLf)), clsPrint.str2)
                Assert.StartsWith("Legende:" & vbCrLf & "Pr = Rollreibungsleistung", clsPrint.str3)
                ' Printing the table must not leave a second frmPrint open alongside the first.
                Assert.Single(Application.OpenForms.OfType(Of frmPrint))
            End Sub)
    End Sub

    <Fact>
    Sub Druck_der_Grafik_zeigt_ihre_Vorschau()
        Run(Sub()
                Dim f = Start()
                f.TabControl1.SelectedIndex = 3
                Dim vorschau As PrintPreviewDialog = Nothing
                ' The chart preview is shown with ShowDialog and would block, so this handler
                ' records the dialog and closes it on the next timer tick.
                Answer(Function(d) TypeOf d Is PrintPreviewDialog, Sub(d)
                                                                      vorschau = CType(d, PrintPreviewDialog)
                                                                      d.Close()
                                                                  End Sub)
                f.ToolStripButton2.PerformClick()
                Assert.NotNull(vorschau.Document)
                ' The chart uses a plain PrintPreviewDialog rather than frmPrint.
                Assert.IsNotType(Of frmPrint)(vorschau)
            End Sub)
    End Sub

    <Fact>
    Sub Hilfe_oeffnet_Bicycle_chm_sonst_Meldung()
        Run(Sub()
                Dim ordner = Path.Combine(Path.GetTempPath(), "bicycle-hilfe-" & Guid.NewGuid().ToString("N"))
                Dim protokoll = Path.Combine(ordner, "viewer.txt")
                Dim viewer = Path.Combine(ordner, "viewer.sh")
                Directory.CreateDirectory(ordner)
                ' The script writes its arguments to a .tmp file and then renames it, so the
                ' polling loop below never reads a half-written log.
                File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > " & protokoll & ".tmp && mv " & protokoll & ".tmp " & protokoll & vbLf)
                Process.Start("chmod", "+x " & viewer).WaitForExit()
                ' MONO_HELP_VIEWER points the help call at the script above, which stands in for a
                ' real viewer.
                Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
                Dim vorher = Environment.CurrentDirectory
                Dim f = Start()
                Try
                    ' Bicycle.chm liegt beim Programm
                    Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                    f.ToolStripButton3.PerformClick()
                    Dim warte = Stopwatch.StartNew()
                    ' DoEvents keeps the UI thread pumping while the test waits up to 30 seconds
                    ' for the viewer log to appear.
                    While Not File.Exists(protokoll) AndAlso warte.Elapsed.TotalSeconds < 30
                        Application.DoEvents()
                        Threading.Thread.Sleep(100)
                    End While
                    Assert.Contains("Bicycle.chm", File.ReadAllText(protokoll))

                    ' The new temp folder holds only the script, so the help file cannot be found
                    ' from there and the message is shown instead.
                    Environment.CurrentDirectory = ordner
                    Dim meldung = AnswerMsgBox("OK")
                    f.ToolStripButton3.PerformClick()
                    Assert.EndsWith(": Die Hilfedatei ""Bicycle.chm"" wurde nicht gefunden!", meldung())
                Finally
                    ' The current directory is process-wide, so it is restored even when an
                    ' assertion fails.
                    Environment.CurrentDirectory = vorher
                End Try
            End Sub)
    End Sub

    <Fact>
    Sub Info_zeigt_Programminformationen_und_schliesst_mit_OK()
        Run(Sub()
                Dim f = Start()
                Dim gezeigt As String() = Nothing
                Answer(Function(d) TypeOf d Is frmAbout, Sub(d)
                                                             Dim fa = CType(d, frmAbout)
                                                             gezeigt = {fa.lblTitel.Text, fa.lblVersion.Text, fa.lblBeschreibung.Text}
                                                             ' Clicking OK from inside the tick closes the
                                                             ' dialog; the timer then stops once frmAbout is no
                                                             ' longer among the open forms.
                                                             fa.btnOK.PerformClick()
                                                         End Sub)
                f.ToolStripButton4.PerformClick()
                Assert.Equal({"Bicycle", "Version 1.0.0.0", "Leistungsbedarf (Tretleistung) beim Fahrradfahren"}, gezeigt)
                Assert.False(Application.OpenForms.OfType(Of frmAbout).Any())
            End Sub)
    End Sub

    <Fact>
    Sub Beenden_speichert_Eingaben_und_Radtyp_fuer_den_naechsten_Start()
        Run(Sub()
                Dim f = Start()
                f.numMasse.Text = "95.5"
                f.num_s.Text = "70"
                f.cboRadtyp.SelectedIndex = 3
                f.ToolStripButton1.PerformClick()
                Assert.True(f.IsDisposed)
                ' Run resets My.Settings before each test, so these values can only come from
                ' closing this form.
                Assert.Equal({95.5, 70.0, 3.0}, {Settings().m, Settings().s, CDbl(Settings().cboRadtypInd)})

                Dim g = Start()
                ' Index 3 reappears on the next start as the recumbent bike's name, together with
                ' the saved inputs.
                Assert.Equal({"95.5", "70", "Liegerad auf Asphalt"}, {g.numMasse.Text, g.num_s.Text, g.cboRadtyp.Text})
            End Sub)
    End Sub

End Class
