''' <summary>
''' Shows the list of cDaten.tWaffe records held in the waffen property in a grid, and lets the user
''' add, edit and delete entries through the FWAFFE2 dialog. The caller must assign waffen before
''' the form loads, because the Load handler reads its Count at once. Add, edit and delete all
''' change that same list in place and then rebuild the whole grid with fill_dgvWaffen. Each grid
''' row carries its record's guid in the dgvwaffen_key column, which erm_guid reads to find the
''' record to change and select_guid uses to highlight a row again after a rebuild.
''' </summary>
Public Class FWAFFE1
    ''' <summary>
    ''' True only while the Load handler runs.
    ''' </summary>
    Private _load As Boolean

    Private _waffen As List(Of cDaten.tWaffe)

    ''' <summary>
    ''' The setter stores the list reference itself, so the caller sees every add, edit and delete
    ''' made here.
    ''' </summary>
    Public Property waffen As List(Of cDaten.tWaffe)
        Get
            Return _waffen
        End Get
        Set(value As List(Of cDaten.tWaffe))
            _waffen = value
        End Set
    End Property

    Private Sub FWAFFE1_Load(sender As Object, e As EventArgs) Handles Me.Load
        _load = True
        ' With an empty list the grid is not filled, and only the delete button is hidden here.
        If _waffen.Count > 0 Then
            Call fill_dgvWaffen()
        Else
            bwaffedel.Visible = False
        End If
        Call fill_texte()

        _load = False
    End Sub

    Private Sub fill_dgvWaffen()
        Dim z_row As DataGridViewRow

        Dim z_name As String = ""
        Dim z_kaliber As String = ""

        Dim z_stufen As New Dictionary(Of String, String)

        ' The grid is always rebuilt from scratch, so it must be called after every change to
        ' _waffen to stay in step.
        dgvwaffen.ClearSelection()
        dgvwaffen.Rows.Clear()

        ' A missing or empty list leaves an empty grid and hides both edit and delete.
        If _waffen Is Nothing Then
            bwaffedel.Visible = False
            bwaffemod.Visible = False
            Exit Sub
        Else
            If _waffen.Count = 0 Then
                bwaffedel.Visible = False
                bwaffemod.Visible = False
                Exit Sub
            End If
        End If

        ' Only the displayed order is sorted, by the text "hersteller modell"; _waffen itself
        ' keeps its order.
        For Each z_waffe In _waffen.OrderBy(Function(x) x.hersteller & " " & x.modell)

            z_row = New DataGridViewRow()
            z_row = dgvwaffen.Rows(dgvwaffen.Rows.Add())

            z_row.Cells("dgvwaffen_key").Value = z_waffe.guid

            ' A missing or empty hersteller shows the neue_waffe text in place of the name, even
            ' when modell is set.
            If z_waffe.hersteller Is Nothing Then
                z_name = mTexte.Mytexte.neue_waffe
            Else
                If z_waffe.hersteller = "" Then
                    z_name = mTexte.Mytexte.neue_waffe
                Else
                    z_name = z_waffe.hersteller & " " & z_waffe.modell
                End If
            End If

            z_kaliber = ""

            ' Each of the four slots counts only when its guid is set and not "0". The separator
            ' is added only when text is already present, so slots 1 and 3 filled give "bez1 +
            ' bez3", with no leading or trailing " + ".
            If z_waffe.kaliber1.guid <> "0" And Not IsNothing(z_waffe.kaliber1.guid) Then
                If Not mUtils.leerstring(z_kaliber) Then z_kaliber &= " + "
                z_kaliber &= z_waffe.kaliber1.bezeichnung
            End If
            If z_waffe.kaliber2.guid <> "0" And Not IsNothing(z_waffe.kaliber2.guid) Then
                If Not mUtils.leerstring(z_kaliber) Then z_kaliber &= " + "
                z_kaliber &= z_waffe.kaliber2.bezeichnung
            End If
            If z_waffe.kaliber3.guid <> "0" And Not IsNothing(z_waffe.kaliber3.guid) Then
                If Not mUtils.leerstring(z_kaliber) Then z_kaliber &= " + "
                z_kaliber &= z_waffe.kaliber3.bezeichnung
            End If
            If z_waffe.kaliber4.guid <> "0" And Not IsNothing(z_waffe.kaliber4.guid) Then
                If Not mUtils.leerstring(z_kaliber) Then z_kaliber &= " + "
                z_kaliber &= z_waffe.kaliber4.bezeichnung
            End If

            z_row.Cells("dgvwaffen_name").Value = z_name
            z_row.Cells("dgvwaffen_kaliber").Value = z_kaliber

            ' Inactive records stay listed but are drawn in grey.
            If z_waffe.aktiv = False Then
                z_row.Cells("dgvwaffen_name").Style.ForeColor = Color.Gray
                z_row.Cells("dgvwaffen_kaliber").Style.ForeColor = Color.Gray
            End If

            z_row.Height = 35

            ' Dictionary.Add throws on a repeated key, so every guid in _waffen must be unique for
            ' the fill to finish.
            z_stufen.Add(z_waffe.guid, z_name)
        Next

        bwaffedel.Visible = True
        bwaffemod.Visible = True

    End Sub

    Private Sub bwaffeadd_Click(sender As Object, e As EventArgs) Handles bwaffeadd.Click
        Call waffe_add()
    End Sub

    Private Sub waffe_add()
        Dim z_waffe As New cDaten.tWaffe
        Dim z_guid As String = ""

        ' The new record gets a fresh guid, category "C", active state and the current time before
        ' the dialog opens.
        z_guid = System.Guid.NewGuid.ToString
        z_waffe.guid = z_guid
        z_waffe.kategorie = "C"
        z_waffe.aktiv = True
        z_waffe.erworben = Now

        Using addForm As New FWAFFE2
            addForm.waffe = z_waffe

            addForm.ShowDialog()

            ' Only OK appends the dialog's record; a cancel leaves the list unchanged.
            If addForm.DialogResult = DialogResult.OK Then
                _waffen.Add(addForm.waffe)
                Call fill_dgvWaffen()
            End If
        End Using

        ' Also runs after a cancel, when no row carries the new guid and nothing is selected.
        Call select_guid(z_guid)

    End Sub

    Private Sub waffe_mod()
        Dim z_waffe As New cDaten.tWaffe

        Dim z_guid As String = ""

        z_guid = erm_guid()
        If leerstring(z_guid) = False Then
            ' The guid comes from a grid row built from _waffen, so a match is expected.
            z_waffe = _waffen.Where(Function(x) x.guid = z_guid).First
            If Not IsNothing(z_waffe) Then
                If leerstring(z_waffe.guid) = False Then
                    Using addForm As New FWAFFE2
                        addForm.waffe = z_waffe

                        addForm.ShowDialog()

                        If addForm.DialogResult = DialogResult.OK Then
                            ' The edited record replaces every entry with this guid and is
                            ' appended at the end; the grid's sort hides the move.
                            _waffen.RemoveAll(Function(x) x.guid = z_guid)
                            _waffen.Add(addForm.waffe)
                            Call fill_dgvWaffen()

                            Call select_guid(z_guid)
                        End If
                    End Using
                End If
            End If
        End If
    End Sub


    Private Sub waffe_del()
        Dim z_guid As String = ""

        z_guid = erm_guid()
        ' erm_guid returns an empty string when the grid has no current row, so nothing happens
        ' then.
        If z_guid.Length > 0 Then
            If MsgBox("Waffe wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                _waffen.RemoveAll(Function(x) x.guid = z_guid)
                Call fill_dgvWaffen()

            End If
        End If

    End Sub
    Private Sub bwaffedel_Click(sender As Object, e As EventArgs) Handles bwaffedel.Click
        Call waffe_del()
    End Sub

    Private Function erm_guid() As String
        ' Stays empty when there is no current row.
        erm_guid = ""

        If dgvwaffen.CurrentRow IsNot Nothing Then
            Call einfrieren(Me, True)
            erm_guid = dgvwaffen.CurrentRow.Cells("dgvwaffen_key").Value
            Call einfrieren(Me, False)
        End If

    End Function

    Private Sub select_guid(PMguid As String)
        If dgvwaffen.Rows.Count > 0 Then
            For Each row As DataGridViewRow In dgvwaffen.Rows
                ' Selects the matching row and makes its name cell current, which also moves the
                ' grid's current row to it.
                If row.Cells("dgvwaffen_key").Value = PMguid Then
                    row.Selected = True
                    dgvwaffen.CurrentRow.Selected = True
                    dgvwaffen.CurrentCell = dgvwaffen.Rows(row.Index).Cells("dgvwaffen_name")
                End If
            Next
        End If
    End Sub

    Private Sub fill_texte()
        With Mytexte

            bwaffeadd.Text = "  " & .neue_waffe
            bwaffedel.Text = "  " & .loeschen
            bwaffemod.Text = "  " & .bearbeiten
            tsneu.Text = .neue_waffe

            lheader.Text = .waffenverwaltung
            Me.Text = .waffenverwaltung

        End With
    End Sub

    Private Sub tsneu_Click(sender As Object, e As EventArgs) Handles tsneu.Click
        Call waffe_add()
    End Sub

    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        Me.Close()
    End Sub

    Private Sub bwaffemod_Click(sender As Object, e As EventArgs) Handles bwaffemod.Click
        Call waffe_mod()
    End Sub

    Private Sub dgvwaffen_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvwaffen.CellContentDoubleClick
        Dim iRow As Integer
        iRow = e.RowIndex
    End Sub
End Class
