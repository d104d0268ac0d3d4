Imports System.IO

Public Class ChronoTests
    <Fact>
    Public Sub CsvWithTwoSeriesGivesTwoChartSeriesAndTheirFigures()
        ' A new GUID as the name keeps this file apart from any other run's.
        Dim csv = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        ' Two series of three shots, each block opened by its own header line and closed by a
        ' dashed line; 905.5 is written with a decimal point.
        File.WriteAllLines(csv, {"Series,Shot,Speed,Unit", "1,1,850,m/s", "1,2,862,m/s", "1,3,856,m/s", "----,----,----,----",
                                 "Series,Shot,Speed,Unit", "2,1,900,m/s", "2,2,910,m/s", "2,3,905.5,m/s", "----,----,----,----"})
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FCHRONO1)(Sub(c)
                                                Ui.OnFileDialog(csv)
                                                c.bcsv.PerformClick()
                                                Assert.Equal(2, c.chartSeries.Series.Count)
                                                Assert.Equal(3, c.chartSeries.Series(0).Points.Count)
                                                ' Points keep the file's order, so the second shot
                                                ' of series 1 is 862.
                                                Assert.Equal(862.0, c.chartSeries.Series(0).Points(1).YValues(0))
                                                Dim grid = c.dgvSeries.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "=" & r.Cells(1).Value).ToList()
                                                Assert.Contains("Min=850 m/s", grid)
                                                Assert.Contains("Max=862 m/s", grid)
                                                ' Series 1: (850 + 862 + 856) / 3 = 856 and 862 −
                                                ' 850 = 12; the deviations −6, 6 and 0 square to 72,
                                                ' and √(72 / 2) = 6, so SD divides by the shot count
                                                ' less one.
                                                Assert.Contains("Avg=856 m/s", grid)
                                                Assert.Contains("ES=12 m/s", grid)
                                                Assert.Contains("SD=6 m/s", grid)
                                                ' Series 2 spreads from 900 to 910, an ES of 10.
                                                Assert.Contains("ES=10 m/s", grid)
                                                ' Only a change of a check shows or hides a series.
                                                c.clbSeries.SelectedIndex = 0
                                                Ui.Raise(c.clbSeries, "Click")
                                                Assert.Equal(2, c.chartSeries.Series.Count)
                                                c.clbSeries.SetItemChecked(0, False)
                                                ' Unchecking the first entry takes series 1 off the
                                                ' chart and leaves only the one named Serie 2.
                                                Assert.Equal("Serie 2", Assert.Single(c.chartSeries.Series).Name)
                                                c.Close()
                                            End Sub)
                   f.tschrono.PerformClick()
               End Sub)
    End Sub
End Class
