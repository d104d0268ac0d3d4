''' <summary>
''' Drives the ballistic coefficient dialog FBC1: each test first hands Ui.OnDialog a handler that
''' receives the dialog, then clicks the control that opens it, so the handler's asserts and clicks
''' act on the open dialog. The first test opens FBC1 from the main menu, checks V0, G1 and G7 and
''' the refusal of a bad distance; the second opens it from the button beside the bullet's BC field
''' and checks that OK writes the result back while Cancel leaves the field as it was.
''' </summary>
Public Class BallisticCoefficientTests
    <Fact>
    Public Sub ToolComputesG1AndG7FromTwoVelocities()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FBC1)(Sub(b)
                                            ' The free version has no atmosphere input.
                                            Assert.False(b.gbatmobc.Visible)
                                            b.txtv5.Text = "900"
                                            b.txtvx.Text = "800"
                                            Assert.Equal("905", b.txtv0.Text)
                                            ' The expected figures carry a decimal comma, as the
                                            ' dialog formats them.
                                            Assert.Equal(Mytexte.ballistischer_koeffizient & " G1: 0,3", b.lbc.Text)
                                            Assert.Equal(Mytexte.ballistischer_koeffizient & " G7: 0,154", b.lbcg7.Text)
                                            ' Measured at 5 and 10 m, V0 is extrapolated back.
                                            b.cv10_vorhanden.Checked = True
                                            b.txtv10.Text = "895"
                                            ' 900 m/s at 5 m and 895 m/s at 10 m is a loss of 5
                                            ' m/s per 5 m, so one more step back to the muzzle
                                            ' gives 905.
                                            Assert.Equal("905", b.txtv0.Text)
                                            ' A distance outside 80 to 600 m is refused.
                                            b.txtdist.Text = "50"
                                            ' The refusal takes the place of the G1 result and
                                            ' hides the G7 label, so no earlier figure stays on
                                            ' show.
                                            Assert.Equal(Mytexte.entfernung & " " & Mytexte.nicht_korrekt, b.lbc.Text)
                                            Assert.False(b.lbcg7.Visible)
                                            ' A V0 being typed is left as it is, whatever V10 still holds.
                                            b.cv10_vorhanden.Checked = False
                                            b.cv0_vorhanden.Checked = True
                                            b.txtv0.Text = ""
                                            Assert.Equal("", b.txtv0.Text)
                                            b.bcancel.PerformClick()
                                        End Sub)
                   f.menBC.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub ButtonBesideTheBcFieldTakesTheResultOnOk()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   Ui.OnDialog(Of FBC1)(Sub(b)
                                            ' Started from the load's 850 m/s: V5 845, Vx 700.
                                            Assert.Equal("850", b.txtv0.Text)
                                            Assert.Equal("700", b.txtvx.Text)
                                            Assert.True(b.lenergie_bc_0.Visible)
                                            b.bok.PerformClick()
                                        End Sub)
                   f.bbc.PerformClick()
                   ' OK copies the dialog's result for V0 850 and Vx 700 into the main form's BC
                   ' field as 0,191.
                   Assert.Equal("0,191", f.txtGeschossBC.Text)

                   ' A velocity at distance above V0 gives no BC; Cancel keeps the field.
                   Ui.OnDialog(Of FBC1)(Sub(b)
                                            ' 900 is above the 850 m/s the dialog started from, so
                                            ' the velocity does not drop over the distance and no
                                            ' BC comes of it.
                                            b.txtvx.Text = "900"
                                            Assert.Equal(Mytexte.geschwindigkeit & " " & Mytexte.nicht_korrekt, b.lbc.Text)
                                            b.bcancel.PerformClick()
                                        End Sub)
                   f.bbc.PerformClick()
                   Assert.Equal("0,191", f.txtGeschossBC.Text)
               End Sub)
    End Sub
End Class
