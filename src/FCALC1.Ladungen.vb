' Manages the tLadung records of the current projectile in this form: it fills the dgvLadungen
' grid and the cbovergleich comparison combo box, shows one record in the edit fields, and builds
' one tab page for each shot picture. _manualchange is True while code fills controls and is set
' False at the end. cvergleich.Tag is empty when the comparison combo lists the current _ladungen,
' and holds text while it lists records loaded from another file. fill_ladung runs its steps in a
' fixed order: release the picture pages, fill the fields, rebuild the pictures, select the grid
' row, then refresh the comparison list. Buttons on each picture page carry the picture guid in
' Tag, and their handlers find the PictureBox whose tBild has that guid, edit it, put it back into
' Tag and call save_ladung(True).
Option Explicit On
Imports System.IO
Imports System.Math
Partial Class FCALC1
    Inherits System.Windows.Forms.Form

#Region "subs"

    ''' <summary>
    ''' Rebuilds the grid from _ladungen, sorted by bezeichnung, then pulver, then pulvermenge_gn.
    ''' Each row keeps the record guid in the dgvladung_key column and the display text in
    ''' dgvladung_ladung; later code finds rows by that key.
    ''' </summary>
    Private Sub fill_dgvLadungen()


        Dim row As DataGridViewRow
        Dim txt As String = ""

        Me._manualchange = True
        Me.dgvLadungen.ClearSelection()
        Me.dgvLadungen.Rows.Clear()
        ' einträge pro geschoss
        If Me._ladungen Is Nothing Then
            ' A Nothing list and an empty list are handled the same way: the panel and all four
            ' action buttons are hidden, and the grid stays empty.
            Me.pnlladungen.Visible = False : Me.bladungdel.Visible = False
            Me.bladungcopy.Visible = False : Me.bladungladeleiter.Visible = False
            Me.bladungendrucken.Visible = False
        ElseIf Me._ladungen.Count = 0 Then
            Me.pnlladungen.Visible = False : Me.bladungdel.Visible = False
            Me.bladungcopy.Visible = False : Me.bladungladeleiter.Visible = False
            Me.bladungendrucken.Visible = False
        Else
            For Each ladung In _ladungen.OrderBy(Function(m) m.bezeichnung).ThenBy(Function(m) m.pulver).ThenBy(Function(m) m.pulvermenge_gn)
                row = New DataGridViewRow
                row = Me.dgvLadungen.Rows(Me.dgvLadungen.Rows.Add)
                ' Gives the row its own copy of the style, so the ForeColor set below changes this
                ' row only.
                row.DefaultCellStyle = New DataGridViewCellStyle(row.DefaultCellStyle)
                row.Cells.Item("dgvladung_key").Value = ladung.guid
                ' Picks the display text. A filled bezeichnung is used as is. With no pulver and a
                ' zero amount the row shows "Neue Ladung". With only pulver it shows pulver.
                ' Otherwise it shows pulver with the amount (zformat, 2 places) and the grain text
                ' in parentheses. The last two texts are also written into ladung.bezeichnung;
                ' "Neue Ladung" is not.
                If Not leerstring(ladung.bezeichnung) Then
                    txt = ladung.bezeichnung
                Else
                    If leerstring(ladung.pulver) And ladung.pulvermenge_gn = 0 Then
                        txt = "Neue Ladung"
                    ElseIf ladung.pulvermenge_gn = 0 Then
                        txt = ladung.pulver
                        ladung.bezeichnung = txt
                    Else
                        txt = ladung.pulver + " (" + zformat(ladung.pulvermenge_gn, 2) + " " + Mytexte.grain + ")"
                        ladung.bezeichnung = txt
                    End If
                End If
                ' Favorite records are drawn in FARBEfavorit and all others in black.
                If ladung.favorite Then
                    row.DefaultCellStyle.ForeColor = FARBEfavorit
                Else
                    row.DefaultCellStyle.ForeColor = Color.Black
                End If
                row.Cells.Item("dgvladung_ladung").Value = txt
            Next
            Me.pnlladungen.Visible = True : Me.bladungdel.Visible = True
            Me.bladungcopy.Visible = True : Me.bladungladeleiter.Visible = True
            Me.bladungendrucken.Visible = True
        End If

        ' The comparison list is rebuilt only while comparing with the current projectile. A
        ' non-empty Tag means the list holds another file's records, and that list is kept.
        If Me.cvergleich.Tag = "" Then Me.fill_cvergleich(Me._ladungen)
        Me._manualchange = False

    End Sub
    ''' <summary>
    ''' Lets the user choose one .tlm file and fills the comparison combo with the tLadung records
    ''' of the first tGeschoss in it. geschossbez is built from diameter, hersteller and typ, each
    ''' followed by a space, and is put in front of every entry text. For example, diameter 8,
    ''' hersteller "A" and typ "B" give "8 A B ".
    ''' </summary>
    Private Sub fill_cvergleich_anderesGeschoss()

        Dim serial As New cSpeichern
        Dim _geschoss As New List(Of cDaten.tGeschoss)
        Dim GeschossTemp As New cDaten.tGeschoss
        Dim geschossID As String = ""
        Dim geschossbez As String = ""

        Using dlg As New OpenFileDialog
            With dlg
                .Title = Mytexte.datei_auswaehlen
                .Multiselect = False
                .InitialDirectory = Mykonfiguration.datenpfad
                .Filter = My.Application.Info.ProductName + " " + Mytexte.datei + "|*.tlm"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    geschossID = .FileName
                    ' deserialisieren_geschoss fills the _geschoss list that is passed in. If the
                    ' dialog is cancelled, the list stays empty and the Else branch below applies.
                    serial.deserialisieren_geschoss(_geschoss, geschossID)
                End If
            End With
        End Using
        If _geschoss.Count > 0 Then
            GeschossTemp = _geschoss(0)
            ' If the file has entries but the first has no records, nothing changes: the Tags and
            ' the combo keep their current state.
            If GeschossTemp.ladungen.Count > 0 Then
                If GeschossTemp.diameter <> 0 Then
                    geschossbez = geschossbez & GeschossTemp.diameter & " "
                End If
                If GeschossTemp.hersteller.Trim.Length > 0 Then
                    geschossbez = geschossbez + GeschossTemp.hersteller & " "
                End If
                If GeschossTemp.typ.Trim.Length > 0 Then
                    geschossbez = geschossbez + GeschossTemp.typ & " "
                End If
                If GeschossTemp.zusatz.Trim.Length > 0 Then

                End If
                If GeschossTemp.gewicht_gn > 0 Then

                End If
                ' A non-empty cvergleich.Tag switches the form into other-projectile mode.
                ' cbovergleich.Tag holds the whole tGeschoss that was read.
                Me.cvergleich.Tag = GeschossTemp.hersteller + " " + GeschossTemp.typ
                Me.cbovergleich.Tag = GeschossTemp
                fill_cvergleich(GeschossTemp.ladungen, geschossbez)
                Me.cbovergleich.DroppedDown = True
            End If
        Else
            ' Goes back to current-projectile mode. A fresh tGeschoss with bc and gewicht_g taken
            ' from the text boxes is stored in cbovergleich.Tag, and the combo is refilled from
            ' _ladungen.
            Me.cvergleich.Tag = ""
            GeschossTemp.bc = zval(Me.txtGeschossBC.Text)
            GeschossTemp.gewicht_g = zval(Me.txtgeschossgewicht_g.Text)
            Me.cbovergleich.Tag = GeschossTemp
            fill_cvergleich(Me._ladungen)
        End If

    End Sub
    ''' <summary>
    ''' Builds a dictionary of display text to tLadung and binds it to cbovergleich. Special entries
    ''' are marked by guid: "-999" for the prompt, "-998" to choose another file, and "-997" to go
    ''' back to the current projectile. The "-997" entry is added only while cvergleich.Tag is not
    ''' empty.
    ''' </summary>
    Private Sub fill_cvergleich(ByVal PMladungen As List(Of cDaten.tLadung),
                                Optional ByVal PMgeschossbez As String = "")
        Dim Bsource As New BindingSource
        Dim ladungen As New Dictionary(Of String, cDaten.tLadung)
        Dim ladungTemp As New cDaten.tLadung

        ladungTemp.guid = "-999"
        ladungen.Add(Mytexte.bitte_waehlen, ladungTemp)
        For Each ladungTemp In PMladungen
            ' Only records with a positive V0_ms are offered, and never the one shown in
            ' lladungguid. Because both conditions use And, both are always evaluated.
            If ladungTemp.V0_ms > 0 And ladungTemp.guid <> lladungguid.Text Then
                ' Dictionary.Add throws on a duplicate key. The empty Catch drops that record, so
                ' when two records give the same prefix and text, only the first appears.
                Try
                    If Not leerstring(ladungTemp.bezeichnung) Then
                        ladungen.Add(PMgeschossbez + ladungTemp.bezeichnung, ladungTemp)
                    Else
                        If ladungTemp.pulvermenge_gn > 0 Then
                            ' Uses the same text rule as the grid, but without the "Neue Ladung"
                            ' case: an empty pulver with a zero amount gives a key made of the
                            ' prefix alone. The derived text is assigned to bezeichnung.
                            ladungTemp.bezeichnung = ladungTemp.pulver + " (" + zformat(ladungTemp.pulvermenge_gn, 2) + " " + Mytexte.grain + ")"
                            ladungen.Add(PMgeschossbez + ladungTemp.bezeichnung, ladungTemp)
                        Else
                            ladungTemp.bezeichnung = ladungTemp.pulver
                            ladungen.Add(PMgeschossbez + ladungTemp.bezeichnung, ladungTemp)
                        End If

                    End If
                Catch ex As Exception

                End Try

            End If
        Next
        ladungTemp = New cDaten.tLadung
        ladungTemp.guid = "-998"
        ladungen.Add(Mytexte.anderes_geschoss_vergleichen, ladungTemp)
        If Me.cvergleich.Tag <> "" Then
            ladungTemp = New cDaten.tLadung
            ladungTemp.guid = "-997"
            ladungen.Add(Mytexte.aktuelles_geschoss_wieder_vergleichen, ladungTemp)
        End If

        If ladungen.Count > 1 Then
            ' Through the BindingSource the combo shows each Key and returns the tLadung Value as
            ' SelectedValue.
            Bsource.DataSource = ladungen
            With Me.cbovergleich
                .DataSource = Bsource
                .DisplayMember = "Key"
                .ValueMember = "Value"
            End With
            Me.cvergleich.Visible = True
        Else
            Me.cvergleich.Checked = False
            Me.cvergleich.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Shows the record whose guid is PMguid. It is looked up in Me._ladungen, not in the local
    ''' list of the same name.
    ''' </summary>
    Private Sub fill_ladung(ByVal PMguid As String)

        Dim _ladungen As New List(Of cDaten.tLadung)
        Dim _schussbild As New List(Of cDaten.tBild)
        Dim LadungTemp As New cDaten.tLadung

        Me._manualchange = True
        LadungTemp = Me._ladungen.Find(Function(m) m.guid = PMguid)

        ' Old picture pages are released and removed before any field changes, so no page of the
        ' previous record stays visible.
        tabladungbilder_freigeben()
        Me.tabladungbilder.TabPages.Clear()

        Try
            ' UmstKaliber fills an empty kaliberbez from kaliber; any error there is ignored and
            ' the fields are filled anyway.
            Me.UmstKaliber(LadungTemp)
        Catch ex As Exception

        End Try

        Me.lladungguid.Text = LadungTemp.guid
        ' When bezeichnung is empty, the name box gets the same derived text as in the grid, but
        ' the record itself is not changed here.
        If leerstring(LadungTemp.bezeichnung) Then
            If zval(LadungTemp.pulvermenge_gn) > 0 Then
                Me.txtLadungBezeichnung.Text = LadungTemp.pulver + " (" & zformat(zval(LadungTemp.pulvermenge_gn), 2) + " " + Mytexte.grain + ")"
            Else
                Me.txtLadungBezeichnung.Text = LadungTemp.pulver
            End If
        Else
            Me.txtLadungBezeichnung.Text = LadungTemp.bezeichnung

        End If

        Me.txtLadungPulver.Text = LadungTemp.pulver
        Me.txtLadungPulvermenge_gn.Text = zformat(zval(LadungTemp.pulvermenge_gn), 2)
        Me.txtLadungPulvermenge_gr.Text = runden(konvertiere(converter.convert_grain_to_gramm, LadungTemp.pulvermenge_gn), 2)
        Me.txtLadungPatronenlaenge_mm.Text = runden(LadungTemp.patronenlaenge_mm, 2)
        Me.txtLadungHuelsenlaenge.Text = runden(LadungTemp.huelsenlaenge, 2)
        Me.txtLadungHuelsenvolumen.Text = runden(LadungTemp.huelsenvolumen, 2)
        Me.txtLadungHuelse.Text = LadungTemp.huelse
        Me.txtLadungZuender.Text = LadungTemp.zuender
        ' A missing notiz shows as empty. LF is replaced by CRLF because a multiline WinForms
        ' TextBox breaks lines only on CRLF.
        Me.txtLadungNotiz.Text = If(IsNothing(LadungTemp.notiz), "", LadungTemp.notiz.Replace(vbLf, vbCrLf))
        ' DateTimePicker throws when the date lies outside its MinDate..MaxDate range, for example
        ' an unset date. Today is used in that case.
        Try
            Me.dtLadungDatum.Value = LadungTemp.datum
        Catch ex As Exception
            Me.dtLadungDatum.Value = Today

        End Try
        Me.txtLadungV0ms.Text = runden(LadungTemp.V0_ms, 0)
        Me.txtLadungV0fps.Text = runden(konvertiere(converter.convert_ms_to_fps, LadungTemp.V0_ms), 0)
        ' Both weapon combos are set to the same waffe value. A value that cannot be selected is
        ' ignored and the combo keeps its previous selection.
        Try
            Me.cladungWaffe.SelectedValue = LadungTemp.waffe
        Catch ex As Exception

        End Try
        Try
            Me.cdrallwaffe.SelectedValue = LadungTemp.waffe
        Catch ex As Exception

        End Try
        ' bewertung is kept in 1..5, and 99 passes through unchanged. For example, 0 becomes 1 and
        ' 7 becomes 5. The clamped value is stored back into LadungTemp.
        If LadungTemp.bewertung <> 99 Then
            If LadungTemp.bewertung < 1 Then
                LadungTemp.bewertung = 1
            ElseIf LadungTemp.bewertung > 5 Then
                LadungTemp.bewertung = 5
            End If
        End If
        Me.cladungbewertung.SelectedValue = LadungTemp.bewertung
        Me.cladungv0quelle.SelectedValue = LadungTemp.v0quelle

        Me.cladungFavorit.Checked = LadungTemp.favorite

        _schussbild = LadungTemp.schussbilder
        Me.txtkaliber.Text = LadungTemp.kaliberbez

        ' bilder laden
        Try
            Me.fill_ladung_bilder(_schussbild)
        Catch ex As Exception

        End Try

        ' ladung dataviev aktivieren
        Me.dgvLadungen.ClearSelection()
        ' Selects the grid row with this guid and applies the favorite color again, because
        ' cladungFavorit may differ from the color the row was drawn with.
        For Each zeile As DataGridViewRow In dgvLadungen.Rows
            If zeile.Cells.Item("dgvladung_key").Value = PMguid Then
                zeile.Selected = True
                If LadungTemp.favorite Then
                    zeile.DefaultCellStyle.ForeColor = FARBEfavorit
                Else
                    zeile.DefaultCellStyle.ForeColor = Color.Black
                End If
            End If
        Next


        ' lladungguid was set above, and fill_cvergleich skips that guid, so refreshing here
        ' removes the shown record from its own comparison list.
        If Me.cvergleich.Tag = "" Then fill_cvergleich(Me._ladungen)

        Me._manualchange = False

    End Sub
    ''' <summary>
    ''' If kaliberbez is Nothing or empty per leerstring, fills it from kaliber.bezeichnung. ByRef
    ''' carries the change back to the caller's variable. nochnix starts as False, so a filled
    ''' kaliberbez is left untouched.
    ''' </summary>
    Private Sub UmstKaliber(ByRef ladung As cDaten.tLadung)

        Dim text As String
        Dim nochnix As Boolean
        'Umstellungscode
        If IsNothing(ladung.kaliberbez) Then
            nochnix = True
        ElseIf leerstring(ladung.kaliberbez) Then
            nochnix = True
        End If
        If nochnix Then
            text = GetKaliber(ladung.kaliber)
            ladung.kaliberbez = text
        End If

    End Sub
    ''' <summary>
    ''' Returns kaliber.bezeichnung, or "" when kaliber is Nothing or its bezeichnung is empty.
    ''' </summary>
    Private Function GetKaliber(ByVal kaliber As cDaten.tKaliber) As String
        If IsNothing(kaliber) Then
            Return ""
        ElseIf leerstring(kaliber.bezeichnung) Then
            Return ""
        Else
            Return kaliber.bezeichnung
        End If
    End Function
    ''' <summary>
    ''' Releases the picture pages with their buttons, picture boxes and decoded pictures.
    ''' </summary>
    Private Sub tabladungbilder_freigeben()
        ' Works on a ToList snapshot, because disposing a TabPage removes it from its parent's
        ' collection, and that would break a live enumeration. Each picture box Image is disposed
        ' first, then the page together with its child controls.
        For Each _tp As TabPage In Me.tabladungbilder.TabPages.Cast(Of TabPage).ToList
            For Each pb In _tp.Controls.OfType(Of PictureBox)
                pb.Image.Dispose()
            Next
            _tp.Dispose()
        Next
    End Sub
    ''' <summary>
    ''' Between the einfrieren calls, rebuilds one page for each picture that has a non-empty byte
    ''' array. Pictures with Nothing or empty bytes get no page, so page numbers count only the
    ''' shown pictures.
    ''' </summary>
    Private Sub fill_tabladungbilder(ByVal PMbilder As List(Of cDaten.tBild))

        einfrieren(Me, True)
        tabladungbilder_freigeben()
        Me.tabladungbilder.TabPages.Clear()
        If PMbilder IsNot Nothing Then
            For Each bild In PMbilder
                If bild.bild IsNot Nothing AndAlso bild.bild.Length > 0 Then add_tabladungbild(bild)
            Next
        End If
        einfrieren(Me, False)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Builds one picture page. At the top left is the group button, below it the delete button,
    ''' under that the note button, and to their right the picture box. The three buttons carry
    ''' PMbild.guid in Tag, while the picture box carries the whole tBild.
    ''' </summary>
    Private Sub add_tabladungbild(ByVal PMbild As cDaten.tBild)
        'Tp neues tp
        Dim neuesTP As New TabPage
        Dim picbox As PictureBox
        Dim bild As Bitmap
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim bstrkreis As Button
        Dim bdel As Button
        Dim btxt As Button
        Dim btn_mit_streukreis As Boolean
        Dim streukreisladung As New cStreukreis_bere
        Dim spwladung As Double

        With neuesTP
            ' The title number is the current page count plus one, so the third page added gets
            ' the title with 3. The page Name ends with the picture guid.
            .Text = Mytexte.bild + " " + (tabladungbilder.TabPages.Count + 1).ToString
            .Name = "tabpageladungbild" + PMbild.guid
            .Size = Me.tabladungbilder.Size
            .BackColor = SystemColors.ButtonFace

            bstrkreis = New Button
            With bstrkreis
                Try
                    ' The streukreisgruppen list is checked first and uses erm_spannweite_mm with
                    ' True; the streukreisgruppe list uses False. A failed calculation still marks
                    ' the button as having groups, with spwladung left at 0. An error in the
                    ' checks themselves, such as a Nothing streukreise, leaves the plain button.
                    If Not IsNothing(PMbild.streukreise.streukreisgruppen) AndAlso PMbild.streukreise.streukreisgruppen.Count > 0 Then
                        Try
                            spwladung = streukreisladung.erm_spannweite_mm(PMbild.streukreise, True)
                        Catch ex As Exception

                        End Try
                        btn_mit_streukreis = True
                    ElseIf Not IsNothing(PMbild.streukreise.streukreisgruppe) AndAlso PMbild.streukreise.streukreisgruppe.Count > 0 Then
                        Try
                            spwladung = streukreisladung.erm_spannweite_mm(PMbild.streukreise, False)
                        Catch ex As Exception

                        End Try
                        btn_mit_streukreis = True
                    End If

                Catch ex As Exception
                    btn_mit_streukreis = False
                End Try

                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.BorderSize = 1
                .FlatAppearance.BorderColor = Color.Black
                .UseVisualStyleBackColor = False
                .ImageAlign = ContentAlignment.BottomLeft
                .TextImageRelation = TextImageRelation.ImageBeforeText
                ' With groups, the button is LemonChiffon and 190 wide. It shows the spread with
                ' one decimal when spwladung is not 0; for example, 23.46 shows as 23.5, with the
                ' culture's decimal sign.
                If btn_mit_streukreis Then
                    .BackColor = Color.LemonChiffon
                    If spwladung <> 0 Then
                        .Text = Mytexte.spannweite & ": " & spwladung.ToString("0.0") & " " & Mytexte.mm
                    Else
                        .Text = Mytexte.streukreis_ermittlung
                    End If
                    .Width = 190
                Else
                    .BackColor = Color.WhiteSmoke
                    .Text = Mytexte.streukreis_ermittlung
                    .Width = 180
                End If
                .Height = 26
                .Top = y
                .Left = x
                .Tag = PMbild.guid
                .Image = My.Resources.office_chart_polar_16
            End With
            .Controls.Add(bstrkreis)
            AddHandler bstrkreis.Click, AddressOf bLadungStreukreis_Click
            ' 26 * 1.2 = 31.2 becomes the Integer 31. The delete button therefore sits at top 31,
            ' and the note button at 31 + 26 + 5 = 62.
            y += bstrkreis.Height * 1.2


            'del button
            bdel = New Button
            With bdel
                .BackColor = Color.WhiteSmoke
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.BorderSize = 1
                .FlatAppearance.BorderColor = Color.Black
                .UseVisualStyleBackColor = False
                .Width = 28
                .Height = 26
                .Top = y
                .Left = x
                .Tag = PMbild.guid
                .Image = My.Resources.close_16
            End With
            .Controls.Add(bdel)
            AddHandler bdel.Click, AddressOf bbildladungDel_Click

            'info image
            btxt = New Button
            With btxt
                .BackColor = Color.WhiteSmoke
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
                .FlatAppearance.BorderSize = 1
                .FlatAppearance.BorderColor = Color.Black
                .UseVisualStyleBackColor = False
                .Width = 28
                .Height = 26
                .Top = y + .Height + 5
                .Left = x
                .Tag = PMbild.guid
                'notiz check and change Image
                If PMbild.notiz.Trim.Length = 0 Then
                    .Image = My.Resources.project_development_16
                Else
                    .Image = My.Resources.project_development_new_template_16
                End If
            End With
            .Controls.Add(btxt)
            'Delegate hinzufügen
            AddHandler btxt.Click, AddressOf bbildladungNotiz_Click

            'img laden
            Using img = New Bitmap(New MemoryStream(PMbild.bild))
                bild = New Bitmap(img, New Size(img.Width * 1, img.Height * 1))
                img.Dispose()
            End Using


            picbox = New PictureBox
            With picbox
                .BackColor = .BackColor
                .BorderStyle = BorderStyle.FixedSingle
                ' The picture box starts at left 0 + 28 + 5 = 33 and top 31. It fills the page
                ' width minus 43 and the height minus 71; the page took its size from
                ' tabladungbilder.
                .Left = bdel.Left + bdel.Width + 5
                .Top = y
                .Width = neuesTP.Width - .Left - 10
                .Height = neuesTP.Height - .Top - 40
                .Tag = PMbild
                .SizeMode = PictureBoxSizeMode.Zoom
                .Image = bild
            End With
            .Controls.Add(picbox)
            AddHandler picbox.Click, AddressOf pbbildladung_Click

            ' Hinzufügen
            Me.tabladungbilder.TabPages.Add(neuesTP)

        End With

    End Sub
    ''' <summary>
    ''' Only passes the list on to fill_tabladungbilder.
    ''' </summary>
    Private Sub fill_ladung_bilder(ByVal PMbilder As List(Of cDaten.tBild))

        fill_tabladungbilder(PMbilder)

    End Sub

#End Region
#Region "Menü"
    ''' <summary>
    ''' Writes the clicked picture to the temp folder under its stored file name and opens it with
    ''' the shell's default program. A file already there is deleted first. A box without a Tag
    ''' calls lade_bild_ladung instead.
    ''' </summary>
    Private Sub pbbildladung_Click(sender As Object, e As EventArgs)

        Dim pbox As PictureBox
        Dim pathname As String = ""
        Dim datei As String = ""
        Dim temp As Image = Nothing

        pbox = sender
        If pbox.Tag IsNot Nothing Then
            Dim bild As cDaten.tBild
            bild = pbox.Tag
            temp = New Bitmap(New MemoryStream(bild.bild))
            ' Path.GetFileName keeps only the last part of dateiname, so the file is written
            ' directly into the folder from Path.GetTempPath, which ends with a separator.
            datei = Path.GetFileName(bild.dateiname)
        Else
            datei = "Ladung.jpg"
        End If
        pathname = Path.GetTempPath & datei

        If temp Is Nothing Then
            lade_bild_ladung()
        Else
            If File.Exists(pathname) Then Kill(pathname)
            temp.Save(pathname)
            Diagnostics.Process.Start(pathname)
        End If
        temp.Dispose()

    End Sub
    ''' <summary>
    ''' Finds the picture box whose tBild guid matches the button Tag and edits that picture's notiz
    ''' in FNOTIZ1. Only on OK are the note, the button image (check_notiz), the box Tag and the
    ''' saved record updated.
    ''' </summary>
    Private Sub bbildladungNotiz_Click(sender As Object, e As EventArgs)

        Dim bsel As Button
        Dim guid As String = ""

        bsel = sender
        guid = bsel.Tag
        ' tabpageladungbild + bild.guid
        Dim bild As cDaten.tBild
        For Each _tp As TabPage In Me.tabladungbilder.TabPages
            For Each ctl As Control In _tp.Controls
                If TypeOf ctl Is PictureBox Then
                    If TypeOf ctl.Tag Is cDaten.tBild Then
                        bild = ctl.Tag
                        If guid = bild.guid Then
                            Using fnotizen As New FNOTIZ1
                                fnotizen.notiz = bild.notiz
                                fnotizen.ShowDialog()
                                If fnotizen.DialogResult = Windows.Forms.DialogResult.OK Then
                                    bild.notiz = fnotizen.notiz
                                    check_notiz(bsel, bild.notiz, False)
                                    ' The edited tBild is assigned back to Tag, so later clicks
                                    ' and saving see the new notiz.
                                    ctl.Tag = bild
                                    Me.save_ladung(True)
                                End If
                            End Using
                        End If
                    End If
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Finds the matching picture the same way as the note handler and opens FSCHUSS1. It passes
    ''' the record name, projectile name, diameter, a freshly decoded bitmap, the current
    ''' streukreise and kaliberbez. On OK the returned streukreise are stored in the box Tag, and
    ''' the record is saved.
    ''' </summary>
    Private Sub bLadungStreukreis_Click(sender As Object, e As EventArgs)

        Dim bsel As Button
        Dim guid As String = ""

        bsel = sender
        guid = bsel.Tag
        ' tabpageladungbild + bild.guid
        Dim bild As cDaten.tBild
        For Each _tp As TabPage In Me.tabladungbilder.TabPages
            For Each ctl As Control In _tp.Controls
                If TypeOf ctl Is PictureBox Then
                    If TypeOf ctl.Tag Is cDaten.tBild Then
                        bild = ctl.Tag
                        If guid = bild.guid Then
                            Using fschuss As New FSCHUSS1
                                With fschuss
                                    .ladungbezeichnung = Me.txtLadungBezeichnung.Text

                                    .geschossname = erm_geschossname()
                                    .diameter = cgeschossdiameter.SelectedValue
                                    .schussbild = New Bitmap(New MemoryStream(bild.bild))
                                    .streukreise = bild.streukreise         'schonmal reinstopfen is immer gut
                                    .kaliberbez = txtkaliber.Text
                                    .ShowDialog()
                                    If .DialogResult = Windows.Forms.DialogResult.OK Then
                                        bild.streukreise = .streukreise
                                        ctl.Tag = bild
                                        Me.save_ladung(True)
                                    End If
                                End With
                            End Using
                        End If
                    End If
                End If
            Next
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Joins the texts of hersteller, typ and zusatz that are not empty per leerstring, each
    ''' followed by a space. For example, "A", "" and "C" give "A C ", and the trailing space stays.
    ''' </summary>
    Private Function erm_geschossname() As String

        Dim temp As String = ""

        If Not leerstring(txtGeschossHersteller) Then temp = temp + txtGeschossHersteller.Text & " "
        If Not leerstring(txtGeschossTyp) Then temp = temp + txtGeschossTyp.Text & " "
        If Not leerstring(txtGeschossZusatz) Then temp = temp + txtGeschossZusatz.Text & " "

        Return temp

    End Function
End Class
