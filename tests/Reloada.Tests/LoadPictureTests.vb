''' <summary>
''' Adds a generated target picture to a load and works the buttons of its tab page. On the page the
''' first button opens the shot group dialog and then shows the measured spread as its caption; the
''' second deletes the picture, and the third edits a note kept in the picture's tBild tag. The test
''' looks up the page and its buttons again after the group dialog before reading the new caption.
''' It also switches to another load and back, checking that the page is rebuilt for the stored
''' picture.
''' </summary>
Public Class LoadPictureTests
    <Fact>
    Public Sub PictureGetsANoteAGroupSizeAndIsDeleted()
        Dim picture = ShotGroupTests.TargetPicture()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   Ui.OnFileDialog(picture)
                   f.bbildladungAdd.PerformClick()
                   Dim page = Assert.Single(f.tabladungbilder.TabPages.Cast(Of TabPage))
                   Dim buttons = page.Controls.OfType(Of Button).ToList()
                   Dim box = page.Controls.OfType(Of PictureBox).Single()
                   ' Before any group is measured, the first button carries the plain group
                   ' caption.
                   Assert.Equal(Mytexte.streukreis_ermittlung, buttons(0).Text)

                   Ui.OnDialog(Of FNOTIZ1)(Sub(n)
                                               n.txtnotiz.Text = "Serie 1"
                                               n.bok.PerformClick()
                                           End Sub)
                   buttons(2).PerformClick()

                   Ui.OnDialog(Of FSCHUSS1)(Sub(s)
                                                ShotGroupTests.Measure(s)
                                                s.bok.PerformClick()
                                            End Sub)
                   buttons(0).PerformClick()
                   page = Assert.Single(f.tabladungbilder.TabPages.Cast(Of TabPage))
                   buttons = page.Controls.OfType(Of Button).ToList()
                   ' Measure sets a scale of 0,5 mm per pixel and marks three hits; the caption
                   ' then carries the group's spread.
                   Assert.Equal(Mytexte.spannweite & ": 36,5 " & Mytexte.mm, buttons(0).Text)
                   Assert.Equal("Serie 1", CType(page.Controls.OfType(Of PictureBox).Single().Tag, cDaten.tBild).notiz)

                   ' A hit deleted in the group dialog stays on Cancel.
                   Ui.OnDialog(Of FSCHUSS1)(Sub(s)
                                                ShotGroupTests.DeleteHit(s)
                                                s.bcancel.PerformClick()
                                            End Sub)
                   buttons(0).PerformClick()
                   Assert.Equal(3, CType(page.Controls.OfType(Of PictureBox).Single().Tag, cDaten.tBild).streukreise.streukreisgruppen(0).streukreisgruppe.Count)

                   ' The picture stays with the load when another load is shown and back; the page shown before is released.
                   f.bladungadd.PerformClick()
                   Assert.Empty(f.tabladungbilder.TabPages)
                   Assert.True(page.IsDisposed)
                   ' Choosing row 0 again builds one page for the picture stored with that load.
                   LoadTests.Choose(f, 0)
                   page = Assert.Single(f.tabladungbilder.TabPages.Cast(Of TabPage))

                   ' ElementAt(1) is the delete button, and deleting leaves the load with no
                   ' picture pages.
                   page.Controls.OfType(Of Button).ElementAt(1).PerformClick()
                   Assert.Empty(f.tabladungbilder.TabPages)
               End Sub)
    End Sub
End Class
