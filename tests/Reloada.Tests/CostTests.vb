''' <summary>
''' Drives the cost dialog twice for a bullet whose load has a 40 gr charge. The first visit enters
''' prices and pack sizes, checks the per-round and per-hundred sums and counts the print preview
''' pages. The second visit is opened from the toolbar and checks that the entered prices and case
''' life came back. Ui.OnDialog is set up before each click that opens the dialog, so the checks run
''' inside it.
''' </summary>
Public Class CostTests
    <Fact>
    Public Sub CostsPerRoundFromComponentPricesAreKeptInTheConfiguration()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtLadungPulvermenge_gn.Text = "40"
                   Ui.OnDialog(Of FKOSTEN1)(Sub(k)
                                                Assert.Equal("40", k.txtLadung.Text)
                                                k.txtpulverkosten.Text = "50"
                                                k.txtpulvermenge.Text = "1"
                                                k.txtgeschosskosten.Text = "30"
                                                k.txtgeschossmenge.Text = "100"
                                                k.txtzuenderkosten.Text = "5"
                                                k.txtzuendermenge.Text = "100"
                                                k.txthuelsenkosten.Text = "30"
                                                k.txthuelsenmenge.Text = "100"
                                                ' Before a case life is given, each round bears a
                                                ' whole case: 30 for 100 cases is 0,30.
                                                Assert.Equal("0,30", k.lhuelsenkosten1.Text)
                                                ' A case used five times costs a fifth per round.
                                                k.txthuelselebensdauer.Text = "5"
                                                Assert.Equal("0,06", k.lhuelsenkosten1.Text)
                                                Assert.Equal("0,13", k.lpulverkosten1.Text)
                                                ' The round sum adds bullet 30/100 = 0,30, primer
                                                ' 5/100 = 0,05, case 0,06 and powder 0,1296, which
                                                ' is 40 gr (2,592 g) at 50 per 1000 g; 0,5396 shows
                                                ' as 0,54 and as 53,96 per hundred.
                                                Assert.Equal("0,54", k.lsumme1.Text)
                                                Assert.Equal("53,96", k.lsumme100.Text)
                                                ' The cost sheet prints on a single preview page.
                                                Assert.Equal(1, Ui.PreviewPages(k.pddrucken, Sub() k.tsdrucken.PerformClick()))
                                                k.bschliessen.PerformClick()
                                            End Sub)
                   f.tscalc.PerformClick()
                   Ui.OnDialog(Of FKOSTEN1)(Sub(k)
                                                ' On the second visit the fields show the values
                                                ' typed on the first, not empty defaults.
                                                Assert.Equal("50", k.txtpulverkosten.Text)
                                                Assert.Equal("5", k.txthuelselebensdauer.Text)
                                                Assert.Equal("53,96", k.lsumme100.Text)
                                                k.bschliessen.PerformClick()
                                            End Sub)
                   f.menCalc.PerformClick()
               End Sub)
    End Sub
End Class
