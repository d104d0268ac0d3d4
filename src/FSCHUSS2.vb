''' <summary>
''' Options dialog for the schussbild hide-labels setting: on load it sets localized captions and
''' copies the configured value into the checkbox.
''' </summary>
Public Class FSCHUSS2

    Private Sub FSCHUSS2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call fillTexte()
        Call fillForm()
    End Sub

    Private Sub fillTexte()
        Text = mTexte.Mytexte.optionen
        clabelsausblenden.Text = mTexte.Mytexte.beschriftungAusblenden
    End Sub

    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        ' Saving happens only here, so closing the window any other way discards the checkbox
        ' change.
        Call saveForm()
        Close()
    End Sub

    Private Sub fillForm()
        clabelsausblenden.Checked = mGlobal.Mykonfiguration.schussbild.labelsAusblenden
    End Sub

    Private Sub saveForm()
        mGlobal.Mykonfiguration.schussbild.labelsAusblenden = clabelsausblenden.Checked
    End Sub

End Class
