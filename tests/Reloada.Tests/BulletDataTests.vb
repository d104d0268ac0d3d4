''' <summary>
''' Checks the bullet fields of a new entry: grain and gram weights, inch and millimetre lengths
''' each follow the other when one is typed, the sectional density follows weight and diameter, and
''' the note dialog FNOTIZ1 stores its text in the note button's Tag only on OK.
''' </summary>
Public Class BulletDataTests
    <Fact>
    Public Sub WeightAndLengthStayInStepAndGiveTheSectionalDensity()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   f.tsneu.PerformClick()
                   f.cgeschossdiameter.SelectedValue = 0.308
                   f.txtgeschossgewicht_gn.Text = "150"
                   ' With 0,0648 g to the grain, 150 gr is 9,72 g; 10 g back is 154,3 gr.
                   Assert.Equal("9,72", f.txtgeschossgewicht_g.Text)
                   f.txtgeschossgewicht_g.Text = "10"
                   Assert.Equal("154,3", f.txtgeschossgewicht_gn.Text)
                   ' Pounds over diameter squared in inches: 154,3 gr / 7000 = 0,02204 lb, over
                   ' 0,308² = 0,09486, gives 0,232.
                   Assert.Equal(Mytexte.s_d & " 0,232", f.lgeschossSD.Text)
                   f.txtGeschossLaenge_in.Text = "1,2"
                   ' 1,2 in × 25,4 = 30,48 mm, shown as 30,5; 30 mm / 25,4 = 1,181 in.
                   Assert.Equal("30,5", f.txtGeschossLaenge_mm.Text)
                   f.txtGeschossLaenge_mm.Text = "30"
                   Assert.Equal("1,181", f.txtGeschossLaenge_in.Text)

                   ' Without a diameter there is no sectional density.
                   f.cgeschossdiameter.SelectedValue = 0.0
                   f.txtgeschossgewicht_gn.Text = "150"
                   Assert.Equal("", f.lgeschossSD.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BulletNoteIsKeptOnOkOnly()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   f.tsneu.PerformClick()
                   Ui.OnDialog(Of FNOTIZ1)(Sub(n)
                                               n.txtnotiz.Text = "nur Jagd"
                                               n.bok.PerformClick()
                                           End Sub)
                   f.bgeschossnotiz.PerformClick()
                   Assert.Equal("nur Jagd", f.bgeschossnotiz.Tag)
                   Ui.OnDialog(Of FNOTIZ1)(Sub(n)
                                               Assert.Equal("nur Jagd", n.txtnotiz.Text)
                                               n.txtnotiz.Text = "verworfen"
                                               n.bcancel.PerformClick()
                                           End Sub)
                   f.bgeschossnotiz.PerformClick()
                   Assert.Equal("nur Jagd", f.bgeschossnotiz.Tag)
               End Sub)
    End Sub
End Class
