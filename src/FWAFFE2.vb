' Edits one record held in the waffe property. On load the form fills the lookup lists and labels,
' copies the record's fields into the controls, and builds a scrolling panel of picture boxes from
' the record's stored image bytes. Each picture box carries its tBild in Tag, and the panel's
' boxes are the working image list: adding, deleting or annotating changes the panel, then
' aktualisiere_bilder collects the tagged boxes back into waffe.bilder and rebuilds the panel. The
' print page reads the controls directly, and OK copies every control back into waffe.
Option Strict Off
Imports System.ComponentModel

Public Class FWAFFE2
    ''' <summary>
    ''' True until the Load handler finishes; while it is set, aktualisiere_bilder does nothing, so
    ''' size events during setup can't rebuild the panel from a half-filled record.
    ''' </summary>
    Private _load As Boolean = True
    ''' <summary>
    ''' Remembers a maximized window so that the later return to Normal triggers exactly one
    ''' rebuild; other size changes don't set or clear it.
    ''' </summary>
    Private _maximiert As Boolean
    ''' <summary>
    ''' Auto-property whose backing field _waffe the rest of the form uses directly; it must be set
    ''' before the form loads, because fill_waffe reads it in the Load handler.
    ''' </summary>
    Public Property waffe As cDaten.tWaffe
    ''' <summary>
    ''' init must run before fill_waffe because fill_waffe selects items in the combo boxes that
    ''' init binds; _load brackets the whole sequence.
    ''' </summary>
    Private Sub FWAFFE2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _load = True
        init()
        fill_texte()
        fill_waffe()
        _load = False
    End Sub
    Private Sub init()
        lwaffeguid.Text = ""

        ' The category choices are three fixed letters; fill_waffe and save_waffe exchange the
        ' category as plain Text.
        With cwaffekategorie
            .Items.Clear()
            .Items.Add("B")
            .Items.Add("C")
            .Items.Add("D")

        End With
        ' Each combo box gets its list from a separate call, so the three caliber selections don't
        ' share one binding position, as controls bound to the very same list object would.
        Dim Daten As New cDaten
        With cwaffeart
            .Items.Clear()
            .DataSource = Daten.waffenarten
            ' The display shows bezeichnung while SelectedValue yields guid; the print routine
            ' reads SelectedValue and treats "0" as nothing chosen.
            .DisplayMember = "bezeichnung"
            .ValueMember = "guid"
        End With
        Daten = New cDaten
        With cwaffekaliber1
            .Items.Clear()
            .DataSource = Daten.kaliberliste(True)
            .DisplayMember = "bezeichnung"
            .ValueMember = "guid"
        End With
        Daten = New cDaten
        With cwaffekaliber2
            .Items.Clear()
            .DataSource = Daten.kaliberliste(True)
            .DisplayMember = "bezeichnung"
            .ValueMember = "guid"
        End With
        Daten = New cDaten
        With cwaffekaliber3
            .Items.Clear()
            .DataSource = Daten.kaliberliste(True)
            .DisplayMember = "bezeichnung"
            .ValueMember = "guid"
        End With


    End Sub

    ''' <summary>
    ''' All captions come from mTexte.Mytexte; fields that appear twice or three times reuse one
    ''' caption with " 1", " 2" or " 3" appended.
    ''' </summary>
    Private Sub fill_texte()
        With mTexte.Mytexte
            lwaffekategorie.Text = .kategorie
            lwaffeart.Text = .art
            lwaffehersteller.Text = .hersteller
            lwaffemodell.Text = .modell
            lwaffeherstellernummer1.Text = .herstellernummer & " 1"
            lwaffeherstellernummer2.Text = .herstellernummer & " 2"
            lwaffekaliber1.Text = .kaliber & " 1"
            lwaffekaliber2.Text = .kaliber & " 2"
            lwaffekaliber3.Text = .kaliber & " 3"
            lwaffegewicht.Text = .gewicht
            lwaffelauflaenge.Text = .lauflaenge
            lwaffedralllaenge.Text = .dralllaenge
            lwaffeoptik.Text = .zielfernrohr_optik & " 1"
            lwaffeoptikherstellernummer.Text = .herstellernummer
            lwaffeoptikhoehe.Text = .hoehe_visierlinie
            lwaffeoptik2.Text = .zielfernrohr_optik & " 2"
            lwaffeoptikherstellernummer2.Text = .herstellernummer
            lwaffeoptikhoehe2.Text = .hoehe_visierlinie
            lwaffeerworben.Text = .erworben
            cwaffeaktiv.Text = .waffe_noch_im_besitz

            lwaffenotiz.Text = "  " & .notiz
            tsdrucken.Text = .drucken
            lheader.Text = .waffenverwaltung
            Me.Text = .waffenverwaltung
        End With
    End Sub
    ''' <summary>
    ''' Copies the record into the controls, then builds the picture panel. The type and caliber
    ''' combo boxes are set by item, not by value, so the stored objects are looked up among the
    ''' items of the bound lists.
    ''' </summary>
    Private Sub fill_waffe()
        Dim ladungen As New List(Of cDaten.tLadung)
        Dim bilder As New List(Of cDaten.tBild)

        With _waffe
            lwaffeguid.Text = .guid
            cwaffekategorie.Text = .kategorie
            cwaffeart.SelectedItem = .art
            txtwaffehersteller.Text = .hersteller
            txtwaffemodell.Text = .modell
            txtwaffeherstellernummer1.Text = .herstellernummer1
            txtwaffeherstellernummer2.Text = .herstellernummer2
            cwaffekaliber1.SelectedItem = .kaliber1
            cwaffekaliber2.SelectedItem = .kaliber2
            cwaffekaliber3.SelectedItem = .kaliber3
            txtwaffegewicht.Text = .gewicht
            txtwaffelauflaenge.Text = .lauflaenge
            txtwaffedralllaenge.Text = .dralllaenge
            txtwaffeoptik.Text = .optik
            txtwaffeoptikherstellernummer.Text = .optikherstellernummer
            txtwaffeoptikhoehe.Text = .optikhoehe
            txtwaffeoptik2.Text = .optik2
            txtwaffeoptikherstellernummer2.Text = .optikherstellernummer2
            txtwaffeoptikhoehe2.Text = .optikhoehe2
            dtwaffeerworben.Value = .erworben
            cwaffeaktiv.Checked = .aktiv
            txtwaffenotiz.Text = .notiz

        End With

        ' If a stored image can't be decoded, fill_waffe_bilder stops before its closing
        ' einfrieren(Me, False), so the handler makes that call itself before showing the message.
        Try
            fill_waffe_bilder()
        Catch ex As Exception
            einfrieren(Me, False)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the panel from _waffe.bilder, not from the boxes already present: the add button
    ''' comes first, then for each image a box scaled to the panel width with a delete and a note
    ''' button to its right, rows stacked with 5-pixel gaps. Code that changes the panel must copy
    ''' it into _waffe.bilder first, which aktualisiere_bilder does.
    ''' </summary>
    Private Sub fill_waffe_bilder()
        einfrieren(Me, True)

        ' The old boxes and buttons are released with their pictures.
        For Each ctl As Control In pnlWaffeBilder.Controls.Cast(Of Control).ToList
            ' Disposing a child also removes it from pnlWaffeBilder.Controls, which is why this
            ' loop walks a ToList copy rather than the live collection.
            If TypeOf ctl Is PictureBox AndAlso CType(ctl, PictureBox).Image IsNot Nothing Then CType(ctl, PictureBox).Image.Dispose()
            ctl.Dispose()
        Next
        pnlWaffeBilder.Controls.Clear()
        pnlWaffeBilder.AutoScroll = True
        Dim bild As PictureBox
        Dim Button1 As Button
        Dim Button2 As Button
        Dim Button3 As Button
        Dim Xleft As Integer = 0
        ' The panel's first row starts at the same Top value as the category combo box.
        Dim ytop As Integer = cwaffekategorie.Top
        'Button1
        '********************
        Button1 = New Button With {
            .BackColor = Color.WhiteSmoke,
            .FlatStyle = FlatStyle.Flat
        }
        With Button1
            .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
            .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
            .FlatAppearance.BorderSize = 1
            .FlatAppearance.BorderColor = Color.Black
            .UseVisualStyleBackColor = False
            ' The width is the panel width minus 32: a 400-pixel panel gives 368, about the
            ' 334-pixel picture plus the 5-pixel gap and a 28-pixel side button (367).
            .Width = pnlWaffeBilder.Width - 50 + 18
            .Height = 26
            .Top = ytop
            .Left = Xleft
            .Image = My.Resources.add_16
            .ImageAlign = ContentAlignment.BottomCenter
            .Text = "  " & mTexte.Mytexte.bild_hinzufuegen
            .TextAlign = ContentAlignment.MiddleRight
            .TextImageRelation = TextImageRelation.ImageBeforeText
        End With
        pnlWaffeBilder.Controls.Add(Button1)
        ' Handlers are attached to new controls on each rebuild, and the old controls were
        ' disposed above, so clicks don't pile up handlers on one button.
        AddHandler Button1.Click, AddressOf Me.bbildWaffeAdd_Click
        ytop += Button1.Height + 5

        'Bilder
        '********************
        Dim imTemp As Image
        Dim abbild As Image
        ' A record without images has bilder = Nothing and shows only the add button.
        If _waffe.bilder IsNot Nothing Then
            For Each s As cDaten.tBild In _waffe.bilder
                ' Entries with empty bytes get no box, and since aktualisiere_bilder rebuilds the
                ' list only from boxes, they drop out of _waffe.bilder at the next rebuild.
                If s.bild.Length > 0 And s.bild IsNot Nothing Then
                    Dim ms As New IO.MemoryStream(s.bild)
                    ' GDI+ needs the source stream for as long as a bitmap made from it lives; the
                    ' scaled copy below is independent, so imTemp can be disposed straight after.
                    imTemp = New Bitmap(ms)
                    Dim proportion As Double = imTemp.Width / imTemp.Height
                    ' Width is panel width minus 66 and height follows the aspect ratio: a
                    ' 400-pixel panel and a 1000x500 image give proportion 2 and a 334x167
                    ' thumbnail.
                    abbild = New Bitmap(imTemp, New Size((pnlWaffeBilder.Width - 66), (pnlWaffeBilder.Width - 66) / proportion))
                    imTemp.Dispose()
                    '**********************************
                    bild = New PictureBox
                    bild.BackColor = pnlWaffeBilder.BackColor
                    bild.BorderStyle = BorderStyle.FixedSingle
                    bild.Width = abbild.Width
                    bild.Height = abbild.Height
                    bild.Left = Xleft
                    bild.Top = ytop
                    ' The delete, note, print and save code all find an image's data through this
                    ' Tag.
                    bild.Tag = s
                    bild.SizeMode = PictureBoxSizeMode.Normal
                    bild.Image = abbild
                    bild.Cursor = Cursors.Hand
                    pnlWaffeBilder.Controls.Add(bild)
                    AddHandler bild.Click, AddressOf pbbildwaffe_Click
                    '**********************************
                    'Button2 löschen
                    '********************
                    Button2 = New Button With {
                        .BackColor = Color.WhiteSmoke,
                        .FlatStyle = FlatStyle.Flat
                    }
                    With Button2
                        .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
                        .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
                        .FlatAppearance.BorderSize = 1
                        .FlatAppearance.BorderColor = Color.Black
                        .UseVisualStyleBackColor = False
                        .Width = 28
                        .Height = 26
                        .Top = ytop
                        .Left = bild.Left + bild.Width + 5
                        ' The delete and note buttons carry only the guid and locate their picture
                        ' box by comparing it with the tBild guid in each box's Tag.
                        .Tag = s.guid
                        .Image = My.Resources.close_16

                    End With
                    pnlWaffeBilder.Controls.Add(Button2)
                    AddHandler Button2.Click, AddressOf Me.bbildwaffeDel_Click

                    'Button3 notiz
                    '********************
                    Button3 = New Button
                    With Button3
                        .BackColor = Color.WhiteSmoke
                        .FlatStyle = FlatStyle.Flat
                        .FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 192)
                        .FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 192)
                        .FlatAppearance.BorderSize = 1
                        .FlatAppearance.BorderColor = Color.Black
                        .UseVisualStyleBackColor = False
                        .Width = 28
                        .Height = 26
                        ' The note button sits one button height plus 5 below the delete button,
                        ' at ytop + 31.
                        .Top = ytop + .Height + 5
                        .Left = bild.Left + bild.Width + 5
                        .Tag = s.guid
                        ' The icon shows whether a note exists; notiz must not be Nothing here,
                        ' and lade_bild_waffe gives new images an empty string.
                        If s.notiz.Trim.Length = 0 Then
                            .Image = My.Resources.project_development_16
                        Else
                            .Image = My.Resources.project_development_new_template_16
                        End If
                    End With
                    pnlWaffeBilder.Controls.Add(Button3)
                    AddHandler Button3.Click, AddressOf Me.bbildWaffeNotiz_Click


                    ytop = ytop + bild.Height + 5
                End If
            Next
        End If
        einfrieren(Me, False)
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Removes the picture box whose tBild guid matches the button's Tag, then aktualisiere_bilder
    ''' writes the remaining boxes into _waffe.bilder and rebuilds the panel, which also drops the
    ''' matching buttons.
    ''' </summary>
    Private Sub bbildwaffeDel_Click(sender As Object, e As EventArgs)
        Dim guid As String = ""
        ' Option Strict Off lets the Object in Tag be assigned to a String without a cast.
        guid = CType(sender, Button).Tag
        For Each c As Control In pnlWaffeBilder.Controls
            If TypeOf c Is PictureBox Then
                If c.Tag IsNot Nothing Then
                    If TypeOf c.Tag Is cDaten.tBild Then
                        If guid = CType(c.Tag, cDaten.tBild).guid Then
                            pnlWaffeBilder.Controls.Remove(c)
                        End If
                    End If
                End If
            End If
        Next
        aktualisiere_bilder()
    End Sub
    ''' <summary>
    ''' Finds the picture box for the button's guid and edits its note in FNOTIZ1; on OK the note
    ''' goes back into Tag and check_notiz updates the button. The panel is rebuilt whether or not
    ''' the dialog was confirmed.
    ''' </summary>
    Private Sub bbildWaffeNotiz_Click(sender As Object, e As EventArgs)
        Dim guid As String = ""
        Dim Button As Button = DirectCast(sender, Button)
        guid = Button.Tag
        Dim s As cDaten.tBild
        For Each c As Control In pnlWaffeBilder.Controls
            If TypeOf c Is PictureBox Then
                If c.Tag IsNot Nothing Then
                    If TypeOf c.Tag Is cDaten.tBild Then
                        s = c.Tag
                        If guid = s.guid Then
                            Using frm As New FNOTIZ1
                                frm.notiz = s.notiz
                                frm.ShowDialog()
                                If frm.DialogResult = DialogResult.OK Then
                                    s.notiz = frm.notiz
                                    check_notiz(Button, s.notiz, False)
                                    ' Assigning s back to Tag makes the edited note reach the box
                                    ' even when reading Tag yields a copy, as it does for a
                                    ' structure.
                                    c.Tag = s
                                End If
                                aktualisiere_bilder()
                            End Using
                        End If

                    End If
                End If
            End If
        Next

    End Sub

    Private Sub bbildWaffeAdd_Click(sender As Object, e As EventArgs)
        lade_bild_waffe()
    End Sub
    ''' <summary>
    ''' Writes the clicked image to the temp folder under its stored file name and hands that path
    ''' to Process.Start; a box without a Tag falls back to picking a new image.
    ''' </summary>
    Private Sub pbbildwaffe_Click(sender As Object, e As EventArgs)
        Dim bildpfad As String = ""
        Dim dateibild As String = ""
        Dim imWaffe As Image = Nothing
        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)
        If PictureBox.Tag IsNot Nothing Then
            Dim s As cDaten.tBild = CType(PictureBox.Tag, cDaten.tBild)
            imWaffe = New Bitmap(New IO.MemoryStream(s.bild))
            dateibild = s.dateiname
        Else
            dateibild = mTexte.Mytexte.waffe & ".jpg"
        End If
        bildpfad = IO.Path.GetTempPath() & dateibild
        If imWaffe Is Nothing Then
            lade_bild_waffe()
        Else
            ' Any earlier file of the same name is deleted so the save writes a fresh file.
            If IO.File.Exists(bildpfad) Then Kill(bildpfad)
            imWaffe.Save(bildpfad)
            Process.Start(bildpfad)
        End If

        imWaffe.Dispose()


    End Sub
    ''' <summary>
    ''' Picks an image file, copies it into a new bitmap, shrinks large ones, encodes it to bytes
    ''' and adds an unplaced, tagged PictureBox to the panel. aktualisiere_bilder then takes it into
    ''' _waffe.bilder and rebuilds, replacing this box with a laid-out one at the end of the list.
    ''' </summary>
    Private Sub lade_bild_waffe()
        Dim p As New PictureBox
        Dim bild As New cDaten.tBild
        Dim a_image As Image = Nothing
        ' The converter for Bitmap turns an image into a byte array, the form that
        ' fill_waffe_bilder and the print code decode again with New Bitmap over a MemoryStream.
        Dim converter As TypeConverter = TypeDescriptor.GetConverter(GetType(Bitmap))
        Using oDialog As New OpenFileDialog
            With oDialog
                .Title = mTexte.Mytexte.bild_auswaehlen
                .Multiselect = False
                .Filter = mTexte.Mytexte.bild & " (*.PNG;*.JPG;*.JPEG;*.GIF)|*.PNG;*.JPG;*.JPEG;*.GIF|All files (*.*)|*.*"
                If .ShowDialog = DialogResult.OK Then
                    p.Image = Nothing
                    Try
                        ' The file is read through a copy, so it is not kept locked.
                        Using datei = Image.FromFile(.FileName)
                            a_image = New Bitmap(datei)
                        End Using
                        ' Either side above 1000 sends the image through bild_anpassen with 1000:
                        ' a 1200x800 image qualifies, a 1000x1000 one does not.
                        If a_image.Width > 1000 Or a_image.Height > 1000 Then
                            a_image = bild_anpassen(a_image, 1000)
                        End If
                        p.Image = a_image
                        p.SizeMode = PictureBoxSizeMode.Zoom
                        bild.bild = converter.ConvertTo(p.Image, GetType(Byte()))
                        bild.dateiname = .SafeFileName
                        ' A fresh guid is what the delete and note buttons use to find this image
                        ' later.
                        bild.guid = Guid.NewGuid.ToString
                        bild.notiz = ""
                        p.Tag = bild
                        pnlWaffeBilder.Controls.Add(p)
                        aktualisiere_bilder()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If

            End With
        End Using
    End Sub
    ''' <summary>
    ''' Copies every picture box that has both an image and a Tag into a new _waffe.bilder, in panel
    ''' order, then rebuilds the panel from it. During loading it does nothing.
    ''' </summary>
    Private Sub aktualisiere_bilder()
        Dim bilder As New List(Of cDaten.tBild)
        Dim bild As New cDaten.tBild
        If Not _load Then
            For Each c As Control In pnlWaffeBilder.Controls
                If TypeOf c Is PictureBox Then
                    Dim i As PictureBox = CType(c, PictureBox)
                    If i.Image IsNot Nothing And i.Tag IsNot Nothing Then
                        bild = CType(i.Tag, cDaten.tBild)
                        bilder.Add(bild)
                    End If
                End If
            Next
            _waffe.bilder = bilder
            fill_waffe_bilder()
        End If

    End Sub
    ''' <summary>
    ''' In WinForms ResizeEnd isn't raised when a window is maximized or restored, so SizeChanged
    ''' below covers those two cases.
    ''' </summary>
    Private Sub FWAFFE2_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        aktualisiere_bilder()
    End Sub

    Private Sub FWAFFE2_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Maximized Then
            aktualisiere_bilder()
            _maximiert = True
        Else
            ' A restore only rebuilds when the window was maximized before; returning to Normal
            ' from minimized leaves the panel as it is.
            If Me.WindowState = FormWindowState.Normal And _maximiert Then
                aktualisiere_bilder()
                _maximiert = False
            End If
        End If
    End Sub


    Private Sub tsdrucken_Click(sender As Object, e As EventArgs) Handles tsdrucken.Click
        drucken()
    End Sub

    ''' <summary>
    ''' Shows a maximized preview of pddrucken; any error from the preview is reported in a message
    ''' box.
    ''' </summary>
    Private Sub drucken()
        Using PrintPreviewDialog1 As New PrintPreviewDialog()
            Try

                PrintPreviewDialog1.Document = pddrucken
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized
                PrintPreviewDialog1.ShowIcon = False

                PrintPreviewDialog1.PerformAutoScale()

                PrintPreviewDialog1.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)

            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Draws a single page in millimetres from the current control values, so edits not yet saved
    ''' are printed: a heading and rule, then rows of fields that appear only when filled, up to
    ''' four images in a two-column grid, and a footer at a fixed height.
    ''' </summary>
    Private Sub pddrucken_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pddrucken.PrintPage

        Dim pBox As PictureBox
        Dim dBildHoehe As Integer
        Dim dAusgabe As String = ""
        Dim dImage As New List(Of Image)

        Dim dPapierBreite As Integer
        Dim dleft1 As Integer
        Dim dleft1_1 As Integer
        Dim dleft2 As Integer
        Dim dleft2_1 As Integer
        Dim dtop As Integer
        Dim dbreite As Integer
        Dim dBildBreite As Integer
        Dim dZeile_Hoehe As Integer
        Dim dzaehler As Integer
        Dim d_left As Integer

        Dim FontHeader As New Font("Arial", 14, FontStyle.Bold)
        Dim FontGroup As New Font("Arial", 11, FontStyle.Regular)
        Dim FontTextBold As New Font("Arial", 11, FontStyle.Bold)
        Dim FontCopy As New Font("Arial", 9, FontStyle.Regular)

        Dim bild As Image
        Dim dFaktor As Double

        Dim G As Graphics = e.Graphics

        ' Page width in millimetres, the width of an A4 sheet; dbreite = 210 - 15 - 18 = 177 is
        ' the x position of the date in the footer.
        dPapierBreite = 210

        'Bild oben links
        dtop = 15
        dleft1 = 15
        dleft1_1 = dleft1 + 35
        dleft2 = 108
        dleft2_1 = dleft2 + 50
        dbreite = (dPapierBreite - dleft1 - 18)

        dZeile_Hoehe = 5

        'DRUCK
        '********************

        G.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        ' With millimetre units every coordinate below is in millimetres, and the Integer
        ' variables place text on a 1 mm grid.
        G.PageUnit = GraphicsUnit.Millimeter

        'mit Text
        '********************
        '*******************************************
        'wenn foto oben links und in der mitte

        dZeile_Hoehe = 6
        ' Value columns sit 43 mm right of their labels: 15 + 43 = 58 mm on the left, 108 + 43 =
        ' 151 mm on the right.
        dleft1_1 = dleft1 + 43
        dleft2_1 = dleft2 + 43

        G.DrawString(txtwaffehersteller.Text & " " & txtwaffemodell.Text, FontHeader, Brushes.Black, dleft1, dtop)


        ' The rule runs at 15 + 6 + 2 = 23 mm, from 15 mm to 195 mm; the next line moves dtop to
        ' 27 mm.
        G.DrawLine(New Pen(Color.DimGray, 0.5F), dleft1, dtop + dZeile_Hoehe + 2, dPapierBreite - dleft1, dtop + dZeile_Hoehe + 2)
        dtop += (dZeile_Hoehe + dZeile_Hoehe)

        dAusgabe = mTexte.Mytexte.kategorie & " " & cwaffekategorie.Text
        ' Entries whose guid is "0", or with nothing chosen, are left off the sheet.
        If Not If(cwaffeart.SelectedValue, "0").ToString = "0" Then
            dAusgabe &= " - " & cwaffeart.Text
        End If
        G.DrawString(dAusgabe, FontTextBold, Brushes.Black, dleft1, dtop)
        dtop += dZeile_Hoehe
        'herstellernummer
        '********************
        If txtwaffeherstellernummer1.Text.Trim.Length = 0 And txtwaffeherstellernummer2.Text.Trim.Length = 0 Then
            dAusgabe = ""

        Else
            If txtwaffeherstellernummer1.Text.Trim.Length > 0 And txtwaffeherstellernummer2.Text.Trim.Length > 0 Then
                G.DrawString(mTexte.Mytexte.herstellernummer & " 1", FontTextBold, Brushes.Black, dleft1, dtop)
                G.DrawString(txtwaffeherstellernummer1.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
                G.DrawString(mTexte.Mytexte.herstellernummer & " 2", FontTextBold, Brushes.Black, dleft2, dtop)
                G.DrawString(txtwaffeherstellernummer2.Text, FontGroup, Brushes.Black, dleft2_1, dtop)
                dtop += dZeile_Hoehe
            Else
                If txtwaffeherstellernummer1.Text.Trim.Length > 0 And txtwaffeherstellernummer2.Text.Trim.Length = 0 Then
                    G.DrawString(mTexte.Mytexte.herstellernummer & " 1", FontTextBold, Brushes.Black, dleft1, dtop)
                    G.DrawString(txtwaffeherstellernummer1.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
                    dtop += dZeile_Hoehe
                Else
                    If txtwaffeherstellernummer2.Text.Trim.Length > 0 And txtwaffeherstellernummer1.Text.Trim.Length = 0 Then
                        G.DrawString(mTexte.Mytexte.herstellernummer & " 2", FontTextBold, Brushes.Black, dleft1, dtop)
                        G.DrawString(txtwaffeherstellernummer2.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
                        dtop += dZeile_Hoehe
                    End If
                End If
            End If
        End If
        ' Each chosen caliber gets its own row under the same label, so an empty middle slot
        ' leaves no gap.
        If Not If(cwaffekaliber1.SelectedValue, "0").ToString = "0" Then
            G.DrawString(mTexte.Mytexte.kaliber, FontTextBold, Brushes.Black, dleft1, dtop)
            G.DrawString(cwaffekaliber1.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
            dtop += dZeile_Hoehe
        End If
        If Not If(cwaffekaliber2.SelectedValue, "0").ToString = "0" Then
            G.DrawString(mTexte.Mytexte.kaliber, FontTextBold, Brushes.Black, dleft1, dtop)
            G.DrawString(cwaffekaliber2.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
            dtop += dZeile_Hoehe
        End If
        If Not If(cwaffekaliber3.SelectedValue, "0").ToString = "0" Then
            G.DrawString(mTexte.Mytexte.kaliber, FontTextBold, Brushes.Black, dleft1, dtop)
            G.DrawString(cwaffekaliber3.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
            dtop += dZeile_Hoehe
        End If
        G.DrawString(mTexte.Mytexte.gewicht, FontTextBold, Brushes.Black, dleft1, dtop)
        ' Numbers pass through zval and runden with 2 places, and the units are appended as fixed
        ' text.
        G.DrawString(runden(zval(txtwaffegewicht.Text), 2) & " kg", FontGroup, Brushes.Black, dleft1_1, dtop)
        G.DrawString(mTexte.Mytexte.lauflaenge, FontTextBold, Brushes.Black, dleft2, dtop)
        G.DrawString(runden(zval(txtwaffelauflaenge.Text), 2) & " mm", FontGroup, Brushes.Black, dleft2_1, dtop)
        dtop += dZeile_Hoehe

        G.DrawString(mTexte.Mytexte.dralllaenge, FontTextBold, Brushes.Black, dleft1, dtop)
        G.DrawString(runden(zval(txtwaffedralllaenge.Text), 2) & " Zoll", FontGroup, Brushes.Black, dleft1_1, dtop)
        dtop += dZeile_Hoehe

        ' An optic block starts with one blank row; the sight height row appears only when its
        ' value is nonzero, and the serial row only when it is not blank.
        If txtwaffeoptik.Text.Trim.Length > 0 Then

            dtop = dtop + dZeile_Hoehe
            G.DrawString(mTexte.Mytexte.zielfernrohr_optik, FontTextBold, Brushes.Black, dleft1, dtop)
            G.DrawString(txtwaffeoptik.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
            dtop += dZeile_Hoehe
            If Not zval(txtwaffeoptikhoehe.Text) = 0 Then
                G.DrawString(mTexte.Mytexte.hoehe_visierlinie, FontTextBold, Brushes.Black, dleft1, dtop)
                G.DrawString(runden((zval(txtwaffeoptikhoehe.Text)), 2) & " " & mTexte.Mytexte.mm, FontGroup, Brushes.Black, dleft1_1, dtop)
                dtop += dZeile_Hoehe
            End If

            If txtwaffeoptikherstellernummer.Text.Trim.Length > 0 Then
                G.DrawString(mTexte.Mytexte.herstellernummer, FontTextBold, Brushes.Black, dleft1, dtop)
                G.DrawString(txtwaffeoptikherstellernummer.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
                dtop += dZeile_Hoehe
            End If

        End If
        If txtwaffeoptik2.Text.Trim.Length > 0 Then

            dtop = dtop + dZeile_Hoehe
            G.DrawString(mTexte.Mytexte.zielfernrohr_optik & " 2", FontTextBold, Brushes.Black, dleft1, dtop)
            G.DrawString(txtwaffeoptik2.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
            dtop += dZeile_Hoehe
            If Not zval(txtwaffeoptikhoehe2.Text) = 0 Then
                G.DrawString(mTexte.Mytexte.hoehe_visierlinie, FontTextBold, Brushes.Black, dleft1, dtop)
                G.DrawString(runden((zval(txtwaffeoptikhoehe2.Text)), 2) & " " & mTexte.Mytexte.mm, FontGroup, Brushes.Black, dleft1_1, dtop)
                dtop += dZeile_Hoehe
            End If

            If txtwaffeoptikherstellernummer2.Text.Trim.Length > 0 Then
                G.DrawString(mTexte.Mytexte.herstellernummer, FontTextBold, Brushes.Black, dleft1, dtop)
                G.DrawString(txtwaffeoptikherstellernummer2.Text, FontGroup, Brushes.Black, dleft1_1, dtop)
                dtop += dZeile_Hoehe
            End If

        End If

        ' Two blank rows here plus one more below put the images three rows under the last text
        ' row.
        dtop += dZeile_Hoehe
        dtop += dZeile_Hoehe
        ' Every PictureBox in the panel carries a tBild Tag, set by fill_waffe_bilder or
        ' lade_bild_waffe, and its bytes are decoded into a fresh bitmap for printing.
        For Each picBox As Control In pnlWaffeBilder.Controls
            If TypeOf picBox Is PictureBox Then
                pBox = CType(picBox, PictureBox)
                If pBox IsNot Nothing Then
                    Dim s As cDaten.tBild = CType(pBox.Tag, cDaten.tBild)
                    dImage.Add(New Bitmap(New IO.MemoryStream(s.bild)))
                End If
            End If
        Next


        ' A single image is fitted into a 170 mm box; with more images each gets an 85 mm box, two
        ' per row.
        If dImage.Count = 1 Then
            dBildHoehe = 170
            dBildBreite = 170
        Else
            dBildHoehe = 85
            dBildBreite = 85
        End If
        dtop = dtop + dZeile_Hoehe

        d_left = dleft1

        'bis zu 4
        For Each bild In dImage
            ' The longer side fills the box and the other is scaled: a 4000x3000 image in an 85 mm
            ' box gives factor 1.333 and a height of about 64 mm.
            If bild.Width >= bild.Height Then
                dFaktor = bild.Width / bild.Height
                G.DrawImage(bild, New Rectangle(d_left, dtop, dBildBreite, CType(dBildHoehe / dFaktor, Integer)))
            Else
                dFaktor = bild.Height / bild.Width
                G.DrawImage(bild, New Rectangle(d_left, dtop, CType(dBildBreite / dFaktor, Integer), dBildHoehe))
            End If

            ' dzaehler starts at 0, so images 0 and 2 go in the left column at 15 mm, images 1 and
            ' 3 at 15 + 85 + 5 = 105 mm, and after each right-column image the row moves down by
            ' the box height plus 5.
            If dzaehler Mod 2 <> 0 Then
                dtop = dtop + (dBildHoehe + 5)
                d_left = dleft1
            Else
                d_left = d_left + dBildBreite + 5
            End If
            dzaehler += 1
            ' The grid stops after four images; any further ones are decoded but not drawn.
            If dzaehler = 4 Then
                Exit For
            End If

        Next
        ' Every decoded bitmap is released here, including any past the fourth.
        For Each bild In dImage
            bild.Dispose()
        Next

        'copy
        '********************
        dtop = 277
        G.DrawLine(New Pen(Color.DimGray, 0.5F), dleft1, dtop, dPapierBreite - dleft1, dtop)
        dtop = dtop + 1
        G.DrawString(copyright_ausdruck, FontCopy, Brushes.DimGray, dleft1, dtop)
        ' Option Strict Off turns the Date into its string form in the current culture.
        G.DrawString(Today.Date, FontCopy, Brushes.DimGray, dbreite, dtop)

        G = Nothing

    End Sub

    ''' <summary>
    ''' Copies every control back into _waffe, numbers through zval, and rebuilds bilder from the
    ''' panel's tagged boxes under the same rule as aktualisiere_bilder.
    ''' </summary>
    Private Sub save_waffe()
        Dim bilder As New List(Of cDaten.tBild)
        Dim bild As New cDaten.tBild
        With _waffe
            .guid = lwaffeguid.Text
            .kategorie = cwaffekategorie.Text
            ' The combo boxes store their selected bound item, the same kind of object that
            ' fill_waffe assigns to SelectedItem.
            .art = cwaffeart.SelectedItem
            .hersteller = txtwaffehersteller.Text
            .modell = txtwaffemodell.Text
            .herstellernummer1 = txtwaffeherstellernummer1.Text
            .herstellernummer2 = txtwaffeherstellernummer2.Text
            .kaliber1 = cwaffekaliber1.SelectedItem
            .kaliber2 = cwaffekaliber2.SelectedItem
            .kaliber3 = cwaffekaliber3.SelectedItem
            .gewicht = zval(txtwaffegewicht.Text)
            .lauflaenge = zval(txtwaffelauflaenge.Text)
            .dralllaenge = zval(txtwaffedralllaenge.Text)
            .optik = txtwaffeoptik.Text
            .optikherstellernummer = txtwaffeoptikherstellernummer.Text
            .optikhoehe = zval(txtwaffeoptikhoehe.Text)
            .optik2 = txtwaffeoptik2.Text
            .optikherstellernummer2 = txtwaffeoptikherstellernummer2.Text
            .optikhoehe2 = zval(txtwaffeoptikhoehe2.Text)
            .erworben = dtwaffeerworben.Value
            .aktiv = cwaffeaktiv.Checked
            .notiz = txtwaffenotiz.Text
            For Each c As Control In pnlWaffeBilder.Controls
                If TypeOf c Is PictureBox Then
                    Dim i As PictureBox = CType(c, PictureBox)
                    If i.Image IsNot Nothing And i.Tag IsNot Nothing Then
                        bild = CType(i.Tag, cDaten.tBild)
                        bilder.Add(bild)
                    End If
                End If
            Next
            .bilder = bilder

        End With

    End Sub
    ''' <summary>
    ''' Setting DialogResult closes a form shown with ShowDialog, so the caller reads waffe only
    ''' after save_waffe has filled it.
    ''' </summary>
    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        save_waffe()
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
