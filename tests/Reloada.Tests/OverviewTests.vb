Imports System.IO

Public Class OverviewTests
    <Fact>
    Public Sub OverviewListsFiltersAndOpensTheLoadsOfTheDataPath()
        ' The powder is named "P" plus eight hex digits from a Guid, so the filter below matches
        ' only this test's load among the files in the data path.
        Dim powder = "P" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtGeschossHersteller.Text = "Hornady"
                   f.txtLadungPulver.Text = powder
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   f.bladungadd.PerformClick()
                   f.txtLadungPulver.Text = "Anderes"
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   ' The bullet holds two loads, one with the random powder and one named
                   ' "Anderes", when it is saved and closed.
                   Dim file = FileTests.SaveAsNewDataFile(f)
                   f.tsneu.PerformClick()

                   Ui.OnDialog(Of FSUCHE1)(Sub(s)
                                               ' Only rows whose file column ends in the saved
                                               ' file's name belong to this test, and each of the
                                               ' file's two loads gives one row.
                                               Dim mine = s.dgvSuche.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("tab_datei").Value).EndsWith(Path.GetFileName(file))).ToList()
                                               Assert.Equal(2, mine.Count)
                                               ' The bullet column holds the maker followed by a
                                               ' space.
                                               Assert.Equal("Hornady ", mine(0).Cells("tab_geschoss").Value)
                                               ' The lower-case filter still leaves the matching
                                               ' row visible, and every other row is hidden rather
                                               ' than removed.
                                               s.vsuche.Text = powder.ToLower()
                                               Dim shown = Assert.Single(s.dgvSuche.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible))
                                               Assert.Equal(powder, shown.Cells("tab_pulver").Value)
                                               s.dgvSuche.ClearSelection()
                                               shown.Selected = True
                                               ' Opening acts on the selected row, so the selection
                                               ' is cleared before the one shown row is selected.
                                               s.bopen.PerformClick()
                                           End Sub)
                   f.tssuche.PerformClick()
                   Assert.Equal(Path.GetFileName(file), f.tsDateiname.Text)
                   Assert.Equal("Hornady", f.txtGeschossHersteller.Text)
                   ' The chosen load is the second in the file's list, after "Anderes".
                   Assert.Equal(powder, f.txtLadungPulver.Text)
               End Sub)
    End Sub
End Class
