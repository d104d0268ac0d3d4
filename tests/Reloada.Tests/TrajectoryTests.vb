Imports System.Drawing.Imaging
Imports System.IO

Public Class TrajectoryTests
    ''' <summary>A new file with a .308 bullet of 150 gn, BC 0,4, one load at 850 m/s, sight 5 cm above the bore.</summary>
    Friend Shared Function WithBulletAndLoad() As FCALC1
        Dim f = Ui.Main()
        f.tabmain.SelectedIndex = 0
        ' Starting a new file clears whatever earlier tests left on the shared main window.
        f.tsneu.PerformClick()
        f.cgeschossdiameter.SelectedValue = 0.308
        f.txtgeschossgewicht_gn.Text = "150"
        f.txtGeschossBC.Text = "0,4"
        f.bladungadd.PerformClick()
        f.txtLadungV0ms.Text = "850"
        f.txtvisierlinie.Text = "5"
        Return f
    End Function

    <Fact>
    Public Sub ChartFollowsTheComputedPathForDropEnergyAndVelocity()
        Ui.Run(Sub()
                   Dim f = WithBulletAndLoad()
                   f.tabmain.SelectedIndex = 1
                   ' Computes the path directly with cBal from the same inputs: 850 m/s, BC 0,4,
                   ' sight 5 cm, zero 200 m and range 300 m, with the bullet weight in grams. The
                   ' chart must match it point by point.
                   Dim path = New cBal().erm_flugbahn(850, 0.4, 5, 200, 300, f.txtgeschossgewicht_g.Text)
                   Dim points = f.chtFlugbahn.Series(0).Points
                   ' 301 points, one for each path index from 0 to 300, so points(i) compares with
                   ' path(i).
                   Assert.Equal(301, points.Count)
                   Assert.Equal(1.0, points(0).XValue)
                   Assert.Equal(path(150).pfad, points(150).YValues(0), 6)
                   ' At the 200 m zero the drop is 0 to six decimals.
                   Assert.Equal(0.0, points(200).YValues(0), 6)
                   ' 0, 25 … 300 m and the GEE row
                   Assert.Equal(14, f.dgvFlugbahn.Rows.Count)
                   ' Row 4 is 100 m, because rows 0 to 3 hold 0, 25, 50 and 75 m.
                   Assert.Equal("100 m", f.dgvFlugbahn.Rows(4).Cells(0).Value)
                   Assert.Equal(Format(path(100).pfad, "N1") & " cm", f.dgvFlugbahn.Rows(4).Cells(1).Value)

                   ' The radio buttons switch both the chart series and the grid's value column
                   ' between drop, energy and velocity.
                   f.rbchartenergy.PerformClick()
                   Assert.Equal(path(150).energie, f.chtFlugbahn.Series(0).Points(150).YValues(0), 6)
                   f.rbchartvelocity.PerformClick()
                   Assert.Equal(path(300).geschwindigkeit, f.chtFlugbahn.Series(0).Points(300).YValues(0), 6)
                   ' Row 12 is 300 m, the last step before the GEE row.
                   Assert.Equal(Format(path(300).geschwindigkeit, "N0") & " m/s", f.dgvFlugbahn.Rows(12).Cells(1).Value)
                   ' Returns to drop so later tests on the shared form see the default chart.
                   f.rbchartdrop.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ChartContextMenuSavesAPng()
        ' A fresh name under the temp folder, so no file from an earlier run can satisfy the
        ' checks.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Ui.Run(Sub()
                   Dim f = WithBulletAndLoad()
                   f.tabmain.SelectedIndex = 1
                   ' Registered before the menu click, because the save dialog blocks until it is
                   ' answered.
                   Ui.OnFileDialog(file)
                   f.cmsflugbahnBildSpeichern.PerformClick()
               End Sub)
        ' This runs after Run has returned, so the UI thread has finished writing the file. The
        ' format GUID shows the content really is PNG, not just a file named .png.
        Using img = Image.FromFile(file)
            Assert.Equal(ImageFormat.Png.Guid, img.RawFormat.Guid)
            Assert.True(img.Width > 100)
        End Using
    End Sub
    <Fact>
    Public Sub SecondLoadIsComparedAndAngleShotIsMarked()
        Ui.Run(Sub()
                   Dim f = WithBulletAndLoad()
                   f.txtLadungPulver.Text = "N140"
                   Ui.Raise(f.txtLadungV0ms, "LostFocus")
                   f.bladungadd.PerformClick()
                   f.txtLadungPulver.Text = "N150"
                   f.txtLadungV0ms.Text = "900"
                   Ui.Raise(f.txtLadungV0ms, "LostFocus")
                   f.tabmain.SelectedIndex = 1
                   f.cvergleich.Checked = True
                   f.cbovergleich.DroppedDown = False
                   ' With comparison on but no load picked yet, only the current load's series is
                   ' drawn.
                   Assert.Equal(1, f.chtFlugbahn.Series.Count)
                   f.cbovergleich.SelectedIndex = 1
                   ' The second load (N150, 900 m/s) is current and comes first. The first load,
                   ' picked at index 1, is added as series 2.
                   Assert.Equal({"1: N150", "2: N140"}, f.chtFlugbahn.Series.Select(Function(x) x.Name).ToArray())
                   Dim path = New cBal().erm_flugbahn(850, 0.4, 5, 200, 300, f.txtgeschossgewicht_g.Text)
                   ' The compared series follows the first load's 850 m/s path.
                   Assert.Equal(path(250).pfad, f.chtFlugbahn.Series(1).Points(250).YValues(0), 6)
                   Assert.True(f.dgvFlugbahn.Columns(2).Visible)
                   f.cvergleich.Checked = False
                   Assert.Equal(1, f.chtFlugbahn.Series.Count)

                   ' 277 m measured at 35° is a horizontal 227 m.
                   f.cwinkel.Checked = True
                   ' The horizontal distance is 277 × cos 35° ≈ 277 × 0,819 ≈ 227.
                   Assert.Equal("227", f.txtWinkelSchuss.Text)
                   f.tabmain.SelectedIndex = 2
                   Ui.Raise(f.tabmain, "Click")
                   ' The marked table row names the angle and its horizontal distance.
                   Assert.Contains(f.dgvFlugbahnTabelle.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("tab_entfernung").Value) = "35° " & Mytexte.winkel & "  227 m")
                   f.cwinkel.Checked = False
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadOfAnotherFileIsCompared()
        Ui.Run(Sub()
                   Dim f = WithBulletAndLoad()
                   f.txtGeschossHersteller.Text = "Other"
                   Ui.Raise(f.txtLadungV0ms, "LostFocus")
                   ' FileTests.SaveAsNewDataFile writes the first bullet ("Other", 150 gn, 850
                   ' m/s) to its own file, which the comparison is later given.
                   Dim file = FileTests.SaveAsNewDataFile(f)
                   f.tsneu.PerformClick()
                   f.cgeschossdiameter.SelectedValue = 0.308
                   f.txtgeschossgewicht_gn.Text = "180"
                   f.txtGeschossBC.Text = "0,5"
                   f.bladungadd.PerformClick()
                   f.txtLadungV0ms.Text = "800"
                   f.tabmain.SelectedIndex = 1
                   f.cvergleich.Checked = True
                   f.cbovergleich.DroppedDown = False
                   Ui.OnFileDialog(file)
                   ' Picking this entry opens a file dialog, which the OnFileDialog handler above
                   ' answers with the saved file.
                   f.cbovergleich.SelectedIndex = f.cbovergleich.FindStringExact(Mytexte.anderes_geschoss_vergleichen)
                   f.cbovergleich.DroppedDown = False
                   f.cbovergleich.SelectedIndex = 1
                   Assert.Equal(2, f.chtFlugbahn.Series.Count)
                   ' 9,72 g is the saved bullet's 150 gn, so series 1 must follow that bullet's
                   ' 850 m/s path, not the current 180 gn one.
                   Dim path = New cBal().erm_flugbahn(850, 0.4, 5, 200, 300, 9.72)
                   Assert.Equal(path(250).pfad, f.chtFlugbahn.Series(1).Points(250).YValues(0), 6)
                   Assert.StartsWith("2: Other ", f.chtFlugbahn.Series(1).Name)
                   ' Back to the loads of the current bullet.
                   f.cbovergleich.SelectedIndex = f.cbovergleich.FindStringExact(Mytexte.aktuelles_geschoss_wieder_vergleichen)
                   f.cbovergleich.DroppedDown = False
                   ' After switching back, the "current bullet" entry is no longer in the list.
                   Assert.Equal(-1, f.cbovergleich.FindStringExact(Mytexte.aktuelles_geschoss_wieder_vergleichen))
                   f.cvergleich.Checked = False
               End Sub)
    End Sub
End Class
