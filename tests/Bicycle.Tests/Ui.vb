Imports System.Globalization
Imports System.Reflection
Imports System.Threading

' Hilfen der Tests: jeder Test läuft auf einem eigenen STA-Thread mit fester Kultur (en-US), mit
' den Vorgaben von My.Settings, und Form1 wird wie im Programm erzeugt und angezeigt.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui

    Function Settings() As Global.Bicycle.My.MySettings
        Return Global.Bicycle.My.MySettings.Default
    End Function

    Sub Run(ByVal body As Action)
        Dim fehler As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Try
                                     Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                                     Settings().Reset()
                                     body()
                                 Catch ex As Exception
                                     fehler = ex
                                 Finally
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                         f.Dispose()
                                     Next
                                 End Try
                             End Sub)
        th.IsBackground = True
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        Assert.True(th.Join(120000), "Test hängt (offener Dialog?)")
        If fehler IsNot Nothing Then Throw New Exception(fehler.Message, fehler)
    End Sub

    Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Sobald ein Formular offen ist, auf das match passt (etwa ein modaler Dialog), läuft action
    ' damit, bei jedem Takt wieder, bis dieses Formular geschlossen ist
    Sub Answer(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim ziel As Form = Nothing
        AddHandler tm.Tick, Sub()
                                Dim offen = Application.OpenForms.Cast(Of Form).ToArray()
                                If ziel Is Nothing Then ziel = offen.FirstOrDefault(match)
                                If ziel Is Nothing Then
                                    Exit Sub
                                ElseIf offen.Contains(ziel) Then
                                    action(ziel)
                                Else
                                    tm.Stop()
                                End If
                            End Sub
        tm.Start()
    End Sub

    ' Antwortet auf die nächste MessageBox (unter Mono eine MessageBoxForm) mit dem Knopf knopf;
    ' die gelieferte Funktion gibt danach "Titel: Meldung" zurück
    Function AnswerMsgBox(ByVal knopf As String) As Func(Of String)
        Dim meldung As String = Nothing
        Answer(Function(f) f.GetType().Name = "MessageBoxForm",
               Sub(f)
                   meldung = f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = knopf).PerformClick()
               End Sub)
        Return Function() meldung
    End Function

    Function Lines(ByVal lst As ListBox) As String()
        Return lst.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

End Module
