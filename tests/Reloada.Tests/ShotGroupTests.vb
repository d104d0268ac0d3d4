Imports System.Drawing.Imaging
Imports System.IO

Public Class ShotGroupTests
    ''' <summary>A white 600 × 400 picture of a target, as a PNG file.</summary>
    Friend Shared Function TargetPicture() As String
        ' Each call writes a new file named by a fresh Guid under the temp path, so each test gets
        ' its own picture.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        ' The Using block disposes both the bitmap and its Graphics, and the file is saved inside
        ' it while the bitmap is still alive.
        Using bmp As New Bitmap(600, 400), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            bmp.Save(file, ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Draws a 200 px reference line entered as 100 mm, sets the centre at (300, 200) and marks
    ''' hits at (280, 180), (320, 180) and (300, 250).
    ''' </summary>
    Friend Shared Sub Measure(s As FSCHUSS1)
        Dim pb = s.pbschussbild
        ' The reference tool takes a drag: Down at (100, 300), then Move and Up at (300, 300),
        ' make a 200 px line, and entering 100 sets 0,5 mm per pixel.
        s.tsreferenzStrecke.PerformClick()
        Ui.Mouse(pb, "Down", New Point(100, 300))
        Ui.Mouse(pb, "Move", New Point(300, 300))
        Ui.Mouse(pb, "Up", New Point(300, 300))
        s.txtmessung.Text = "100"
        s.bmessungok.PerformClick()
        ' The centre and each hit are placed by a mouse Up alone; after the centre, each Up on the
        ' picture adds a hit to the group shown.
        s.tsReferenzMitte.PerformClick()
        Ui.Mouse(pb, "Up", New Point(300, 200))
        For Each hit In {New Point(280, 180), New Point(320, 180), New Point(300, 250)}
            Ui.Mouse(pb, "Up", hit)
        Next
    End Sub

    ''' <summary>Deletes the first hit of the shown group through its delete cell.</summary>
    Friend Shared Sub DeleteHit(s As FSCHUSS1)
        ' OnCellContentClick is protected, so it is reached through reflection with column 4, row
        ' 0; each call removes the top hit, and two calls remove two.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(s.dgvSchusspunkte, {New DataGridViewCellEventArgs(4, 0)})
    End Sub

    Private Shared Function Values(s As FSCHUSS1) As String()
        ' Each row of the values grid becomes "key=value", to be compared with the Mytexte
        ' captions.
        Return s.dgvWerte.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dgvWerte_key").Value & "=" & r.Cells("dgvWerte_value").Value)).ToArray()
    End Function

    <Fact>
    Public Sub GroupOnALoadedPictureGivesItsSizesAndExports()
        Dim picture = TargetPicture()
        ' The export goes to a fresh temp path, which is checked after Ui.Run, once the dialog has
        ' closed.
        Dim export = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FSCHUSS1)(Sub(s)
                                                Ui.OnFileDialog(picture)
                                                s.tsladen.PerformClick()
                                                ' The new picture shows at once and asks for the reference line.
                                                Assert.Equal(New Size(600, 400), s.pbschussbild.Image.Size)
                                                Assert.Equal(s.tsreferenzStrecke.Text, s.linfo.Text)
                                                Measure(s)
                                                ' At 0,5 mm per pixel the hits span 280 to 320 px
                                                ' across (40 px = 20,0 mm) and 180 to 250 px down
                                                ' (70 px = 35,0 mm).
                                                Assert.Equal({Mytexte.breite_gruppe & "=20,0 mm", Mytexte.hoehe_gruppe & "=35,0 mm",
                                                              Mytexte.spannweite & "=36,5 mm", Mytexte.mittlere_abweichung & "=17,5 mm"}, Values(s))
                                                Assert.Equal("0,69 MOA", s.dgvWerte.Rows(0).Cells("dgvWerte_valueMOA").Value)
                                                ' hit 3 lies 50 px = 25 mm below the centre
                                                Assert.Equal({"3", "0,0 mm", "-25,0 mm", "25,0 mm"}, s.dgvSchusspunkte.Rows(2).Cells.Cast(Of DataGridViewCell).Take(4).Select(Function(c) CStr(c.Value)).ToArray())
                                                ' Switching the hit unit to centimetres rewrites the
                                                ' radius column, so 25 mm becomes 2,50 cm.
                                                s.cschusspunkteeinheit.SelectedValue = cDaten.schusspunkteeinheit.cm
                                                Ui.Raise(s.cschusspunkteeinheit, "SelectionChangeCommitted")
                                                Assert.Equal("2,50 cm", s.dgvSchusspunkte.Rows(2).Cells("dgvSchusspunkte_r").Value)

                                                Ui.OnFileDialog(export)
                                                s.tsexport.PerformClick()
                                                ' The group sheet prints on a single preview page.
                                                Assert.Equal(1, Ui.PreviewPages(s.pddrucken, Sub() s.tsdrucken.PerformClick()))
                                                s.bcancel.PerformClick()
                                            End Sub)
                   f.tsStreukreis.PerformClick()
               End Sub)
        ' Image.FromFile keeps the file open until it is disposed, hence the Using; the export
        ' keeps the source's 600 × 400 size and is a PNG.
        Using img = Image.FromFile(export)
            Assert.Equal(New Size(600, 400), img.Size)
            Assert.Equal(ImageFormat.Png.Guid, img.RawFormat.Guid)
        End Using
    End Sub
    <Fact>
    Public Sub SecondGroupIsMeasuredOnItsOwnAndLabelsCanBeHidden()
        Dim picture = TargetPicture()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FSCHUSS1)(Sub(s)
                                                Ui.OnFileDialog(picture)
                                                s.tsladen.PerformClick()
                                                Measure(s)
                                                ' Selecting the last tab, "+", and raising Click
                                                ' adds a group, which gives three tabs: the first
                                                ' group, the new one and "+".
                                                s.tcschussgruppe.SelectedIndex = s.tcschussgruppe.TabPages.Count - 1
                                                Ui.Raise(s.tcschussgruppe, "Click")
                                                Assert.Equal(3, s.tcschussgruppe.TabPages.Count)
                                                For Each hit In {New Point(100, 100), New Point(140, 100)}
                                                    Ui.Mouse(s.pbschussbild, "Up", hit)
                                                Next
                                                ' Only the new group's two hits count: 40 px apart
                                                ' on one row gives 20,0 mm wide and 0,0 mm high.
                                                Assert.Equal(Mytexte.breite_gruppe & "=20,0 mm", Values(s)(0))
                                                Assert.Equal(Mytexte.hoehe_gruppe & "=0,0 mm", Values(s)(1))
                                                ' A third group; the second, emptied hit by hit, goes and the third takes its place.
                                                s.tcschussgruppe.SelectedIndex = s.tcschussgruppe.TabPages.Count - 1
                                                Ui.Raise(s.tcschussgruppe, "Click")
                                                For Each hit In {New Point(100, 300), New Point(100, 340)}
                                                    Ui.Mouse(s.pbschussbild, "Up", hit)
                                                Next
                                                ' Back on the second group, DeleteHit removes its
                                                ' two hits one by one.
                                                s.tcschussgruppe.SelectedIndex = 1
                                                Ui.Raise(s.tcschussgruppe, "Click")
                                                DeleteHit(s)
                                                DeleteHit(s)
                                                Assert.Equal({"1. " & Mytexte.gruppe, "2. " & Mytexte.gruppe, "+"}, s.tcschussgruppe.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                                                s.tcschussgruppe.SelectedIndex = 1
                                                Ui.Raise(s.tcschussgruppe, "Click")
                                                ' The former third group, now second, is 40 px tall,
                                                ' from 300 to 340, which is 20,0 mm.
                                                Assert.Equal(Mytexte.hoehe_gruppe & "=20,0 mm", Values(s)(1))
                                                ' Removing the group's hits removes the group.
                                                s.tsreset.PerformClick()
                                                ' After the reset no row of the values grid names a
                                                ' group width.
                                                Assert.Empty(s.dgvWerte.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("dgvWerte_key").Value) = Mytexte.breite_gruppe))

                                                Ui.OnDialog(Of FSCHUSS2)(Sub(o)
                                                                             o.clabelsausblenden.Checked = True
                                                                             o.bschliessen.PerformClick()
                                                                         End Sub)
                                                ' The options dialog writes the hide-labels choice
                                                ' straight into Mykonfiguration, which other tests
                                                ' share, so the test sets it back before cancelling.
                                                s.tsOptionen.PerformClick()
                                                Assert.True(Mykonfiguration.schussbild.labelsAusblenden)
                                                Mykonfiguration.schussbild.labelsAusblenden = False
                                                s.bcancel.PerformClick()
                                            End Sub)
                   f.tsStreukreis.PerformClick()
               End Sub)
    End Sub
End Class
