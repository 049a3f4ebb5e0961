Imports System.IO

' Ein kurzer Test je Aufgabe aus JOBS.md, durch Form1, wie das Programm es aufbaut.
Public Class JobTests

    <Fact>
    Sub Job01_Start_zeigt_Eingaben_mit_Vorgaben_und_Voreinstellung_des_Radtyps()
        Run(Sub()
                Dim f = Start()
                Assert.Equal("Leistungsbedarf (Tretleistung) beim Fahrradfahren berechnen", f.Text)
                Assert.Equal("Eingaben", f.TabControl1.SelectedTab.Text)
                Assert.Equal(4, f.cboRadtyp.Items.Count)
                Assert.Equal({"80", "20", "0", "0", "0", "2", "55"},
                             {f.numMasse.Text, f.numTemp.Text, f.numStarthoehe.Text, f.numZielhoehe.Text,
                              f.numGegenwind.Text, f.num_t.Text, f.num_s.Text})
                Assert.Equal("Tourenrad auf Asphalt oder festem Weg", f.cboRadtyp.Text)
                Assert.Equal({"0.5", "0.02", "1.1", "95", "35"},
                             {f.numStirnfläche.Text, f.numRollwiderstand.Text, f.numLuftwiderstand.Text,
                              f.numWirkungsgrad.Text, f.numMaxSpeed.Text})
                Assert.False(f.ToolStripButton2.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Job02_Radtyp_setzt_seine_Beiwerte()
        Run(Sub()
                Dim f = Start()
                f.cboRadtyp.SelectedIndex = 1
                Assert.Equal({"0.4", "0.015", "0.92", "98", "60"},
                             {f.numStirnfläche.Text, f.numRollwiderstand.Text, f.numLuftwiderstand.Text,
                              f.numWirkungsgrad.Text, f.numMaxSpeed.Text})
            End Sub)
    End Sub

    <Fact>
    Sub Job03_Von_Hand_geaenderter_Beiwert_geht_in_die_Berechnung()
        Run(Sub()
                Dim f = Start()
                f.numLuftwiderstand.Text = "0.9"
                f.TabControl1.SelectedIndex = 1
                Assert.Contains("Luftwiderstandsbeiwert             : 0.90", Lines(f.lstErgebnisse))
                Assert.Contains("Luftwiderstandsleistung            : 120 W", Lines(f.lstErgebnisse))
            End Sub)
    End Sub

    <Fact>
    Sub Job04_Zeit_und_Strecke_ergeben_Geschwindigkeit_Geschwindigkeit_ergibt_Zeit()
        Run(Sub()
                Dim f = Start()
                Assert.Equal(27.5, CDbl(f.num_v.Text), 6)
                f.num_t.Text = "4"
                Assert.Equal(55 / 4, CDbl(f.num_v.Text), 6)
                f.num_s.Text = "60"
                Assert.Equal(15.0, CDbl(f.num_v.Text), 6)
                f.num_v.Text = "20"
                Assert.Equal(3.0, CDbl(f.num_t.Text), 6)
                Assert.Equal("60", f.num_s.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Job06_Ergebnisblatt_fuer_bekannte_Eingaben()
        Run(Sub()
                Dim f = Start()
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
                    Assert.Contains(erwartet, l)
                Next
                Assert.True(f.ToolStripButton2.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Job07_Tabelle_listet_die_obersten_31_Geschwindigkeiten()
        Run(Sub()
                Dim f = Start()
                f.TabControl1.SelectedIndex = 2
                Dim l = Lines(f.lstTabelle)
                Assert.Equal(3 + 31, l.Length)
                Assert.StartsWith("5" & vbTab, l(3))
                Assert.Equal("35" & vbTab & "1.57" & vbTab & "55" & vbTab & "153" & vbTab & "304" & vbTab & "0" & vbTab & "480", l(33))
            End Sub)
    End Sub

End Class
