' Draws two picture-box graphics for the rifling tab and wires the unit-pair text boxes, tab
' switching and projectile file handling of the FCALC1 form. The paint handlers read their values
' only from each picture box's Tag, so a calculation elsewhere must set Tag and repaint. The
' paired text boxes share the _manualchange flag, which stops two linked boxes from updating each
' other endlessly. They then call bere or bere_drall to recalculate. Projectiles are saved as a
' one-element list through cSpeichern, and loading fills the form through fill_geschoss, which
' also takes over the projectile's list of loads as _ladungen.
Imports System.IO
Imports System.Math
Imports Reloada.cDaten
Imports System.Drawing.Drawing2D
Imports Reloada.mGlobal

Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

#Region "Kurve Drall"
    ''' <summary>
    ''' Paints a sine-like wave inside two barrel lines, plus a dimension bar spanning one full wave
    ''' period, labelled with the Tag text. Nothing is drawn, not even the background clear, when
    ''' Tag is Nothing or blank.
    ''' </summary>
    Private Sub pbDrallLaenge_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbDrallLaenge.Paint


        ' y is the top barrel line at first. It is reused later as the label's baseline after 60
        ' is added, which gives 65.
        Dim y As Int32 = 5
        Dim pointsMarker As New List(Of PointF)
        Dim abschnitt As Int32
        Dim hoehe As Int32 = 38
        Dim lfont As Drawing.Font
        Dim ausgabe As String = ""

        ' Each wave half-period is one abschnitt. Five and a half sections fit the width, and the
        ' cast to Int32 rounds. For example, a width of 300 gives 55.05, so abschnitt is 55.
        abschnitt = pbDrallLaenge.Width / 5.45
        lfont = New Font("Arial", 10, FontStyle.Regular)

        ' The points alternate between the bottom (hoehe = 38) and the top (y + 2 = 7), starting
        ' and ending at mid-height 19. With abschnitt 55 the x values are 0, 27.5, 82.5, 137.5,
        ' 192.5, 247.5 and 275. These points are built before y changes, so the curve is
        ' unaffected by the later label offset.
        pointsMarker.Add(New PointF(0, hoehe / 2))
        pointsMarker.Add(New PointF(abschnitt - abschnitt / 2, hoehe))
        pointsMarker.Add(New PointF(abschnitt * 2 - abschnitt / 2, y + 2))
        pointsMarker.Add(New PointF(abschnitt * 3 - abschnitt / 2, hoehe))
        pointsMarker.Add(New PointF(abschnitt * 4 - abschnitt / 2, y + 2))
        pointsMarker.Add(New PointF(abschnitt * 5 - abschnitt / 2, hoehe))
        pointsMarker.Add(New PointF(abschnitt * 5, hoehe / 2))

        If pbDrallLaenge.Tag IsNot Nothing Then
            If pbDrallLaenge.Tag.ToString.Trim <> "" Then


                Dim gr As Graphics = e.Graphics

                ausgabe = pbDrallLaenge.Tag
                gr.Clear(pbDrallStabilitaet.Parent.BackColor)
                gr.SmoothingMode = SmoothingMode.HighQuality

                'Laufflaeche zeichnen
                gr.DrawLine(New Pen(System.Drawing.Color.DimGray, 3), 0, y, abschnitt * 5, y)
                ' The second barrel line sits 2 px below the curve's lowest point, so the wave
                ' stays between the two lines.
                gr.DrawLine(New Pen(System.Drawing.Color.DimGray, 3), 0, hoehe + 2, abschnitt * 5, hoehe + 2)

                'vertikale Striche zeichnen
                gr.DrawLine(Pens.DimGray, abschnitt * 1, CSng((hoehe + y) / 2), abschnitt * 1, hoehe + 23)
                ' The vertical marks at abschnitt and 3 × abschnitt are two sections apart, which
                ' equals one full period of the curve. The wave has its lows at 0.5, 2.5 and 4.5
                ' sections, so two sections span one full cycle.
                gr.DrawLine(Pens.DimGray, abschnitt * 3, CSng((hoehe + y) / 2), abschnitt * 3, hoehe + 23)

                'Waagerechte Linie unter den vertikalen balken für die Länge der ausgabe
                gr.DrawLine(Pens.DimGray, abschnitt * 1, hoehe + 17, abschnitt * 3, hoehe + 17)

                'Label für Geschosslaenge
                y = y + 60

                ' The text starts at the left mark, at x = abschnitt and y = 65, below the
                ' dimension bar drawn at y = 55.
                gr.DrawString(ausgabe, lfont, Brushes.Black, abschnitt, y)
                'reinforced  smooth transition
                gr.DrawCurve(Pens.Black, pointsMarker.ToArray)
            End If
        End If
        ' The font is created on every paint, so it is disposed even when the Tag check skipped
        ' all drawing.
        lfont.Dispose()

    End Sub

    ''' <summary>
    ''' Draws a colour scale for a stability factor from 0 to fmax = 2.5, with a marker line at the
    ''' Tag value and three labelled header boxes above it. Nothing is drawn when Tag is Nothing.
    ''' </summary>
    Private Sub pbDrallStabilitaet_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbDrallStabilitaet.Paint
        Dim rec As Rectangle
        Dim lgb As LinearGradientBrush
        Dim abst As Int32
        Dim xset As Int32
        Dim yset As Int32
        Dim gelbx As Int32
        Dim gelby As Int32
        Dim fmulti As Int32
        Dim fmax As Double = 2.5
        Dim faktor As Double
        Dim laenge As Double
        Dim largeFont As Drawing.Font
        Dim smallFont As Drawing.Font
        Dim wert As Double
        Dim breitemax As Int32
        Dim gr As Graphics

        If pbDrallStabilitaet.Tag IsNot Nothing Then
            wert = zval(pbDrallStabilitaet.Tag)

            largeFont = New Drawing.Font("Arial", 10, FontStyle.Regular)
            smallFont = New Drawing.Font("Arial", 7.5, FontStyle.Regular)

            gelbx = 0
            gelby = 18

            ' Each of the three main bands is about a third of the width less 14 px. For example,
            ' a width of 330 gives breitemax 96 and abst 48.
            breitemax = pbDrallStabilitaet.Width / 3 - 14

            abst = breitemax / 2
            xset = gelbx
            yset = 25


            fmulti = 1
            laenge = 1
            faktor = wert
            ' The factor is clamped to the range 0.4 to 2.5 for positioning only. The printed
            ' number below the marker uses the unclamped wert.
            If faktor <= 0.4 Then faktor = 0.4
            If faktor > fmax Then faktor = fmax

            ' fmulti is the number of pixels per factor unit. It is stored in an Int32, so the
            ' value is rounded. With breitemax 96 it is 288 / 2.5 = 115.2, which becomes 115, so a
            ' factor of 1.3 places the marker at CInt(149.5) = 150.
            fmulti = (breitemax * 3) / fmax

            laenge = fmulti * faktor

            gr = e.Graphics
            gr.Clear(pbDrallStabilitaet.Parent.BackColor)

            'Nicht stabil
            rec = New Rectangle(xset - 1, gelby, breitemax + 1 + (abst / 3), yset)
            ' The red-to-yellow band fills from 0 to breitemax + abst/2, which is 0 to 120 in the
            ' example. The bands overlap a little, and because each fill paints over the one
            ' before, the later band wins at the seams.
            lgb = New LinearGradientBrush(rec, Drawing.Color.Red, Drawing.Color.Yellow, LinearGradientMode.Horizontal)
            gr.FillRectangle(lgb, xset, gelby, breitemax + CInt(abst / 2), yset)
            lgb.Dispose()

            'Stabil
            xset = xset + breitemax
            ' The plain yellow band starts abst/3 past breitemax and is 1.5 × abst wide, which is
            ' 112 to 184 in the example.
            rec = New Rectangle(xset + (abst / 3), gelby, abst + (abst / 2), yset)
            gr.FillRectangle(Brushes.Yellow, rec)

            'Nicht Stabil bis stabil
            xset = xset + (abst + abst / 2)
            rec = New Rectangle(xset - 1, gelby, breitemax + 1, yset)
            lgb = New LinearGradientBrush(rec, Drawing.Color.Yellow, Drawing.Color.Green, LinearGradientMode.Horizontal)
            ' The yellow-to-green band runs from xset = 168 to 264 in the example, covering part
            ' of the plain yellow band.
            gr.FillRectangle(lgb, xset, gelby, breitemax, yset)
            lgb.Dispose()

            'Sehr stabil
            xset = xset + breitemax
            rec = New Rectangle(xset - 1, gelby, abst + 1, yset)
            lgb = New LinearGradientBrush(rec, Color.Green, Color.DarkGreen, LinearGradientMode.Horizontal)
            ' The last band is only abst/2 wide, 264 to 288 in the example. The bands therefore
            ' end near fmulti × fmax, about 287.5, so they line up with the factor scale.
            gr.FillRectangle(lgb, xset, gelby, abst - CInt(abst / 2), yset)
            lgb.Dispose()

            'Markierung Stabilitaetsfaktor
            gr.DrawLine(New Pen(System.Drawing.Color.DimGray, 2), CInt(laenge), gelby, CInt(laenge), gelby + yset + 5)
            ' The value is measured first so the text can be centred under the marker line.
            Dim mx As Int32 = gr.MeasureString(Math.Round(wert, 3), largeFont).Width
            gr.DrawString(Math.Round(wert, 3), largeFont, Brushes.Black, laenge - (mx / 2), gelby + yset + 5)

            ' The header boxes map factor ranges onto the same scale: 0 to 1 is unstable, 1 to 1.5
            ' is minimal, and 1.5 to fmax is very good. Their text comes from Mytexte.
            rec = New Rectangle(0, 0, (fmulti * 1), gelby - 1)
            gr.DrawRectangle(Pens.DarkGray, rec)
            gr.DrawString(Mytexte.nicht_stabil, smallFont, Brushes.DimGray, 2, 2)

            rec = New Rectangle((fmulti * 1), 0, (fmulti * 1.5) - (fmulti * 1), gelby - 1)
            gr.DrawRectangle(Pens.DarkGray, rec)
            mx = gr.MeasureString(Mytexte.minimal, smallFont).Width
            gr.DrawString(Mytexte.minimal, smallFont, Brushes.DimGray, fmulti * 1, 2)

            rec = New Rectangle(fmulti * 1.5, 0, (fmulti * fmax) - (fmulti * 1.5) - 1, gelby - 1)
            gr.DrawRectangle(Pens.DarkGray, rec)
            mx = gr.MeasureString(Mytexte.sehr_gut, smallFont).Width
            ' This label is right-aligned inside its box using the measured width; the other two
            ' labels are left-aligned.
            gr.DrawString(Mytexte.sehr_gut, smallFont, Brushes.DimGray, (fmulti * fmax) - mx - 2, 2)
            largeFont.Dispose()
            smallFont.Dispose()

        End If


    End Sub

#End Region

#Region "Kaliber Drall "

    '<----------------------- TAB  DRALL GRAFIK

    Private Sub txtv0drall_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This handler carries no Handles clause, so it runs only if it is attached elsewhere.
        bere_drall()
    End Sub

    Private Sub txtGeschossLaenge_in_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGeschossLaenge_in.TextChanged
        ' _manualchange is true while another handler is writing the partner box. Returning here
        ' stops the partner's update from writing back into this box and starting a loop.
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' The inch value is mirrored into the mm box rounded to one decimal. Then the general
        ' calculation bere runs, not bere_drall.
        txtGeschossLaenge_mm.Text = Math.Round(konvertiere(converter.convert_inch_mm, zval(txtGeschossLaenge_in)), 1)
        bere()
        _manualchange = False
    End Sub

    Private Sub txtGeschossLaenge_mm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGeschossLaenge_mm.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' The reverse direction keeps three decimals, so a round trip between the two boxes can
        ' change the last digit shown.
        txtGeschossLaenge_in.Text = Math.Round(konvertiere(converter.convert_mm_inch, zval(txtGeschossLaenge_mm)), 3)
        bere()
        _manualchange = False
    End Sub


    Private Sub txtDrallLaengezoll_TextChanged(sender As Object, e As EventArgs) Handles txtDrallLaengezoll.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' The twist length is shown in mm with no decimals and in inches with two. Either edit
        ' triggers the rifling recalculation.
        txtDrallLaengemm.Text = Math.Round(konvertiere(converter.convert_inch_mm, zval(txtDrallLaengezoll)), 0)
        bere_drall()
        _manualchange = False
    End Sub

    Private Sub txtDrallLaengemm_TextChanged(sender As Object, e As EventArgs) Handles txtDrallLaengemm.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        txtDrallLaengezoll.Text = Math.Round(konvertiere(converter.convert_mm_inch, zval(txtDrallLaengemm)), 2)
        bere_drall()
        _manualchange = False
    End Sub

    Private Sub txtDrallv0ms_TextChanged(sender As Object, e As EventArgs) Handles txtDrallV0ms.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' Both speed boxes round to whole numbers, whichever direction the conversion runs.
        txtDrallV0fps.Text = Math.Round(konvertiere(converter.convert_ms_to_fps, zval(txtDrallV0ms)), 0)
        bere_drall()
        _manualchange = False
    End Sub

    Private Sub txtDrallV0fps_TextChanged(sender As Object, e As EventArgs) Handles txtDrallV0fps.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        txtDrallV0ms.Text = Math.Round(konvertiere(converter.convert_fps_to_ms, zval(txtDrallV0fps)), 0)
        bere_drall()
        _manualchange = False
    End Sub

    Private Sub rbatmoICAODrall_Click(sender As Object, e As EventArgs) Handles rbatmoICAODrall.Click
        ' Each atmosphere radio button passes its own atmo_typ to the same routine, atmo_drall.
        atmo_drall(atmo_typ.standard_icao)
    End Sub

    Private Sub rbatmoMetrodrall_Click(sender As Object, e As EventArgs) Handles rbatmoMetrodrall.Click
        atmo_drall(atmo_typ.standard_metro)
    End Sub

    Private Sub rbatmoKeineDrall_Click(sender As Object, e As EventArgs) Handles rbatmoKeineDrall.Click
        atmo_drall(atmo_typ.keine)
    End Sub

    Private Sub rbatmoFreiDrall_Click(sender As Object, e As EventArgs) Handles rbatmoFreiDrall.Click
        atmo_drall(atmo_typ.freie_eingabe)
    End Sub

    Private Sub cgeschossmaterial_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cgeschossmaterial.SelectedIndexChanged
        bere_drall()
    End Sub

    ''' <summary>
    ''' This uses SelectionChangeCommitted, so it runs only on a user pick. Setting SelectedValue in
    ''' code, as fill_geschoss does, does not trigger it.
    ''' </summary>
    Private Sub cgeschossdiameter_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cgeschossdiameter.SelectionChangeCommitted
        bere()
    End Sub

    Private Sub txtgeschossgewicht_g_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgeschossgewicht_g.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' Grams are mirrored into grains with one decimal, and the reverse keeps two decimals.
        txtgeschossgewicht_gn.Text = Math.Round(konvertiere(converter.convert_gramm_to_grain, zval(txtgeschossgewicht_g)), 1)
        bere()
        _manualchange = False
    End Sub

    Private Sub txtgeschossgewicht_gn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgeschossgewicht_gn.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        txtgeschossgewicht_g.Text = Math.Round(konvertiere(converter.convert_grain_to_gramm, zval(txtgeschossgewicht_gn)), 2)
        bere()
        _manualchange = False
    End Sub

    'dralluebersicht
    Private Sub csgdrall_SelectedIndexChanged(sender As Object, e As EventArgs) Handles csgdrall.SelectedIndexChanged
        bere_drall()
    End Sub

    Private Sub txttempDrall_TextChanged(sender As Object, e As EventArgs) Handles txttempDrall.TextChanged
        ' There is no paired box and no guard, so every keystroke recalculates.
        bere_drall()
    End Sub

    Private Sub txtluftdruckDrall_TextChanged(sender As Object, e As EventArgs) Handles txtluftdruckDrall.TextChanged
        ' Pressure and altitude are linked only when an atmosphere other than "keine" is chosen.
        ' Writing the partner box fires its handler, which skips the conversion because the flag
        ' is set but still calls bere_drall. So one edit recalculates twice.
        If _manualchange = False And Not rbatmoKeineDrall.Checked Then
            _manualchange = True
            txtseehoeheDrall.Text = runden(_bal.erm_hoehe(zval(txtluftdruckDrall)), 2)
            _manualchange = False
        End If
        bere_drall()
    End Sub

    Private Sub txtseehoehedrall_TextChanged(sender As Object, e As EventArgs) Handles txtseehoeheDrall.TextChanged
        If _manualchange = False And Not rbatmoKeineDrall.Checked Then
            _manualchange = True
            ' The altitude is converted into a pressure through _bal and rounded to two decimals.
            ' The code above does the reverse.
            txtluftdruckDrall.Text = runden(_bal.erm_luftdruck(zval(txtseehoeheDrall)), 2)
            _manualchange = False
        End If
        bere_drall()
    End Sub
#End Region

#Region "Startseite - Neu/Laden"
    ''' <summary>
    ''' Recalculates the contents of the newly selected tab while the form is frozen by einfrieren.
    ''' The last tab index is recorded in _lasttab.
    ''' </summary>
    Private Sub tabmain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabmain.Click
        einfrieren(Me, True)
        Select Case tabmain.SelectedIndex
            Case 1
                bere_kurve()
            Case 2
                bere_kurve_tabelle()
            Case 3
                ' The rifling tab takes the load's muzzle velocity. Each assignment fires that
                ' box's TextChanged handler when _manualchange is false, so bere_drall can run
                ' more than once here before the explicit call.
                set_drall_waffe()
                txtDrallV0ms.Text = txtLadungV0ms.Text
                txtDrallV0fps.Text = txtLadungV0fps.Text
                bere_drall()
        End Select
        _lasttab = tabmain.SelectedIndex
        einfrieren(Me, False)
    End Sub

    'Geschweindigkeit
    Private Sub txtLadungV0ms_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLadungV0ms.LostFocus
        ' Leaving either velocity box saves the current load without collecting pictures.
        save_ladung(False)
    End Sub

    Private Sub txtLadungV0ms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLadungV0ms.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        ' The load velocity is mirrored between m/s and fps with no decimals. Then the general
        ' calculation runs.
        txtLadungV0fps.Text = Math.Round(konvertiere(converter.convert_ms_to_fps, zval(txtLadungV0ms)), 0)
        bere()
        _manualchange = False
    End Sub

    Private Sub txtLadungV0fps_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLadungV0fps.LostFocus
        save_ladung(False)
    End Sub

    Private Sub txtLadungV0fps_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLadungV0fps.TextChanged
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        txtLadungV0ms.Text = Math.Round(konvertiere(converter.convert_fps_to_ms, zval(txtLadungV0fps)), 0)
        bere()
        _manualchange = False
    End Sub

    Private Sub txtGeschossBC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGeschossBC.TextChanged
        ' No partner box is updated here. The flag is still set so that boxes written during bere
        ' do not start their own recalculations.
        If _manualchange = True Then
            Return
        End If
        _manualchange = True
        bere()
        _manualchange = False
    End Sub


    ''' <summary>
    ''' Writes the projectile and its loads to a .tlm file through cSpeichern. An explicit
    ''' PMpfadSpeichernUnter wins. Otherwise the file goes in the folder stored in tsDateiname.Tag
    ''' if that folder exists, and in the configured data folder if not.
    ''' </summary>
    Private Sub speichern(Optional PMpfadSpeichernUnter As String = "")

        Dim di As tGeschoss = Nothing
        Dim lgeschosse As New List(Of tGeschoss)
        Dim spech As New cSpeichern
        Dim pfad As String = ""
        Dim dateiname As String = ""

        di.guid = lgeschossGUID.Text
        di.hersteller = txtGeschossHersteller.Text
        di.typ = txtGeschossTyp.Text
        di.zusatz = txtGeschossZusatz.Text
        di.diameter = CDbl(cgeschossdiameter.SelectedValue)
        di.gewicht_g = zval(txtgeschossgewicht_g)
        di.gewicht_gn = zval(txtgeschossgewicht_gn)
        di.laenge_mm = zval(txtGeschossLaenge_mm)
        di.material = CDbl(cgeschossmaterial.SelectedValue)
        di.bc = zval(txtGeschossBC)
        di.notiz = bgeschossnotiz.Tag
        ' The record refers to the form's current _ladungen list, so every load shown is saved
        ' with the projectile.
        di.ladungen = _ladungen

        lgeschosse.Add(di)

        ' A diameter of 0 aborts with a message before any file name is built or anything is
        ' written.
        If cgeschossdiameter.SelectedValue = 0 Then
            MsgBox(Mytexte.diameter & " " & Mytexte.nicht_korrekt & ".", MsgBoxStyle.Critical)
            Return
        End If
        If tsDateiname.Text.Trim.Length = 0 Then
            ' Without a current file name, a name is generated from the projectile's data.
            dateiname = erm_dateiname()
        Else
            dateiname = tsDateiname.Text
        End If

        If PMpfadSpeichernUnter = "" Then
            If tsDateiname.Tag = "" Then
                pfad = Mykonfiguration.datenpfad & dateiname
            Else
                If Directory.Exists(tsDateiname.Tag) = True Then
                    ' Tag is filled by laden with the directory plus a trailing backslash, so
                    ' plain concatenation gives a full path.
                    pfad = tsDateiname.Tag & dateiname
                Else
                    pfad = Mykonfiguration.datenpfad & dateiname
                End If
            End If
        Else
            pfad = PMpfadSpeichernUnter
            ' For a save-as call, the displayed name is taken from the chosen path.
            dateiname = Path.GetFileName(pfad)
        End If


        spech.serialisieren_geschoss(lgeschosse, pfad)
        tsDateiname.Text = dateiname
        ' The saved path becomes the last opened file, matching what laden records after a load.
        Mykonfiguration.datei_zuletzgeoeffnet = pfad

    End Sub

    ''' <summary>
    ''' Builds a file name from diameter, maker, type, extra text and weight in grains, joined by
    ''' underscores, skipping blank parts. For example, diameter "7.62", maker "A", type "B", no
    ''' extra and 150 grains give "762_A_B_150", then the grain unit text, then ".tlm".
    ''' </summary>
    Private Function erm_dateiname() As String
        Dim dname As String = ""

        dname = dname & cgeschossdiameter.Text
        ' Both dot and comma are removed, so the diameter gives the same digits under either
        ' decimal separator.
        dname = dname.Replace(".", "")
        dname = dname.Replace(",", "")
        If txtGeschossHersteller.Text.Trim.Length > 0 Then
            dname = dname & "_" & txtGeschossHersteller.Text
        End If
        If txtGeschossTyp.Text.Trim.Length > 0 Then
            dname = dname & "_" & txtGeschossTyp.Text
        End If

        If txtGeschossZusatz.Text.Trim.Length > 0 Then
            dname = dname & "_" & txtGeschossZusatz.Text
        End If
        dname = dname & "_" & zval(txtgeschossgewicht_gn.Text) & Mytexte.grain
        ' Characters that a file name cannot hold, such as "/" or "\", are left out, so the file
        ' stays in the data folder.
        For Each c As Char In IO.Path.GetInvalidFileNameChars().Concat({"\"c})
            dname = dname.Replace(c, "")
        Next
        dname = dname & ".tlm"


        Return dname
    End Function

    'Laden und Laden Quickload
    Sub laden(Optional ByVal PMneu As Boolean = False, Optional ByVal PMladedateipfad As String = "")
        Dim lgeschoss As New List(Of tGeschoss)
        Dim di As tGeschoss = Nothing
        Dim spech As New cSpeichern

        Dim pfad As String = ""

        If PMneu = True Then
            'Neu
            cvergleich.Checked = False
            tsDateiname.Text = ""
            ' Clearing Tag makes the next save fall back to the configured data folder.
            tsDateiname.Tag = ""
        Else
            'Laden
            If PMladedateipfad.Trim().Length > 0 Then
                pfad = PMladedateipfad
                spech.deserialisieren_geschoss(lgeschoss, pfad)
                tsDateiname.Text = Path.GetFileName(PMladedateipfad)
                ' The folder is kept with a trailing backslash because speichern appends the file
                ' name directly.
                tsDateiname.Tag = Path.GetDirectoryName(PMladedateipfad) & "\"
            Else
                Using dlg = New OpenFileDialog
                    With dlg
                        .Title = Mytexte.datei_auswaehlen
                        .Multiselect = False
                        .InitialDirectory = Mykonfiguration.datenpfad
                        .Filter = My.Application.Info.ProductName & " " & Mytexte.datei & "|*.tlm"

                        If .ShowDialog = DialogResult.OK Then
                            pfad = .FileName
                            spech.deserialisieren_geschoss(lgeschoss, pfad)
                            tsDateiname.Text = .SafeFileName
                            tsDateiname.Tag = Path.GetDirectoryName(.FileName) & "\"
                        Else
                            Return
                        End If
                    End With
                End Using
            End If


        End If


        ' Only the first projectile in the file is used. An empty result, either from a new
        ' projectile or from a file with no entries, produces a blank projectile with a fresh GUID
        ' and no loads.
        If lgeschoss.Count > 0 Then
            Mykonfiguration.datei_zuletzgeoeffnet = pfad
            fill_geschoss(lgeschoss(0))
        Else
            _ladungen.Clear()

            Dim dnew As New tGeschoss
            dnew.guid = System.Guid.NewGuid.ToString()
            fill_geschoss(dnew)
        End If

        ' Errors while rebuilding the comparison list are caught and ignored, so a load never
        ' fails at this step.
        fill_zuletztgeoeffnet()
        'cvergleich initialisieren
        Try

            If cvergleich.Checked Then
                fill_cvergleich(_ladungen, "")
                cvergleich.Checked = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies a projectile record into the form controls and makes its load list the form's
    ''' _ladungen. It then shows the first load and recalculates.
    ''' </summary>
    Private Sub fill_geschoss(PMgeschoss As tGeschoss)

        Dim ersteGuid As String = ""


        lgeschossGUID.Text = PMgeschoss.guid
        txtGeschossHersteller.Text = PMgeschoss.hersteller
        txtGeschossTyp.Text = PMgeschoss.typ
        txtGeschossZusatz.Text = PMgeschoss.zusatz
        cgeschossdiameter.SelectedValue = PMgeschoss.diameter
        ' These text assignments happen before _manualchange is set, so the paired TextChanged
        ' handlers run and may call bere along the way.
        txtgeschossgewicht_g.Text = runden(PMgeschoss.gewicht_g, 2)
        txtgeschossgewicht_gn.Text = runden(PMgeschoss.gewicht_gn, 2)
        txtGeschossLaenge_mm.Text = runden(PMgeschoss.laenge_mm, 2)
        cgeschossmaterial.SelectedValue = PMgeschoss.material
        txtGeschossBC.Text = runden(PMgeschoss.bc, 3)
        bgeschossnotiz.Tag = PMgeschoss.notiz
        check_notiz(bgeschossnotiz, PMgeschoss.notiz, True)
        If PMgeschoss.ladungen Is Nothing Then
            PMgeschoss.ladungen = New List(Of cDaten.tLadung)
            _ladungen.Clear()
        Else
            ' _ladungen now refers to the same list object as the record, so later edits to
            ' _ladungen change the record's list too.
            _ladungen = PMgeschoss.ladungen
        End If

        For Each di As cDaten.tLadung In _ladungen
            ' Only the first load's GUID is taken; later iterations leave it unchanged. With no
            ' loads, fill_ladung receives an empty string.
            If ersteGuid IsNot Nothing AndAlso ersteGuid.Trim.Length = 0 Then
                ersteGuid = di.guid
            End If
        Next
        ' The flag keeps the handlers of the load fields quiet while the grid and fields are
        ' filled, so bere runs once at the end.
        _manualchange = True
        fill_dgvLadungen()
        fill_ladung(ersteGuid)
        _manualchange = False
        bere()
    End Sub
    ''' <summary>
    ''' Imports either a projectile from a .bul or .dat file, or a single load from a .dat file.
    ''' </summary>
    Private Sub quickload_import(PMquickloadImportTyp As cSpeichern.quickloadImportTyp)

        Dim quickloadgeschoss As cDaten.tGeschoss = Nothing
        Dim quickloadladung As cDaten.tLadung = Nothing
        Dim spech As New cSpeichern
        Dim pfad As String = ""

        Using dlg = New OpenFileDialog
            With dlg
                .Title = Mytexte.quickload_datei_auswaehlen
                .Multiselect = False
                If PMquickloadImportTyp = cSpeichern.quickloadImportTyp.quickloadImportTypGeschoss Then
                    .Filter = "QuickLOAD " & Mytexte.datei & "|*.bul;*.dat"
                Else
                    .Filter = "QuickLOAD " & Mytexte.datei & "|*.dat"
                End If
                If .ShowDialog = DialogResult.OK Then
                    pfad = .FileName
                Else
                    Return
                End If
            End With
        End Using


        If PMquickloadImportTyp = cSpeichern.quickloadImportTyp.quickloadImportTypGeschoss Then
            Try
                tsDateiname.Text = ""
                ' .bul files go through the FQL1 dialog, where the user confirms the projectile;
                ' cancelling there aborts the import. .dat files are read directly by cSpeichern.
                If pfad.ToLower.EndsWith(".bul") Then
                    'Bullistic Speicherdatei
                    Using formbul As New FQL1
                        formbul.pfad = pfad
                        If formbul.ShowDialog = DialogResult.OK Then
                            quickloadgeschoss = formbul.geschoss
                        Else
                            Return
                        End If
                    End Using
                Else
                    'Quickload .dat Datei
                    quickloadgeschoss = spech.quickload_import_geschoss(pfad, True)
                End If
                fill_geschoss(quickloadgeschoss)
            Catch ex As Exception
                ' A failed projectile import only shows the exception message, and the form keeps
                ' its previous values. tsDateiname has already been cleared by this point.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        ElseIf PMquickloadImportTyp = cSpeichern.quickloadImportTyp.quickloadImportTypLadung Then
            Try
                quickloadladung = spech.quickload_import_ladung(pfad)
                lladungguid.Text = quickloadladung.guid
                ' The imported load is appended to the current projectile's loads and then shown
                ' as the selected load.
                _ladungen.Add(quickloadladung)
            Catch ex As Exception
                ' A failed load import returns silently, without adding anything.
                Return
            End Try
            _manualchange = True
            fill_dgvLadungen()
            fill_ladung(quickloadladung.guid)
            _manualchange = False

        End If


    End Sub


    ''' <summary>
    ''' Copies the load fields back into the entry of _ladungen whose GUID is in lladungguid and
    ''' updates its grid row. Pictures are gathered from the picture tabs only when PMneueBilder is
    ''' true. It does nothing when there are no loads or while _load is set.
    ''' </summary>
    Private Sub save_ladung(Optional PMneueBilder As Boolean = False)

        Dim di As New List(Of tBild)
        Dim calclist As New tLadung
        Dim newbild As New tBild
        Dim pb As PictureBox
        If _ladungen.Count = 0 Then Return
        If _load Then Return
        _manualchange = True
        ' The entry is found by GUID, filled, and later put back by removing every entry with that
        ' GUID and appending the edited one. The saved load therefore moves to the end of the
        ' list.
        calclist = _ladungen.Find(Function(x) x.guid = lladungguid.Text)
        calclist.guid = lladungguid.Text
        calclist.bezeichnung = txtLadungBezeichnung.Text
        calclist.pulver = txtLadungPulver.Text
        calclist.pulvermenge_gn = zval(txtLadungPulvermenge_gn)
        calclist.patronenlaenge_mm = zval(txtLadungPatronenlaenge_mm)
        calclist.huelsenlaenge = zval(txtLadungHuelsenlaenge)
        calclist.huelsenvolumen = zval(txtLadungHuelsenvolumen)
        calclist.huelse = txtLadungHuelse.Text
        calclist.zuender = txtLadungZuender.Text
        calclist.notiz = txtLadungNotiz.Text
        calclist.waffe = cladungWaffe.SelectedValue
        calclist.bewertung = cladungbewertung.SelectedValue
        calclist.V0_ms = zval(txtLadungV0ms)
        calclist.v0quelle = cladungv0quelle.SelectedValue
        calclist.kaliberbez = txtkaliber.Text
        calclist.datum = dtLadungDatum.Value
        calclist.favorite = cladungFavorit.Checked

        If PMneueBilder Then
            For Each tp As TabPage In tabladungbilder.TabPages
                For Each cntrl As Control In tp.Controls()
                    If TypeOf (cntrl) Is PictureBox Then
                        pb = cntrl
                        ' A picture is kept only when its box has both an image and a tBild in
                        ' Tag. The Tag object becomes the stored picture record.
                        If pb.Image IsNot Nothing And pb.Tag IsNot Nothing Then
                            newbild = pb.Tag
                            di.Add(newbild)
                        End If
                    End If
                Next
            Next
            calclist.schussbilder = di
        End If

        For Each dgvrow As DataGridViewRow In dgvLadungen.Rows
            If dgvrow.Cells("dgvladung_key").Value = calclist.guid Then
                ' The grid label prefers the name. Otherwise it uses the powder with its charge
                ' weight in two decimals plus the grain unit, or the powder alone when the weight
                ' is not positive.
                If Not leerstring(calclist.bezeichnung) Then
                    dgvrow.Cells("dgvladung_ladung").Value = calclist.bezeichnung
                ElseIf calclist.pulvermenge_gn > 0 Then
                    dgvrow.Cells("dgvladung_ladung").Value = calclist.pulver & " (" & zformat(calclist.pulvermenge_gn, 2) & " " & Mytexte.grain & ")"
                Else
                    dgvrow.Cells("dgvladung_ladung").Value = calclist.pulver
                End If
            End If
        Next
        _ladungen.RemoveAll(Function(x) x.guid = calclist.guid)
        _ladungen.Add(calclist)

        ' The comparison list is rebuilt only while cvergleich.Tag is empty.
        If cvergleich.Tag = "" Then
            fill_cvergleich(_ladungen, "")
        End If
        If PMneueBilder Then
            fill_ladung_bilder(di)

        End If
        _manualchange = False
    End Sub

#End Region

End Class
