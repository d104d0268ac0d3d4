' Loads shot-speed series from a chosen CSV file and shows the visible ones both as a chart and as
' a table of shots with per-series statistics. Opening a file replaces _series, rebuilds the
' checked series list and then redraws chart and grid. Checking or unchecking a series flips its
' IsVisible flag and redraws both views. The radio buttons only change _chartTyp and redraw the
' chart, because the grid layout does not depend on the chart type.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FCHRONO1

#Region "private Declerations"

    ''' <summary>
    ''' Stays Nothing until a CSV is opened and is replaced as a whole on each load, so every view
    ''' is rebuilt from it rather than patched.
    ''' </summary>
    Private _series As List(Of Serie)
    ''' <summary>
    ''' Starts at its zero value, Shot, until a radio button is clicked.
    ''' </summary>
    Private _chartTyp As ChartTyp

#End Region

#Region "Parameters"

#End Region


#Region "EventHandler"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        vcsv.Text = ""
        ' _series is still Nothing here, so visiData also hides the series list.
        visiData(False)
        fillTexte()
    End Sub

#End Region


#Region "Methods"

    ''' <summary>
    ''' füllt die Texte der Controls
    ''' </summary>
    Private Sub fillTexte()
        Dim t As mTexte.tTexte = mTexte.Mytexte
        bcsv.Text = t.oeffnen
        lseries.Text = t.enthalteneSerien
        rbShot.Text = t.schuss
        rbAVG.Text = t.durchschnitt
        rbES.Text = t.spannweite
        rbSD.Text = t.standardabweichung
    End Sub

    ''' <summary>
    ''' Serienliste füllen
    ''' </summary>
    Private Sub fillSeriesList()
        clbSeries.Items.Clear()
        For Each s As Serie In _series
            ' Each item carries the series Id as its key and is added checked; the ItemCheck
            ' handler later uses that key to find the series.
            clbSeries.Items.Add(New KeyValuePair(Of Integer, String)(s.Id, $"Serie {s.Id}"), True)
        Next
        clbSeries.ValueMember = "Key"
        clbSeries.DisplayMember = "Value"

    End Sub

    Private Sub fillData()
        fillChart()
        fillGrid()

        ' When no series is visible the grid has no rows, so the data controls are hidden. The
        ' checked list stays visible as long as series exist, so the user can check one again.
        visiData(dgvSeries.Rows.Count > 0)
    End Sub

    ''' <summary>
    ''' füllen des Charts anhand der Daten der SeriesListe
    ''' </summary>
    Private Sub fillChart()

        chartSeries.Series.Clear()
        chartSeries.Legends.Clear()

        ' With nothing visible the chart is left empty and setChart is skipped.
        If _series.Where(Function(s) s.IsVisible).Count <= 0 Then Exit Sub

        setChart()

        ' The chart's series collection was cleared above, so i is always the index of the series
        ' just added for s.
        Dim i As Integer = 0
        For Each s As Serie In _series.Where(Function(x) x.IsVisible)

            chartSeries.Series.Add($"Serie {s.Id}")

            chartSeries.Series.Item(i).Points.Clear()
            For Each shot As Shot In s.Shots
                ' In the Avg, SD and ES modes the same point is added once per shot. For example,
                ' series 3 with four shots and Avg 250 gets four identical points at (3, 250), and
                ' a series without shots gets none.
                If _chartTyp = ChartTyp.Shot Then
                    chartSeries.Series.Item(i).Points.AddXY(shot.Nr, shot.Speed)
                ElseIf _chartTyp = ChartTyp.Avg Then
                    chartSeries.Series.Item(i).Points.AddXY(s.Id, s.Avg)
                ElseIf _chartTyp = ChartTyp.SD Then
                    chartSeries.Series.Item(i).Points.AddXY(s.Id, s.SD)
                ElseIf _chartTyp = ChartTyp.ES Then
                    chartSeries.Series.Item(i).Points.AddXY(s.Id, s.ES)
                End If
            Next
            ' One legend per drawn series, named Legende0, Legende1 and so on after i.
            chartSeries.Legends.Add(getLegend(i))
            i += 1
        Next

    End Sub

    ''' <summary>
    ''' Legende für den Chart holen
    ''' </summary>
    Private Function getLegend(ByVal zlr As Integer) As Legend
        ' Keeps the form's font family but fixes the size at 11.
        Return New Legend With {
                    .Name = $"Legende{zlr}",
                    .Font = New Font(Font.FontFamily, 11)
                }
    End Function

    ''' <summary>
    ''' DataGrid mit den Schüssen und Kennwerten der Serien füllen
    ''' </summary>
    Private Sub fillGrid()
        dgvSeries.Rows.Clear()

        ' Setting the selection colours to the normal colours, together with ClearSelection below,
        ' makes the grid look unselectable.
        dgvSeries.DefaultCellStyle.SelectionBackColor = dgvSeries.DefaultCellStyle.BackColor
        dgvSeries.DefaultCellStyle.SelectionForeColor = dgvSeries.DefaultCellStyle.ForeColor

        For Each s As Serie In _series.Where(Function(x) x.IsVisible)
            ' The header row has an empty label and is drawn bold.
            addRow("", $"Serie {s.Id}", DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, True)

            For Each shot As Shot In s.Shots
                ' Shot numbers and speeds go into String parameters by implicit conversion; each
                ' shot shows its own unit, while the statistic rows below always use m/s.
                addRow(shot.Nr, shot.Speed, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , shot.Unit)
            Next

            addRow("Min", s.Min, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "m/s")
            addRow("Max", s.Max, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "m/s")
            ' Math.Round with no digits gives a whole number and rounds halves to even, so 312.5
            ' shows as "312 m/s".
            addRow("Avg", Math.Round(s.Avg), DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "m/s")
            addRow("ES", s.ES, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "m/s")
            ' Rounded to one decimal, so 4.36 shows as "4.4 m/s".
            addRow("SD", Math.Round(s.SD, 1), DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "m/s")
            ' An empty spacer row separates this series from the next.
            addRow("", "", DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, , "")
        Next

        dgvSeries.ClearSelection()

    End Sub

    ''' <summary>
    ''' eine Zeile in dgvSeries einfügen
    ''' </summary>
    ''' <param name="bez">Beschreibung/Text</param>
    ''' <param name="wert">eigentlicher Wert zum Text</param>
    Private Sub addRow(ByVal bez As String, ByVal wert As String, ByVal alignmentBez As DataGridViewContentAlignment,
                       ByVal alignmentWert As DataGridViewContentAlignment, Optional ByVal isHeader As Boolean = False,
                       Optional ByVal unit As String = "")

        Dim dgvr As New DataGridViewRow
        ' Rows.Add returns the index of the new row, and the row itself is then fetched by that
        ' index.
        dgvr = dgvSeries.Rows.Item(dgvSeries.Rows.Add)

        ' The grid must have columns named "bez" and "wert".
        dgvr.Cells.Item("bez").Value = bez
        dgvr.Cells.Item("bez").Style.Alignment = alignmentBez
        ' An empty unit leaves the value alone; wert "250" with unit "m/s" gives "250 m/s".
        dgvr.Cells.Item("wert").Value = If(unit.Length = 0, wert, $"{wert} {unit}")
        dgvr.Cells.Item("wert").Style.Alignment = alignmentWert
        If isHeader Then
            dgvr.Cells.Item("bez").Style.Font = New Font(Me.dgvSeries.Font, FontStyle.Bold)
            dgvr.Cells.Item("wert").Style.Font = New Font(Me.dgvSeries.Font, FontStyle.Bold)
        End If

    End Sub

    ''' <summary>
    ''' Grundeinstellungen vom Chart vornehmen
    ''' </summary>
    Private Sub setChart()

        ' Generelle Einstellungen
        Dim c As Color = Color.DarkGray

        ' X achse einstellen
        With chartSeries.ChartAreas.Item(0).AxisX
            .StripLines.Clear()

            .LabelStyle.Font = New Font("Arial", 8) ' Schriftart für Label
            .LabelStyle.ForeColor = Color.DimGray ' Schriftfarbe für Label

            ' The X label text depends on _chartTyp, which is why fillChart calls setChart on
            ' every redraw.
            .LabelStyle.Format = getLabelFormatX()

            .LineColor = Color.Blue ' Farbe der Achse
            .MajorGrid.LineColor = c ' Farbe des Hintergrundrasters
            .MajorTickMark.LineColor = c
            .MinorGrid.LineColor = c ' Farbe des Hintergrundrasters
            .MinorTickMark.LineColor = c
            ' NaN lets the chart choose the minimum again after each redraw.
            .Minimum = Double.NaN ' Minimum automatisch bestimmen
            .LabelAutoFitStyle = LabelAutoFitStyles.StaggeredLabels ' automatische Positionierung der Text-Label
            .IntervalOffset = 1
            .IntervalOffsetType = DateTimeIntervalType.Auto ' Interval-Type einstellen
        End With

        ' Y achse einstellen
        With chartSeries.ChartAreas.Item(0).AxisY

            .StripLines.Clear()

            .LabelStyle.Font = New Font("Arial", 8) ' Schriftart für Label
            .LabelStyle.ForeColor = Color.DimGray ' Schriftfarbe für Label
            .LabelStyle.Format = "{N0} m/s"
            .LineColor = c ' Farbe der Achse
            .MajorGrid.LineColor = c ' Farbe des Hintergrundrasters
            .MajorTickMark.LineColor = c
            .MinorGrid.LineColor = c ' Farbe des Hintergrundrasters
            .MinorTickMark.LineColor = c
        End With

    End Sub

    Private Enum ChartTyp
        Shot = 0
        Avg = 1
        SD = 2
        ES = 3
    End Enum

    Private Function getMaximumX() As Double
        Select Case _chartTyp
            Case ChartTyp.Shot
                Return _series.Where(Function(s) s.IsVisible).Max(Function(s) s.Shots.Count) + 0.5
            Case ChartTyp.ES
                If _series.Where(Function(s) s.IsVisible).Max(Function(s) s.ES) > 0 Then
                    Return _series.Where(Function(s) s.IsVisible).Count + 0.5
                Else
                    Return Double.NaN
                End If
            Case ChartTyp.SD
                If _series.Where(Function(s) s.IsVisible).Max(Function(s) s.SD) > 0 Then
                    Return _series.Where(Function(s) s.IsVisible).Count + 0.5
                Else
                    Return Double.NaN
                End If
            Case ChartTyp.Avg
                If _series.Where(Function(s) s.IsVisible).Max(Function(s) s.Avg) > 0 Then
                    Return _series.Where(Function(s) s.IsVisible).Count + 0.5
                Else
                    Return Double.NaN
                End If
            Case Else
                Return Double.NaN
        End Select

    End Function

    Private Function getLabelFormatX() As String
        ' Every ChartTyp member has an entry, so the lookup below finds a format for each enum
        ' value.
        Dim actions As New Dictionary(Of ChartTyp, String) From {
            {ChartTyp.Shot, "Schuss {N0}"},
            {ChartTyp.SD, "Serie {N0}"},
            {ChartTyp.ES, "Serie {N0}"},
            {ChartTyp.Avg, "Serie {N0}"}
        }
        Return actions(_chartTyp)
    End Function

#End Region

#Region "additional routines"

    Private Sub clbSeries_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles clbSeries.ItemCheck

        ' The items were added as KeyValuePair(Of Integer, String), so this conversion holds for
        ' every entry.
        Dim selectedItem As KeyValuePair(Of Integer, String) = clbSeries.Items(e.Index)

        ' The new visibility is the check state the item is about to take. First always finds a
        ' match because the list items are built from the same _series.
        Dim serie As Serie = _series.Where(Function(s) s.Id = selectedItem.Key).First
        ' Filling the list checks the items of series that are already visible; fillSeriesList's
        ' caller draws them once afterwards.
        If serie.IsVisible = (e.NewValue = CheckState.Checked) Then Exit Sub
        serie.IsVisible = (e.NewValue = CheckState.Checked)
        fillData()

    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all four radio buttons. The checks run in a fixed order and the checked
    ''' button decides _chartTyp. The buttons stay hidden until data is shown, so _series is set by
    ''' the time this runs.
    ''' </summary>
    Private Sub rbAVG_Click(sender As Object, e As EventArgs) Handles rbAVG.Click, rbES.Click, rbSD.Click, rbShot.Click

        If rbShot.Checked Then
            _chartTyp = ChartTyp.Shot
        End If

        If rbAVG.Checked Then
            _chartTyp = ChartTyp.Avg
        End If

        If rbSD.Checked Then
            _chartTyp = ChartTyp.SD
        End If

        If rbES.Checked Then
            _chartTyp = ChartTyp.ES
        End If
        ' Only the chart is redrawn, because the grid's content does not depend on the chart type.
        fillChart()
    End Sub

    ''' <summary>
    ''' csv datei öffnen
    ''' </summary>
    Private Sub bcsv_Click(sender As Object, e As EventArgs) Handles bcsv.Click
        Using ofd As OpenFileDialog = New OpenFileDialog()
            With ofd
                .Title = "Please select a DB file"
                .Filter = "CSV Files|*.csv"
                .Multiselect = False
                If .ShowDialog() = DialogResult.OK Then
                    ' An empty file name leaves the current data untouched.
                    If Not .FileName = "" Then
                        vcsv.Text = .FileName
                        ' _series must be assigned before fillSeriesList and fillData, since both
                        ' read it. The list is built first so it matches the data being drawn.
                        _series = CsvHelper.GetSeriesFromCsv(.FileName)
                        fillSeriesList()
                        fillData()
                    End If
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' setzt den Visibility-State der Panel/Controls
    ''' </summary>
    Private Sub visiData(ByVal visi As Boolean)
        dgvSeries.Visible = visi
        chartSeries.Visible = visi
        lseries.Visible = visi

        rbAVG.Visible = visi
        rbSD.Visible = visi
        rbES.Visible = visi
        rbShot.Visible = visi

        ' Series-list visibility ignores visi and only depends on whether any series were loaded.
        clbSeries.Visible = If(IsNothing(_series) OrElse _series.Count <= 0, False, True)
    End Sub

    Private Sub clbSeries_SelectedIndexChanged(sender As Object, e As EventArgs) Handles clbSeries.SelectedIndexChanged

    End Sub

End Class
