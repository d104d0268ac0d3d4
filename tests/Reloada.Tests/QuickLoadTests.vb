Imports System.IO

Public Class QuickLoadTests
    Private Shared Function DatFile(bultyp As String, pulver As String, powwht As String) As String
        ' Writes a temporary INI-style file with [startup], [metrics] and [ChargeData] sections;
        ' only the bullet name, powder and charge weight vary, and the other metrics are fixed in
        ' inches, grains and fps.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".dat")
        IO.File.WriteAllText(file, String.Join(vbCrLf, {"[startup]", "commen=Testladung", "[metrics]", "bultyp=" & bultyp,
            "pattyp=.308 Win.", "buldia=0.308", "mulbc1=0.338", "bulgew=150", "bullen=1.055", "patlan=2.800", "hullen=2.015",
            "sdepth=0.270", "[ChargeData]", "pulver=" & pulver, "powwht=" & powwht, "primer=CCI 200", "CaseMfg=Lapua",
            "muzzlevel_meas=2750", "MVel_meas_unit=fps"}))
        Return file
    End Function

    <Fact>
    Public Sub DatFileImportsAsBulletWithLoadThenAsLoadOfTheCurrentBullet()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   ' From the bullet name's third comma-separated part, the first word becomes the
                   ' maker and the rest the type; the comment line becomes the bullet note's tag.
                   Ui.OnFileDialog(DatFile(".308, 150, Sierra SPT Pro Hunter", "Vihtavuori N140", "44.5"))
                   f.menQLgeschoss.PerformClick()
                   Assert.Equal("Sierra", f.txtGeschossHersteller.Text)
                   Assert.Equal("SPT Pro Hunter", f.txtGeschossTyp.Text)
                   Assert.Equal(0.308, f.cgeschossdiameter.SelectedValue)
                   Assert.Equal("0,338", f.txtGeschossBC.Text)
                   Assert.Equal("150", f.txtgeschossgewicht_gn.Text)
                   ' Weights and lengths turn metric: 150 gr × 0,0648 = 9,72 g, and 1.055 in ×
                   ' 25,4 = 26,797 mm, shown as 26,8.
                   Assert.Equal("9,72", f.txtgeschossgewicht_g.Text)
                   Assert.Equal("26,8", f.txtGeschossLaenge_mm.Text)
                   Assert.Equal("Testladung", f.bgeschossnotiz.Tag)
                   Assert.Equal(1, f.dgvLadungen.Rows.Count)
                   Assert.Equal("Vihtavuori N140", f.txtLadungPulver.Text)
                   Assert.Equal("44,50", f.txtLadungPulvermenge_gn.Text)
                   ' 2.800 in × 25,4 = 71,12 mm for the cartridge and 2.015 in × 25,4 = 51,181 mm
                   ' for the case, shown as 51,18; the file's dot decimals are read even though
                   ' the form shows commas.
                   Assert.Equal("71,12", f.txtLadungPatronenlaenge_mm.Text)
                   Assert.Equal("51,18", f.txtLadungHuelsenlaenge.Text)
                   Assert.Equal("Lapua", f.txtLadungHuelse.Text)
                   Assert.Equal("CCI 200", f.txtLadungZuender.Text)
                   ' The measured velocity is in fps: 2750 × 0,3048 = 838,2 m/s, shown as 838.
                   Assert.Equal("838", f.txtLadungV0ms.Text)
                   Assert.Equal(".308 Win.", f.txtkaliber.Text)

                   ' An empty bullet name is enough here, because the load import keeps the
                   ' current bullet and appends the file's charge as a second load.
                   Ui.OnFileDialog(DatFile("", "Norma 203B", "42"))
                   f.menQLladung.PerformClick()
                   Assert.Equal("Sierra", f.txtGeschossHersteller.Text)
                   Assert.Equal(2, f.dgvLadungen.Rows.Count)
                   Assert.Equal("Norma 203B", f.txtLadungPulver.Text)
                   ' The appended load becomes the shown one, its charge of 42 written with two
                   ' decimals.
                   Assert.Equal("42,00", f.txtLadungPulvermenge_gn.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BulFileOffersItsBulletsThroughFQL1()
        Dim bul = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".bul")
        ' The bullet list has a comment line, a quoted section header and one quoted
        ' comma-separated row whose fields are name, weight, length, five more fields, diameter
        ' and BC.
        File.WriteAllLines(bul, {"; test", """Bullets [bullet]""", """.308, 150, Sierra SPT Pro Hunter"",""150"",""1.055"",""a"",""b"",""c"",""d"",""e"",""0.308"",""0.338"""})
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnFileDialog(bul)
                   Ui.OnDialog(Of FQL1)(Sub(q)
                                            ' The dialog lists the file's one bullet row;
                                            ' selecting it and pressing OK imports that bullet.
                                            Assert.Equal(1, q.dgvBul.Rows.Count)
                                            q.dgvBul.Rows(0).Selected = True
                                            q.bok.PerformClick()
                                        End Sub)
                   f.menQLgeschoss.PerformClick()
                   Assert.Equal("Sierra", f.txtGeschossHersteller.Text)
                   Assert.Equal("SPT Pro Hunter", f.txtGeschossTyp.Text)
                   Assert.Equal(0.308, f.cgeschossdiameter.SelectedValue)
                   Assert.Equal("0,338", f.txtGeschossBC.Text)
                   Assert.Equal("26,8", f.txtGeschossLaenge_mm.Text)
                   ' Importing from a bullet list creates no load.
                   Assert.Equal(0, f.dgvLadungen.Rows.Count)
               End Sub)
    End Sub
End Class
