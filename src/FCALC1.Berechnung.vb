' Draws the trajectory chart and range table for one load and an optional comparison load, and
' separately computes twist-rate and stability figures for the bullet. bere_kurve reads the form's
' inputs and checks their ranges. It asks _bal for a list of trajectory points per load and plots
' drop, energy or velocity depending on _charttyp. It fills the grid every 25 m and can mark the
' corrected distance for an angled shot. The TextChanged and CheckedChanged handlers all call
' bere(), so editing zero range, sight height, maximum distance or the angle fields triggers a new
' calculation. bere_drall stacks its result panels from top to bottom, and both routines return
' early while _load is True.
Imports cDaten.mNeiges
Imports cDaten.mAppcolor
Imports Reloada.mUtils
Imports cDaten.mCoord
Imports cDaten.mEinheiten
Imports cDaten
Imports cBal
Imports cWaffe
Imports Reloada.mTexte

Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the series, strip lines, legends and grid rows from scratch on each call. Any
    ''' out-of-range input makes it return before plotting, and most of those exits hide the chart
    ''' through chart_visi(False).
    ''' </summary>
    Private Sub bere_kurve()
        Dim lpfad2 As New List(Of tflugpunkt)

        Dim stopkurve As New DataVisualization.Charting.StripLine
        Dim stopkurve_v As New DataVisualization.Charting.StripLine
        Dim freeschuss1 As New DataVisualization.Charting.StripLine
        Dim freeschuss2 As New DataVisualization.Charting.StripLine

        Dim weite, fleck, vis As Double
        Dim winkel_messpunkt, winkel_entfernung, winkelgrad As Double
        Dim strichfarbe As Color
        Dim lpfad As tflugpunkt

        ' Each array has two slots: slot 0 is the load on the form and slot 1 the comparison load.
        ' lcolumns decides whether slot 1 is used at all.
        Dim dblv0(1), dblBC(1) As Double
        Dim strladung(1) As String
        Dim dblgee(1) As Double
        Dim dblGewicht(1) As Double

        Dim strFarben As New List(Of Color)

        Dim zielweite As Double
        Dim boolerror As Boolean
        Dim xwert As Double

        Dim key As KeyValuePair(Of String, cDaten.tLadung)

        Dim stl As Integer
        Dim schuss, zaehler, lcolumns As Integer

        Dim geschoss As tGeschoss

        geschoss = New tGeschoss

        ' Grid and series are cleared before any input check, so an early exit leaves them empty
        ' rather than showing stale values.
        dgvFlugbahn.Rows.Clear()

        chtFlugbahn.Series.Clear()

        dblBC(0) = zval(txtGeschossBC)
        dblGewicht(0) = zval(txtgeschossgewicht_g)


        ' A zero BC (an empty or non-numeric field read through zval) stops before anything is
        ' drawn, and the chart is not hidden in this case.
        If dblBC(0) = 0 Then Exit Sub
        ' While the form is loading the chart is only hidden, because the inputs may still be
        ' incomplete.
        If _load = True Then chart_visi(False) : Exit Sub

        Dim gridcolor As Color = Drawing.Color.LightGray

        With chtFlugbahn.ChartAreas(0).AxisX
            .StripLines.Clear()
            .LabelStyle.Font = New Font("Arial", 8)
            .LabelStyle.ForeColor = Color.DimGray
            .LabelStyle.Format = "{N0} m"
            .LineColor = gridcolor
            .MajorGrid.LineColor = gridcolor
            .MajorTickMark.LineColor = gridcolor
            .MinorGrid.LineColor = gridcolor
            .MinorTickMark.LineColor = gridcolor
        End With

        With chtFlugbahn.ChartAreas(0).AxisY
            .StripLines.Clear()
            .LabelStyle.Font = New Font("Arial", 8)
            .LabelStyle.ForeColor = Color.DimGray
            If _charttyp = cDaten.charttyp.charttypDrop Then
                .LabelStyle.Format = "{N0} cm"
            ElseIf _charttyp = cDaten.charttyp.charttypEnergy Then
                .LabelStyle.Format = "{N0} J"
            ElseIf _charttyp = cDaten.charttyp.charttypVelocity Then
                .LabelStyle.Format = "{N0} m/s"
            End If

            .LineColor = gridcolor
            .MajorGrid.LineColor = gridcolor
            .MajorTickMark.LineColor = gridcolor
            .MinorGrid.LineColor = gridcolor
            .MinorTickMark.LineColor = gridcolor
        End With

        chtFlugbahn.Legends.Clear()

        ' The colour index matches the series index: green for the form's load and blue for the
        ' comparison. The grid cells and the angle fields reuse these colours.
        strFarben.Add(Color.Green)
        strFarben.Add(Color.Blue)

        ' stl is the line thickness of the series and strip lines. It is also the offset in metres
        ' that separates the two angle-shot lines.
        stl = 2

        ' Sight height must lie in 1..15 and zero range in 25..2000. A sight height out of range
        ' exits without hiding the chart, unlike the other checks.
        vis = zval(txtvisierlinie.Text)
        If vis > 15 Then Exit Sub
        If vis < 1 Then Exit Sub
        fleck = zval(txtfleckschuss.Text)
        If fleck > 2000 Then chart_visi(False) : Exit Sub
        If fleck < 25 Then chart_visi(False) : Exit Sub
        dblv0(0) = zval(txtLadungV0ms)

        ' The legend label falls back from the load's description to the powder name. The charge
        ' in parentheses (two decimals plus the grain text) is added only when the charge is
        ' positive.
        If leerstring(txtLadungBezeichnung) = False Then
            strladung(0) = txtLadungBezeichnung.Text
        Else
            If zval(txtLadungPulvermenge_gn) > 0 Then
                strladung(0) = txtLadungPulver.Text & " (" & zformat(zval(txtLadungPulvermenge_gn), 2) & " " & Mytexte.grain & ")"
            Else
                strladung(0) = txtLadungPulver.Text
            End If
        End If

        ' Loads slower than 300 m/s are not plotted at all.
        If dblv0(0) < 300 Then chart_visi(False) : Exit Sub
        ' The comparison runs only when the box has more than one entry and the checkbox is
        ' ticked. The selected item is a KeyValuePair of a key and a tLadung.
        If cbovergleich.Items.Count > 1 And cvergleich.Checked = True Then
            Dim x = cbovergleich.SelectedItem
            Dim vergleich As KeyValuePair(Of String, cDaten.tLadung)
            vergleich = x
            key = vergleich
            If leerstring(key.Value.bezeichnung) = False Then
                strladung(1) = key.Value.bezeichnung
            Else
                If key.Value.pulvermenge_gn > 0 Then
                    strladung(1) = key.Value.pulver & " (" & zformat(key.Value.pulvermenge_gn, 2) & " " & Mytexte.grain & ")"
                Else
                    strladung(1) = key.Value.pulver
                End If
            End If

            lcolumns = 2
            dblv0(1) = key.Value.V0_ms

            ' A comparison load below 300 m/s falls back to a single column instead of aborting
            ' the whole curve.
            If dblv0(1) < 300 Then
                lcolumns = 1
            End If
            Dim v0 = dblv0(0)
            Dim vl = dblv0(1)

            ' Some guid values in the comparison list act as commands rather than loads. "-999"
            ' shows one column, "-998" opens the choice of another bullet and stops, and "-997"
            ' switches back to the form's own bullet and reopens the list.
            If key.Value.guid = "-999" Then
                lcolumns = 1
            ElseIf key.Value.guid = "-998" Then
                fill_cvergleich_anderesGeschoss() : Exit Sub
            ElseIf key.Value.guid = "-997" Then
                ' Switching back stores the current BC and weight in cbovergleich.Tag and empties
                ' cvergleich.Tag, so the next run takes the branch that reuses the form's bullet.
                cvergleich.Tag = ""
                geschoss.bc = zval(txtGeschossBC)
                geschoss.gewicht_g = zval(txtgeschossgewicht_g)
                cbovergleich.Tag = geschoss
                fill_cvergleich(_ladungen, "")
                cbovergleich.DroppedDown = True
                Exit Sub
            End If

            ' An empty cvergleich.Tag means both loads share the form's bullet. Otherwise
            ' cbovergleich.Tag holds the other tGeschoss and cvergleich.Tag the text that names it
            ' in the label.
            If cvergleich.Tag = "" Then
                dblBC(1) = dblBC(0)
                dblGewicht(1) = dblGewicht(0)
            Else
                dblBC(1) = CType(cbovergleich.Tag, cDaten.tGeschoss).bc
                dblGewicht(1) = CType(cbovergleich.Tag, cDaten.tGeschoss).gewicht_g
                ' A comparison bullet without a BC borrows the form's BC, so the ballistics call
                ' still gets a nonzero value.
                If dblBC(1) = 0 Then dblBC(1) = dblBC(0)
                ' With two different bullets, both labels are prefixed (with caliber when given,
                ' then maker and type) so the legend can tell them apart.
                If leerstring(txtkaliber) = True Then
                    strladung(0) = txtGeschossHersteller.Text & " " & txtGeschossTyp.Text & " " & strladung(0)
                Else
                    strladung(0) = txtkaliber.Text & " " & txtGeschossHersteller.Text & " " & txtGeschossTyp.Text & " " & strladung(0)
                End If


                If leerstring(key.Value.kaliberbez) = True Then
                    strladung(1) = cvergleich.Tag & " " & strladung(1)
                Else
                    strladung(1) = key.Value.kaliberbez & " " & cvergleich.Tag & " " & strladung(1)
                End If

            End If

        Else
            lcolumns = 1
        End If

        ' A vertical grey line marks the zero range; it is left out on the energy chart.
        freeschuss1.BorderColor = Color.DarkGray
        freeschuss1.BorderWidth = 1
        freeschuss1.IntervalOffset = fleck

        If _charttyp <> cDaten.charttyp.charttypEnergy Then chtFlugbahn.ChartAreas(0).AxisX.StripLines.Add(freeschuss1)

        ' Only the drop chart gets a black horizontal line at 0 cm.
        Select Case _charttyp
            Case cDaten.charttyp.charttypDrop
                freeschuss2.BorderColor = Color.Black
                freeschuss2.BorderWidth = 1
                freeschuss2.IntervalOffset = 0
                chtFlugbahn.ChartAreas(0).AxisY.StripLines.Add(freeschuss2)
        End Select

        ' Maximum distance must be 25..2000 m and not shorter than the zero range; for example,
        ' zero 100 with maximum 50 exits.
        weite = zval(txtmaxentfernung.Text)
        If weite > 2000 Then chart_visi(False) : Exit Sub
        If weite < fleck Then chart_visi(False) : Exit Sub
        If weite < 25 Then chart_visi(False) : Exit Sub

        ' The grid width is built from its column widths: column 1 counted once for one load or
        ' twice for two, plus 19. The grid is then right-aligned 10 pixels from the panel edge,
        ' and the chart takes the remaining width.
        If lcolumns = 1 Then
            Me.dgvFlugbahn.Width = Me.dgvFlugbahn.Columns(0).Width + Me.dgvFlugbahn.Columns(1).Width + 19
            Me.dgvFlugbahn.Columns(2).Visible = False
        ElseIf lcolumns = 2 Then
            Me.dgvFlugbahn.Width = Me.dgvFlugbahn.Columns(0).Width + Me.dgvFlugbahn.Columns(1).Width * 2 + 19
            Me.dgvFlugbahn.Columns(2).Visible = True
        End If

        Me.dgvFlugbahn.Left = Me.pnlflugbahn.Width - Me.dgvFlugbahn.Width - 10
        Me.chtFlugbahn.Width = Me.pnlflugbahn.Width - Me.dgvFlugbahn.Width - Me.chtFlugbahn.Left

        ' There is one pass per load. The first pass creates the grid rows, and the second only
        ' fills column 2 of those same rows.
        For schuss = 0 To lcolumns - 1
            zaehler = 0

            With chtFlugbahn
                .Series.Add(CStr(schuss + 1) & ": " & strladung(schuss))
                .Series(schuss).Points.Clear()
                ' Each series gets its own legend named "Legend" plus its index, docked left
                ' inside ChartArea1. With two legends the font is smaller and long labels wrap.
                .Legends.Add(New DataVisualization.Charting.Legend("Legend" & CStr(schuss)))
                If lcolumns = 1 Then
                    .Legends.Item(schuss).Font = New Font("Arial", 10)
                Else
                    .Legends.Item(schuss).Font = New Font("Arial", 8)
                End If
                .Legends.Item(schuss).LegendStyle = DataVisualization.Charting.LegendStyle.Table
                .Series(schuss).Legend = "Legend" & CStr(schuss)
                .Legends.Item(schuss).DockedToChartArea = "ChartArea1"
                .Legends.Item(schuss).BackColor = Color.Transparent
                .Legends.Item(schuss).Docking = DataVisualization.Charting.Docking.Left
                .Legends.Item(schuss).Alignment = StringAlignment.Far
                If lcolumns > 1 Then
                    Try
                        .Legends.Item(schuss).TextWrapThreshold = 40
                    Catch ex As Exception
                        .Legends.Item(schuss).TextWrapThreshold = 25
                    End Try
                Else
                    .Legends.Item(schuss).TextWrapThreshold = 0
                End If

            End With

            With chtFlugbahn.Series(schuss)
                Select _charttyp
                    Case cDaten.charttyp.charttypDrop
                        .ToolTip = "Geschossabfall #VALY{N2} cm auf #VALX{g} m"
                    Case cDaten.charttyp.charttypEnergy
                        .ToolTip = "Energie #VALY{N0} Joule auf #VALX{g} m"
                    Case cDaten.charttyp.charttypVelocity
                        .ToolTip = "Geschwindigkeit #VALY{N0} m/s auf #VALX{g} m"
                End Select
                .Color = strFarben(schuss)
                .BorderWidth = stl
                .ChartType = DataVisualization.Charting.SeriesChartType.Spline
            End With


            ' erm_flugbahn returns the trajectory points up to weite for this load's speed, BC,
            ' sight height, zero range and weight. erm_gee gives a distance that gets its own row
            ' when it is positive.
            lpfad2 = _bal.erm_flugbahn(dblv0(schuss), dblBC(schuss), vis, fleck, weite, dblGewicht(schuss))

            'Reichweite
            dblgee(schuss) = _bal.erm_gee(dblv0(schuss), dblBC(schuss), vis, dblGewicht(schuss))
            'Ende Reichweite

            For Each punkt As tflugpunkt In lpfad2

                xwert = punkt.entfernung

                ' The muzzle point at distance 0 is plotted at 1 m, so the chart never gets an x
                ' of zero. The grid still uses the real distance.
                If xwert = 0 Then xwert = 1
                Select Case _charttyp
                    Case cDaten.charttyp.charttypDrop
                        Me.chtFlugbahn.Series(schuss).Points.AddXY(xwert, punkt.pfad)
                    Case cDaten.charttyp.charttypEnergy
                        Me.chtFlugbahn.Series(schuss).Points.AddXY(xwert, punkt.energie)
                    Case cDaten.charttyp.charttypVelocity
                        Me.chtFlugbahn.Series(schuss).Points.AddXY(xwert, punkt.geschwindigkeit)
                End Select

                'Hinzufügen der Zeile zum dgvFlugbahn
                If punkt.entfernung Mod 25 = 0 Or punkt.entfernung = 0 Then
                    ' Only multiples of 25 m get a grid row. zaehler counts these rows and serves
                    ' as the row index in both passes, so both loads must yield the same
                    ' distances; for example, 0..300 m gives 13 rows with indices 0..12.
                    With Me.dgvFlugbahn
                        If schuss = 0 Then
                            Dim rownew As New DataGridViewRow
                            ' Rows are added only in the first pass, with the distance text in the
                            ' "entfernung" column.
                            .Rows(.Rows.Add).Cells.Item("entfernung").Value = CStr(punkt.entfernung) & " m"
                        End If

                        Select Case _charttyp
                            Case cDaten.charttyp.charttypDrop
                                ' Drops below -1000 cm are shown without decimals, all others with
                                ' one.
                                If punkt.pfad < -1000 Then
                                    Me.dgvFlugbahn.Item(schuss + 1, zaehler).Value = Format(punkt.pfad, "N0") & " cm"
                                Else
                                    Me.dgvFlugbahn.Item(schuss + 1, zaehler).Value = Format(punkt.pfad, "N1") & " cm"
                                End If
                            Case cDaten.charttyp.charttypEnergy

                                Me.dgvFlugbahn.Item(schuss + 1, zaehler).Value = Format(punkt.energie, "N0") & " Joule"
                            Case cDaten.charttyp.charttypVelocity
                                Me.dgvFlugbahn.Item(schuss + 1, zaehler).Value = Format(punkt.geschwindigkeit, "N0") & " m/s"
                        End Select
                        With Me.dgvFlugbahn.Item(schuss + 1, zaehler).Style
                            .ForeColor = strFarben(schuss)
                        End With

                    End With
                    zaehler += 1
                End If

            Next

            'Reichweite
            If dblgee(schuss) > 0 Then
                ' The range row is appended once, in the first pass. The second pass writes into
                ' the same index zaehler, which after the loop points just past the last 25 m row.
                If schuss = 0 Then
                    Dim row = New DataGridViewRow
                    With Me.dgvFlugbahn
                        row = .Rows(.Rows.Add)
                        row.Cells.Item("entfernung").Value = mTexte.Mytexte.gee
                        row.Cells.Item("entfernung").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                End If
                ' The range is rounded to whole metres by mUtils.runden.
                Me.dgvFlugbahn.Item(schuss + 1, zaehler).Value = CStr(mUtils.runden(dblgee(schuss), 0)) & " m"
                Me.dgvFlugbahn.Item(schuss + 1, zaehler).Style.ForeColor = strFarben(schuss)
                Me.dgvFlugbahn.Item(schuss + 1, zaehler).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If

            'Bei Einsatz des Winkels wird die Plausibilitätstests zurückgestellt
            '-> Zielabfall kann auch über die Reichweite liegen
            '-> Zielabfall kann auch zwischen 2 Punkten liegen.
            If cwinkel.Checked = True And cwinkel.Visible = True Then
                ' The angle section colours its fields: brown for the measuring point, and the
                ' load colours for the corrected distances.
                winkel_entfernung = 0
                strichfarbe = Color.SaddleBrown
                lWinkelMesspunkt.ForeColor = strichfarbe
                lWinkelMesspunkt2.ForeColor = strichfarbe
                txtWinkelMesspunkt.ForeColor = strichfarbe

                lWinkelSchuss.ForeColor = strFarben(0)
                txtWinkelSchuss.ForeColor = strFarben(0)
                txtWinkelSchussAbfall.ForeColor = strFarben(0)

                lWinkelSchuss2.ForeColor = strFarben(1)
                txtWinkelSchuss2.ForeColor = strFarben(1)
                txtWinkelSchussAbfall2.ForeColor = strFarben(1)

                ' At the start of the first pass all result fields are hidden. Each one is shown
                ' again only when its load yields a valid corrected distance.
                If schuss = 0 Then
                    lWinkelSchussHeader.Visible = False
                    txtWinkelSchuss.Visible = False
                    txtWinkelSchussAbfall.Visible = False
                    lWinkelSchuss.Visible = False
                    txtWinkelSchuss2.Visible = False
                    txtWinkelSchussAbfall2.Visible = False
                    lWinkelSchuss2.Visible = False
                End If

                winkel_messpunkt = zval(txtWinkelMesspunkt.Text)

                ' The measuring point must be 25..2000 m and no farther than weite.
                If winkel_messpunkt > 2000 Then
                    boolerror = True
                ElseIf winkel_messpunkt > weite Then
                    boolerror = True
                ElseIf winkel_messpunkt < 25 Then
                    boolerror = True
                End If
                zielweite = lpfad2.Find(Function(x) x.entfernung = winkel_messpunkt).pfad

                ' A brown vertical line marks the measuring point on the distance axis.
                With stopkurve_v
                    .BorderColor = strichfarbe
                    .BorderWidth = stl
                    .IntervalOffset = winkel_messpunkt
                End With

                chtFlugbahn.ChartAreas(0).AxisX.StripLines.Add(stopkurve_v)

                ' The angle must lie within ±80 degrees and must not be 0.
                winkelgrad = zval(txtWinkel.Text)
                If winkelgrad > 80 Then
                    boolerror = True
                ElseIf winkelgrad < -80 Then
                    boolerror = True
                ElseIf winkelgrad = 0 Then
                    boolerror = True
                End If

                ' erm_winkelschuss_entfernungkorrigiert turns the angle and the measured distance
                ' into a corrected distance. A result of zero or less shows nothing.
                winkel_entfernung = _bal.erm_winkelschuss_entfernungkorrigiert(winkelgrad, winkel_messpunkt)

                If winkel_entfernung > 0 And boolerror = False Then
                    stopkurve = New DataVisualization.Charting.StripLine
                    With stopkurve

                        .BorderColor = strFarben(schuss)
                        .BorderWidth = stl
                        .IntervalOffset = winkel_entfernung

                        ' The second load's line is shifted by stl metres so it stays visible
                        ' beside the first; for example, a corrected 280 m puts it at 282 m.
                        If schuss = 1 Then
                            .IntervalOffset += stl
                        End If
                        chtFlugbahn.ChartAreas(0).AxisX.StripLines.Add(stopkurve)
                    End With

                    ' The drop is looked up at the corrected distance rounded to whole metres.
                    ' This needs the trajectory list to contain a point at exactly that distance.
                    lpfad = lpfad2.Find(Function(x) x.entfernung = Math.Round(winkel_entfernung, 0))

                    If schuss = 0 Then

                        txtWinkelSchuss.Text = Math.Round(winkel_entfernung, 0)
                        ' Drops of 1000 cm or more in either direction show as whole numbers,
                        ' others with two decimals.
                        If lpfad.pfad >= 1000 Or lpfad.pfad <= -1000 Then
                            txtWinkelSchussAbfall.Text = Math.Round(lpfad.pfad, 0) & " cm"
                        Else
                            txtWinkelSchussAbfall.Text = Math.Round(lpfad.pfad, 2) & " cm"
                        End If

                        txtWinkelSchussAbfall.Visible = True
                        txtWinkelSchuss.Visible = True
                        lWinkelSchuss.Visible = True
                    ElseIf schuss = 1 Then
                        txtWinkelSchuss2.Text = Math.Round(winkel_entfernung, 0)
                        If lpfad.pfad >= 1000 Or lpfad.pfad <= -1000 Then
                            txtWinkelSchussAbfall2.Text = Math.Round(lpfad.pfad, 0) & " cm"
                        Else
                            txtWinkelSchussAbfall2.Text = Math.Round(lpfad.pfad, 2) & " cm"
                        End If

                        txtWinkelSchussAbfall2.Visible = True
                        txtWinkelSchuss2.Visible = True
                        lWinkelSchuss2.Visible = True
                    End If
                    lWinkelSchussHeader.Visible = True
                End If
            End If
        Next

        ' Chart, grid and chart-type buttons become visible only when a run gets through all
        ' checks to this point.
        Me.chtFlugbahn.Visible = True
        Me.dgvFlugbahn.Visible = True

        Me.rbchartdrop.Visible = True
        Me.rbchartenergy.Visible = True
        Me.rbchartvelocity.Visible = True

    End Sub

    ''' <summary>
    ''' Each of these inputs calls bere() on every keystroke, so partial entries also pass through
    ''' the range checks.
    ''' </summary>
    Private Sub txtfleckschuss_TextChanged(sender As Object, e As EventArgs) Handles txtfleckschuss.TextChanged
        bere()
    End Sub

    Private Sub txtvisierlinie_TextChanged(sender As Object, e As EventArgs) Handles txtvisierlinie.TextChanged
        bere()
    End Sub

    Private Sub txtmaxentfernung_TextChanged(sender As Object, e As EventArgs) Handles txtmaxentfernung.TextChanged
        bere()
    End Sub

    Private Sub dgvFlugbahn_SelectionChanged(sender As Object, e As EventArgs) Handles dgvFlugbahn.SelectionChanged
        ' Clearing the selection on every change keeps cells from being highlighted, so the
        ' colour-coded values stay readable.
        Me.dgvFlugbahn.ClearSelection()
    End Sub

    Private Sub cwinkel_CheckedChanged(sender As Object, e As EventArgs) Handles cwinkel.CheckedChanged
        ' Showing the angle panel moves focus to the measuring point field. The curve is then
        ' recalculated with or without the angle marks.
        If Me.cwinkel.Checked = True Then
            Me.pnlWinkel.Visible = True
            Me.txtWinkelMesspunkt.Focus()
        Else
            Me.pnlWinkel.Visible = False
        End If

        bere()
    End Sub

    Private Sub txtWinkelMesspunkt_TextChanged(sender As Object, e As EventArgs) Handles txtWinkelMesspunkt.TextChanged
        bere()
    End Sub

    Private Sub txtWinkel_TextChanged(sender As Object, e As EventArgs) Handles txtWinkel.TextChanged
        bere()
    End Sub

    ''' <summary>
    ''' Derives stability, optimal twist and maximum bullet length from inputs in inches, feet per
    ''' second and grains. All three result panels are hidden first and reappear only for usable
    ''' results.
    ''' </summary>
    Private Sub bere_drall()
        Dim geschossdiameter As Double

        Dim v0, dr_long As Double

        Dim gb As String = ""
        ' idrall_length is the running top position for the next visible panel and idrall_width
        ' the gap between panels. For example, a stability panel 100 high moves the next panel to
        ' 10 + 100 + 40 = 150.
        Dim idrall_length As Integer = 10
        Dim idrall_width As Integer = 40

        Dim optimal_miller, optimal_greenhill, DGeschosslaengeOptimal As Double
        Dim geschosstwist_start As Double

        Dim l_c_d, faktor_atmo As Double

        Dim geschosslaenge, geschossgewicht_g As Double

        Dim geschossmaterial As Double

        pnlDrallStabilitaet.Visible = False
        Me.pnlDrallLaenge.Visible = False

        pnldrallgeschosslaenge.Visible = False

        ' The atmosphere group is shown whenever shotDrallAtmo() allows it, even while loading.
        gbatmoDrall.Visible = shotDrallAtmo()

        If _load = True Then Exit Sub
        ' If the diameter cannot be taken from the combo's SelectedValue, the calculation ends
        ' with all panels hidden.
        Try
            geschossdiameter = cgeschossdiameter.SelectedValue

        Catch ex As Exception
            Exit Sub
        End Try

        geschosstwist_start = csgdrall.SelectedValue
        geschossmaterial = cgeschossmaterial.SelectedValue


        dr_long = zval(txtDrallLaengezoll)
        v0 = zval(txtDrallV0fps)
        l_c_d = geschossdiameter
        geschosslaenge = zval(txtGeschossLaenge_in)
        geschossgewicht_g = zval(txtgeschossgewicht_gn)
        ' faktor_atmo stays 1 unless the atmosphere option is available and a setting other than
        ' "none" is chosen.
        If shotDrallAtmo() = False Then
            faktor_atmo = 1
        Else
            If rbatmoKeineDrall.Checked = True Then
                faktor_atmo = 1
            Else
                Dim temp As Double
                Dim luftdruck As Double
                ' A non-numeric temperature or pressure stays 0. A pressure of 0 then fails the
                ' 340..1250 hPa check and shows an error; the temperature must lie within -90..55
                ' °C.
                If IsNumeric(txttempDrall.Text) = True Then temp = txttempDrall.Text
                If IsNumeric(txtluftdruckDrall.Text) = True Then luftdruck = txtluftdruckDrall.Text

                If luftdruck < 340 Or luftdruck > 1250 Then
                    errortext_drall(Mytexte.luftdruck & " " & Mytexte.nicht_korrekt)
                    Exit Sub
                End If
                If temp < -90 Or temp > 55 Then
                    errortext_drall(Mytexte.temperatur & " " & Mytexte.nicht_korrekt)
                    Exit Sub
                End If

                ' The temperature counts from absolute zero (°F + 460). Example: 15 °C is 59 °F and
                ' 1013.25 hPa is about 29.92 inHg, so the factor is 519 / 519 × 29.92 / 29.92 = 1,
                ' as without the atmosphere correction.
                faktor_atmo = (konvertiere(mUtils.converter.convert_celsius_fahrenheit, temp) + 460) / (59.0# + 460) * (29.92 / konvertiere(mUtils.converter.convert_hPa_inHg, luftdruck))
            End If
        End If

        ' The maximum-length and stability calls use the entered twist length. The two
        ' optimal-twist calls take the bullet length instead, and Miller also takes the start
        ' value from csgdrall.
        DGeschosslaengeOptimal = _bal.erm_drall_max_geschosslaenge(v0, l_c_d, dr_long, geschossmaterial, geschossgewicht_g)

        'optimaler Nenndrall nach Greenhill (FGeschoss)

        optimal_greenhill = _bal.erm_drall_optimal_greenhill(v0, l_c_d, geschosslaenge, geschossmaterial, faktor_atmo)
        optimal_miller = _bal.erm_drall_optimal_miller(v0, l_c_d, geschosslaenge, geschossgewicht_g, geschosstwist_start, faktor_atmo)


        Dim s_g As Double

        s_g = _bal.erm_drall_stabilitaet(v0, l_c_d, dr_long, geschosslaenge, geschossgewicht_g, faktor_atmo)
        ' Infinite results are set to 0, which the checks below treat as no result.
        If Double.IsInfinity(optimal_greenhill) Then
            optimal_greenhill = 0
        End If

        If Double.IsInfinity(optimal_miller) Then
            optimal_miller = 0
        End If


        If Double.IsInfinity(s_g) Then
            s_g = 0
        End If

        'Stabilitätsfaktor

        If s_g > 0 Then
            ' The stability factor reaches the picture box through its Tag, and Refresh repaints
            ' it so its drawing can use the new value.
            pnlDrallStabilitaet.Top = idrall_length
            pbDrallStabilitaet.Tag = s_g
            pbDrallStabilitaet.Refresh()
            pnlDrallStabilitaet.Visible = True
            idrall_length = idrall_length + (pnlDrallStabilitaet.Height + idrall_width)
        End If

        'Optimaler Nenndrall nach Miller und Greenhill
        If optimal_greenhill > 0 Or optimal_miller > 0 Then
            ' Each positive optimum becomes one line in inches (marked by the double quote), with
            ' Miller first. The text reaches pbDrallLaenge through its Tag.
            gb = ""
            If optimal_miller > 0 Then
                gb = gb & Math.Round(optimal_miller, 0) & """ (" & Mytexte.nach_miller & ")" & vbNewLine
            End If

            If optimal_greenhill > 0 Then
                gb = gb & Math.Round(optimal_greenhill, 0) & """ (" & Mytexte.nach_greenhill & ")" & vbNewLine
            End If

            pbDrallLaenge.Tag = gb
            pnlDrallLaenge.Top = idrall_length
            pnlDrallLaenge.Visible = True
            idrall_length = idrall_length + (pnlDrallLaenge.Height + idrall_width)
        End If

        'Max. Geschosslänge
        If DGeschosslaengeOptimal > 0 And Not Double.IsInfinity(DGeschosslaengeOptimal) Then
            ' The maximum length is shown in inches rounded to three decimals and in millimetres
            ' rounded to two, converted through convert_inch_mm.
            pnldrallgeschosslaenge.Top = idrall_length
            ldrallgeschosslaenge.Text = Mytexte.max_geschosslaenge & ": " &
                                    Math.Round(DGeschosslaengeOptimal, 3) & Chr(34) & " / " & Math.Round(konvertiere(mUtils.converter.convert_inch_mm, DGeschosslaengeOptimal), 2) & " " & Mytexte.mm & " (" & Mytexte.nach_greenhill & ")" & vbNewLine & vbNewLine
            pnldrallgeschosslaenge.Visible = True
            idrall_length = idrall_length + (pnldrallgeschosslaenge.Height + idrall_width)
        End If

    End Sub

End Class
