''' <summary>
''' Edits loads through the main form's load fields and checks the outcome in the load grid's
''' dgvladung_ladung column, which GridTexts reads row by row. Choose selects a load by setting the
''' grid's current cell, which makes the form show that load's fields. Since no real focus change
''' happens, each edit is followed by a hand-raised LostFocus or SelectionChangeCommitted, which is
''' what commits the value to the load.
''' </summary>
Public Class LoadTests
    Friend Shared Function GridTexts(f As FCALC1) As String()
        Return f.dgvLadungen.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dgvladung_ladung").Value)).ToArray()
    End Function

    Friend Shared Sub Choose(f As FCALC1, row As Integer)
        f.dgvLadungen.CurrentCell = f.dgvLadungen.Rows(row).Cells("dgvladung_ladung")
    End Sub

    <Fact>
    Public Sub AddEditCopyFavouriteRateAndDelete()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   ' A new bullet starts with a single load named "Neue Ladung" rated 3.
                   Assert.Equal({"Neue Ladung"}, GridTexts(f))
                   Assert.Equal(3.0, f.cladungbewertung.SelectedValue)

                   ' Fields are saved when the user leaves them.
                   f.txtLadungPulver.Text = "N140"
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   Assert.Equal({"N140"}, GridTexts(f))
                   f.txtLadungPulvermenge_gn.Text = "44,5"
                   ' The gram field follows the grain field at once: 44,5 gr × 0,0648 = 2,8836 g,
                   ' shown as 2,88.
                   Assert.Equal("2,88", f.txtLadungPulvermenge_gr.Text)
                   Ui.Raise(f.txtLadungPulvermenge_gn, "LostFocus")
                   ' Once committed, the grid label adds the charge with two decimals.
                   Assert.Equal({"N140 (44,50 gr)"}, GridTexts(f))

                   f.bladungcopy.PerformClick()
                   ' The copy is appended and selected; its grid label shows only the powder so
                   ' far, while its fields carry the copied charge and velocity.
                   Assert.Equal({"N140 (44,50 gr)", "N140"}, GridTexts(f))
                   Assert.Equal("N140", f.txtLadungBezeichnung.Text)
                   Assert.Equal("44,50", f.txtLadungPulvermenge_gn.Text)
                   Assert.Equal("850", f.txtLadungV0ms.Text)

                   ' The copy becomes a favourite and gets the best rating.
                   Ui.Raise(f.cladungFavorit, "Click")
                   f.cladungbewertung.SelectedValue = 5.0
                   Ui.Raise(f.cladungbewertung, "SelectionChangeCommitted")
                   f.cladungv0quelle.SelectedValue = 1
                   Ui.Raise(f.cladungv0quelle, "SelectionChangeCommitted")
                   Choose(f, 0)
                   ' Favourite, rating and velocity source belong to each load: row 0 keeps no
                   ' favourite and rating 3, while row 1 keeps its own values.
                   Assert.False(f.cladungFavorit.Checked)
                   Assert.Equal(3.0, f.cladungbewertung.SelectedValue)
                   Choose(f, 1)
                   Assert.True(f.cladungFavorit.Checked)
                   ' Favourite rows are drawn in dark orange, all others in black.
                   Assert.Equal(Color.DarkOrange, f.dgvLadungen.Rows(1).DefaultCellStyle.ForeColor)
                   Assert.Equal(Color.Black, f.dgvLadungen.Rows(0).DefaultCellStyle.ForeColor)
                   Assert.Equal(5.0, f.cladungbewertung.SelectedValue)
                   Assert.Equal(1, f.cladungv0quelle.SelectedValue)

                   f.bladungdel.PerformClick()
                   ' Deleting the selected copy leaves the first load selected and shown.
                   Assert.Equal({"N140 (44,50 gr)"}, GridTexts(f))
                   Assert.Equal("N140", f.txtLadungPulver.Text)
                   f.bladungdel.PerformClick()
                   Assert.Empty(GridTexts(f))
                   ' With no load left the delete button is hidden.
                   Assert.False(f.bladungdel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadLadderCopiesTheLoadForEachChargeStep()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtLadungPulver.Text = "N140"
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   f.txtLadungPulvermenge_gn.Text = "44,5"
                   Ui.Raise(f.txtLadungPulvermenge_gn, "LostFocus")
                   Ui.OnDialog(Of FLADELEITER1)(Sub(l)
                                                    ' The dialog starts from the load's charge; an end charge below it keeps the dialog open.
                                                    Assert.Equal("44,5", l.txtladungvon.Text)
                                                    l.txtladungbis.Text = "40"
                                                    l.bok.PerformClick()
                                                    Assert.True(l.Visible)
                                                    l.txtladungvon.Text = "40"
                                                    l.txtladungbis.Text = "41"
                                                    ' From 40 to 41 in steps of 0,25 gives five charges,
                                                    ' 40, 40,25, 40,5, 40,75 and 41, with both ends
                                                    ' included.
                                                    l.txtsteigerung.Text = "0,25"
                                                    l.bok.PerformClick()
                                                End Sub)
                   f.bladungladeleiter.PerformClick()
                   ' Each step becomes a copy appended after the existing load, and its label
                   ' writes the charge as entered, with no fixed decimals and with the unit
                   ' outside the brackets.
                   Assert.Equal({"N140 (44,50 gr)", "N140 (40) gr", "N140 (40,25) gr", "N140 (40,5) gr", "N140 (40,75) gr", "N140 (41) gr"}, GridTexts(f))
                   ' The last copy is left shown, its charge with two decimals and the velocity
                   ' taken over from the source load.
                   Assert.Equal("41,00", f.txtLadungPulvermenge_gn.Text)
                   Assert.Equal("850", f.txtLadungV0ms.Text)
               End Sub)
    End Sub
End Class
