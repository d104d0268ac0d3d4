''' <summary>
''' Options dialog that edits a configuration object handed in through the konfiguration property:
''' it picks the target, language, unit system, currency and data folder, and shows a preview of the
''' selected target. The caller must assign konfiguration before the form loads, because Load reads
''' it to set the controls and then relabels them. Language, unit, currency and folder choices are
''' written into the configuration as soon as they are clicked. The target choice is only copied
''' back in bok_Click. Each target radio button redraws the preview through fill_schussbild when it
''' becomes checked.
''' </summary>
Public Class FOPT1
    Private _konfiguration As cDaten.tKonfiguration

    Public Property konfiguration() As cDaten.tKonfiguration
        Get
            Return _konfiguration
        End Get
        Set(value As cDaten.tKonfiguration)
            _konfiguration = value
        End Set
    End Property

    Private Sub FOPT1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' fill_texte runs first so the controls have their labels in the current language before
        ' fill_form sets their checked state.
        fill_texte()
        fill_form()
    End Sub

    ''' <summary>
    ''' Maps each stored setting to its radio button, and any value not listed falls back to the
    ''' first option of its group. Setting Checked raises CheckedChanged when the value changes, so
    ''' the matching target handler also draws the preview here.
    ''' </summary>
    Private Sub fill_form()
        Select Case _konfiguration.anschussscheibe
            Case cDaten.anschussscheibe.anschussscheibeAlex
                rbAnschussScheibe0.Checked = True
            Case cDaten.anschussscheibe.anschussscheibeAlexOptimRed
                rbAnschussScheibe05.Checked = True
            Case cDaten.anschussscheibe.anschussscheibeEcki100
                rbAnschussScheibe10.Checked = True
            Case cDaten.anschussscheibe.anschussscheibeEcki200
                rbAnschussScheibe11.Checked = True
            Case cDaten.anschussscheibe.anschussscheibeLM
                rbAnschussScheibe20.Checked = True
            Case Else
                rbAnschussScheibe0.Checked = True
        End Select

        Select Case _konfiguration.sprache
            Case cDaten.sprachen.deutsch
                osprachede.Checked = True
            Case cDaten.sprachen.englisch
                ospracheus.Checked = True
            Case Else
                osprachede.Checked = True
        End Select

        Select Case _konfiguration.einheit
            Case cDaten.einheiten.metrisch
                oeinheitmetrisch.Checked = True
            Case cDaten.einheiten.imperial
                oeinheitimperial.Checked = True
            Case Else
                oeinheitmetrisch.Checked = True
        End Select

        Select Case _konfiguration.waehrung
            Case cDaten.waehrungen.EUR
                owaehrungEUR.Checked = True
            Case cDaten.waehrungen.CHF
                owaehrungCHF.Checked = True
            Case cDaten.waehrungen.GBP
                owaehrungGBP.Checked = True
            Case cDaten.waehrungen.USD
                owaehrungUSD.Checked = True
            Case Else
                owaehrungEUR.Checked = True
        End Select

        ' Or evaluates both sides. Directory.Exists returns False for an empty path, so an empty,
        ' missing or deleted folder gets the default. The default is written into the
        ' configuration itself, not only the text box.
        If mUtils.leerstring(_konfiguration.datenpfad) Or Not IO.Directory.Exists(_konfiguration.datenpfad) Then
            ' Builds the per-user application data folder plus the product name and a trailing
            ' backslash, the same ending bdatenpfad_Click enforces.
            _konfiguration.datenpfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.ProductName & "\"
        End If

        txtdatenpfad.Text = _konfiguration.datenpfad

    End Sub

    ''' <summary>
    ''' Draws on a fresh 690×690 bitmap and swaps it into the picture box. The Graphics is disposed
    ''' before the bitmap is handed over, and the previous image is disposed only after the new one
    ''' is ready.
    ''' </summary>
    Private Sub fill_schussbild(PMschussbild As cDaten.anschussscheibe)
        Dim mgraphics As Graphics
        Dim mbitmap As New Bitmap(690, 690)
        mgraphics = Graphics.FromImage(mbitmap)
        mgraphics.Clear(pbschussbild.BackColor)
        mPrint.schussbild(PMschussbild, mgraphics, 5, 0, 100, 160)
        mgraphics.Dispose()
        If pbschussbild.Image IsNot Nothing Then pbschussbild.Image.Dispose()
        pbschussbild.Image = mbitmap
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Copies the checked target option into the configuration; if none is checked the stored value
    ''' stays unchanged. The other settings were already written by their click handlers. It then
    ''' reloads the text table for the chosen language.
    ''' </summary>
    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click

        If rbAnschussScheibe0.Checked Then
            _konfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeAlex
        ElseIf rbAnschussScheibe05.Checked Then
            _konfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeAlexOptimRed
        ElseIf rbAnschussScheibe10.Checked Then
            _konfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeEcki100
        ElseIf rbAnschussScheibe11.Checked Then
            _konfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeEcki200
        ElseIf rbAnschussScheibe20.Checked Then
            _konfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeLM
        End If

        mTexte.fill_mytexte(_konfiguration.sprache)

    End Sub

    ''' <summary>
    ''' Each of these handlers ignores the event of the button being unchecked, so one selection
    ''' change draws the preview once, not twice.
    ''' </summary>
    Private Sub rbAnschussScheibe0_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnschussScheibe0.CheckedChanged
        If rbAnschussScheibe0.Checked Then
            fill_schussbild(cDaten.anschussscheibe.anschussscheibeAlex)
        End If
    End Sub
    Private Sub rbAnschussScheibe05_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnschussScheibe05.CheckedChanged
        If rbAnschussScheibe05.Checked Then
            fill_schussbild(cDaten.anschussscheibe.anschussscheibeAlexOptimRed)
        End If
    End Sub

    Private Sub rbAnschussScheibe10_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnschussScheibe10.CheckedChanged
        If rbAnschussScheibe10.Checked Then
            fill_schussbild(cDaten.anschussscheibe.anschussscheibeEcki100)
        End If
    End Sub

    Private Sub rbAnschussScheibe11_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnschussScheibe11.CheckedChanged
        If rbAnschussScheibe11.Checked Then
            fill_schussbild(cDaten.anschussscheibe.anschussscheibeEcki200)
        End If
    End Sub


    Private Sub rbAnschussScheibe20_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnschussScheibe20.CheckedChanged
        If rbAnschussScheibe20.Checked Then
            fill_schussbild(cDaten.anschussscheibe.anschussscheibeLM)
        End If
    End Sub


    ''' <summary>
    ''' Order matters: fill_mytexte must refill mTexte.Mytexte before fill_texte reads it, or the
    ''' labels stay in the old language.
    ''' </summary>
    Private Sub osprachede_Click(sender As Object, e As EventArgs) Handles osprachede.Click
        _konfiguration.sprache = cDaten.sprachen.deutsch
        mTexte.fill_mytexte(_konfiguration.sprache)
        fill_texte()
    End Sub

    Private Sub ospracheus_Click(sender As Object, e As EventArgs) Handles ospracheus.Click
        _konfiguration.sprache = cDaten.sprachen.englisch
        mTexte.fill_mytexte(_konfiguration.sprache)
        fill_texte()
    End Sub

    ''' <summary>
    ''' These handlers use Click, not CheckedChanged, so fill_form checking a button in code does
    ''' not write anything back. Only a user action changes the configuration.
    ''' </summary>
    Private Sub oeinheitmetrisch_Click(sender As Object, e As EventArgs) Handles oeinheitmetrisch.Click
        _konfiguration.einheit = cDaten.einheiten.metrisch
    End Sub

    Private Sub oeinheitimperial_Click(sender As Object, e As EventArgs) Handles oeinheitimperial.Click
        _konfiguration.einheit = cDaten.einheiten.imperial
    End Sub

    Private Sub fill_texte()
        Me.Text = mTexte.Mytexte.optionen
        gbanschussscheibe.Text = mTexte.Mytexte.anschuss_scheibe
        gbeinheiten.Text = mTexte.Mytexte.einheiten
        gbsprache.Text = mTexte.Mytexte.sprache
        gbwaehrung.Text = mTexte.Mytexte.waehrung
        rbAnschussScheibe0.Text = mTexte.Mytexte.scheibe1
        rbAnschussScheibe10.Text = mTexte.Mytexte.scheibe2
        rbAnschussScheibe11.Text = mTexte.Mytexte.scheibe3
        rbAnschussScheibe20.Text = mTexte.Mytexte.scheibe4
        rbAnschussScheibe05.Text = mTexte.Mytexte.scheibe5
        oeinheitimperial.Text = mTexte.Mytexte.imperial
        oeinheitmetrisch.Text = mTexte.Mytexte.metrisch
        ' The leading space is kept in the button caption.
        bdatenpfad.Text = " " & mTexte.Mytexte.aendern
        gbdatenfpad.Text = mTexte.Mytexte.datenpfad_fuer_ladungen
    End Sub

    ''' <summary>
    ''' Preselects the current folder only if it still exists. Cancelling leaves both the text box
    ''' and the configuration unchanged.
    ''' </summary>
    Private Sub bdatenpfad_Click(sender As Object, e As EventArgs) Handles bdatenpfad.Click
        Using mfolderbrowserdialog As New FolderBrowserDialog
            With mfolderbrowserdialog
                If IO.Directory.Exists(txtdatenpfad.Text) Then
                    .SelectedPath = txtdatenpfad.Text
                End If
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtdatenpfad.Text = .SelectedPath
                    ' Ensures a trailing backslash, for example a chosen path C:\Data becomes
                    ' C:\Data\, matching the form of the default path.
                    If Not txtdatenpfad.Text.EndsWith("\") Then txtdatenpfad.Text &= "\"
                    _konfiguration.datenpfad = txtdatenpfad.Text
                End If
            End With
        End Using
    End Sub

    Private Sub owaehrungEUR_Click(sender As Object, e As EventArgs) Handles owaehrungEUR.Click
        _konfiguration.waehrung = cDaten.waehrungen.EUR
    End Sub

    Private Sub owaehrungUSD_Click(sender As Object, e As EventArgs) Handles owaehrungUSD.Click
        _konfiguration.waehrung = cDaten.waehrungen.USD
    End Sub

    Private Sub owaehrungCHF_Click(sender As Object, e As EventArgs) Handles owaehrungCHF.Click
        _konfiguration.waehrung = cDaten.waehrungen.CHF
    End Sub

    Private Sub owaehrungGBP_Click(sender As Object, e As EventArgs) Handles owaehrungGBP.Click
        _konfiguration.waehrung = cDaten.waehrungen.GBP
    End Sub

End Class
