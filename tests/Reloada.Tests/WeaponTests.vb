Imports System.IO

Public Class WeaponTests
    ''' <summary>
    ''' Arms a handler for the next weapon edit dialog that fills maker, model, twist and a weight
    ''' of 3,5, then confirms. It must be called before the click that opens the dialog.
    ''' </summary>
    Private Shared Sub Fill(hersteller As String, modell As String, drall As String)
        Ui.OnDialog(Of FWAFFE2)(Sub(d)
                                    d.txtwaffehersteller.Text = hersteller
                                    d.txtwaffemodell.Text = modell
                                    d.txtwaffedralllaenge.Text = drall
                                    d.txtwaffegewicht.Text = "3,5"
                                    d.bok.PerformClick()
                                End Sub)
    End Sub

    Private Shared Function Names(w As FWAFFE1) As String()
        ' Returns the names in grid order. The asserts show Blaser listed before Sauer even though
        ' it was added later.
        Return w.dgvwaffen.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dgvwaffen_name").Value)).ToArray()
    End Function

    <Fact>
    Public Sub WeaponsAreAddedEditedDeletedAndStoredWhenTheMainWindowCloses()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   ' The whole weapon manager session runs inside this handler, and each nested
                   ' dialog is armed before the button that opens it.
                   Ui.OnDialog(Of FWAFFE1)(Sub(w)
                                               Fill("Sauer", "202", "11")
                                               w.bwaffeadd.PerformClick()
                                               Fill("Blaser", "R8", "12")
                                               w.bwaffeadd.PerformClick()
                                               Assert.Equal({"Blaser R8", "Sauer 202"}, Names(w))

                                               ' Row 1 is Sauer, given the order shown above.
                                               w.dgvwaffen.CurrentCell = w.dgvwaffen.Rows(1).Cells("dgvwaffen_name")
                                               Ui.OnDialog(Of FWAFFE2)(Sub(d)
                                                                           Assert.Equal("Sauer", d.txtwaffehersteller.Text)
                                                                           d.txtwaffemodell.Text = "303"
                                                                           ' The edit dialog's printout draws one page.
                                                                           Assert.Equal(1, Ui.PreviewPages(d.pddrucken, Sub() d.tsdrucken.PerformClick()))
                                                                           d.bok.PerformClick()
                                                                       End Sub)
                                               w.bwaffemod.PerformClick()
                                               Assert.Equal({"Blaser R8", "Sauer 303"}, Names(w))

                                               ' Cancel keeps the weapon, Yes deletes it.
                                               w.dgvwaffen.CurrentCell = w.dgvwaffen.Rows(0).Cells("dgvwaffen_name")
                                               Ui.OnMessageBox(DialogResult.No, Sub(t) Assert.Equal("Waffe wirklich löschen?", t))
                                               w.bwaffedel.PerformClick()
                                               Assert.Equal(2, w.dgvwaffen.Rows.Count)
                                               Ui.OnMessageBox(DialogResult.Yes, Sub(t) Return)
                                               w.bwaffedel.PerformClick()
                                               Assert.Equal({"Sauer 303"}, Names(w))
                                               w.bschliessen.PerformClick()
                                           End Sub)
                   f.WaffenverwaltungToolStripMenuItem.PerformClick()
                   ' Closing the manager leaves the one remaining weapon in the load's weapon
                   ' list.
                   Assert.Equal("Sauer 303", f.cladungWaffe.Text)
                   f.cdrallwaffe.SelectedIndex = 0
                   Ui.Raise(f.cdrallwaffe, "SelectionChangeCommitted")
                   ' Choosing the weapon on the twist tab copies its twist of 11 into the twist
                   ' box.
                   Assert.Equal("11", f.txtDrallLaengezoll.Text)

                   ' The load keeps the weapon chosen for it.
                   f.cladungWaffe.SelectedIndex = 0
                   Ui.Raise(f.cladungWaffe, "SelectionChangeCommitted")
                   ' A newly added load starts with no weapon.
                   f.bladungadd.PerformClick()
                   Assert.Equal("", f.cladungWaffe.Text)
                   ' Choosing the first load again brings back the weapon stored with it.
                   LoadTests.Choose(f, 0)
                   Assert.Equal("Sauer 303", f.cladungWaffe.Text)

                   ' Mono raises SelectionChanged while it disposes a grid with rows, which the
                   ' program does not expect; a new file empties the grid first.
                   f.tsneu.PerformClick()
                   ' Closing the main window stores the weapons in waffen.xml, which is read after
                   ' Run returns.
                   f.menexit.PerformClick()
               End Sub)
        ' Only the edited Sauer 303 is stored, and the deleted Blaser is gone.
        Dim xml = File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Reloada", "waffen.xml"))
        Assert.Contains("<hersteller>Sauer</hersteller>", xml)
        Assert.Contains("<modell>303</modell>", xml)
        Assert.DoesNotContain("Blaser", xml)
    End Sub
End Class
