' Wires the main form's menus, toolbar buttons, context menus and input controls to the form's
' workers: chart-type switching, file and print commands, modal tool dialogs, copying charges and
' building load ladders, wind selection, weapon lists and grain/gram powder entry. Charges live in
' _ladungen and weapons in _waffen, and both are found by guid string. The two weapon combos are
' bound to guid-keyed dictionaries, so a guid picked in one can be set in the other. _manualchange
' is a shared guard: while it is True, the powder text handlers skip conversion and recalculation,
' so programmatic fills and mirrored updates do not set off each other. Dialogs are created in
' Using blocks, and any results are read back after ShowDialog and before disposal.
Partial Public Class FCALC1
    Inherits Form

#Region "Chart"

    ''' <summary>
    ''' Click also fires when the button was already checked, so the Checked test keeps the chart
    ''' type from being set before the button is really selected.
    ''' </summary>
    Private Sub rbchartvelocity_Click(sender As Object, e As EventArgs) Handles rbchartvelocity.Click
        If rbchartvelocity.Checked Then
            _charttyp = cDaten.charttyp.charttypVelocity
            switch_charttyp()
        End If
    End Sub
    ''' <summary>
    ''' Sets exactly one of the three chart radio buttons to match _charttyp, then redraws through
    ''' bere_kurve. If _charttyp holds none of the three cases, no button changes but the curve is
    ''' still recalculated.
    ''' </summary>
    Private Sub switch_charttyp()
        'charttyp wurde verändert, Optionen zum darstellen aktualisieren
        Select Case _charttyp
            Case cDaten.charttyp.charttypDrop
                rbchartdrop.Checked = True
                rbchartenergy.Checked = False
                rbchartvelocity.Checked = False
            Case cDaten.charttyp.charttypEnergy
                rbchartdrop.Checked = False
                rbchartenergy.Checked = True
                rbchartvelocity.Checked = False
            Case cDaten.charttyp.charttypVelocity
                rbchartdrop.Checked = False
                rbchartenergy.Checked = False
                rbchartvelocity.Checked = True
        End Select
        bere_kurve()
    End Sub
    Private Sub cvergleich_CheckedChanged(sender As Object, e As EventArgs) Handles cvergleich.CheckedChanged
        ' Anzeige und Äußeres herrichten
        If cvergleich.Checked Then
            cvergleich.Text = mTexte.Mytexte.vergleichen_mit & ":"
            ' Opens the comparison list right away, so checking the box leads straight to choosing
            ' what to compare with.
            cbovergleich.DroppedDown = True
        Else
            cvergleich.Text = mTexte.Mytexte.vergleichen_mit & " ..."
        End If
        ' Visibility follows the checkbox in both branches, so unchecking hides the list again.
        cbovergleich.Visible = cvergleich.Checked

        ' The True/False calls to einfrieren bracket the recalculation and must stay paired around
        ' bere_kurve.
        mUtils.einfrieren(Me, True)
        bere_kurve()
        mUtils.einfrieren(Me, False)
    End Sub

#End Region

#Region "Menue"

    Private Sub menneu_Click(sender As Object, e As EventArgs) Handles menneu.Click
        ' The Boolean selects new (True) or open (False). The empty string passes no file path,
        ' unlike the recent-files handler, which passes one.
        laden(True, "")
    End Sub
    Private Sub menoeffnen_Click(sender As Object, e As EventArgs) Handles menoeffnen.Click
        laden(False, "")
    End Sub
    Private Sub menspeichern_Click(sender As Object, e As EventArgs) Handles menspeichern.Click
        ' An empty string gives speichern no explicit file name.
        speichern("")
    End Sub
    Private Sub menspeichernunter_Click(sender As Object, e As EventArgs) Handles menspeichernunter.Click
        speichernunter()
    End Sub
    Private Sub mendrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mendrucken.Click
        drucken(cDaten.drucktyp.drucktypLadung)
    End Sub
    Private Sub menexit_Click(sender As Object, e As EventArgs) Handles menexit.Click
        Close()
    End Sub
    Private Sub menBC_Click(sender As Object, e As EventArgs) Handles menBC.Click
        ' The BC dialog starts with leer set and the form's current _beta as its value.
        Using f As New FBC1
            f.leer = True
            f.beta = _beta
            f.ShowDialog()
        End Using
    End Sub
    Private Sub menetiketten_Click(sender As Object, e As EventArgs) Handles menetiketten.Click
        Using f As New FETIKETT1
            f.leer = True
            f.ShowDialog()
        End Using
    End Sub
    Private Sub menopt_Click(sender As Object, e As EventArgs) Handles menopt.Click
        optionen()
    End Sub
    Private Sub meninfoueber_Click(sender As Object, e As EventArgs) Handles meninfoueber.Click
        Using f As New FINFO1
            f.ShowDialog()
        End Using
    End Sub
    Private Sub menQLgeschoss_Click(sender As Object, e As EventArgs) Handles menQLgeschoss.Click
        quickload_import(cSpeichern.quickloadImportTyp.quickloadImportTypGeschoss)
    End Sub
    Private Sub menQLladung_Click(sender As Object, e As EventArgs) Handles menQLladung.Click
        quickload_import(cSpeichern.quickloadImportTyp.quickloadImportTypLadung)
    End Sub

#End Region

#Region "Einschuss-Scheibe"

    Private Sub mendruckenanschussscheibeleer_Click(sender As Object, e As EventArgs) Handles mendruckenanschussscheibeleer.Click
        drucken(cDaten.drucktyp.drucktypEinschussScheibeLeer)
    End Sub
    Private Sub cmsflugbahnBildSpeichern_Click(sender As Object, e As EventArgs) Handles cmsflugbahnBildSpeichern.Click '----------- Bild sichern
        ' Writes the trajectory chart as PNG only when the dialog returns OK with a non-empty file
        ' name. Cancel leaves without saving.
        Using f As New SaveFileDialog()
            With f
                .Title = mTexte.Mytexte.bild_speichern_unter
                .Filter = "png|*.png"
                If .ShowDialog = DialogResult.OK Then
                    If .FileName <> "" Then chtFlugbahn.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                Else
                    Exit Sub
                End If
            End With
        End Using
    End Sub

#End Region

#Region "Ladung"

    Private Sub cladungWaffe_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cladungWaffe.SelectionChangeCommitted
        ' The charge is saved first, with False as its argument, and then the twist tab's weapon
        ' is matched to the charge's weapon.
        save_ladung(False)
        ' Both combos are keyed by weapon guid, so the value carries over directly. Any exception
        ' from the assignment is ignored, so the charge's weapon change still stands.
        Try
            cdrallwaffe.SelectedValue = cladungWaffe.SelectedValue
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmsLadungKopieren_Click(sender As Object, e As EventArgs) Handles cmsLadungKopieren.Click
        copy_ladung()
    End Sub
    Private Sub bladungcopy_Click(sender As Object, e As EventArgs) Handles bladungcopy.Click
        copy_ladung()
    End Sub
    Private Sub bladungladeleiter_Click(sender As Object, e As EventArgs) Handles bladungladeleiter.Click
        ladeleiter()
    End Sub
    Private Sub cmsLadungKopierenLadeleiter_Click(sender As Object, e As EventArgs) Handles cmsLadungKopierenLadeleiter.Click
        ladeleiter()
    End Sub
    ''' <summary>
    ''' Builds a load ladder: it shows the ladder dialog for the displayed charge and makes one copy
    ''' per powder step between the chosen bounds. It does nothing without charges, without grid
    ''' rows, or when no charge guid is shown.
    ''' </summary>
    Private Sub ladeleiter()
        ' Ladung kopieren
        Dim pulvervon As Double
        Dim pulverbis As Double
        Dim steigerung As Double
        Dim ladung As New cDaten.tLadung
        Dim ladungquelleguid As String = ""

        '##ladeleiter holen
        If _ladungen.Count = 0 Then Exit Sub
        If dgvLadungen.RowCount = 0 Then Exit Sub

        ' The source guid is read once here, so every copy in the loop comes from this same charge
        ' whatever the form shows after each copy.
        ladungquelleguid = lladungguid.Text
        If ladungquelleguid = "" Then Exit Sub
        Try
            'ladung auf ladungfeld
            ladung = (From c1 As cDaten.tLadung In _ladungen Where c1.guid = ladungquelleguid).First
        Catch ex As Exception
        End Try
        pulvervon = ladung.pulvermenge_gn

        ' Ladeleiterdialog aufschalten
        Using f As New FLADELEITER1
            With f
                .ladungvon = pulvervon
                .ladungname = ladung.pulver
                If .ShowDialog = DialogResult.OK Then
                    ' Ladeleiter konnte aufbereitet werden
                    pulvervon = .ladungvon
                    pulverbis = .ladungbis
                    steigerung = .steigerung

                    ' Bounds and step are rounded to two decimals and held as Decimal, so the loop
                    ' counter adds exactly and the upper bound is reached without floating-point
                    ' drift.
                    Dim von As Decimal = mUtils.runden(pulvervon, 2)
                    Dim bis As Decimal = mUtils.runden(pulverbis, 2)
                    Dim stei As Decimal = mUtils.runden(steigerung, 2)

                    ' Example: from 40, to 41, step 0.25 gives 40, 40.25, 40.5, 40.75 and 41, so
                    ' five copies are made, each named with its own powder amount.
                    For z As Decimal = von To bis Step stei
                        copy_ladung(ladungquelleguid, z)
                    Next

                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Copies a charge into a new entry with a fresh guid. The source is PMguidQuelle, or the
    ''' displayed charge when that is empty. A PMpulvermenge of 0 keeps the source's powder amount,
    ''' which is how the plain copy buttons call it.
    ''' </summary>
    Private Sub copy_ladung(Optional PMguidQuelle As String = "", Optional PMpulvermenge As Double = 0)
        'PMguidQuelle = Guid der zu kopierenden Ladung
        'PMpulvermenge = Wert der Pulvermenge in der neuen Ladung (grain!)
        Dim ladungquelleguid As String = ""
        Dim ladung As New cDaten.tLadung
        Dim neueladungguid As String = ""
        If _ladungen.Count = 0 Then Exit Sub
        If dgvLadungen.RowCount = 0 Then Exit Sub
        If PMguidQuelle = "" Then
            ladungquelleguid = lladungguid.Text
        Else
            ladungquelleguid = PMguidQuelle
        End If
        neueladungguid = System.Guid.NewGuid.ToString
        ' The guid is generated before this check, so an empty source guid simply leaves it
        ' unused.
        If ladungquelleguid = "" Then Exit Sub
        Try
            'Alte ladung auf ladungfeld
            ladung = (From c1 As cDaten.tLadung In _ladungen Where c1.guid = ladungquelleguid).First
        Catch ex As Exception
        End Try
        ' This guid check decides whether a source charge was found. If the lookup threw, nothing
        ' is added.
        If ladung.guid <> "" Then
            ' Set before the list and grid are refilled, so the powder text boxes filled for the
            ' new charge do not run their conversion and recalculation.
            _manualchange = True

            'Neue ladung
            ladung.guid = neueladungguid
            ' The copy takes the powder name as its label, drops the source's shot images and is
            ' dated now.
            ladung.bezeichnung = ladung.pulver
            ladung.schussbilder = Nothing
            ladung.datum = Now
            If PMpulvermenge > 0 Then
                ' Pulvermenge soll eingefügt werden
                ladung.pulvermenge_gn = PMpulvermenge
                ' Example: powder "P" with 42.5 gives "P (42.5) " followed by the localized grain
                ' word. The number is turned into text with the current culture, so the decimal
                ' separator may be a comma.
                ladung.bezeichnung &= " (" & PMpulvermenge & ") " & mTexte.Mytexte.grain
            End If
            _ladungen.Add(ladung)
            fill_dgvLadungen()
            ' The grid is rebuilt before the new charge is shown, so the new guid is already in
            ' the list when fill_ladung looks for it.
            fill_ladung(neueladungguid)
        End If

        ' Reset on every path past the early exits, including when no source charge was found.
        _manualchange = False

    End Sub

#End Region

#Region "Kopfteil"

    Private Sub pbspenden_Click(sender As Object, e As EventArgs) Handles pbspenden.Click
        paypal()
    End Sub
    Private Sub cwind_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles cwind.ItemCheck
        ' Makes the checked list behave like an option group: every item except the one being
        ' checked is unchecked. ItemCheck fires before the clicked item's own state changes.
        For x As Integer = 0 To cwind.Items.Count - 1 'Nur 1 Element kann aktiv sein
            If x <> e.Index Then
                cwind.SetItemChecked(x, False)
            End If
        Next
        Try
            ' Reads SelectedItem, not the item at e.Index. If the cast fails, the exception is
            ' swallowed, the speed box is left as it was, and the table is still recalculated
            ' below.
            Dim t As cDaten.tWindstaerke = CType(cwind.SelectedItem, cDaten.tWindstaerke)

            ' A windstaerke of 99 marks user-entered wind: the box becomes editable with a
            ' starting value of 10 in the unit shown beside it (the ms label). Any other level
            ' writes its ms value, rounded to one decimal, and locks the box.
            If t.windstaerke = 99 Then
                ' User-Wind
                txtWindgeschwindigkeit.Text = "10" 'default
                txtWindgeschwindigkeit.Enabled = True
            Else
                txtWindgeschwindigkeit.Text = runden(t.ms, 1)
                txtWindgeschwindigkeit.Enabled = False
            End If

        Catch ex As Exception

        End Try
        bere_kurve_tabelle()
    End Sub
    Private Sub txtWindgeschwindigkeit_TextChanged(sender As Object, e As EventArgs) Handles txtWindgeschwindigkeit.TextChanged
        bere_kurve_tabelle()
    End Sub

    Private Sub menStreukreis_Click(sender As Object, e As EventArgs) Handles menStreukreis.Click
        streukreisrechner()
    End Sub
    Private Sub tsStreukreis_Click(sender As Object, e As EventArgs) Handles tsStreukreis.Click
        streukreisrechner()
    End Sub
    Private Sub streukreisrechner()
        Using f As New FSCHUSS1
            ' The dialog receives the selected bullet diameter, converted with CDbl from the
            ' diameter combo's bound value.
            f.diameter = CDbl(cgeschossdiameter.SelectedValue)
            f.ShowDialog()
        End Using
    End Sub
    Private Sub WaffenverwaltungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WaffenverwaltungToolStripMenuItem.Click
        waffenverwaltung()
    End Sub
    ''' <summary>
    ''' Opens weapon management on a list copied with ToList, then takes the dialog's list back
    ''' whatever the dialog result. Both weapon combos are rebuilt, and the previous charge-weapon
    ''' selection is restored.
    ''' </summary>
    Private Sub waffenverwaltung()
        Dim selectedVal As String = ""
        Try
            ' The selected guid is remembered because rebinding the combo's DataSource resets its
            ' selection.
            selectedVal = cladungWaffe.SelectedValue
        Catch ex As Exception
        End Try

        Using f As New FWAFFE1
            f.waffen = _waffen.ToList
            f.ShowDialog()
            _waffen = f.waffen
            fill_cladungwaffe()
        End Using
        Try
            ' If the remembered weapon was removed in the dialog, any exception from restoring it
            ' is ignored.
            cladungWaffe.SelectedValue = selectedVal
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tsrecoil_Click(sender As Object, e As EventArgs) Handles tsrecoil.Click
        rueckstossrechner()
    End Sub
    Private Sub rueckstossrechner()
        ' Bullet weight is always passed. Powder, muzzle velocity and weapon weight are filled
        ' only when charges exist, and weapon weight is converted from kg to lb.
        Dim rd As New cDaten.trecoil
        With rd
            .geschossgewicht_grs = zval(txtgeschossgewicht_gn)
            If _ladungen.Count > 0 Then
                .pulvermenge_grs = zval(txtLadungPulvermenge_gn)
                .v0_fps = zval(txtLadungV0fps)
                ' erm_waffe_gewicht returns 0 when no weapon matches, so the recoil dialog then
                ' gets a weapon weight of 0.
                .gewichtwaffe_lb = konvertiere(converter.convert_kg_lb, erm_waffe_gewicht)
            End If
        End With

        Using f As New FREC1
            f.rueckstossdaten = rd
            f.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Binds the charge weapon combo to a dictionary of guid to display text, then always refills
    ''' the twist weapon combo as well. When _waffen is Nothing, this combo's existing binding is
    ''' left as it was.
    ''' </summary>
    Private Sub fill_cladungwaffe()
        Dim myDictionary As New Dictionary(Of String, String)
        Dim show_neue_waffe As String = ""

        If _waffen Is Nothing Then
            'keine Waffen vorhanden
        Else
            ' Two Order By clauses become OrderBy then OrderBy, which is stable. Model is
            ' therefore the main sort key, and manufacturer only orders weapons that share a
            ' model: models A, A, B from makers Y, X, Z list as X A, Y A, Z B.
            For Each r As cDaten.tWaffe In (From c1 As cDaten.tWaffe In _waffen Order By c1.hersteller Order By c1.modell)
                ' A missing or empty manufacturer is shown with the localized new-weapon text
                ' instead of "manufacturer model".
                If r.hersteller Is Nothing Then
                    show_neue_waffe = mTexte.Mytexte.neue_waffe
                Else
                    If r.hersteller = "" Then
                        show_neue_waffe = mTexte.Mytexte.neue_waffe
                    Else
                        show_neue_waffe = r.hersteller & " " & r.modell
                    End If
                End If
                ' Dictionary.Add throws on a repeated key, so weapon guids must be unique.
                myDictionary.Add(r.guid, show_neue_waffe)
            Next

            ' With no weapons, the combo is unbound and offers none.
            If myDictionary.Count > 0 Then
                With cladungWaffe
                    .DisplayMember = "Value"
                    .ValueMember = "key"
                    .DataSource = New BindingSource(myDictionary, Nothing)
                End With
            Else
                cladungWaffe.DataSource = Nothing
            End If
        End If
        fill_cdrallwaffe()
    End Sub
    Private Sub fill_cdrallwaffe()
        Dim myDictionary As New Dictionary(Of String, String)
        Dim show_neue_waffe As String = ""

        If _waffen Is Nothing Then
            'keine Waffen vorhanden
        Else
            For Each r As cDaten.tWaffe In (From c1 As cDaten.tWaffe In _waffen Order By c1.hersteller Order By c1.modell)
                If r.hersteller Is Nothing Then
                    show_neue_waffe = mTexte.Mytexte.neue_waffe
                Else
                    If r.hersteller = "" Then
                        show_neue_waffe = mTexte.Mytexte.neue_waffe
                    Else
                        show_neue_waffe = r.hersteller & " " & r.modell
                    End If
                End If
                myDictionary.Add(r.guid, show_neue_waffe)
            Next

            If myDictionary.Count > 0 Then
                With cdrallwaffe
                    .DisplayMember = "Value"
                    .ValueMember = "key"
                    .DataSource = New BindingSource(myDictionary, Nothing)
                End With
            Else
                cdrallwaffe.DataSource = Nothing
            End If
        End If
    End Sub

#End Region

#Region "Funktionen"

    ''' <summary>
    ''' Assigns every caption, tooltip and column header from the current language's text set, so it
    ''' has to run again after the language changes for the form to follow.
    ''' </summary>
    Private Sub fill_texte()
        'Texte einfügen
        With Mytexte
            'Kopfteil
            lwarnung.Text = .haftung
            tsneu.ToolTipText = .neu
            tssuche.ToolTipText = .uebersicht
            tsSpeichern.ToolTipText = .speichern
            tsSpeichernUnter.ToolTipText = .speichern_unter
            tscalc.ToolTipText = .rechner
            tsrecoil.ToolTipText = .rueckstossberechnung
            tsoeffnen.ToolTipText = .oeffnen
            tsdrucken.ToolTipText = .drucken

            'Menue
            menneu.Text = .neu
            menoeffnen.Text = .oeffnen
            mensuche.Text = .uebersicht
            menoeffnenzuletzt.Text = .weitere_dateien
            menspeichern.Text = .speichern
            menspeichernunter.Text = .speichern_unter
            mendrucken.Text = .drucken
            menexit.Text = .beenden
            DateiToolStripMenuItem.Text = .datei
            ImportToolStripMenuItem.Text = .import_quickload_datei
            menQLgeschoss.Text = .geschoss_importieren
            menQLladung.Text = .ladung_importieren
            WerkzeugeToolStripMenuItem.Text = .werkzeuge
            WaffenverwaltungToolStripMenuItem.Text = .waffenverwaltung
            menBC.Text = .bc_ermitteln
            menetiketten.Text = .etiketten
            menrecoil.Text = .rueckstossberechnung
            menCalc.Text = .rechner
            mendrall.Text = .drall_berechnungen
            mendruckenanschussscheibeleer.Text = .anschuss_scheibe_leer_drucken
            menopt.Text = .optionen
            menStreukreis.Text = .streukreis_ermittlung
            tsStreukreis.ToolTipText = .streukreis_ermittlung
            InfoToolStripMenuItem.Text = .info
            meninfoueber.Text = .ueber
            meninfoupdate.Text = .update_pruefen

            'Geschoss Haupt
            lGeschossHersteller.Text = .hersteller
            lGeschossTyp.Text = .typ
            lGeschossZusatz.Text = .zusatz
            lgeschossdiameter.Text = .diameter
            lgeschoss.Text = .geschoss
            lgeschossgewicht.Text = .gewicht
            lgeschossgewicht_g.Text = .gramm
            lgeschossgewicht_grs.Text = .grain
            lGeschossLaenge.Text = .laenge
            lGeschossLaenge_mm.Text = .mm
            lGeschossLaenge_in.Text = .zoll
            lGeschossBC.Text = .bc
            bbc.Text = .bc_ermitteln
            bgeschossnotiz.Text = .notiz

            'Ladungen Haupt
            tabpLadungen.Text = .ladung
            tabpKurveGrafisch.Text = .flugbahn
            tabpKurveTabelle.Text = .tabelle
            tabpDrall.Text = .drall
            lLadungBezeichnung.Text = .ladungsname
            lladungPulver.Text = .pulver
            lladungdatum.Text = .datum
            lLadnungPulvermenge_gn.Text = .pulvermenge
            lLadnungPulvermenge_gn2.Text = .grain
            lLadnungPulvermenge_gr2.Text = .gramm
            lLadungHuelsenlaenge.Text = .huelsenlaenge_l3
            lLadungHuelsenlaenge2.Text = .mm
            lLadungHuelsenvolumen.Text = .huelsenvolumen
            lLadungHuelsenvolumen_imp.Text = .grain
            lLadungHuelse.Text = .huelsenfabrikat
            lLadungZuender.Text = .zuender
            lLadungV0.Text = .v0
            lLadungV0fps.Text = .fps
            lLadungV0ms.Text = .ms
            lladungv0quelle.Text = .v0quelle
            lLadungWaffe.Text = .waffe
            lladungbewertung.Text = .bewertung
            lladungkaliber.Text = .kaliber
            lLadungPatronenlaenge_mm.Text = .patronenlaenge_l6
            lLadungPatronenlaenge_mm2.Text = .mm
            bladungEinschussscheibeDrucken.Text = .anschuss_scheibe
            lLadungNotiz.Text = .notiz
            bladungadd.Text = .neue_ladung
            bladungdel.Text = .loeschen
            bladungcopy.Text = .kopieren
            bladungladeleiter.Text = .ladeleiter
            bladungendrucken.Text = .ladungen
            cmsLadungKopieren.Text = .ladung_kopieren
            cmsLadungKopierenLadeleiter.Text = .ladung_kopieren_ladeleiter_erstellen
            cmsLadungFavorit.Text = .favorit
            cladungFavorit.Text = .favorit
            ' The two leading spaces are part of the button caption.
            bbildladungAdd.Text = "  " & .bild_hinzufuegen

            'Kurve Hauptteil
            lvisierlinie.Text = .hoehe_visierlinie
            lmaxentfernung.Text = .max_reichweite
            lfleckschuss.Text = .fleckschussentfernung

            rbchartdrop.Text = .geschossabfall
            rbchartenergy.Text = .energie
            rbchartvelocity.Text = .geschwindigkeit
            cvergleich.Text = .vergleichen_mit
            cmsflugbahnBildSpeichern.Text = .bild_speichern_unter

            'Table Hauptteil
            tab_entfernung.HeaderText = .entfernung2
            tab_bahnhoehe.HeaderText = .bahnhoehe
            tab_geschwindigkeit.HeaderText = .geschwindigkeit
            tab_energie.HeaderText = .energie
            tab_zeit.HeaderText = .zeit
            tab_winddrift.HeaderText = .winddrift
            lWindgeschwindigkeit.Text = .ms
            lwindstaerke.Text = .windstaerke

            'Drall Hauptteil
            ldrall.Text = .drall
            ldrallwaffe.Text = .waffe
            lsgdrall.Text = .stabilitaetsfaktor
            lDrallLaengemm.Text = .mm
            lDrallLaengein.Text = .zoll
            lDrallV0ms.Text = .ms
            lDrallV0fps.Text = .fps
            loptimaledralllaenge.Text = .optimale_dralllaenge
            lDrallStabilitaet.Text = .stabilitaet_miller
            cwinkel.Text = .winkelkorrektur
            lWinkelMesspunkt.Text = .gemessen
            lwinkel.Text = .schusswinkel
            lWinkelSchussHeader.Text = .schussdistanz
            gbatmoDrall.Text = .atmosphaere
            rbatmoICAODrall.Text = .standard_icao
            rbatmoMetrodrall.Text = .standard_metro
            rbatmoFreiDrall.Text = .freie_eingabe
            rbatmoKeineDrall.Text = .keine_daten_vorhanden
            ltempDrall.Text = .temperatur
            lluftdruckDrall.Text = .luftdruck
            lseehoeheDrall.Text = .seehoehe

            ' Only German gets the German donation image. Every other language gets the English
            ' one.
            If Mykonfiguration.sprache = cDaten.sprachen.deutsch Then
                pbspenden.Image = My.Resources.paypal
            Else
                pbspenden.Image = My.Resources.paypal_en
            End If

        End With
    End Sub

    Private Sub menCalc_Click(sender As Object, e As EventArgs) Handles menCalc.Click
        rechner()
    End Sub
    Private Sub tscalc_Click(sender As Object, e As EventArgs) Handles tscalc.Click
        rechner()
    End Sub
    ''' <summary>
    ''' Opens the cost calculator and writes its component costs back into the configuration after
    ''' the dialog closes, whatever the dialog result.
    ''' </summary>
    Private Sub rechner()
        Using f As New FKOSTEN1
            ' The current powder amount is passed only when the powder box is visible.
            If txtLadungPulvermenge_gn.Visible Then
                'Ladung ist verwendet worden
                f.mitladung = True
                f.ladung = zval(txtLadungPulvermenge_gn)
            End If
            f.waehrung = Mykonfiguration.waehrung
            f.komponentenkosten = Mykonfiguration.komponentenkosten
            f.ShowDialog()
            Mykonfiguration.komponentenkosten = f.komponentenkosten
        End Using
    End Sub
    ''' <summary>
    ''' Fills the "more files" submenu with every .tlm file in the data folder, except the one whose
    ''' file name matches tsDateiname. Each item's text is the full path, which
    ''' menoeffnenzuletzt_click reads back.
    ''' </summary>
    Private Sub fill_zuletztgeoeffnet()
        menoeffnenzuletzt.DropDownItems.Clear()
        Try
            Dim zuletztparray() As String
            Dim menoeffnenzuletzttsmi As ToolStripMenuItem
            ' Errors here, such as a missing data folder, are swallowed. The menu is then empty
            ' and hidden.
            zuletztparray = IO.Directory.GetFiles(Mykonfiguration.datenpfad, "*.tlm")
            For Each risa As String In zuletztparray
                If System.IO.Path.GetFileName(risa) <> tsDateiname.Text Then
                    menoeffnenzuletzttsmi = New ToolStripMenuItem(risa, My.Resources.db.ToBitmap, AddressOf menoeffnenzuletzt_click)
                    menoeffnenzuletzt.DropDownItems.Add(menoeffnenzuletzttsmi)
                End If
            Next
        Catch ex As Exception
        End Try
        If menoeffnenzuletzt.HasDropDownItems Then
            menoeffnenzuletzt.Visible = True
        Else
            menoeffnenzuletzt.Visible = False
        End If
    End Sub
    Private Sub menoeffnenzuletzt_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sender is the ToolStripMenuItem, whose ToString returns its Text: the full path set in
        ' fill_zuletztgeoeffnet.
        Dim wert As String = sender.ToString
        ' Checked again because the file may have been deleted after the menu was built.
        If IO.File.Exists(wert) Then laden(False, wert)
    End Sub

#End Region

#Region "Drall"
    Private Sub cdrallwaffe_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cdrallwaffe.SelectionChangeCommitted
        set_drall_waffe()
    End Sub
    ''' <summary>
    ''' Copies the twist length of the weapon chosen on the twist tab into the inch text box. With
    ''' no selection, SelectedValue is Nothing, ToString throws, and the box keeps its old value.
    ''' </summary>
    Private Sub set_drall_waffe()
        Try
            For Each r As cDaten.tWaffe In (From c1 As cDaten.tWaffe In _waffen Where c1.guid = cdrallwaffe.SelectedValue.ToString)
                txtDrallLaengezoll.Text = r.dralllaenge
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the twist length of the first weapon whose guid matches the twist combo. It returns
    ''' 0 when there is no match, no selection, or any error.
    ''' </summary>
    Private Function erm_waffe_drall() As Double
        Dim dralllaenge As Double = 0
        Try
            For Each r As cDaten.tWaffe In (From c1 As cDaten.tWaffe In _waffen Where c1.guid = cdrallwaffe.SelectedValue.ToString)
                dralllaenge = r.dralllaenge
                Exit For
            Next
        Catch ex As Exception
        End Try
        erm_waffe_drall = dralllaenge
    End Function
    ''' <summary>
    ''' Returns the weight of the charge tab's selected weapon, or 0 under the same conditions.
    ''' rueckstossrechner converts this value from kg to lb.
    ''' </summary>
    Private Function erm_waffe_gewicht() As Double
        Dim waffengewicht As Double = 0
        Try
            For Each r As cDaten.tWaffe In (From c1 As cDaten.tWaffe In _waffen Where c1.guid = cladungWaffe.SelectedValue.ToString)
                waffengewicht = r.gewicht
                Exit For
            Next
        Catch ex As Exception
        End Try
        erm_waffe_gewicht = waffengewicht
    End Function

#End Region

#Region "bild_ladung"

    Private Sub bbildladungAdd_Click(sender As Object, e As EventArgs) Handles bbildladungAdd.Click
        lade_bild_ladung()
    End Sub
    Private Sub meninfoupdate_Click(sender As Object, e As EventArgs) Handles meninfoupdate.Click
        check_update()
    End Sub
    Private Sub bladungendrucken_Click(sender As Object, e As EventArgs) Handles bladungendrucken.Click
        drucken(cDaten.drucktyp.drucktypLadungAlle)
    End Sub
    Private Sub menrecoil_Click(sender As Object, e As EventArgs) Handles menrecoil.Click
        rueckstossrechner()
    End Sub

    ''' <summary>
    ''' Mirrors the grain entry into the gram box, rounded to two decimals, and recalculates.
    ''' Raising _manualchange first stops the gram handler from converting back; otherwise the
    ''' rounded gram value would be converted again and could overwrite the exact grain value the
    ''' user typed.
    ''' </summary>
    Private Sub txtLadungPulvermenge_gn_TextChanged(sender As Object, e As EventArgs) Handles txtLadungPulvermenge_gn.TextChanged
        If _manualchange = True Then
            Exit Sub
        End If
        _manualchange = True
        txtLadungPulvermenge_gr.Text = Math.Round(konvertiere(converter.convert_grain_to_gramm, zval(txtLadungPulvermenge_gn)), 2)
        bere()
        _manualchange = False
    End Sub

    ''' <summary>
    ''' Reverse of the grain handler: gram input updates the grain box, rounded to two decimals,
    ''' behind the same guard, and then bere runs once.
    ''' </summary>
    Private Sub txtLadungPulvermenge_gr_TextChanged(sender As Object, e As EventArgs) Handles txtLadungPulvermenge_gr.TextChanged
        If _manualchange = True Then
            Exit Sub
        End If
        _manualchange = True
        txtLadungPulvermenge_gn.Text = Math.Round(konvertiere(converter.convert_gramm_to_grain, zval(txtLadungPulvermenge_gr)), 2)
        bere()
        _manualchange = False
    End Sub
#End Region

End Class
