''' <summary>
''' Drives three small dialogs opened from the main window: the label printout, the recoil
''' calculator and the info box. Each test registers its handler with Ui.OnDialog before the click
''' that opens the dialog. ShowDialog blocks the UI thread, so the handler only runs from the
''' polling timer inside that modal loop. The handler ends by closing the dialog, which lets the
''' click return and the test finish.
''' </summary>
Public Class SmallToolTests
    <Fact>
    Public Sub LabelPreviewDrawsALabel()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FETIKETT1)(Sub(e)
                                                 ' PreviewPages counts PrintPage calls while the
                                                 ' preview draws, so 1 means the label sheet is drawn
                                                 ' as exactly one page.
                                                 Assert.Equal(1, Ui.PreviewPages(e.pddrucken, Sub() e.tsdrucken.PerformClick()))
                                                 e.bschliessen.PerformClick()
                                             End Sub)
                   f.menetiketten.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub RecoilFromTheLoadAndTheWeaponWeight()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtLadungPulvermenge_gn.Text = "44,5"
                   Ui.OnDialog(Of FREC1)(Sub(r)
                                             ' The 150 gn bullet reaches the dialog in grams: 150
                                             ' × 0,0648 ≈ 9,72. Likewise the 44,5 gn powder charge
                                             ' gives 2,88 g.
                                             Assert.Equal("9,72", r.txtgeschossgewicht_g.Text)
                                             Assert.Equal("2,88", r.txtpulvermenge_g.Text)
                                             Assert.Equal("850", r.txtv0_ms.Text)
                                             ' The three recoil figures below are asserted only
                                             ' after this weight is typed, so they depend on it.
                                             ' The pound box converts at once: 4 kg × 2,2046 ≈
                                             ' 8,82 lb.
                                             r.txtgewichtwaffe_kg.Text = "4"
                                             Assert.Equal("8,82", r.txtgewichtwaffe_lb.Text)
                                             Assert.Equal("12,37", r.ler_pr_ns.Text)
                                             Assert.Equal("3,09", r.ler_ms.Text)
                                             Assert.Equal("19,11", r.ler_m_j.Text)
                                             r.bschliessen.PerformClick()
                                         End Sub)
                   f.tsrecoil.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsTheCopyright()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FINFO1)(Sub(i)
                                              Assert.StartsWith("Reloada - Version 1.0.0", i.lcopyright.Text)
                                              Assert.Equal("Reloada - Info", i.Text)
                                              i.bschliessen.PerformClick()
                                          End Sub)
                   f.meninfoueber.PerformClick()
               End Sub)
    End Sub
End Class
