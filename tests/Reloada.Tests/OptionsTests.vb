Imports System.IO
Imports System.Xml.Serialization

Public Class OptionsTests
    <Fact>
    Public Sub LanguageCurrencyTargetAndDataPathAreKeptInConfigXml()
        ' A new empty folder under the temp path serves as the data path to choose.
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        ' The saved configuration is read straight from its XML file in the user's application
        ' data, after the program has exited.
        Dim config = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Reloada", "config.xml")
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Ui.OnDialog(Of FOPT1)(Sub(o)
                                             o.ospracheus.PerformClick()
                                             Assert.Equal("Settings", o.Text)
                                             o.owaehrungUSD.PerformClick()
                                             o.rbAnschussScheibe10.Checked = True
                                             Ui.OnFolderDialog(folder)
                                             o.bdatenpfad.PerformClick()
                                             ' The chosen folder is shown with a trailing
                                             ' backslash and is stored in that same form.
                                             Assert.Equal(folder & "\", o.txtdatenpfad.Text)
                                             o.bok.PerformClick()
                                         End Sub)
                   f.menopt.PerformClick()
                   ' English texts reach the main form as soon as the options dialog closes with
                   ' OK.
                   Assert.Equal("New", f.menneu.Text)
                   Assert.Equal("Overview", f.tssuche.ToolTipText)
                   Ui.OnDialog(Of FKOSTEN1)(Sub(k)
                                                ' The chosen currency shows as the unit of the
                                                ' powder price in the cost dialog.
                                                Assert.Equal("USD", k.lpulverkosteneh.Text)
                                                k.bschliessen.PerformClick()
                                            End Sub)
                   f.tscalc.PerformClick()
                   f.tsneu.PerformClick()
                   ' The config file is read only after this exit through the menu and after
                   ' Ui.Run has returned.
                   f.menexit.PerformClick()
               End Sub)
        Dim stored As List(Of cDaten.tKonfiguration)
        Using stream = File.OpenRead(config)
            ' The list is deserialized as the same type it is stored as, and entry 0 holds the
            ' settings checked below.
            stored = New XmlSerializer(GetType(List(Of cDaten.tKonfiguration))).Deserialize(stream)
        End Using
        ' The next start is German again.
        File.Delete(config)
        Assert.Equal(cDaten.sprachen.englisch, stored(0).sprache)
        Assert.Equal(cDaten.waehrungen.USD, stored(0).waehrung)
        Assert.Equal(10, stored(0).anschussscheibe)
        Assert.Equal(folder & "\", stored(0).datenpfad)
    End Sub
End Class
