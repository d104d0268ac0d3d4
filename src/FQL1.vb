''' <summary>
''' A form that reads a list of bullets from the file at pfad and shows them in a grid sorted by
''' diameter, then by weight. On OK, it turns the selected row into the geschoss property. pfad must
''' be set before the form loads, because Load sets the captions first and then fills the grid from
''' that path. The OK handler finds the chosen record by its hidden guid and splits its name into
''' hersteller and typ. It also converts the grain and inch values to grams and millimetres.
''' </summary>
Public Class FQL1


    Private _pfad As String
    Private _geschoss As cDaten.tGeschoss
    ''' <summary>
    ''' Holds the unformatted records, so the OK handler can rebuild a tGeschoss from them; the grid
    ''' only holds display text.
    ''' </summary>
    Private bul_liste As List(Of cDaten.tbul)

    Public Property pfad As String
        Get
            Return _pfad
        End Get
        Set(value As String)
            _pfad = value
        End Set
    End Property

    Public Property geschoss As cDaten.tGeschoss
        Get
            Return _geschoss
        End Get
        Set(value As cDaten.tGeschoss)
            _geschoss = value
        End Set
    End Property

#Region "laden"

    Private Sub FQL1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fill_texte()
        fill_form()
    End Sub

#End Region

#Region "über funktion"
    Private Sub fill_texte()
        With mTexte.Mytexte
            Me.Text = .geschoss_importieren
            lheader.Text = .geschoss_importieren
            '''''''''
            ' tabelle
            dgvBul.Columns("tab_diameter").HeaderText = .diameter
            dgvBul.Columns("tab_bezeichnung").HeaderText = .geschoss
            dgvBul.Columns("tab_gewicht").HeaderText = .gewicht
            dgvBul.Columns("tab_laenge").HeaderText = .laenge
            dgvBul.Columns("tab_bc").HeaderText = .bc
        End With
    End Sub

    Private Sub fill_form()
        Dim tsave = New cSpeichern
        dgvBul.Rows.Clear()
        bul_liste = tsave.quickload_erm_bul_liste(_pfad)
        ' The sort affects only the display; the lookup in bok_Click goes by guid, so bul_liste's
        ' own order does not matter.
        For Each bul In bul_liste.OrderBy(Function(x) x.diameter).ThenBy(Function(x) x.gewicht)
            Dim row As New DataGridViewRow
            row = dgvBul.Rows(dgvBul.Rows.Add())
            row.Cells("tab_diameter").Value = Format(bul.diameter, "N3")
            row.Cells("tab_diameter").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            row.Cells("tab_bezeichnung").Value = bul.bezeichnung
            row.Cells("tab_bezeichnung").Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            row.Cells("tab_gewicht").Value = bul.gewicht & " " & mTexte.Mytexte.grain
            row.Cells("tab_gewicht").Style.Alignment = DataGridViewContentAlignment.MiddleRight
            row.Cells("tab_laenge").Value = Format(bul.laenge, "N3") & " " & mTexte.Mytexte.zoll
            row.Cells("tab_laenge").Style.Alignment = DataGridViewContentAlignment.MiddleRight
            row.Cells("tab_bc").Value = Format(bul.bc, "N3")
            row.Cells("tab_bc").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The guid cell is the only link from a grid row back to its entry in bul_liste.
            row.Cells("tab_guid").Value = bul.guid
        Next
    End Sub

    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        Dim val As cDaten.tbul
        val = Nothing
        Dim q As String = ""
        Dim hq As New List(Of String)
        _geschoss = Nothing
        Try
            ' With no row selected, the exception is swallowed and q stays empty, so geschoss is
            ' left in its reset state.
            q = dgvBul.SelectedRows(0).Cells("tab_guid").Value
        Catch ex As Exception
        End Try
        If Not leerstring(q) Then
            val = (From x In bul_liste Where x.guid = q).First
            With _geschoss
                Try
                    hq = val.bezeichnung.Trim.Split(" ").ToList
                    If hq.Count > 1 Then
                        .hersteller = hq(0).Trim
                        ' The type is the rest of the trimmed name after the first word, e.g. "Abc
                        ' Def 168" gives hersteller "Abc" and typ "Def 168".
                        .typ = val.bezeichnung.Trim.Substring(hq(0).Length).Trim
                    Else
                        .hersteller = val.bezeichnung.Trim
                        .typ = ""
                    End If
                Catch ex As Exception
                    .hersteller = val.bezeichnung.Trim
                    .typ = ""
                End Try

                .zusatz = ""
                .bc = runden(val.bc, 3)
                .diameter = runden(val.diameter, 3)
                .gewicht_gn = val.gewicht
                ' Grams come from the unrounded grain value, while the length is converted from
                ' inches and rounded to 2 decimals.
                .gewicht_g = konvertiere(converter.convert_grain_to_gramm, .gewicht_gn)
                .laenge_mm = runden(konvertiere(converter.convert_inch_mm, val.laenge), 2)
                .material = 0
                .notiz = ""
                .guid = val.guid
            End With
        End If
    End Sub

#End Region

End Class
