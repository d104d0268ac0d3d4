' Calculates a price per unit for the pulver, geschoss, zuender and huelse components from
' purchase cost and quantity, shows each price and their sum for 1, 10, 20, 50 and 100 units, and
' can print the same figures as a report. The caller sets the component data, currency, charge and
' print flag through the properties before the form loads. Load copies them into the text boxes
' and only then enables recalculation. After that, every edit reruns bere, which reads all boxes,
' stores the derived prices back into _komponentenkosten and refreshes the labels. The print
' handler reads those stored prices and the current fields of FCALC1, so the report reflects the
' last recalculation.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Public Class FKOSTEN1
    ''' <summary>
    ''' Stays False until Load has filled every input box, and bere returns early while it is False.
    ''' Each Text assignment in Load raises TextChanged; without the guard, bere would read boxes
    ''' that are not filled yet and overwrite the matching values in _komponentenkosten before Load
    ''' copies them.
    ''' </summary>
    Private _formgeladen As Boolean
    ''' <summary>
    ''' Charge value from the caller. It is used only to seed txtLadung on Load; after that, bere
    ''' reads the box instead.
    ''' </summary>
    Private _ladung As Double
    ''' <summary>
    ''' Both input and result: Load reads the four component records into the boxes, and bere writes
    ''' the parsed inputs and derived preisProEinheit values back.
    ''' </summary>
    Private _komponentenkosten As cDaten.tkomponentenkosten
    ''' <summary>
    ''' When True, the printed report adds the charge block read from FCALC1.
    ''' </summary>
    Private _mitladung As Boolean
    ''' <summary>
    ''' Its ToString text is the currency unit on the four cost labels and in every printed table
    ''' row.
    ''' </summary>
    Private _waehrung As cDaten.waehrungen


#Region "Eigenschaften"


#End Region

    ''' <summary>
    ''' Must be set before the form is shown, because Load copies from it. After the form closes, it
    ''' carries the values bere last wrote.
    ''' </summary>
    Public Property komponentenkosten As cDaten.tkomponentenkosten
        Get
            Return _komponentenkosten
        End Get
        Set(value As cDaten.tkomponentenkosten)
            _komponentenkosten = value
        End Set
    End Property

    ''' <summary>
    ''' Read only by the print handler, so a change takes effect at the next preview.
    ''' </summary>
    Public Property mitladung As Boolean
        Get
            Return _mitladung
        End Get
        Set(value As Boolean)
            _mitladung = value
        End Set
    End Property

    ''' <summary>
    ''' fill_texte reads this once during Load for the labels, while the print handler reads it
    ''' again each time a page is drawn.
    ''' </summary>
    Public Property waehrung As cDaten.waehrungen
        Get
            Return _waehrung
        End Get
        Set(value As cDaten.waehrungen)
            _waehrung = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only, so the form never hands the charge back. A value of zero or below leaves
    ''' txtLadung with the text it already has.
    ''' </summary>
    Public WriteOnly Property ladung As Double
        Set(value As Double)
            _ladung = value
        End Set
    End Property

    ''' <summary>
    ''' Order matters: texts first, then the boxes, then _formgeladen, then one explicit bere. That
    ''' final call fills the result labels, since every TextChanged raised while loading was
    ''' ignored.
    ''' </summary>
    Private Sub FKOSTEN1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fill_texte()

        If _ladung > 0 Then txtLadung.Text = CStr(_ladung)

        With _komponentenkosten
            txtpulverkosten.Text = CStr(.pulver.kosten)
            txtpulvermenge.Text = CStr(.pulver.menge)

            txtgeschosskosten.Text = CStr(.geschoss.kosten)
            txtgeschossmenge.Text = CStr(.geschoss.menge)

            txtzuenderkosten.Text = CStr(.zuender.kosten)
            txtzuendermenge.Text = CStr(.zuender.menge)

            txthuelsenkosten.Text = CStr(.huelse.kosten)
            txthuelsenmenge.Text = CStr(.huelse.menge)
            txthuelselebensdauer.Text = CStr(.huelse.lebensdauer)

        End With
        ' Set only after the last box is filled, so from here on each TextChanged recalculates.
        _formgeladen = True
        bere()
    End Sub


    ''' <summary>
    ''' Sets the caption and labels from mTexte.Mytexte, then uses the currency text for the four
    ''' cost unit labels. Called once from Load, before any box is filled.
    ''' </summary>
    Private Sub fill_texte()

        With mTexte.Mytexte
            Me.Text = .rechner
            tsdrucken.Text = .drucken
            lheader.Text = .rechner
            lladung.Text = .pulvermenge
            lladungeh.Text = .grain
            lgeschoss.Text = .geschosse
            lgeschoss2.Text = .geschosse
            lpulver.Text = .pulver
            lpulver2.Text = .pulver
            lhuelsen.Text = .huelsen
            lhuelsen2.Text = .huelsen
            lzuender.Text = .zuender
            lzuender2.Text = .zuender
            lpulvermengeeh.Text = .kg
            lgeschossmengeeh.Text = .stueck
            lzuendermenge.Text = .stueck
            lhuelsenmenge.Text = .stueck
            lhuelselebensdauer.Text = .lebensdauer
        End With
        lpulverkosteneh.Text = _waehrung.ToString
        lgeschosskosteneh.Text = _waehrung.ToString
        lzuenderkosteneh.Text = _waehrung.ToString
        lhuelsenkosteneh.Text = _waehrung.ToString
    End Sub


    ''' <summary>
    ''' Reads every input box through zval and derives a preisProEinheit for each component. It
    ''' writes that value into _komponentenkosten, shows it times 1, 10, 20, 50 and 100 with two
    ''' decimals, and then shows the sum. All four components are recomputed on every call,
    ''' whichever box changed.
    ''' </summary>
    Private Sub bere()
        If Not _formgeladen Then Return

        With _komponentenkosten
            .pulver.kosten = zval(txtpulverkosten)
            .pulver.menge = zval(txtpulvermenge)
            .pulver.preisProEinheit = zdiv(zdiv(.pulver.kosten, .pulver.menge), 1000)   'kosten pro kg -> kosten pro gramm
            ' The per-unit price is multiplied by the charge from txtLadung after konvertiere.
            ' Example: with kosten 40 and menge 1, the two zdiv steps divide 40 by 1 and then by
            ' 1000; as plain quotients that gives 0.04, and a converted charge of 2.5 makes 0.1
            ' for one charge.
            .pulver.preisProEinheit = .pulver.preisProEinheit * konvertiere(converter.convert_grain_to_gramm, zval(txtLadung))

            lpulverkosten1.Text = zformat(.pulver.preisProEinheit, 2)
            lpulverkosten10.Text = zformat(.pulver.preisProEinheit * 10, 2)
            lpulverkosten20.Text = zformat(.pulver.preisProEinheit * 20, 2)
            lpulverkosten50.Text = zformat(.pulver.preisProEinheit * 50, 2)
            lpulverkosten100.Text = zformat(.pulver.preisProEinheit * 100, 2)

            .geschoss.kosten = zval(txtgeschosskosten)
            .geschoss.menge = zval(txtgeschossmenge)
            ' Cost per piece from kosten and menge through zdiv. For example, 30 for 100 pieces
            ' gives 0.3 when zdiv returns the quotient.
            .geschoss.preisProEinheit = zdiv(.geschoss.kosten, .geschoss.menge)

            lgeschosskosten1.Text = zformat(.geschoss.preisProEinheit, 2)
            lgeschosskosten10.Text = zformat(.geschoss.preisProEinheit * 10, 2)
            lgeschosskosten20.Text = zformat(.geschoss.preisProEinheit * 20, 2)
            lgeschosskosten50.Text = zformat(.geschoss.preisProEinheit * 50, 2)
            lgeschosskosten100.Text = zformat(.geschoss.preisProEinheit * 100, 2)

            .zuender.kosten = zval(txtzuenderkosten)
            .zuender.menge = zval(txtzuendermenge)
            .zuender.preisProEinheit = zdiv(.zuender.kosten, .zuender.menge)

            lzuenderkosten1.Text = zformat(.zuender.preisProEinheit, 2)
            lzuenderkosten10.Text = zformat(.zuender.preisProEinheit * 10, 2)
            lzuenderkosten20.Text = zformat(.zuender.preisProEinheit * 20, 2)
            lzuenderkosten50.Text = zformat(.zuender.preisProEinheit * 50, 2)
            lzuenderkosten100.Text = zformat(.zuender.preisProEinheit * 100, 2)

            .huelse.kosten = zval(txthuelsenkosten)
            .huelse.menge = zval(txthuelsenmenge)
            .huelse.preisProEinheit = zdiv(.huelse.kosten, .huelse.menge)
            ' lebensdauer is read before the check below so the per-piece case price can be spread
            ' over its uses.
            .huelse.lebensdauer = zval(txthuelselebensdauer)

            ' Divides by lebensdauer only when both values are non-zero; with lebensdauer 0 the
            ' full per-piece price stays. Example: kosten 30 and menge 100 give 0.3, and
            ' lebensdauer 5 then gives 0.06 per use.
            If (.huelse.preisProEinheit <> 0) And (.huelse.lebensdauer <> 0) Then
                .huelse.preisProEinheit = zdiv(.huelse.preisProEinheit, .huelse.lebensdauer)
            End If

            lhuelsenkosten1.Text = zformat(.huelse.preisProEinheit, 2)
            lhuelsenkosten10.Text = zformat(.huelse.preisProEinheit * 10, 2)
            lhuelsenkosten20.Text = zformat(.huelse.preisProEinheit * 20, 2)
            lhuelsenkosten50.Text = zformat(.huelse.preisProEinheit * 50, 2)
            lhuelsenkosten100.Text = zformat(.huelse.preisProEinheit * 100, 2)

            ' erm_summe is called once per label. It only adds the four preisProEinheit values
            ' just stored, so every call here returns the same figure.
            lsumme1.Text = zformat(erm_summe(), 2)
            lsumme10.Text = zformat(erm_summe() * 10, 2)
            lsumme20.Text = zformat(erm_summe() * 20, 2)
            lsumme50.Text = zformat(erm_summe() * 50, 2)
            lsumme100.Text = zformat(erm_summe() * 100, 2)

            ' Set on every completed recalculation, including the one at the end of Load.
            .Befuellt = True
        End With
    End Sub



    ''' <summary>
    ''' Adds the four stored preisProEinheit values without recalculating anything, so the result is
    ''' current only after bere has run. The print handler relies on this as well.
    ''' </summary>
    Private Function erm_summe() As Double
        With _komponentenkosten
            Return .geschoss.preisProEinheit + .huelse.preisProEinheit + .pulver.preisProEinheit + .zuender.preisProEinheit
        End With
    End Function

    ''' <summary>
    ''' Each input box handler simply reruns the full recalculation. The _formgeladen guard in bere
    ''' makes these calls do nothing during Load.
    ''' </summary>
    Private Sub txtLadung_TextChanged(sender As Object, e As EventArgs) Handles txtLadung.TextChanged
        bere()
    End Sub

    Private Sub txtpulverkosten_TextChanged(sender As Object, e As EventArgs) Handles txtpulverkosten.TextChanged
        bere()
    End Sub

    Private Sub txtgeschosskosten_TextChanged(sender As Object, e As EventArgs) Handles txtgeschosskosten.TextChanged
        bere()
    End Sub

    Private Sub txtzuenderkosten_TextChanged(sender As Object, e As EventArgs) Handles txtzuenderkosten.TextChanged
        bere()
    End Sub

    ''' <summary>
    ''' One handler serves both txthuelsenkosten and txthuelselebensdauer, since both feed the
    ''' huelse price.
    ''' </summary>
    Private Sub txthuelsenkosten_TextChanged(sender As Object, e As EventArgs) Handles txthuelsenkosten.TextChanged, txthuelselebensdauer.TextChanged
        bere()
    End Sub

    Private Sub txtpulvermenge_TextChanged(sender As Object, e As EventArgs) Handles txtpulvermenge.TextChanged
        bere()
    End Sub

    Private Sub txtgeschossmenge_TextChanged(sender As Object, e As EventArgs) Handles txtgeschossmenge.TextChanged
        bere()
    End Sub

    Private Sub txtzuendermenge_TextChanged(sender As Object, e As EventArgs) Handles txtzuendermenge.TextChanged
        bere()
    End Sub

    Private Sub txthuelsenmenge_TextChanged(sender As Object, e As EventArgs) Handles txthuelsenmenge.TextChanged
        bere()
    End Sub

    Private Sub tsdrucken_Click(sender As Object, e As EventArgs) Handles tsdrucken.Click
        drucken()
    End Sub

    ''' <summary>
    ''' Shows pddrucken in a maximized preview. The preview raises PrintPage to render, and printing
    ''' from it raises PrintPage again, so the page handler must draw the whole page from current
    ''' state each time. Any exception while building or showing the preview goes to a message box
    ''' instead of propagating.
    ''' </summary>
    Private Sub drucken()

        'erstellt die Vorschau
        Using vorschau As New PrintPreviewDialog
            Try
                'Vorschau erzeugen
                vorschau.Document = pddrucken
                vorschau.WindowState = FormWindowState.Maximized
                vorschau.ShowIcon = False
                vorschau.PerformAutoScale()
                vorschau.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Using
    End Sub


    ''' <summary>
    ''' Draws one page: a header with the FCALC1 geschoss fields, an optional charge block, a
    ''' fixed-width cost table and a footer. HasMorePages is never set here, so the document ends
    ''' after this page.
    ''' </summary>
    Private Sub pddrucken_PrintPage(sender As Object, _
                                    ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                                        Handles pddrucken.PrintPage

        'formatdefinition A4  210 x297 MM

        With e

            Dim zeile As Integer
            ' All positions are millimetres once PageUnit is set below. zeile is the running
            ' vertical position, and zeilenabstand is the normal step between lines.
            Dim randoben As Integer = 15
            Dim randlinks As Integer = 15
            Dim zeilenabstand As Integer = 5


            ' lli1 is the page width. With randlinks 15, the horizontal rules run from x 15 to
            ' 195, spalte1 is x 50, spalte3 is x 158, and randrechnts is x 177 for the footer
            ' date.
            Dim lli1 As Integer = 210
            Dim spalte1 As Integer = randlinks + 35
            Dim spalte2 As Integer = 108
            Dim spalte3 As Integer = spalte2 + 50
            Dim randrechnts As Integer = lli1 - randlinks - 18

            Dim output As String

            Dim FORMAT_KOPF As Font
            Dim FORMAT_HEAD1 As Font
            Dim FORMAT_HEAD2 As Font
            Dim FORMAT_FIXED As Font
            Dim FORMAT_BOLD As Font
            Dim FORMAT_TITEL As Font

            FORMAT_KOPF = New Font("Arial", 16, FontStyle.Bold)
            FORMAT_HEAD1 = New Font("Arial", 14, FontStyle.Bold)
            FORMAT_HEAD2 = New Font("Arial", 11, FontStyle.Regular)
            ' Courier New is fixed-width, which the table needs so that PadLeft and PadRight
            ' character counts line up as columns.
            FORMAT_FIXED = New Font("Courier New", 10, FontStyle.Regular)
            FORMAT_BOLD = New Font("Arial", 10, FontStyle.Bold)
            FORMAT_TITEL = New Font("Arial", 9, FontStyle.Regular)

            Dim text_temp As String = ""



            text_temp = ""

            ' Joins the non-blank maker, type and extra geschoss fields, each followed by a space;
            ' the Trim below removes the trailing space.
            If FCALC1.txtGeschossHersteller.Text.Trim.Length > 0 Then text_temp += FCALC1.txtGeschossHersteller.Text & " "
            If FCALC1.txtGeschossTyp.Text.Trim.Length > 0 Then text_temp += FCALC1.txtGeschossTyp.Text & " "
            If FCALC1.txtGeschossZusatz.Text.Trim.Length > 0 Then text_temp += FCALC1.txtGeschossZusatz.Text & " "

            text_temp = text_temp.Trim

            With e.Graphics
                'für glatte Schrift und Grafik
                .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                ' Set before any drawing so that every coordinate and pen width in this handler is
                ' read as millimetres.
                .PageUnit = GraphicsUnit.Millimeter

                .DrawString(Me.Text, FORMAT_HEAD1, Brushes.Black, randlinks, randoben)
                .DrawLine(New Pen(Color.DimGray, 0.5), randlinks, randoben + zeilenabstand + 2, lli1 - randlinks, randoben + zeilenabstand + 2)
                ' With randoben 15 and a step of 5, zeile is 25 after the title.
                zeile = randoben + zeilenabstand + zeilenabstand

                .DrawString(text_temp, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                ' CInt rounds half to even, so 25 + 7.5 = 32.5 becomes 32.
                zeile = CInt(zeile + (zeilenabstand * 1.5))

                .DrawString(Mytexte.diameter, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                .DrawString(FCALC1.cgeschossdiameter.Text, FORMAT_BOLD, Brushes.Black, spalte1, zeile)
                zeile = zeile + zeilenabstand

                .DrawString(Mytexte.bc, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                ' Optional values are drawn only when zval gives a non-zero number; otherwise the
                ' label stands alone.
                If zval(FCALC1.txtGeschossBC.Text) <> 0 Then .DrawString(CStr(zval(FCALC1.txtGeschossBC.Text)), FORMAT_HEAD2, Brushes.Black, spalte1, zeile)
                zeile = zeile + zeilenabstand

                .DrawString(Mytexte.gewicht, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                .DrawString(CStr(zval(FCALC1.txtgeschossgewicht_g.Text)) & " " & Mytexte.gramm & "  /  " & CStr(zval(FCALC1.txtgeschossgewicht_gn.Text)) & " " & Mytexte.grain, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)
                zeile = zeile + zeilenabstand

                .DrawString(Mytexte.laenge, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                If zval(FCALC1.txtGeschossLaenge_mm.Text) <> 0 Then .DrawString(CStr(zval(FCALC1.txtGeschossLaenge_mm.Text)) & " " & Mytexte.mm & "  /  " & CStr(zval(FCALC1.txtGeschossLaenge_in.Text)) & " " & Mytexte.zoll, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)

                ' The charge block appears only when mitladung was set; otherwise the cost table
                ' follows straight after the geschoss block.
                If _mitladung Then

                    'Ladung 
                    zeile = CInt(zeile + (zeilenabstand * 2))
                    .DrawLine(New Pen(Color.DimGray, 0.5), randlinks, zeile + zeilenabstand + 2, lli1 - randlinks, zeile + zeilenabstand + 2)

                    zeile = CInt(zeile + (zeilenabstand + zeilenabstand))

                    .DrawString(FCALC1.lLadungBezeichnung.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                    .DrawString(FCALC1.txtLadungBezeichnung.Text, FORMAT_BOLD, Brushes.Black, spalte1, zeile)

                    'Ladungszusammensetzung
                    zeile = zeile + zeilenabstand

                    .DrawString(FCALC1.lladungPulver.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                    .DrawString(FCALC1.txtLadungPulver.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)

                    zeile = zeile + zeilenabstand

                    .DrawString(FCALC1.lLadnungPulvermenge_gn.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)

                    .DrawString(zformat(zval(FCALC1.txtLadungPulvermenge_gn.Text), 1) & " " & FCALC1.lLadnungPulvermenge_gn2.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)

                    .DrawString(FCALC1.lLadungPatronenlaenge_mm.Text, FORMAT_BOLD, Brushes.Black, spalte2, zeile)

                    .DrawString(CStr(zval(FCALC1.txtLadungPatronenlaenge_mm.Text)) & " " & FCALC1.lLadungPatronenlaenge_mm2.Text, FORMAT_HEAD2, Brushes.Black, spalte3, zeile)

                    zeile = zeile + zeilenabstand

                    .DrawString(FCALC1.lLadungHuelse.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                    .DrawString(FCALC1.txtLadungHuelse.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)

                    .DrawString(FCALC1.lLadungZuender.Text, FORMAT_BOLD, Brushes.Black, spalte2, zeile)
                    .DrawString(FCALC1.txtLadungZuender.Text, FORMAT_HEAD2, Brushes.Black, spalte3, zeile)

                    zeile = zeile + zeilenabstand

                    .DrawString(FCALC1.lLadungHuelsenlaenge.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                    If zval(FCALC1.txtLadungHuelsenlaenge.Text) <> 0 Then .DrawString(CStr(zval(FCALC1.txtLadungHuelsenlaenge.Text)) & " " & FCALC1.lLadungHuelsenlaenge2.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)

                    zeile = zeile + zeilenabstand
                    .DrawString(FCALC1.lLadungV0.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)

                    If zval(FCALC1.txtLadungV0ms.Text) <> 0 Then
                        .DrawString(CStr(zval(FCALC1.txtLadungV0ms.Text)) & " " & FCALC1.lLadungV0ms.Text & "  /  " & _
                            CStr(zval(FCALC1.txtLadungV0fps.Text)) & " " & FCALC1.lLadungV0fps.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)
                    End If

                    .DrawString(FCALC1.lladungdatum.Text, FORMAT_BOLD, Brushes.Black, spalte2, zeile)

                    .DrawString(CStr(FCALC1.dtLadungDatum.Value), FORMAT_HEAD2, Brushes.Black, spalte3, zeile)

                    zeile = zeile + zeilenabstand

                    ' The weapon line is drawn only when a weapon is selected, and it is the last
                    ' line of the block.
                    If FCALC1.cladungWaffe.SelectedValue <> "" Then
                        .DrawString(FCALC1.lLadungWaffe.Text, FORMAT_BOLD, Brushes.Black, randlinks, zeile)
                        .DrawString(FCALC1.cladungWaffe.Text, FORMAT_HEAD2, Brushes.Black, spalte1, zeile)
                    End If
                End If

                zeile = CInt(zeile + (zeilenabstand * 2))

                'kopfzeile rapportdruck
                zeile = CInt(zeile + (zeilenabstand))
                output = ""
                With _komponentenkosten
                    ' Header row: 11 + 4 + 2 + 6 + 7 = 30 blank characters, then five 10-wide
                    ' column titles for 1, 10, 20, 50 and 100.
                    output = " ".PadRight(11) & "".PadLeft(4) & "  " & " ".PadLeft(6) & " ".PadRight(7) & "  1  ".PadLeft(10) & " 10  ".PadLeft(10) & " 20  ".PadLeft(10) & " 50  ".PadLeft(10) & "100  ".PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                'kopflinie rapportdruck
                zeile = CInt(zeile + (zeilenabstand * 0.5))
                'linie begin
                Dim zeile1 As Integer = zeile
                ' Rule under the header; zeile1, taken just above, is the table top reused by the
                ' vertical rules after the sum row. The half-step of 2.5 is rounded by CInt to
                ' even, so this gap is 2 or 3 mm depending on zeile.
                .DrawLine(New Pen(Color.Black, 0.1), randlinks, zeile - 1, lli1 - randlinks, zeile - 1)
                zeile = zeile + zeilenabstand

                'pulver
                With _komponentenkosten
                    ' In the pulver row, the unit field is " kg" padded to 7 and the first price
                    ' is padded to 8. That is 15 characters in total, the same as 1 + 7 + 7 in the
                    ' other rows, so the price columns align.
                    output = Mytexte.pulver.PadRight(11) & .pulver.kosten.ToString.PadLeft(4) & " " & _waehrung.ToString & .pulver.menge.ToString.PadLeft(6) & " kg".PadRight(7) & zformat(.pulver.preisProEinheit, 2).PadLeft(8) & zformat(.pulver.preisProEinheit * 10, 2).PadLeft(10) & zformat(.pulver.preisProEinheit * 20, 2).PadLeft(10) & zformat(.pulver.preisProEinheit * 50, 2).PadLeft(10) & zformat(.pulver.preisProEinheit * 100, 2).PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                'linie
                zeile = zeile + zeilenabstand
                .DrawLine(New Pen(Color.Black, 0.1), randlinks, zeile - 1, lli1 - randlinks, zeile - 1)
                zeile = zeile + zeilenabstand

                'geschoss
                With _komponentenkosten
                    ' Same layout as the pulver row, with the unit from Mytexte.stueck. The kosten
                    ' and menge widths are minimums, so longer numbers push the rest of the row to
                    ' the right.
                    output = Mytexte.geschosse.PadRight(11) & .geschoss.kosten.ToString.PadLeft(4) & " " & _waehrung.ToString & .geschoss.menge.ToString.PadLeft(6) & " " & Mytexte.stueck.PadRight(7) & zformat(.geschoss.preisProEinheit, 2).PadLeft(7) & zformat(.geschoss.preisProEinheit * 10, 2).PadLeft(10) & zformat(.geschoss.preisProEinheit * 20, 2).PadLeft(10) & zformat(.geschoss.preisProEinheit * 50, 2).PadLeft(10) & zformat(.geschoss.preisProEinheit * 100, 2).PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                'linie
                zeile = zeile + zeilenabstand
                .DrawLine(New Pen(Color.Black, 0.1), randlinks, zeile - 1, lli1 - randlinks, zeile - 1)
                zeile = zeile + zeilenabstand

                'zuender
                With _komponentenkosten
                    output = Mytexte.zuender.PadRight(11) & .zuender.kosten.ToString.PadLeft(4) & " " & _waehrung.ToString & .zuender.menge.ToString.PadLeft(6) & " " & Mytexte.stueck.PadRight(7) & zformat(.zuender.preisProEinheit, 2).PadLeft(7) & zformat(.zuender.preisProEinheit * 10, 2).PadLeft(10) & zformat(.zuender.preisProEinheit * 20, 2).PadLeft(10) & zformat(.zuender.preisProEinheit * 50, 2).PadLeft(10) & zformat(.zuender.preisProEinheit * 100, 2).PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                'linie
                zeile = zeile + zeilenabstand
                .DrawLine(New Pen(Color.Black, 0.1), randlinks, zeile - 1, lli1 - randlinks, zeile - 1)
                zeile = zeile + zeilenabstand

                'huelse
                With _komponentenkosten
                    output = Mytexte.huelsen.PadRight(11) & .huelse.kosten.ToString.PadLeft(4) & " " & _waehrung.ToString & .huelse.menge.ToString.PadLeft(6) & " " & Mytexte.stueck.PadRight(7) & zformat(.huelse.preisProEinheit, 2).PadLeft(7) & zformat(.huelse.preisProEinheit * 10, 2).PadLeft(10) & zformat(.huelse.preisProEinheit * 20, 2).PadLeft(10) & zformat(.huelse.preisProEinheit * 50, 2).PadLeft(10) & zformat(.huelse.preisProEinheit * 100, 2).PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                'linie
                zeile = zeile + zeilenabstand
                .DrawLine(New Pen(Color.Black, 0.1), randlinks, zeile - 1, lli1 - randlinks, zeile - 1)
                zeile = zeile + zeilenabstand

                'summe
                With _komponentenkosten
                    ' The sum row leaves the same 30 leading characters blank as the header, then
                    ' puts the totals in 10-wide columns under the headings.
                    output = " ".PadRight(11) & "".PadLeft(4) & "  " & " ".PadLeft(6) & " ".PadRight(7) & _
                        (zformat(erm_summe(), 2)).PadLeft(10) & (zformat(erm_summe() * 10, 2)).PadLeft(10) & _
                        (zformat(erm_summe() * 20, 2)).PadLeft(10) & (zformat(erm_summe() * 50, 2)).PadLeft(10) & _
                        (zformat(erm_summe() * 100, 2)).PadLeft(10)
                End With
                .DrawString(output, FORMAT_FIXED, Brushes.Black, randlinks, zeile)
                zeile = zeile + zeilenabstand

                zeile = zeile + zeilenabstand

                ' zeile2 marks the table bottom for the vertical rules that follow.
                Dim zeile2 As Integer = zeile


                ' Vertical rules at x 86 and at the right edge, plus a bottom rule between them,
                ' frame the price part of the table from zeile1 to zeile2.
                .DrawLine(New Pen(Color.Black, 0.1), randlinks + 71, zeile1 - 1, randlinks + 71, zeile2 - 1)

                .DrawLine(New Pen(Color.Black, 0.1), lli1 - randlinks, zeile1 - 1, lli1 - randlinks, zeile2 - 1)

                .DrawLine(New Pen(Color.Black, 0.1), randlinks + 71, zeile - 1, lli1 - randlinks, zeile - 1)

                zeile = zeile + zeilenabstand
                ' Below the table: the huelse lebensdauer used in the division, and the currency
                ' of all rows.
                output = Mytexte.huelsen & ": " & CStr(_komponentenkosten.huelse.lebensdauer) & " " & Mytexte.lebensdauer
                .DrawString(output, FORMAT_HEAD2, Brushes.Black, randlinks, zeile)

                zeile = zeile + zeilenabstand
                output = Mytexte.waehrung & ": " & _waehrung.ToString
                .DrawString(output, FORMAT_HEAD2, Brushes.Black, randlinks, zeile)

                ' The footer sits at a fixed 277 mm, however far the content above reached.
                zeile = 277

                .DrawLine(New Pen(Color.DimGray, 0.5), randlinks, zeile, lli1 - randlinks, zeile)
                zeile = zeile + 1
                .DrawString(copyright_ausdruck(), FORMAT_TITEL, Brushes.DimGray, randlinks, zeile)
                .DrawString(CStr(Today.Date), FORMAT_TITEL, Brushes.DimGray, randrechnts, zeile)

            End With
            ' All six fonts created above are disposed once the page is drawn, and a new set is
            ' made on each PrintPage call.
            For Each f As Font In {FORMAT_KOPF, FORMAT_HEAD1, FORMAT_HEAD2, FORMAT_FIXED, FORMAT_BOLD, FORMAT_TITEL}
                f.Dispose()
            Next

        End With 'E

    End Sub

    ''' <summary>
    ''' Closing leaves _komponentenkosten as bere last wrote it, for the caller to read through
    ''' komponentenkosten.
    ''' </summary>
    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        'Fenster schliessen und Rückgabe der Komponentenliste 
        Me.Close()
    End Sub

  
End Class
