''' <summary>
''' Checks the Tabelle tab's grid of distances with wind drift, and how an out-of-range zero or
''' maximum distance empties the table and hides the chart. Both tests start from
''' TrajectoryTests.WithBulletAndLoad, so the expected texts follow from that 150 gn, BC 0,4, 850
''' m/s load at the default zero of 200 m.
''' </summary>
Public Class TableTests
    Private Shared Function Row(f As FCALC1, distance As String) As String()
        ' Takes the one row whose distance cell has exactly this text and returns all its cells as
        ' strings. Single fails the test if none or several rows match.
        Return f.dgvFlugbahnTabelle.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("tab_entfernung").Value) = distance).
            Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    <Fact>
    Public Sub TableListsEvery25MetresWithGeeWindDriftAndPowerFactor()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.tabmain.SelectedIndex = 2
                   ' The tab's Click event is raised as a user's click on the tab would raise it.
                   Ui.Raise(f.tabmain, "Click")
                   ' 14 rows: 0 to 300 m in steps of 25 gives 13 rows, plus the GEE row.
                   Assert.Equal(14, f.dgvFlugbahnTabelle.Rows.Count)
                   Assert.Equal({"100 m", "5,7 cm", "776 m/s", "2.925 Joule", "0,123 s", "0,0 cm"}, Row(f, "100 m"))
                   Assert.Equal({"GEE  176 m", "3,0 cm", "722 m/s", "2.531 Joule", "0,225 s", "0,0 cm"}, Row(f, "GEE  176 m"))
                   Assert.Equal("Power Faktor: 418,4", f.lipscpowerfaktor.Text)

                   ' A fresh breeze of 9,35 m/s, then a free wind speed of 10 m/s.
                   f.cwind.SelectedIndex = 4
                   f.cwind.SetItemChecked(4, True)
                   ' Cell 5 is the wind drift column, which reads 0,0 cm in the rows above while
                   ' no wind is chosen.
                   Assert.Equal("5,1 cm", Row(f, "100 m")(5))
                   f.cwind.SelectedIndex = 9
                   f.cwind.SetItemChecked(9, True)
                   Assert.True(f.txtWindgeschwindigkeit.Enabled)
                   Assert.Equal("5,5 cm", Row(f, "100 m")(5))
                   ' Back to no wind, since the main form is shared with the tests that follow.
                   f.cwind.SelectedIndex = 0
                   f.cwind.SetItemChecked(0, True)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZeroDistanceOutside25To2000MetresLeavesTableAndChartEmpty()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.tabmain.SelectedIndex = 1
                   ' 20 m is below the 25 m lower bound, so the table is emptied and the chart is
                   ' hidden.
                   f.txtfleckschuss.Text = "20"
                   Assert.Equal(0, f.dgvFlugbahnTabelle.Rows.Count)
                   Assert.False(f.chtFlugbahn.Visible)
                   f.txtfleckschuss.Text = "200"
                   Assert.True(f.chtFlugbahn.Visible)
                   ' A maximum distance shorter than the zero distance is refused too.
                   f.txtmaxentfernung.Text = "150"
                   Assert.Equal(0, f.dgvFlugbahnTabelle.Rows.Count)
                   ' 300 m is again at least the zero distance, so all 14 rows return.
                   f.txtmaxentfernung.Text = "300"
                   Assert.Equal(14, f.dgvFlugbahnTabelle.Rows.Count)
               End Sub)
    End Sub
End Class
