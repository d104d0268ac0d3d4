' Builds a searchable grid of every load found in projectile data files and lets the user open one
' of them in the calculation form. The caller supplies the configuration and the weapon list
' through write-only properties. On load the form sets its captions, then reads each .tlm file and
' adds one row per load, keeping the file path and load key in cells. Typing in the search box
' hides rows with no matching cell. The open button passes the selected row's file and key to
' FCALC1.
Imports System.IO

Public Class FSUCHE1
    Dim _konfiguration As cDaten.tKonfiguration
    Dim _waffen As List(Of cDaten.tWaffe)
    Dim _uebersicht As New List(Of cDaten.tGeschoss)


    ''' <summary>
    ''' Load reads datenpfad from this value, so it is set before the form is shown.
    ''' </summary>
    Public WriteOnly Property konfiguration() As cDaten.tKonfiguration
        Set
            _konfiguration = Value
        End Set
    End Property

    ''' <summary>
    ''' Used only to turn a load's weapon key into a display name; while it stays unset, the weapon
    ''' column is empty.
    ''' </summary>
    Public WriteOnly Property waffen As List(Of cDaten.tWaffe)
        Set
            _waffen = Value
        End Set
    End Property


    Private Sub FSUCHE1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fill_texte()
        fill_uebersicht()
    End Sub

    Private Sub fill_texte()
        With Mytexte
            Text = .uebersicht
            lheader.Text = .uebersicht
            tab_diameter.HeaderText = .diameter
            tab_geschoss.HeaderText = .geschoss
            tab_kaliber.HeaderText = .kaliber
            tab_ladungsbez.HeaderText = .ladungsname
            tab_pulver.HeaderText = .pulver
            tab_pulvermenge.HeaderText = .pulvermenge
            tab_waffe.HeaderText = .waffe
            bopen.Text = .oeffnen
            lsuche.Text = .suche
        End With
    End Sub

    ''' <summary>
    ''' Searches the data folder, plus its subfolders when either fixed file exists, and adds one
    ''' grid row for each load of each projectile read. Projectiles without loads add no rows.
    ''' </summary>
    Private Sub fill_uebersicht()
        Dim speicher As New cSpeichern
        Dim Mygeschosse As New List(Of cDaten.tGeschoss)
        Dim bez$ = ""

        Dim spath As New List(Of String)
        spath.Add(_konfiguration.datenpfad)

        If File.Exists("c:\rel.wri") Or File.Exists("c:\priviren.rel") Then
            For Each subs As String In Directory.GetDirectories(_konfiguration.datenpfad)
                spath.Add(subs)
                ' The check runs after adding, so the list holds the base folder and at most 150
                ' subfolders. Only one level of subfolders is searched.
                If spath.Count > 150 Then Exit For
            Next
        End If

        For Each sd As String In spath

            For Each dfile As String In Directory.GetFiles(sd, "*.tlm")
                ' A file that fails to read is reported and skipped. Rows already added from it stay
                ' in the grid.
                Try
                    speicher.deserialisieren_geschoss(Mygeschosse, dfile)
                    For Each bhata In Mygeschosse
                        If Not IsNothing(bhata.ladungen) Then
                            For Each ladung In bhata.ladungen
                                ' The label joins the non-blank manufacturer, type and extra text,
                                ' each followed by a space: for "A", "B" and a blank extra it
                                ' becomes "A B ".
                                bez = ""
                                If bhata.hersteller.Trim.Length > 0 Then
                                    bez &= bhata.hersteller & " "
                                End If
                                If bhata.typ.Trim.Length > 0 Then
                                    bez &= bhata.typ & " "
                                End If
                                If bhata.zusatz.Trim.Length > 0 Then
                                    bez &= bhata.zusatz & " "
                                End If

                                Dim row As New DataGridViewRow()
                                row = dgvSuche.Rows(dgvSuche.Rows.Add())
                                With row
                                    .Cells("tab_diameter").Value = bhata.diameter
                                    .Cells("tab_kaliber").Value = getKaliberBez(ladung)
                                    .Cells("tab_geschoss").Value = bez
                                    .Cells("tab_pulver").Value = ladung.pulver
                                    .Cells("tab_pulvermenge").Value = zformat(ladung.pulvermenge_gn, 2) & " " & Mytexte.grain
                                    .Cells("tab_ladungsbez").Value = ladung.bezeichnung
                                    ' The hidden file path and key cells hold what the open button
                                    ' needs to reload exactly this load.
                                    .Cells("tab_datei").Value = dfile
                                    .Cells("tab_guid").Value = ladung.guid
                                    .Cells("tab_waffe").Value = erm_waffenbez(ladung.waffe)
                                End With
                            Next
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(dfile & vbNewLine & ex.Message, MsgBoxStyle.Critical)
                End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' Prefers the load's own caliber label and falls back to the name of its caliber record when
    ''' the label is Nothing or empty.
    ''' </summary>
    Private Function getKaliberBez(ladung As cDaten.tLadung) As String
        If Not IsNothing(ladung.kaliberbez) AndAlso ladung.kaliberbez <> "" Then
            getKaliberBez = ladung.kaliberbez
        Else
            getKaliberBez = ladung.kaliber.bezeichnung
        End If
    End Function
    ''' <summary>
    ''' An empty search shows every row. Otherwise a row stays visible as soon as one cell matches,
    ''' and is hidden only when no cell does.
    ''' </summary>
    Private Sub suchen(PMsuche As String)
        For Each zeile As DataGridViewRow In dgvSuche.Rows
            If leerstring(PMsuche) Then
                zeile.Visible = True
            Else
                For Each cell As DataGridViewCell In zeile.Cells
                    If suche_in_zellen(cell, PMsuche) Then
                        zeile.Visible = True
                        Exit For
                    Else
                        ' The grid will not hide the row that holds the current cell, so the
                        ' current cell is cleared before hiding.
                        dgvSuche.CurrentCell = Nothing
                        zeile.Visible = False
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' With uend True, the whole search text, spaces included, is matched as one case-insensitive
    ''' substring: "mm 30" does not match a cell holding "30 mm". A cell with no value yields
    ''' Nothing from the ?. chain and counts as no match.
    ''' </summary>
    Private Function suche_in_zellen(PMcell As DataGridViewCell, PMsuche As String) As Boolean
        Dim uend = True

        If PMsuche.Split(" "c).ToList().Count = 0 Or uend Then
            If PMcell.Value?.ToString().ToLower().Contains(PMsuche.ToLower()) Then
                Return True
            End If
        Else
            For Each ssss As String In PMsuche.Split(" "c).ToList()
                If PMcell.Value.ToString.ToLower.Contains(ssss.ToLower) Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the name of the first weapon whose key matches: manufacturer and model, or the
    ''' new-weapon text when the manufacturer is Nothing or empty. With no list or no match the
    ''' result stays an empty string.
    ''' </summary>
    Private Function erm_waffenbez(PMguid As String) As String
        erm_waffenbez = ""
        If _waffen IsNot Nothing Then
            For Each w In From x In _waffen Where x.guid = PMguid
                If w.hersteller Is Nothing Then
                    Return Mytexte.neue_waffe
                ElseIf w.hersteller = "" Then
                    Return Mytexte.neue_waffe
                Else
                    Return w.hersteller & " " & w.modell
                End If
            Next
        End If
    End Function

    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses only the first selected row. If its file no longer exists, nothing happens and this
    ''' form stays open.
    ''' </summary>
    Private Sub bopen_Click(sender As Object, e As EventArgs) Handles bopen.Click
        Dim datei As String = ""
        Dim guid As String = ""

        If dgvSuche.SelectedRows.Count > 0 And dgvSuche.Rows.Count > 0 Then
            If dgvSuche.SelectedRows(0).Index >= 0 Then
                datei = dgvSuche.SelectedRows(0).Cells("tab_datei").Value
                guid = dgvSuche.SelectedRows(0).Cells("tab_guid").Value
                If File.Exists(datei) Then
                    ' The file is loaded into the calculation form before that form's load grid is
                    ' searched for the saved key.
                    FCALC1.laden(False, datei)
                    ' Clears the selection first, so only the row whose key matches the chosen
                    ' load ends up selected. That row becomes the current row, which the
                    ' selection handler loads.
                    FCALC1.dgvLadungen.ClearSelection()
                    For Each row As DataGridViewRow In FCALC1.dgvLadungen.Rows
                        If row.Cells("dgvladung_key").Value = guid Then
                            FCALC1.dgvLadungen.CurrentCell = row.Cells("dgvladung_ladung")
                            row.Selected = True
                        End If
                    Next
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub vsuche_TextChanged(sender As Object, e As EventArgs) Handles vsuche.TextChanged
        suchen(vsuche.Text)
    End Sub

    ''' <summary>
    ''' Focus is set on Shown rather than Load, because controls cannot take focus before the form
    ''' is visible; typing then filters at once.
    ''' </summary>
    Private Sub FSUCHE1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        vsuche.Focus()
    End Sub
End Class
