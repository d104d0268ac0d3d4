Imports System.IO

Public Class FileTests
    ''' <summary>Saves the shown bullet through Save As as a new .tlm file in the data path, and returns its path.</summary>
    Friend Shared Function SaveAsNewDataFile(f As FCALC1) As String
        ' The configured data path ends in a backslash, which is turned into a slash so the
        ' combined path also resolves where only '/' separates folders; the Guid in "N" form keeps
        ' each test's file apart from files already in the data path.
        Dim file = Path.Combine(Mykonfiguration.datenpfad.Replace("\", "/"), Guid.NewGuid().ToString("N") & ".tlm")
        ' The path is handed to Ui.OnFileDialog before the click, because Save As asks for the
        ' name through a file dialog.
        Ui.OnFileDialog(file)
        f.tsSpeichernUnter.PerformClick()
        Return file
    End Function

    <Fact>
    Public Sub NewSaveAsAndOpenBringTheSameBulletAndLoadsBack()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtGeschossHersteller.Text = "Sierra"
                   f.txtGeschossTyp.Text = "GameKing"
                   f.txtLadungPulver.Text = "N140"
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   f.bladungadd.PerformClick()
                   f.txtLadungPulver.Text = "N150"
                   f.txtLadungV0ms.Text = "870"
                   Ui.Raise(f.txtLadungPulver, "LostFocus")
                   ' The second load's powder and velocity are committed by the LostFocus raised
                   ' after both fields are set, so both loads are in the bullet when it is saved.
                   Dim file = SaveAsNewDataFile(f)
                   Assert.Equal(Path.GetFileName(file), f.tsDateiname.Text)

                   ' New empties the bullet, its load grid and the shown file name, so the checks
                   ' after opening can only pass if the file held the data.
                   f.tsneu.PerformClick()
                   Assert.Equal("", f.txtGeschossHersteller.Text)
                   Assert.Equal(0, f.dgvLadungen.Rows.Count)
                   Assert.Equal("", f.tsDateiname.Text)

                   Ui.OnFileDialog(file)
                   f.tsoeffnen.PerformClick()
                   Assert.Equal("Sierra", f.txtGeschossHersteller.Text)
                   Assert.Equal("GameKing", f.txtGeschossTyp.Text)
                   ' Diameter, BC and weight are not set in this test; they are the values
                   ' TrajectoryTests.WithBulletAndLoad entered, and they must come back from the
                   ' file too.
                   Assert.Equal(0.308, f.cgeschossdiameter.SelectedValue)
                   Assert.Equal("0,4", f.txtGeschossBC.Text)
                   Assert.Equal("150", f.txtgeschossgewicht_gn.Text)
                   Assert.Equal({"N140", "N150"}, LoadTests.GridTexts(f))
                   ' Row 1 is the N150 load, and choosing it shows its own muzzle velocity.
                   LoadTests.Choose(f, 1)
                   Assert.Equal("870", f.txtLadungV0ms.Text)

                   ' Save writes to the opened file again.
                   f.txtGeschossZusatz.Text = "HP"
                   f.tsSpeichern.PerformClick()
                   f.tsneu.PerformClick()
                   Ui.OnFileDialog(file)
                   ' The toolbar Save ran with no file dialog prepared, and opening the same file
                   ' through the menu shows the added text, so Save wrote to the file already
                   ' open.
                   f.menoeffnen.PerformClick()
                   Assert.Equal("HP", f.txtGeschossZusatz.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OtherFilesOfTheDataPathAreListedAndOpen()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtGeschossHersteller.Text = "Lapua"
                   Dim file = SaveAsNewDataFile(f)
                   ' A function rather than a list, so the menu's items are read afresh at each
                   ' call; item texts get the same backslash-to-slash change as the saved path
                   ' before their file names are compared.
                   Dim listed = Function() f.menoeffnenzuletzt.DropDownItems.Cast(Of ToolStripItem).Where(Function(i) i.Text.Replace("\", "/").EndsWith(Path.GetFileName(file))).ToList()
                   ' While the saved file is the one open, no entry for it is listed.
                   Assert.Empty(listed())

                   ' After New no file is open, and exactly one entry for the saved file appears.
                   f.tsneu.PerformClick()
                   Assert.True(f.menoeffnenzuletzt.Available)
                   Dim item = Assert.Single(listed())
                   item.PerformClick()
                   Assert.Equal("Lapua", f.txtGeschossHersteller.Text)
                   Assert.Equal(Path.GetFileName(file), f.tsDateiname.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileNamedOnTheCommandLineOpensAtStart()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   f.txtGeschossHersteller.Text = "Norma"
                   Dim file = SaveAsNewDataFile(f)
                   ' The file is passed as the command line that a form created afterwards sees;
                   ' the Finally clears it so later tests start with no file named.
                   Ui.CommandLine(file)
                   Try
                       ' A second main form is created and shown so its start-up reads the command
                       ' line; Using disposes it at the end.
                       Using second As New FCALC1
                           second.Show()
                           Assert.Equal(Path.GetFileName(file), second.tsDateiname.Text)
                           Assert.Equal("Norma", second.txtGeschossHersteller.Text)
                           Assert.Equal(1, second.dgvLadungen.Rows.Count)
                           ' Mono raises SelectionChanged while it disposes a grid with rows, which
                           ' the program does not expect; a new file empties the grid first.
                           second.tsneu.PerformClick()
                       End Using
                   Finally
                       Ui.CommandLine()
                   End Try
               End Sub)
    End Sub
End Class
