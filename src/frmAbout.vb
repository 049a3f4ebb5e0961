Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Programminformationen aus den Assembly-Angaben
        With My.Application.Info
            Me.Text = "Info über " & .Title
            lblTitel.Text = .Title
            lblVersion.Text = "Version " & .Version.ToString()
            lblBeschreibung.Text = .Description
            lblCopyright.Text = .Copyright
        End With
    End Sub

End Class
