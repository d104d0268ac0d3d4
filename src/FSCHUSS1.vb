''' <summary>
''' Lets the user measure shot groups on a picture of a target and shows their size and their
''' deviation from a chosen centre. The picture and a tStreukreise record come from the caller, or
''' in standalone mode the user loads a picture. The user first drags a reference line and enters
''' its length in mm, which calibrates pixels against millimetres. After that, a click sets the
''' centre and later clicks add hits to the group of the selected tab. Hits and centre are stored in
''' unzoomed image pixels, and fill_schussgruppen redraws the whole overlay and refills the grids
''' from them after every change. Cancel restores the record taken at load; the form can also print
''' a report sheet and export the drawn picture as PNG.
''' </summary>
Public Class FSCHUSS1



    ''' <summary>
    ''' Picture the points are measured on. When it is Nothing at load, fill_form switches to
    ''' standalone mode, where the picture comes from bild_laden instead.
    ''' </summary>
    Private _schussbild As Image
    Public Property schussbild As Image
        Set(value As Image)
            _schussbild = value
        End Set
        Get
            Return _schussbild
        End Get
    End Property

    ''' <summary>
    ''' Bullet diameter that fill_schussgruppen passes through konvertiere to size the hit circles
    ''' and, in aussen mode, to widen the group rectangle. In standalone mode the cdiameter combo
    ''' sets it.
    ''' </summary>
    Private _diameter As Double
    Public Property diameter As Double
        Set(value As Double)
            _diameter = value
        End Set
        Get
            Return _diameter
        End Get
    End Property

    Private _geschossname As String
    Public Property geschossname As String
        Set(value As String)
            _geschossname = value
        End Set
        Get
            Return _geschossname
        End Get
    End Property

    Private _ladungbezeichnung As String
    Public Property ladungbezeichnung As String
        Set(value As String)
            _ladungbezeichnung = value
        End Set
        Get
            Return _ladungbezeichnung
        End Get
    End Property

    ''' <summary>
    ''' Measurement data shared with the caller: reference line in pixels and mm, distance, units,
    ''' note, centre points and the hit groups. The caller reads it back through this property, and
    ''' bcancel_Click first puts back the state taken at load.
    ''' </summary>
    Private _streukreise As cDaten.tStreukreise
    Public Property streukreise As cDaten.tStreukreise
        Set(value As cDaten.tStreukreise)
            _streukreise = value
        End Set
        Get
            Return _streukreise
        End Get
    End Property


    Private _kaliberbez As String
    Public Property kaliberbez As String
        Set(value As String)
            _kaliberbez = value
        End Set
        Get
            Return _kaliberbez
        End Get
    End Property

    ''' <summary>
    ''' Rectangle mode for each group. fill_form always sets it to mittel, and the cmessmethode
    ''' combo changes it.
    ''' </summary>
    Private _messmethode As cDaten.messmethodeStreukreis
    ''' <summary>
    ''' Centre point list. A click in centre mode clears it and stores exactly one point, in
    ''' unzoomed pixels. bok_Click copies it into _streukreise.
    ''' </summary>
    Private _referenzpunkteMitte As New List(Of Point)
    ''' <summary>
    ''' Reference line while it is dragged. MouseDown pushes the start point, and MouseMove keeps
    ''' only the start plus the current position, so the two stack ends are the two line ends.
    ''' </summary>
    Private _referenzStrecke As New Stack(Of Point)
    ''' <summary>
    ''' True only while the Load handler runs. fill_schussgruppen centres the scroll view only in
    ''' that case.
    ''' </summary>
    Private _load As Boolean
    ''' <summary>
    ''' True from a tsreferenzStrecke click until the length is confirmed or cancelled. While it is
    ''' set, mouse actions draw the reference line instead of adding hits, and fill_schussgruppen
    ''' shows only the reference prompt.
    ''' </summary>
    Private _referenz_strecke_erm As Boolean
    ''' <summary>
    ''' True from a tsReferenzMitte click until the next MouseUp, which then records the centre and
    ''' clears the flag.
    ''' </summary>
    Private _referenz_mitte_erm As Boolean
    ''' <summary>
    ''' True when the dialog was opened without a picture. It hides the caller's header data and
    ''' skips the FCALC1 fields when printing.
    ''' </summary>
    Private _standalone As Boolean
    Private _streukreis_bere As New cStreukreis_bere


    ''' <summary>
    ''' Display scale of the picture. Stored points stay at zoom 1 and are multiplied by this factor
    ''' only when drawn.
    ''' </summary>
    Private _zoomfaktor As Double

    ''' <summary>
    ''' Snapshot of the record before any edit, kept for bcancel_Click.
    ''' </summary>
    Private _streukreiseOrig As cDaten.tStreukreise

    ''' <summary>
    ''' _load is raised only around the two fill calls, so the first fill_schussgruppen can tell it
    ''' runs during loading and centre the view.
    ''' </summary>
    Private Sub FSCHUSS1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _load = True
        fill_texte()
        fill_form()
        _load = False
    End Sub

    ''' <summary>
    ''' Sets the captions of the form, toolbar items and labels from Mytexte.
    ''' </summary>
    Private Sub fill_texte()
        Me.Text = Mytexte.streukreis_ermittlung
        tsladen.Text = Mytexte.laden
        tsdrucken.Text = Mytexte.drucken
        tsreferenzStrecke.Text = Mytexte.referenzstrecke_setzen
        tsReferenzMitte.Text = Mytexte.mitte_bestimmen
        tsreset.Text = Mytexte.schusspunkte_zuruecksetzen
        tsexport.Text = Mytexte.exportieren
        tsNotiz.Text = Mytexte.notiz
        tsOptionen.Text = Mytexte.optionen
        lentfernung.Text = Mytexte.entfernung
        lgeschossdiameter.Text = Mytexte.diameter
        lschusspunkteeinheit.Text = Mytexte.anzeige_in
        lmessung.Text = Mytexte.gemessene_strecke


    End Sub
    ''' <summary>
    ''' Decides the mode, fills the combo boxes, sets default values and prepares the group list.
    ''' fill_schussgruppen must run last, because it reads all of these.
    ''' </summary>
    Private Sub fill_form()


        If schussbild Is Nothing Then
            _standalone = True
        Else
            _standalone = False
        End If

        ' The combo lists must have their data sources before their SelectedValue is set further
        ' down.
        fill_cmessmethode()
        fill_centfernung()
        fill_cschusspunkteeinheit()
        fill_cklickeinheit()
        fill_czoom()
        ' The method always starts on mittel; it is not taken from the caller's data.
        _messmethode = cDaten.messmethodeStreukreis.mittel

        ' A reference length of zero becomes 10 mm. The reference still counts as missing while
        ' referenz in pixels is 0, so the user is asked for the line first.
        If _streukreise.referenz_mm = 0 Then _streukreise.referenz_mm = 10

        If _standalone Then
            '-- standalone
            lheader.Text = Mytexte.streukreis_ermittlung
            lheader2.Text = ""

            tsladen.Visible = True
            tssep1.Visible = True
            bok.Visible = False
            bcancel.Location = bok.Location
            bcancel.Image = My.Resources.close

            fill_cdiameter()
            lgeschossdiameter.Visible = True
            cdiameter.Visible = True
            ' Standalone always starts at 100 m, mm and 1 cm clicks, whatever values the record
            ' held.
            _streukreise.entfernung = 100
            _streukreise.schusspunkteeinheit = cDaten.schusspunkteeinheit.mm
            _streukreise.klickeinheit = cDaten.klickeinheit.cm_1
            ' Any exception from selecting the stored diameter is ignored, and the list keeps its
            ' own selection.
            Try
                cdiameter.SelectedValue = _diameter
            Catch ex As Exception

            End Try


        Else
            '-- via fcalc1
            lheader.Text = _ladungbezeichnung
            lheader2.Text = _geschossname

            tsladen.Visible = False
            tssep1.Visible = False
            lgeschossdiameter.Visible = False
            cdiameter.Visible = False

            ' Only zero values are replaced here, so units and distance saved by the caller are
            ' kept.
            If _streukreise.entfernung = 0 Then _streukreise.entfernung = 100
            If _streukreise.schusspunkteeinheit = 0 Then _streukreise.schusspunkteeinheit = cDaten.schusspunkteeinheit.mm
            If _streukreise.klickeinheit = 0 Then _streukreise.klickeinheit = cDaten.klickeinheit.cm_1

            If streukreise.referenzPunkteMitte IsNot Nothing Then
                ' The centre points are copied into a new list, so clearing _referenzpunkteMitte
                ' in centre mode does not change the caller's list before bok_Click.
                _referenzpunkteMitte = New List(Of Point)(streukreise.referenzPunkteMitte)
            End If

        End If

        ' bcancel_Click assigns this back to streukreise when the dialog is cancelled. The dialog
        ' edits copies of the groups' hit lists, so a cancel leaves the caller's lists as they were.
        _streukreiseOrig = _streukreise
        If _streukreise.streukreisgruppen IsNot Nothing Then _streukreise.streukreisgruppen = _streukreise.streukreisgruppen.Select(Function(g) New cDaten.tStreukreiseGruppe With {.guid = g.guid, .streukreisgruppe = New List(Of Point)(g.streukreisgruppe), .sortnr = g.sortnr, .notiz = g.notiz}).ToList

        '-- initial die gruppen befüllen

        If _streukreise.streukreisgruppen Is Nothing Then
            '-- neu
            _streukreise.streukreisgruppen = New List(Of cDaten.tStreukreiseGruppe)
            ' A record without a group list starts with one empty group. TabAdd creates the list
            ' entry and its tab together.
            TabAdd()
            ' TabAdd inserts before the last page, so the new group tab is second from the end.
            tcschussgruppe.SelectedTab = tcschussgruppe.TabPages(tcschussgruppe.TabPages.Count - 2)

        ElseIf _streukreise.streukreisgruppen.Count = 0 Then
            '-- bisheriges verfahren
            Dim gruppe As New cDaten.tStreukreiseGruppe
            ' An empty group list is filled from the single streukreisgruppe list of the record,
            ' so hits held there appear as group 1.
            gruppe.guid = Guid.NewGuid.ToString
            gruppe.sortnr = 1

            If streukreise.streukreisgruppe Is Nothing Then
                gruppe.streukreisgruppe = New List(Of Point)
            Else
                gruppe.streukreisgruppe = New List(Of Point)(_streukreise.streukreisgruppe)
            End If


            ' Only the new group's list is a copy; the record's streukreisgruppe itself stays
            ' unchanged.
            _streukreise.streukreisgruppen.Add(gruppe)
        End If


        ' Every opening starts at 100 %, and the zoom combo is set to match.
        _zoomfaktor = 1
        czoom.ComboBox.SelectedValue = _zoomfaktor

        cmessmethode.SelectedValue = _messmethode
        centfernung.SelectedValue = _streukreise.entfernung
        cschusspunkteeinheit.SelectedValue = _streukreise.schusspunkteeinheit
        cklickeinheit.SelectedValue = _streukreise.klickeinheit

        ' First full drawing. mUtils.check_notiz then updates the note button from the current
        ' note.
        fill_schussgruppen()
        mUtils.check_notiz(tsNotiz, _streukreise.notiz, True)


    End Sub
    ''' <summary>
    ''' Binds cdiameter to cDaten.diameterliste through a BindingSource, so SelectedValue yields a
    ''' Key of that list, which becomes _diameter.
    ''' </summary>
    Private Sub fill_cdiameter()
        Dim bs As New BindingSource
        Dim grund As New cDaten

        bs = New BindingSource
        bs.DataSource = grund.diameterliste

        With cdiameter
            .Items.Clear()
            .DataSource = bs
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' The keys are the scale factors stored in _zoomfaktor. For example, 1.5 is shown as 150 % and
    ''' draws an 800×600 picture at 1200×900.
    ''' </summary>
    Private Sub fill_czoom()
        Dim dic As New Dictionary(Of Double, String)

        dic.Add(0.25, "25 %")
        dic.Add(0.5, "50 %")
        dic.Add(0.75, "75 %")
        dic.Add(1, "100 %")
        dic.Add(1.25, "125 %")
        dic.Add(1.5, "150 %")
        dic.Add(2, "200 %")
        dic.Add(2.5, "250 %")
        dic.Add(3, "300 %")


        With czoom.ComboBox
            .Items.Clear()
            .DataSource = dic.ToList
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' Unit choices for the point grid. wert_schusspunkteinheit turns each pixel value into text
    ''' for the selected key.
    ''' </summary>
    Private Sub fill_cschusspunkteeinheit()
        Dim dic As New Dictionary(Of cDaten.schusspunkteeinheit, String)


        dic.Add(cDaten.schusspunkteeinheit.mm, "mm")
        dic.Add(cDaten.schusspunkteeinheit.cm, "cm")
        dic.Add(cDaten.schusspunkteeinheit.moa, "MOA")
        dic.Add(cDaten.schusspunkteeinheit.mil, "MIL")
        dic.Add(cDaten.schusspunkteeinheit.klick, "Klick")


        With cschusspunkteeinheit
            .Items.Clear()
            .DataSource = dic.ToList
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' Click sizes for the klick unit. erm_klick maps each key to a factor.
    ''' </summary>
    Private Sub fill_cklickeinheit()
        Dim dic As New Dictionary(Of cDaten.klickeinheit, String)


        dic.Add(cDaten.klickeinheit.cm_1, "1 cm")
        dic.Add(cDaten.klickeinheit.moa, "1 MOA")
        dic.Add(cDaten.klickeinheit.moa_halb, "1/2 MOA")
        dic.Add(cDaten.klickeinheit.moa_viertel, "1/4 MOA")
        dic.Add(cDaten.klickeinheit.moa_achtel, "1/8 MOA")


        With cklickeinheit
            .Items.Clear()
            .DataSource = dic.ToList
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' Keys are metres, because mm2moa and erm_klick work in metres. The yard entries carry their
    ''' metre values, e.g. 100 yd as 91.44.
    ''' </summary>
    Private Sub fill_centfernung()
        Dim dic As New Dictionary(Of Double, String)


        dic.Add(15, "15 m")
        dic.Add(25, "25 m")
        dic.Add(50, "50 m")
        dic.Add(100, "100 m")
        dic.Add(200, "200 m")
        dic.Add(300, "300 m")

        dic.Add(45.72, "50 yd")
        dic.Add(91.44, "100 yd")
        dic.Add(182.88, "200 yd")
        dic.Add(274.32, "300 yd")

        With centfernung
            .Items.Clear()
            .DataSource = dic.ToList
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' Only aussen and mittel are offered, so the innen case in fill_schussgruppen is reached only
    ''' if _messmethode gets that value some other way.
    ''' </summary>
    Private Sub fill_cmessmethode()
        Dim dic As New Dictionary(Of cDaten.messmethodeStreukreis, String)


        cmessmethode.Items.Clear()
        dic.Add(cDaten.messmethodeStreukreis.aussen, "Außen")
        dic.Add(cDaten.messmethodeStreukreis.mittel, "Mitte")


        With cmessmethode
            .Items.Clear()
            .DataSource = dic.ToList
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds everything shown from the stored data. It redraws the picture at the current zoom,
    ''' then the reference or its prompt, the centre, each group's circles, rectangle, spread line
    ''' and label, and finally the header text. The value grids are filled only for the group of the
    ''' selected tab. Every handler that changes data calls it, because nothing drawn earlier is
    ''' kept.
    ''' </summary>
    Private Sub fill_schussgruppen()

        Dim x, y As Integer
        Dim scrollpos, kreisM As Point
        scrollpos = New Point
        kreisM = New Point
        Dim left, top, width, height, entf As Integer
        Dim kreis_ent As Double
        Dim kreis_01_ent As Point
        Dim kreis_02_ent As Point
        kreis_01_ent = New Point
        kreis_02_ent = New Point
        Dim indexlast As Integer
        Dim x_abw, y_abw, r_abw As Double
        Dim lx_abw As New List(Of Double)
        Dim ly_abw As New List(Of Double)
        Dim lr_abw As New List(Of Double)
        Dim image_center As New Bitmap(16, 16)
        Dim dickeLinie As Integer
        dickeLinie = 2
        Dim gruppe As List(Of Point)
        Dim index As Integer
        Dim nr As Integer
        Dim tabindexlast As Integer

        '-- initial Tab ermitteln
        tabindexlast = erm_gruppe()

        '-- initial alle Labels löschen
        dgvWerte.Rows.Clear()
        ' All grids start empty, because each call adds its rows from scratch.
        dgvSchusspunkte.Rows.Clear()

        dgvReferenz.Rows.Clear()
        linfo.Text = ""


        ' Without a picture nothing can be measured, so every measuring control is hidden and the
        ' method ends before any drawing.
        If _schussbild Is Nothing Then
            dgvSchusspunkte.Visible = False
            lschusspunkteeinheit.Visible = False
            cschusspunkteeinheit.Visible = False
            cklickeinheit.Visible = False

            dgvReferenz.Visible = False
            dgvWerte.Visible = False

            tsReferenzMitte.Visible = False
            tsreferenzStrecke.Visible = False
            tsreset.Visible = False
            tssep2.Visible = False
            tsexport.Visible = False
            tsdrucken.Visible = False
            czoom.Visible = False

            Exit Sub
        Else
            tsReferenzMitte.Visible = True
            tsreferenzStrecke.Visible = True
            tsreset.Visible = True
            tssep2.Visible = True
            tsexport.Visible = True
            tsdrucken.Visible = True

            czoom.Visible = True
        End If

        Dim tp As TabPage

        ' mUtils.einfrieren is called with True here and with False before each return that
        ' follows.
        mUtils.einfrieren(Me, True)

        ' AutoScrollPosition is read as negative offsets. Math.Abs turns them into the positive
        ' values the setter expects when the view is restored below.
        scrollpos = fschussbild.AutoScrollPosition

        ' The previous drawing is released, unless it is the loaded picture itself.
        If pbschussbild.Image IsNot Nothing AndAlso pbschussbild.Image IsNot _schussbild Then pbschussbild.Image.Dispose()
        pbschussbild.Image = Nothing

        ' The overlay is drawn on a fresh copy of the picture scaled by _zoomfaktor. Clone keeps
        ' that copy alive after the Using block disposes bmp.
        Using bmp As New Bitmap(_schussbild, _schussbild.Width * _zoomfaktor, _schussbild.Height * _zoomfaktor)
            pbschussbild.Image = bmp.Clone
        End Using

        If _load Then
            '-- zentrieren
            fschussbild.AutoScroll = True
            ' Centres the view on the picture. For example, a 1200-wide picture in a 600-wide
            ' panel scrolls to 300.
            fschussbild.AutoScrollPosition = New Point((pbschussbild.Width - fschussbild.Width) / 2, (pbschussbild.Height - fschussbild.Height) / 2)

            scrollpos = fschussbild.AutoScrollPosition

        End If

        '-- initial muss zuerst die referenzstrecke ermittelt werden

        If _streukreise.referenz = 0 Or _streukreise.referenz_mm = 0 Or _referenz_strecke_erm Then
            ' With no reference yet, or a line being measured, only the red reference prompt is
            ' shown and the grids stay hidden, because no pixel length can be turned into mm.
            tsreset.Visible = False
            tsreferenzStrecke.ForeColor = Color.Red
            tsreferenzStrecke.BackColor = Color.LightYellow

            fschussbild.AutoScrollPosition = New Point(Math.Abs(scrollpos.X), Math.Abs(scrollpos.Y))
            mUtils.einfrieren(Me, False)

            ' While a line is being measured, the cross cursor set by tsreferenzStrecke_Click is
            ' kept.
            If _referenz_strecke_erm = False Then
                pbschussbild.Cursor = Cursors.Default
                linfo.Text = tsreferenzStrecke.Text
            End If

            tsReferenzMitte.Enabled = False


            dgvSchusspunkte.Visible = False
            lschusspunkteeinheit.Visible = False
            cschusspunkteeinheit.Visible = False
            cklickeinheit.Visible = False

            dgvWerte.Visible = False
            dgvReferenz.Visible = False
            Exit Sub
        Else
            ' With a reference known, the target cursor shows that clicks now add hits.
            pbschussbild.Cursor = New Cursor(My.Resources.ziel48.Handle)
            tsReferenzMitte.Enabled = True
            tsreferenzStrecke.ForeColor = Color.Black
            tsreferenzStrecke.BackColor = Color.WhiteSmoke
            ' The reference row shows the entered length rounded to 0.1 mm and the measured length
            ' in pixels.
            add_referenz(Mytexte.referenzstrecke, runden(_streukreise.referenz_mm, 1) & " " & "mm", _streukreise.referenz & " " & "Pixel")
            dgvWerte.Visible = True
            dgvReferenz.Visible = True
        End If

        '-- die mitte bestimmen
        If _referenzpunkteMitte.Count > 0 Then
            ' After this loop kreisM holds the last centre point. It stays at (0,0) when no centre
            ' was set, which the deviation step checks.
            For Each kreisM In _referenzpunkteMitte
                ' Centre marker: size 4, line width 4, in the colour of index 0.
                zeichne_kreis(kreisM.X * _zoomfaktor, kreisM.Y * _zoomfaktor, 4, 4, 0)
            Next
            linfo.Text = ""
            tsReferenzMitte.ForeColor = Color.Black
            tsReferenzMitte.BackColor = Color.WhiteSmoke
        Else
            tsReferenzMitte.ForeColor = Color.Red
            tsReferenzMitte.BackColor = Color.LightYellow
            linfo.Text = tsReferenzMitte.Text
        End If


        Dim idx_g As Integer = 0
        Dim abw_gruppen As Integer = 0

        '-- für jede gruppe
        For Each gruppe1 In _streukreise.streukreisgruppen
            ' Every group is drawn in its own colour. idx_g is the 0-based list and tab position,
            ' and index is the 1-based number shown to the user.
            gruppe = gruppe1.streukreisgruppe
            indexlast = 0
            lr_abw.Clear()
            lx_abw.Clear()
            ly_abw.Clear()

            index = index + 1

            '-- sollte der Tab noch nicht vorhanden sein, dann hinzufügen
            If Me.Controls.Find("tpgruppe" & idx_g, True).Count = 0 Then
                ' A group without a tab, e.g. from data with several groups, gets one at its own
                ' position. Its Tag and Name follow idx_g, which erm_gruppe and the Find lookup
                ' rely on.
                tp = New TabPage
                tp.Text = index & ". " & Mytexte.gruppe
                tp.Tag = idx_g
                tp.Name = "tpgruppe" & idx_g
                tcschussgruppe.TabPages.Insert(idx_g, tp)
            End If

            '-- für jeden schusspunkt
            '-- kreis zeichnen
            entf = Math.Round(konvertiere(converter.convert_inch_mm, _diameter) / _streukreise.referenz_mm * _streukreise.referenz)
            ' entf is the bullet diameter in unzoomed pixels: the konvertiere result divided by
            ' referenz_mm, times referenz. For example, 7.8 with 10 mm = 50 px gives 39.
            For Each p1 In gruppe
                ' Each circle is centred on the hit and scaled with the zoom together with its
                ' position.
                zeichne_kreis(p1.X * _zoomfaktor, p1.Y * _zoomfaktor, entf * _zoomfaktor, dickeLinie, idx_g)
            Next

            '-- kreis zeichnen
            If gruppe.Count > 1 Then
                ' The rectangle spans the hit centres. aussen widens it by half a diameter on each
                ' side so it encloses the circles, and innen narrows it by one diameter. For x
                ' from 100 to 160 with entf 20: aussen gives left 90, width 80; mittel gives 100,
                ' 60; innen gives 120, 40.
                Select Case _messmethode
                    Case cDaten.messmethodeStreukreis.aussen
                        left = gruppe.Min(Function(p) p.X) - (entf * 0.5)
                        top = gruppe.Min(Function(p) p.Y) - (entf * 0.5)
                        width = gruppe.Max(Function(p) p.X) - gruppe.Min(Function(p) p.X) + entf
                        height = gruppe.Max(Function(p) p.Y) - gruppe.Min(Function(p) p.Y) + entf
                    Case cDaten.messmethodeStreukreis.mittel
                        left = gruppe.Min(Function(p) p.X)
                        top = gruppe.Min(Function(p) p.Y)
                        width = gruppe.Max(Function(p) p.X) - gruppe.Min(Function(p) p.X)
                        height = gruppe.Max(Function(p) p.Y) - gruppe.Min(Function(p) p.Y)

                    Case cDaten.messmethodeStreukreis.innen
                        left = gruppe.Min(Function(p) p.X) + entf
                        top = gruppe.Min(Function(p) p.Y) + entf
                        width = gruppe.Max(Function(p) p.X) - gruppe.Min(Function(p) p.X) - entf
                        height = gruppe.Max(Function(p) p.Y) - gruppe.Min(Function(p) p.Y) - entf
                End Select
                zeichne_rechteck(left * _zoomfaktor, top * _zoomfaktor, width * _zoomfaktor, height * _zoomfaktor, idx_g)

                '-- den maximalsten abstand zwischen zwei punkten ermitteln
                For Each p1 In gruppe
                    For Each p2 In gruppe
                        ' Every ordered pair is compared, so n hits cost n² distance calls.
                        ' indexlast keeps the largest distance and kreis_01_ent and kreis_02_ent
                        ' its ends; a tie keeps the first pair found.
                        If _streukreis_bere.entfernung(p1, p2) > indexlast Then
                            indexlast = _streukreis_bere.entfernung(p1, p2)
                            kreis_01_ent = p1
                            kreis_02_ent = p2
                        End If
                    Next
                Next
                ' The spread is the largest distance between two hit centres, turned into mm with
                ' the reference held in _streukreise.
                kreis_ent = _streukreis_bere.pixel2mm(indexlast, _streukreise)

                '-- maximale entfernung ermittelt
                '-- einen Zeichnen

                zeichne_linie(kreis_01_ent.X * _zoomfaktor, kreis_01_ent.Y * _zoomfaktor, kreis_02_ent.X * _zoomfaktor, kreis_02_ent.Y * _zoomfaktor, idx_g)
                If indexlast > 0 Then
                    If kreis_01_ent.X <= kreis_02_ent.X Then
                        x = Math.Round(kreis_02_ent.X - ((kreis_02_ent.X - kreis_01_ent.X) / 2))
                    Else
                        x = Math.Round(kreis_01_ent.X - ((kreis_01_ent.X - kreis_02_ent.X) / 2))
                    End If
                    If kreis_01_ent.Y <= kreis_02_ent.Y Then
                        y = Math.Round(kreis_02_ent.Y - ((kreis_02_ent.Y - kreis_01_ent.Y) / 2))
                    Else
                        y = Math.Round(kreis_01_ent.Y - ((kreis_01_ent.Y - kreis_02_ent.Y) / 2))
                    End If

                End If

                left = 0
                top = 0

                ' Only the group of the selected tab writes into the value grid; the other groups
                ' are only drawn.
                If idx_g = tabindexlast Then

                    ' Width and height come from the rectangle of the chosen method, so aussen and
                    ' innen values include or exclude the diameter.
                    add_info(Mytexte.breite_gruppe, _streukreis_bere.pixel2mm(width, _streukreise).ToString("0.0") & " mm", mm2moa(_streukreis_bere.pixel2mm(width, _streukreise)).ToString("0.00") & " MOA")
                    add_info(Mytexte.hoehe_gruppe, _streukreis_bere.pixel2mm(height, _streukreise).ToString("0.0") & " mm", mm2moa(_streukreis_bere.pixel2mm(height, _streukreise)).ToString("0.00") & " MOA")
                    add_info(Mytexte.spannweite, kreis_ent.ToString("0.0") & " mm", mm2moa(kreis_ent).ToString("0.00") & " MOA")

                End If

                ' The label is placed below the group, half a diameter left of the leftmost hit
                ' and one diameter under the lowest, in zoomed pixels.
                left = (gruppe.Min(Function(p) p.X) - (entf / 2)) * _zoomfaktor
                top = (gruppe.Max(Function(p) p.Y) + entf) * _zoomfaktor

                If mGlobal.Mykonfiguration.schussbild.labelsAusblenden = False Then
                    zeichne_text(left, top, index & ") " & Mytexte.spannweite & ": " & runden(kreis_ent, 1) & " mm", False)
                    zeichne_text(left, top, copyright_kurz(), True)
                End If

                tsreset.Visible = True
            Else
                '-- ohne sind nur bei einem schuss immer anzeigen
                If gruppe.Count > 0 Then
                    ' A single hit draws no rectangle, but the reset button stays reachable so it
                    ' can be removed.
                    tsreset.Visible = True
                Else
                    tsreset.Visible = False
                End If
            End If


            '-- die abweichung vom mittelpunkt zeichnen und wert plotten
            '-- müsste dem "mitte bestimmen" entsprechen
            nr = 1

            ' Deviations need a centre. Without one kreisM stays (0,0), and a centre on the
            ' picture's top or left edge is skipped the same way.
            If kreisM.X > 0 And kreisM.Y > 0 Then
                For Each kreis In gruppe
                    '-- messung im programm entsprich ist spiegelverkehrt zur Muster der Schuß-zur Zielfigur
                    x_abw = (kreisM.X - kreis.X) * -1
                    ' Image Y grows downward, so this makes up positive. With centre (100,100) and
                    ' hit (110,90), x_abw is 10 and y_abw is 10.
                    y_abw = kreisM.Y - kreis.Y
                    ' The radial deviation is the straight distance from centre to hit, in pixels.
                    r_abw = _streukreis_bere.entfernung(kreisM, kreis)

                    lx_abw.Add(x_abw)
                    ly_abw.Add(y_abw)
                    lr_abw.Add(r_abw)

                    ' nr counts only real hits, so each hit row sits at the same index as its
                    ' point in the group list, which the delete handler relies on.
                    If idx_g = tabindexlast Then

                        Dim row2 As New DataGridViewRow
                        row2 = dgvSchusspunkte.Rows(dgvSchusspunkte.Rows.Add)
                        row2.Cells.Item("dgvSchusspunkte_nr").Value = nr
                        row2.Cells.Item("dgvSchusspunkte_x").Value = wert_schusspunkteinheit(x_abw)
                        row2.Cells.Item("dgvSchusspunkte_y").Value = wert_schusspunkteinheit(y_abw)
                        row2.Cells.Item("dgvSchusspunkte_r").Value = wert_schusspunkteinheit(r_abw)
                        nr = nr + 1

                    End If

                Next kreis

                ' Summary rows need at least two hits. Minimum, maximum and mean are taken per
                ' column, so one MIN row can combine values from different hits.
                If lx_abw.Count > 1 Then
                    x_abw = lx_abw.Min
                    y_abw = ly_abw.Min
                    r_abw = lr_abw.Min

                    If idx_g = tabindexlast Then

                        Dim row2 As New DataGridViewRow
                        row2 = dgvSchusspunkte.Rows(dgvSchusspunkte.Rows.Add)
                        row2.Cells.Item("dgvSchusspunkte_nr").Value = "MIN"
                        row2.Cells.Item("dgvSchusspunkte_x").Value = wert_schusspunkteinheit(x_abw)
                        row2.Cells.Item("dgvSchusspunkte_y").Value = wert_schusspunkteinheit(y_abw)
                        row2.Cells.Item("dgvSchusspunkte_r").Value = wert_schusspunkteinheit(r_abw)
                        ' Tag NIX and a blank 16×16 bitmap replace the delete image in summary
                        ' rows.
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Tag = "NIX"
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Value = image_center


                    End If

                    x_abw = lx_abw.Max
                    y_abw = ly_abw.Max
                    r_abw = lr_abw.Max

                    If idx_g = tabindexlast Then

                        Dim row2 As New DataGridViewRow
                        row2 = dgvSchusspunkte.Rows(dgvSchusspunkte.Rows.Add)
                        row2.Cells.Item("dgvSchusspunkte_nr").Value = "MAX"
                        row2.Cells.Item("dgvSchusspunkte_x").Value = wert_schusspunkteinheit(x_abw)
                        row2.Cells.Item("dgvSchusspunkte_y").Value = wert_schusspunkteinheit(y_abw)
                        row2.Cells.Item("dgvSchusspunkte_r").Value = wert_schusspunkteinheit(r_abw)
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Tag = "NIX"
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Value = image_center


                    End If

                    ' The mean radius also goes into the value grid as the average distance from
                    ' the centre.
                    x_abw = lx_abw.Average()
                    y_abw = ly_abw.Average()
                    r_abw = lr_abw.Average()

                    If idx_g = tabindexlast Then

                        Dim row2 As New DataGridViewRow
                        row2 = dgvSchusspunkte.Rows(dgvSchusspunkte.Rows.Add)
                        row2.Cells.Item("dgvSchusspunkte_nr").Value = "Ø"c.ToString
                        row2.Cells.Item("dgvSchusspunkte_x").Value = wert_schusspunkteinheit(x_abw)
                        row2.Cells.Item("dgvSchusspunkte_y").Value = wert_schusspunkteinheit(y_abw)
                        row2.Cells.Item("dgvSchusspunkte_r").Value = wert_schusspunkteinheit(r_abw)
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Tag = "NIX"
                        DirectCast(row2.Cells("dgvSchusspunkte_del"), DataGridViewImageCell).Value = image_center

                        add_info(Mytexte.mittlere_abweichung, _streukreis_bere.pixel2mm(r_abw, _streukreise).ToString("0.0") & " mm", mm2moa(_streukreis_bere.pixel2mm(r_abw, _streukreise)).ToString("0.00") & " MOA")

                    End If

                End If
            End If

            ' Counts hits over all groups; with none at all, the tab control is hidden below.
            abw_gruppen = abw_gruppen + gruppe.Count

            ' Visibility is set for each group in turn, so the group processed last decides it.
            ' The only exception is the point grid, which is hidden only for an empty selected
            ' group.
            If gruppe.Count > 0 Then
                dgvSchusspunkte.Visible = True
                lschusspunkteeinheit.Visible = True
                cschusspunkteeinheit.Visible = True
                ' The click size combo only matters for the klick unit.
                If _streukreise.schusspunkteeinheit = cDaten.schusspunkteeinheit.klick Then cklickeinheit.Visible = True Else cklickeinheit.Visible = False
            Else
                If idx_g = tabindexlast Then
                    dgvSchusspunkte.Visible = False
                End If
                lschusspunkteeinheit.Visible = False
                cschusspunkteeinheit.Visible = False
                cklickeinheit.Visible = False
            End If
            idx_g = idx_g + 1
        Next

        ' The header text is drawn after the groups so it stays on top of them.
        If mGlobal.Mykonfiguration.schussbild.labelsAusblenden = False Then beschriften()
        If abw_gruppen > 0 Then
            tcschussgruppe.Visible = True
            ' Selecting the tab again keeps the tab of the group just shown after tabs were
            ' inserted.
            tcschussgruppe.SelectedTab = tcschussgruppe.TabPages(tabindexlast)
        Else
            tcschussgruppe.Visible = False

        End If


        ' Restores the view read at the start, so redraws and zoom changes keep the scroll place.
        fschussbild.AutoScrollPosition = New Point(Math.Abs(scrollpos.X), Math.Abs(scrollpos.Y))
        mUtils.einfrieren(Me, False)
    End Sub

    ''' <summary>
    ''' Writes bullet name, calibre, load and note at the top left, one line under the other.
    ''' zeichne_text takes its second argument ByRef, so x moves down after each drawn text.
    ''' </summary>
    Private Sub beschriften()
        Dim x, y As Integer
        Dim sname As String = ""

        x = 5
        y = 5

        If _geschossname IsNot Nothing Then
            If _geschossname.Trim.Length > 0 Then sname = _geschossname
        End If

        ' When leerstring reports the calibre as not empty, a separator is placed before it,
        ' giving e.g. "name - calibre".
        If leerstring(_kaliberbez) = False Then sname = sname & " - "
        sname = sname & _kaliberbez

        If leerstring(sname) = False Then zeichne_text(y, x, sname, False)

        If _ladungbezeichnung IsNot Nothing Then
            If _ladungbezeichnung.Trim.Length > 0 Then
                zeichne_text(y, x, _ladungbezeichnung, False)
            End If
        End If

        If _streukreise.notiz IsNot Nothing Then
            If _streukreise.notiz.Trim.Length > 0 Then
                zeichne_text(y, x, _streukreise.notiz, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turns a pixel value into text in the chosen unit. Every unit first goes through pixel2mm, so
    ''' a missing reference affects all of them. An unknown unit gives an empty string.
    ''' </summary>
    Private Function wert_schusspunkteinheit(ByVal PMwert As Double) As String
        Dim out As String
        Dim tmp As Double

        Select Case _streukreise.schusspunkteeinheit
            Case cDaten.schusspunkteeinheit.mm
                tmp = _streukreis_bere.pixel2mm(PMwert, _streukreise)
                out = tmp.ToString("0.0") & " mm"
            Case cDaten.schusspunkteeinheit.cm
                tmp = _streukreis_bere.pixel2mm(PMwert, _streukreise) / 10
                out = tmp.ToString("0.00") & " cm"
            Case cDaten.schusspunkteeinheit.moa
                tmp = mm2moa(_streukreis_bere.pixel2mm(PMwert, _streukreise))
                out = tmp.ToString("0.00") & " MOA"
            Case cDaten.schusspunkteeinheit.mil
                tmp = moa2mil(mm2moa(_streukreis_bere.pixel2mm(PMwert, _streukreise)))
                out = tmp.ToString("0.00") & " MIL"
            Case cDaten.schusspunkteeinheit.klick
                tmp = _streukreis_bere.pixel2mm(PMwert, _streukreise)
                tmp = erm_klick(tmp)
                out = tmp.ToString("0") & " " & Mytexte.klicks
            Case Else
                out = ""
        End Select

        Return out
    End Function
    ''' <summary>
    ''' Turns a deviation in mm into a count of clicks. Each unit gives a factor, and the factor is
    ''' scaled linearly by distance / 100.
    ''' </summary>
    Private Function erm_klick(ByRef PMabweichung_mm As Double) As Double
        Dim klick As Double
        If _streukreise.klickeinheit = cDaten.klickeinheit.cm_1 Then
            klick = 1
        ElseIf _streukreise.klickeinheit = cDaten.klickeinheit.moa Then
            klick = 2.908
        ElseIf _streukreise.klickeinheit = cDaten.klickeinheit.moa_halb Then
            klick = 1.454
        ElseIf _streukreise.klickeinheit = cDaten.klickeinheit.moa_viertel Then
            klick = 0.727
        ElseIf _streukreise.klickeinheit = cDaten.klickeinheit.moa_achtel Then
            klick = 0.3635
        End If

        ' For example, 1/4 MOA at 100 m with 14.54 mm gives 14.54 / 0.727 / 10 = 2 clicks, and the
        ' same deviation at 50 m gives 4. With cm_1 at 100 m, 20 mm gives 2 clicks.
        Return PMabweichung_mm / ((_streukreise.entfernung / 100) * klick) / 10
    End Function
    ''' <summary>
    ''' Adds one labelled row to the reference grid; the third column takes the extra text passed
    ''' in.
    ''' </summary>
    Private Sub add_referenz(ByVal PMkey As String, ByVal PMvalue As String, ByVal PMvalueMOA As String)
        Dim row As New DataGridViewRow
        row = dgvReferenz.Rows(dgvReferenz.Rows.Add)
        row.Cells.Item("dgvReferenz_key").Value = PMkey
        row.Cells.Item("dgvReferenz_value").Value = PMvalue
        row.Cells.Item("dgvReferenz_valueMOA").Value = PMvalueMOA
    End Sub
    ''' <summary>
    ''' Adds one labelled row to the value grid of the selected group.
    ''' </summary>
    Private Sub add_info(ByVal PMkey As String, ByVal PMvalue As String, ByVal PMvalueMOA As String)
        Dim row As New DataGridViewRow
        row = dgvWerte.Rows(dgvWerte.Rows.Add)
        row.Cells.Item("dgvWerte_key").Value = PMkey
        row.Cells.Item("dgvWerte_value").Value = PMvalue
        row.Cells.Item("dgvWerte_valueMOA").Value = PMvalueMOA
    End Sub
    ''' <summary>
    ''' Divides the deviation by the arc length of one minute of angle at the set distance. At 100 m
    ''' the arc is 2·100·π/21600 ≈ 0.02909 m, so 29.09 mm is 1.00 MOA. A distance of 0 leads to a
    ''' division by zero.
    ''' </summary>
    Private Function mm2moa(ByVal PMmm As Double) As Double
        Dim radius, circumference As Double
        radius = _streukreise.entfernung
        circumference = 2 * radius * Math.PI / 360 / 60

        Return PMmm / 1000 / circumference

    End Function
    ''' <summary>
    ''' Multiplies by a fixed factor, so for example 2 MOA is shown as 0.59 MIL.
    ''' </summary>
    Private Function moa2mil(ByVal PMmoa As Double) As Double
        Return PMmoa * 0.2963
    End Function
    Private Sub bcancel_Click(sender As Object, e As EventArgs) Handles bcancel.Click
        ' Puts back the record taken at load, so every edit made in the dialog is dropped.
        streukreise = _streukreiseOrig
        Me.Close()

    End Sub
    ''' <summary>
    ''' Takes the centre and converts it to the top-left corner by subtracting half the size. The
    ''' circle is drawn straight into the picture box image, where it stays until the next
    ''' fill_schussgruppen.
    ''' </summary>
    Private Sub zeichne_kreis(ByVal PMx As Integer, ByVal PMy As Integer, ByVal PMgroesseKreis As Integer, ByVal PMdickeLinie As Integer, PMindex As Integer)


        PMx = PMx - (PMgroesseKreis / 2)
        PMy = PMy - (PMgroesseKreis / 2)

        '-- zentrum
        Dim rect = New Rectangle(PMx, PMy, PMgroesseKreis, PMgroesseKreis)
        Dim rectF As RectangleF = rect

        Dim e As Graphics = Graphics.FromImage(pbschussbild.Image)
        e.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.DrawEllipse(New Pen(erm_farbe(PMindex), PMdickeLinie), rectF)
        e.Dispose()


    End Sub
    ''' <summary>
    ''' Draws the group rectangle with a 1-pixel pen in the group colour.
    ''' </summary>
    Private Sub zeichne_rechteck(ByVal PMx As Integer, ByVal PMy As Integer, ByVal PMbreite As Integer, ByVal PMhoehe As Integer, PMindex As Integer)
        Dim rect = New Rectangle(PMx, PMy, PMbreite, PMhoehe)

        Dim e As Graphics = Graphics.FromImage(pbschussbild.Image)
        e.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.DrawRectangle(New Pen(erm_farbe(PMindex), 1), rect)
        e.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the spread line between the two farthest hits.
    ''' </summary>
    Private Sub zeichne_linie(ByVal PMx1 As Integer, ByVal PMy1 As Integer, ByVal PMx2 As Integer, ByVal PMy2 As Integer, PMindex As Integer)

        Dim e As Graphics = Graphics.FromImage(pbschussbild.Image)
        e.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.DrawLine(New Pen(erm_farbe(PMindex), 1), PMx1, PMy1, PMx2, PMy2)
        e.Dispose()

    End Sub
    ''' <summary>
    ''' Draws text on a WhiteSmoke box sized by MeasureString, so it stays readable over the
    ''' picture. PMtop is ByRef and grows by 85 % of the text height, so lines overlap slightly when
    ''' stacked.
    ''' </summary>
    Private Sub zeichne_text(ByVal PMleft As Integer, ByRef PMtop As Integer, ByVal PMtext As String, Optional ByVal PMkleineSchrift As Boolean = False)

        Dim font As Font

        If PMkleineSchrift Then font = New Font("Arial", 8) Else font = New Font("Arial", 12)

        Dim e As Graphics = Graphics.FromImage(pbschussbild.Image)
        e.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        Dim widthText As Integer = e.MeasureString(PMtext, font).Width
        Dim heightText As Integer = e.MeasureString(PMtext, font).Height

        e.FillRectangle(Brushes.WhiteSmoke, PMleft, PMtop, widthText, heightText)
        e.DrawString(PMtext, font, Brushes.DimGray, PMleft, PMtop)
        e.Dispose()

        PMtop = PMtop + (heightText * 0.85)
    End Sub
    Private Sub pbschussbild_MouseDown(sender As Object, e As MouseEventArgs) Handles pbschussbild.MouseDown
        ' A new press starts a new line, so each drag replaces the previous one.
        If _referenz_strecke_erm Then
            _referenzStrecke.Clear()
            _referenzStrecke.Push(e.Location)
        End If
    End Sub
    ''' <summary>
    ''' One mouse release leads to one of three things, in this order: end of the reference line,
    ''' setting the centre, or adding a hit.
    ''' </summary>
    Private Sub pbschussbild_MouseUp(sender As Object, e As MouseEventArgs) Handles pbschussbild.MouseUp
        Dim point As New Point
        point = pbschussbild.PointToClient(Cursor.Position)

        ' The release point is passed through zdiv with _zoomfaktor so it can be stored at zoom 1,
        ' and the drawing code multiplies it by the factor again.
        point.X = zdiv(point.X, _zoomfaktor)
        point.Y = zdiv(point.Y, _zoomfaktor)

        If _referenz_strecke_erm Then
            ' enable_messung opens the length entry at the line's start. Measuring mode stays on
            ' until OK or cancel.
            enable_messung(True)
        ElseIf _referenz_mitte_erm Then
            ' Only one centre is kept: each setting replaces the previous one, and the next redraw
            ' uses it.
            _referenzpunkteMitte.Clear()
            _referenzpunkteMitte.Add(point)
            _referenz_mitte_erm = False
            fill_schussgruppen()
        Else
            If _streukreise.referenz > 0 And _streukreise.referenz_mm > 0 Then
                ' Hits are only added once a reference exists, and they go to the group of the
                ' selected tab. Without a reference the click only redraws the prompt.
                _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.Add(point)
                fill_schussgruppen()
            Else
                fill_schussgruppen()
            End If
        End If
    End Sub

    Private Sub cmessmethode_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmessmethode.SelectionChangeCommitted
        ' Switching method changes the rectangle and the width and height values, so all is
        ' redrawn.
        _messmethode = cmessmethode.SelectedValue
        fill_schussgruppen()
    End Sub

    Private Sub breset_Click(sender As Object, e As EventArgs)
        _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.Clear()
        fill_schussgruppen()
    End Sub

    ''' <summary>
    ''' Starts measuring mode. The next press and drag draw the line, and the release asks for its
    ''' length.
    ''' </summary>
    Private Sub tsreferenzStrecke_Click(sender As Object, e As EventArgs) Handles tsreferenzStrecke.Click
        _referenz_strecke_erm = True
        pbschussbild.Cursor = Cursors.Cross
        _referenzStrecke.Clear()
    End Sub
    ''' <summary>
    ''' Clears the centre at once. The next release on the picture sets the new one.
    ''' </summary>
    Private Sub tsReferenzMitte_Click(sender As Object, e As EventArgs) Handles tsReferenzMitte.Click
        _referenz_mitte_erm = True

        pbschussbild.Cursor = New Cursor(My.Resources.ziel48.Handle)
        _referenzpunkteMitte.Clear()
    End Sub

    Private Sub dgvSchusspunkte_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSchusspunkte.CellContentClick
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = -1 Then Exit Sub

        Select Case e.ColumnIndex
            ' Column 4 is the delete column.
            Case 4
                Try
                    ' The row index equals the hit index, because hit rows are added in list
                    ' order. A click on a summary row points past the list's end, and the Catch
                    ' ignores it.
                    _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.RemoveAt(e.RowIndex)

                    '-- sollte die gruppe leer sein und es mehr als einen Tab geben, diesen entfernen
                    If _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.Count = 0 AndAlso
                        _streukreise.streukreisgruppen.Count > 1 Then
                        Try
                            ' TabRemove drops the emptied group, unless it is the only one, so at
                            ' least one group and tab always remain.
                            TabRemove()
                        Catch ex As Exception

                        End Try

                    End If

                    fill_schussgruppen()

                Catch ex As Exception

                End Try

        End Select
    End Sub

    Private Sub pbschussbild_Paint(sender As Object, e As PaintEventArgs) Handles pbschussbild.Paint
        ' The line is painted on the control surface, not into the image, so it vanishes with the
        ' next redraw.
        If _referenz_strecke_erm = False Then Exit Sub
        If _referenzStrecke.Count <= 1 Then Exit Sub

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.DrawLines(New Pen(Brushes.Blue, 3), _referenzStrecke.ToArray)

    End Sub

    Private Sub pbschussbild_MouseMove(sender As Object, e As MouseEventArgs) Handles pbschussbild.MouseMove


        If pbschussbild.Image Is Nothing Then Exit Sub
        If _referenz_strecke_erm = False Then Exit Sub
        ' Before the current position is pushed, the previous one is removed, so the stack holds
        ' the start and one end. Without a MouseDown in measuring mode the stack is empty and
        ' nothing happens.
        If _referenzStrecke.Count > 1 Then _referenzStrecke.Pop()
        If _referenzStrecke.Count <= 0 Then Exit Sub
        If e.Button = MouseButtons.Left Then
            _referenzStrecke.Push(e.Location)
            pbschussbild.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Empties only the group of the selected tab; the other groups keep their hits.
    ''' </summary>
    Private Sub tsreset_Click(sender As Object, e As EventArgs) Handles tsreset.Click
        _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.Clear()
        fill_schussgruppen()
    End Sub


    Private Sub tsladen_Click(sender As Object, e As EventArgs) Handles tsladen.Click
        bild_laden()
    End Sub
    ''' <summary>
    ''' Loads a picture from a file for standalone use. A new picture invalidates the old reference,
    ''' centre and hits of the selected group, so they are reset before the first redraw.
    ''' </summary>
    Private Sub bild_laden()
        Dim img As Image = Nothing

        Using diaOpen = New OpenFileDialog
            With diaOpen
                .Title = "Bild auswählen"
                .Multiselect = False
                .Filter = "Bilder (*.PNG;*.JPG;*.JPEG;*.GIF)|*.PNG;*.JPG;*.JPEG;*.GIF|All files (*.*)|*.*"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.pbschussbild.Image = Nothing
                    Try
                        img = Image.FromFile(.FileName)
                        ' Pictures over 1000 pixels in width or height are passed to
                        ' mUtils.bild_anpassen with 1000 before use.
                        If img.Width > 1000 Or img.Height > 1000 Then
                            img = mUtils.bild_anpassen(img, 1000)
                        End If

                        Me.pbschussbild.Image = img.Clone

                        ' _schussbild is set to the picture box image itself, so the identity
                        ' check in fill_schussgruppen keeps it when the first redraw replaces the
                        ' shown picture.
                        _schussbild = Me.pbschussbild.Image
                        Me.lheader2.Text = .FileName
                        _referenzStrecke.Clear()
                        _referenzpunkteMitte.Clear()
                        ' Setting both reference values to 0 makes the redraw show the reference
                        ' prompt first.
                        _streukreise.streukreisgruppen(erm_gruppe).streukreisgruppe.Clear()
                        _streukreise.referenz = 0
                        _streukreise.referenz_mm = 0
                        fschussbild.AutoScroll = True
                        fschussbild.AutoScrollPosition = New Point((pbschussbild.Width - fschussbild.Width) / 2, (pbschussbild.Height - fschussbild.Height) / 2)
                        ' The picture box holds a clone, so the loaded image can be released here.
                        img.Dispose()
                        fill_schussgruppen()

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End With
        End Using
    End Sub

    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        ' Hands the centre list to the record the caller reads back through streukreise.
        _streukreise.referenzPunkteMitte = _referenzpunkteMitte
    End Sub


    Private Sub tsdrucken_Click(sender As Object, e As EventArgs) Handles tsdrucken.Click

        ' Shows the print preview of pddrucken maximised; any error appears in a message box.
        Using p As New PrintPreviewDialog
            Try
                p.Document = pddrucken
                p.WindowState = FormWindowState.Maximized
                p.ShowIcon = False
                p.PerformAutoScale()

                p.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Using
    End Sub

    Private Sub pddrucken_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pddrucken.PrintPage
        Dim ladungname As String = ""
        Dim schussbild As Image = pbschussbild.Image
        Dim deltaX As Double

        Dim paperLength As Integer
        Dim paperMargin As Integer
        Dim deltaData As Integer
        Dim left As Integer
        Dim leftData As Integer
        Dim leftHuelsenhersteller As Integer
        Dim leftHuelsenherstellerData As Integer
        Dim top As Integer
        Dim leftVermerk As Integer
        Dim widthImage As Integer
        Dim heightImage As Integer

        ' Page geometry in millimetres: 210 wide, 15 margin, 6 between lines, with a second column
        ' starting at 108.
        paperLength = 210
        deltaData = 6
        paperMargin = 15
        left = paperMargin
        leftData = left + 35
        leftHuelsenhersteller = 108
        leftHuelsenherstellerData = leftHuelsenhersteller + 50
        top = paperMargin
        leftVermerk = paperLength - paperMargin - 18

        widthImage = 170
        heightImage = 170

        Dim fontHeaderPrimary As New Font("Arial", 14, FontStyle.Bold)
        Dim fontPrimary As New Font("Arial", 11, FontStyle.Regular)
        Dim fontStandard As New Font("Arial", 9, FontStyle.Regular)
        Dim fontVermerk As New Font("Arial", 9, FontStyle.Regular)
        Dim fontVermerkPrimary As New Font("Arial", 10, FontStyle.Bold)


        ' The name parts from FCALC1 are joined with spaces and trimmed. They are only read when
        ' the dialog was opened from that form.
        If _standalone Then
        Else
            ladungname = ""

            If FCALC1.txtGeschossHersteller.Text.Trim.Length > 0 Then ladungname = ladungname & FCALC1.txtGeschossHersteller.Text & " "
            If FCALC1.txtGeschossTyp.Text.Trim.Length > 0 Then ladungname = ladungname & FCALC1.txtGeschossTyp.Text & " "
            If FCALC1.txtGeschossZusatz.Text.Trim.Length > 0 Then ladungname = ladungname & FCALC1.txtGeschossZusatz.Text & " "

            ladungname = ladungname.Trim
        End If

        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .PageUnit = GraphicsUnit.Millimeter

            .DrawString(lheader.Text, fontHeaderPrimary, Brushes.Black, left, top)

            top = top + deltaData


            If _standalone Then
                ' In standalone mode lheader2 holds the file name set by bild_laden, so it is
                ' printed in the small font.
                .DrawString(lheader2.Text, fontStandard, Brushes.Black, left, top)

            Else
                '-- ladungsname
                .DrawString(lheader2.Text, fontPrimary, Brushes.Black, left, top)

            End If

            .DrawLine(New Pen(Color.DimGray, 0.5), paperMargin, top + deltaData + 2, paperLength - paperMargin, top + deltaData + 2)


            top = top + deltaData + deltaData

            If _standalone Then
            Else
                .DrawString(Mytexte.diameter, fontVermerkPrimary, Brushes.Black, left, top)
                .DrawString(FCALC1.cgeschossdiameter.Text, fontVermerkPrimary, Brushes.Black, leftData, top)

                top = top + deltaData
                .DrawString(Mytexte.bc, fontVermerkPrimary, Brushes.Black, left, top)
                ' The numeric zval result is used as a condition, so the value is printed only
                ' when it is not zero.
                If zval(FCALC1.txtGeschossBC.Text) Then .DrawString(zval(FCALC1.txtGeschossBC.Text), fontPrimary, Brushes.Black, leftData, top)

                top = top + deltaData
                .DrawString(Mytexte.gewicht, fontVermerkPrimary, Brushes.Black, left, top)
                .DrawString(zval(FCALC1.txtgeschossgewicht_g.Text) & " " & Mytexte.gramm & "  /  " & zval(FCALC1.txtgeschossgewicht_gn.Text) & " " & Mytexte.grain, fontPrimary, Brushes.Black, leftData, top)

                top = top + deltaData
                .DrawString(Mytexte.laenge, fontVermerkPrimary, Brushes.Black, left, top)
                If zval(FCALC1.txtGeschossLaenge_mm.Text) Then .DrawString(zval(FCALC1.txtGeschossLaenge_mm.Text) & " " & Mytexte.mm & "  /  " & zval(FCALC1.txtGeschossLaenge_in.Text) & " " & Mytexte.zoll, fontPrimary, Brushes.Black, leftData, top)

                .DrawLine(New Pen(Color.DimGray, 0.5), paperMargin, top + deltaData + 2, paperLength - paperMargin, top + deltaData + 2)

                top = top + deltaData + deltaData
                .DrawString(FCALC1.lladungPulver.Text, fontVermerkPrimary, Brushes.Black, left, top)
                .DrawString(FCALC1.txtLadungPulver.Text, fontPrimary, Brushes.Black, leftData, top)

                top = top + deltaData
                .DrawString(FCALC1.lLadnungPulvermenge_gn.Text, fontVermerkPrimary, Brushes.Black, left, top)
                .DrawString(zformat(zval(FCALC1.txtLadungPulvermenge_gn.Text), 1) & " " & FCALC1.lLadnungPulvermenge_gn2.Text, fontPrimary, Brushes.Black, leftData, top)

                .DrawString(FCALC1.lLadungPatronenlaenge_mm.Text, fontVermerkPrimary, Brushes.Black, leftHuelsenhersteller, top)
                .DrawString(zval(FCALC1.txtLadungPatronenlaenge_mm.Text) & " " & FCALC1.lLadungPatronenlaenge_mm2.Text, fontPrimary, Brushes.Black, leftHuelsenherstellerData, top)

                top = top + deltaData
                .DrawString(FCALC1.lLadungHuelse.Text, fontVermerkPrimary, Brushes.Black, left, top)
                .DrawString(FCALC1.txtLadungHuelse.Text, fontPrimary, Brushes.Black, leftData, top)
                .DrawString(FCALC1.lLadungZuender.Text, fontVermerkPrimary, Brushes.Black, leftHuelsenhersteller, top)
                .DrawString(FCALC1.txtLadungZuender.Text, fontPrimary, Brushes.Black, leftHuelsenherstellerData, top)

                top = top + deltaData
                .DrawString(FCALC1.lLadungHuelsenlaenge.Text, fontVermerkPrimary, Brushes.Black, left, top)
                If zval(FCALC1.txtLadungHuelsenlaenge.Text) Then .DrawString(zval(FCALC1.txtLadungHuelsenlaenge.Text) & " " & FCALC1.lLadungHuelsenlaenge2.Text, fontPrimary, Brushes.Black, leftData, top)

                top = top + deltaData
                .DrawString(FCALC1.lLadungV0.Text, fontVermerkPrimary, Brushes.Black, left, top)
                If zval(FCALC1.txtLadungV0ms.Text) Then .DrawString(zval(FCALC1.txtLadungV0ms.Text) & " " & FCALC1.lLadungV0ms.Text & "  /  " & zval(FCALC1.txtLadungV0fps.Text) & " " & FCALC1.lLadungV0fps.Text, fontPrimary, Brushes.Black, leftData, top)

                .DrawString(FCALC1.lladungdatum.Text, fontVermerkPrimary, Brushes.Black, leftHuelsenhersteller, top)
                .DrawString(FCALC1.dtLadungDatum.Value, fontPrimary, Brushes.Black, leftHuelsenherstellerData, top)

                top = top + deltaData
                ' The weapon row appears only when a weapon is selected on FCALC1.
                If FCALC1.cladungWaffe.SelectedValue <> "" Then .DrawString(FCALC1.lLadungWaffe.Text, fontVermerkPrimary, Brushes.Black, left, top)
                If FCALC1.cladungWaffe.SelectedValue <> "" Then .DrawString(FCALC1.cladungWaffe.Text, fontPrimary, Brushes.Black, leftData, top)

                top = top + (deltaData * 2)

            End If

            ' The picture is fitted into a 170 mm square while keeping its aspect ratio. For
            ' example, 1000×750 gives ratio 1.333 and a 170×128 mm area.
            If schussbild.Width >= schussbild.Height Then
                deltaX = schussbild.Width / schussbild.Height
                .DrawImage(schussbild, New Rectangle(left, top, widthImage, Math.Round(heightImage / deltaX)))
            Else
                deltaX = schussbild.Height / schussbild.Width
                .DrawImage(schussbild, New Rectangle(left, top, Math.Round(widthImage / deltaX), heightImage))
            End If

            ' The footer has a fixed place at 277 mm, whatever the height of the content above it.
            top = 277
            .DrawLine(New Pen(Color.DimGray, 0.5), left, top, paperLength - left, top)

            top = top + 1
            .DrawString(copyright_ausdruck(), fontVermerk, Brushes.DimGray, left, top)

            .DrawString(Today.Date, fontVermerk, Brushes.DimGray, leftVermerk, top)
        End With

    End Sub


    Private Sub cdiameter_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cdiameter.SelectionChangeCommitted
        Try
            ' Picking a diameter changes entf and so every circle; a conversion error just leaves
            ' the drawing as it was.
            _diameter = cdiameter.SelectedValue
            fill_schussgruppen()
        Catch ex As Exception

        End Try


    End Sub
    Private Sub centfernung_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles centfernung.SelectionChangeCommitted
        Try
            ' The distance feeds mm2moa and erm_klick, so all MOA, MIL and click values change.
            _streukreise.entfernung = centfernung.SelectedValue
            fill_schussgruppen()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub cschusspunkteeinheit_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cschusspunkteeinheit.SelectionChangeCommitted
        Try
            ' Only the point grid text changes, but the whole view is redrawn.
            _streukreise.schusspunkteeinheit = cschusspunkteeinheit.SelectedValue
            fill_schussgruppen()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cklickeinheit_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cklickeinheit.SelectionChangeCommitted
        Try
            _streukreise.klickeinheit = cklickeinheit.SelectedValue
            fill_schussgruppen()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub bmessungok_Click(sender As Object, e As EventArgs) Handles bmessungok.Click
        ' A zero or non-numeric length leaves the entry open and changes nothing.
        If zval(txtmessung) = 0 Then
        Else
            _streukreise.referenz_mm = zval(txtmessung)
            Try
                ' The line length is the distance between the two stack ends. With an empty stack
                ' First throws, and the reference is reset to 0.
                _streukreise.referenz = _streukreis_bere.entfernung(_referenzStrecke.First, _referenzStrecke.Last)
                _streukreise.referenz = zdiv(_streukreise.referenz, _zoomfaktor)
            Catch ex As Exception
                _streukreise.referenz = 0
                _streukreise.referenz_mm = 0
            End Try

            enable_messung(False)
            ' Measuring mode must end before the redraw; otherwise fill_schussgruppen would show
            ' only the prompt again.
            _referenz_strecke_erm = False
            fill_schussgruppen()
            _referenzStrecke.Clear()

        End If

    End Sub

    Private Sub bmessungcancel_Click(sender As Object, e As EventArgs) Handles bmessungcancel.Click
        ' Cancelling drops any earlier reference as well, so hits cannot be added until a new line
        ' is confirmed.
        _streukreise.referenz = 0
        _streukreise.referenz_mm = 0

        _referenz_strecke_erm = False
        _referenzStrecke.Clear()
        enable_messung(False)

    End Sub
    ''' <summary>
    ''' Shows or hides the length entry. While it is shown, toolbar, picture, controls, distance,
    ''' diameter and OK are disabled, so only the entry can be used.
    ''' </summary>
    Private Sub enable_messung(ByVal PMwert As Boolean)
        Dim x, y As Integer


        If PMwert Then
            ' The panel is placed at the line's start, shifted by the current scroll offsets and
            ' moved up if it would extend past the picture panel's bottom.
            x = fschussbild.Left + _referenzStrecke.First.X - fschussbild.HorizontalScroll.Value
            y = fschussbild.Top + _referenzStrecke.First.Y - fschussbild.VerticalScroll.Value
            If (y + fmessung.Height) > (fschussbild.Top + fschussbild.Height) Then
                y = (fschussbild.Top + fschussbild.Height) - fmessung.Height
            End If

            With fmessung
                .Left = x
                .Top = y
                .Visible = True
            End With

            txtmessung.Focus()
        Else
            fmessung.Visible = False
        End If

        fmessung.Visible = PMwert
        tsmenue.Enabled = PMwert = False
        fschussbild.Enabled = PMwert = False
        fcontrols.Enabled = PMwert = False
        centfernung.Enabled = PMwert = False
        cdiameter.Enabled = PMwert = False
        bok.Enabled = PMwert = False

    End Sub

    Private Sub txtmessung_KeyUp(sender As Object, e As KeyEventArgs) Handles txtmessung.KeyUp
        If e.KeyCode = Keys.Enter Then

            bmessungok.PerformClick()
        End If
    End Sub

    Private Sub tsexport_Click(sender As Object, e As EventArgs) Handles tsexport.Click
        Dim tmp As Image

        Using dialog = New SaveFileDialog
            With dialog
                .Title = Mytexte.bild_speichern_unter
                .Filter = "png|*.png"

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Saves the shown image as PNG, with zoom and all drawn marks included.
                    If .FileName = "" Then Exit Sub

                    tmp = pbschussbild.Image
                    tmp.Save(.FileName, Imaging.ImageFormat.Png)
                End If
            End With
        End Using

    End Sub

    Private Sub czoom_DropDownClosed(sender As Object, e As EventArgs) Handles czoom.DropDownClosed
        Dim kreisM As Point
        kreisM = fschussbild.AutoScrollPosition

        ' The stored points do not change; the redraw scales them with the new factor.
        _zoomfaktor = czoom.ComboBox.SelectedValue

        fill_schussgruppen()
    End Sub

    Private Sub tsNotiz_Click(sender As Object, e As EventArgs) Handles tsNotiz.Click
        Using f As New FNOTIZ1
            f.notiz = _streukreise.notiz
            f.ShowDialog()
            ' The note is taken only on OK and is drawn into the picture by beschriften on the
            ' redraw.
            If f.DialogResult = DialogResult.OK Then
                _streukreise.notiz = f.notiz
                mUtils.check_notiz(tsNotiz, _streukreise.notiz, True)
                fill_schussgruppen()
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Returns the group index held in the selected tab's Tag; every handler that changes one
    ''' group's hits goes through it.
    ''' </summary>
    Private Function erm_gruppe() As Integer

        '-- initial Tab ermitteln
        Return mUtils.zval(tcschussgruppe.SelectedTab.Tag)

    End Function

    ''' <summary>
    ''' Adds an empty group and a tab before the last page. With only that page present, y is 0, so
    ''' the tab gets Tag 0, Name tpgruppe0 and text "1.". sortnr takes the group count before the
    ''' add, so the first group made here gets 0.
    ''' </summary>
    Private Sub TabAdd()
        Dim y As Integer
        Dim tp As TabPage


        Dim gruppe As New cDaten.tStreukreiseGruppe


        y = tcschussgruppe.TabPages.Count - 1

        gruppe.guid = Guid.NewGuid.ToString
        gruppe.sortnr = _streukreise.streukreisgruppen.Count
        gruppe.streukreisgruppe = New List(Of Point)

        _streukreise.streukreisgruppen.Add(gruppe)

        tp = New TabPage
        tp.Text = tcschussgruppe.TabPages.Count & ". " & Mytexte.gruppe
        tp.Tag = y
        tp.Name = "tpgruppe" & y

        tcschussgruppe.TabPages.Insert(y, tp)


    End Sub
    ''' <summary>
    ''' This removes the selected group from the list and its tab. The caller invokes it right
    ''' after emptying the selected group.
    ''' </summary>
    Private Sub TabRemove()
        ' The list entry and the tab at the same position are removed together, so list index and
        ' tab position stay aligned.
        Dim idx As Integer = erm_gruppe()

        _streukreise.streukreisgruppen.RemoveAt(idx)
        tcschussgruppe.TabPages.RemoveAt(idx)
        ' The later tabs move up one place, so their Tag, Name and number follow their group.
        For i As Integer = idx To tcschussgruppe.TabPages.Count - 2
            ' The bound stops at Count-2, so the last page, in front of which TabAdd inserts, is
            ' not renumbered.
            tcschussgruppe.TabPages(i).Tag = i
            tcschussgruppe.TabPages(i).Name = "tpgruppe" & i
            tcschussgruppe.TabPages(i).Text = i + 1 & ". " & Mytexte.gruppe
        Next

    End Sub
    ''' <summary>
    ''' Groups 0 to 5 get distinct colours; from the seventh group on, they are drawn red like the
    ''' first.
    ''' </summary>
    Private Function erm_farbe(ByVal PMindex As Integer) As Brush
        Select Case PMindex
            Case 0
                Return Brushes.Red
            Case 1
                Return Brushes.Blue
            Case 2
                Return Brushes.Green
            Case 3
                Return Brushes.Purple
            Case 4
                Return Brushes.DarkOrange
            Case 5
                Return Brushes.Yellow
            Case Else
                Return Brushes.Red
        End Select
    End Function

    Private Sub tcschussgruppe_Click(sender As Object, e As EventArgs) Handles tcschussgruppe.Click
        ' A click on the page tagged ADD creates a new group and selects its tab instead.
        If tcschussgruppe.SelectedTab.Tag.ToString.ToUpper = "ADD" Then
            TabAdd()
            tcschussgruppe.SelectedTab = tcschussgruppe.TabPages(tcschussgruppe.TabPages.Count - 2)
        End If
        fill_schussgruppen()
    End Sub

    Private Sub tsOptionen_Click(sender As Object, e As EventArgs) Handles tsOptionen.Click
        Using f As New FSCHUSS2
            f.ShowDialog()
            ' Redraws after the options dialog, so settings read in fill_schussgruppen, such as
            ' labelsAusblenden, take effect.
            fill_schussgruppen()
        End Using
    End Sub
End Class
