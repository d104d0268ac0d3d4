''' <summary>
''' Checks the Drall tab for the WithBulletAndLoad bullet, given a length of 1,2 in and the material
''' whose value is 8.9. It covers twist unit conversion, the stability value, the suggested twists
''' after Miller and Greenhill, and the maximum bullet length. It also checks what changes at a
''' stricter stability level or with no twist.
''' </summary>
Public Class TwistTests
    <Fact>
    Public Sub TwistTabGivesStabilityOptimalTwistAndMaximumLength()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtGeschossLaenge_in.Text = "1,2"
                   f.cgeschossmaterial.SelectedValue = 8.9
                   f.tabmain.SelectedIndex = 3
                   Ui.Raise(f.tabmain, "Click")
                   f.txtDrallLaengezoll.Text = "12"
                   ' 12 in × 25,4 = 304,8, shown as 305 mm, and 850 m/s × 3,2808 ≈ 2789 ft/s.
                   Assert.Equal("305", f.txtDrallLaengemm.Text)
                   Assert.Equal("2789", f.txtDrallV0fps.Text)
                   Assert.True(f.pnlDrallStabilitaet.Visible)
                   ' The stability value is kept unrounded in the picture box's Tag.
                   Assert.Equal(1.607, Math.Round(CDbl(f.pbDrallStabilitaet.Tag), 3))
                   Assert.Equal("15"" (" & Mytexte.nach_miller & ")" & vbNewLine & "13"" (" & Mytexte.nach_greenhill & ")" & vbNewLine, f.pbDrallLaenge.Tag)
                   Assert.StartsWith(Mytexte.max_geschosslaenge & ": 1,32"" / 33,54 " & Mytexte.mm, f.ldrallgeschosslaenge.Text)

                   ' A stricter stability level asks for a faster twist.
                   f.csgdrall.SelectedValue = 2.0
                   Assert.StartsWith("11"" (" & Mytexte.nach_miller, CStr(f.pbDrallLaenge.Tag))

                   ' Without a twist there is neither stability nor a maximum length.
                   f.txtDrallLaengezoll.Text = "0"
                   Assert.False(f.pnlDrallStabilitaet.Visible)
                   Assert.False(f.pnldrallgeschosslaenge.Visible)
                   Assert.True(f.pnlDrallLaenge.Visible)
                   ' Restores the stability level for later tests on the shared form.
                   f.csgdrall.SelectedValue = 1.0
               End Sub)
    End Sub
End Class
