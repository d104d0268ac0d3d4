''' <summary>
''' Checks the main window right after start-up: the beta label, the default zero distance of 200,
''' the pick lists, the four tabs in order and the file association in the registry.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowStartsAsFreeBetaWithFilledLists()
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Assert.Matches("^free version .+ beta$", f.lbeta.Text)
                   Assert.True(f.lbeta.Visible)
                   Assert.Equal("200", f.txtfleckschuss.Text)
                   ' The calibre list only has to be long, while the lists below must have exact
                   ' counts.
                   Assert.True(f.cgeschossdiameter.Items.Count > 10)
                   Assert.Equal(5, f.cgeschossmaterial.Items.Count)
                   Assert.Equal(6, f.cladungbewertung.Items.Count)
                   Assert.Equal(5, f.cladungv0quelle.Items.Count)
                   Assert.Equal(New String() {"Ladung", "Flugbahn", "Tabelle", "Drall"}, f.tabmain.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                   ' Data files open with the program, its path quoted.
                   Assert.Equal("""" & Application.ExecutablePath & """ ""%1"" ", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Reloada\shell\open\command").GetValue(""))
               End Sub)
    End Sub
End Class
