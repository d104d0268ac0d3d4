''' <summary>
''' Checks that each print command of the main form draws exactly one page in the print preview. The
''' pages helper first selects a main tab, because tab 0 or 1 decides what the same toolbar print
''' command prints. It then counts the pages Ui.PreviewPages gets from pddrucken. A target picture
''' is added to the load first, so the printouts that carry pictures have one to draw.
''' </summary>
Public Class PrintTests
    <Fact>
    Public Sub EachPrintKindDrawsItsPageInThePreview()
        Dim picture = ShotGroupTests.TargetPicture()
        Ui.Run(Sub()
                   Dim f = TrajectoryTests.WithBulletAndLoad()
                   Ui.OnFileDialog(picture)
                   f.bbildladungAdd.PerformClick()
                   Dim pages = Function(tab As Integer, print As Action)
                                   f.tabmain.SelectedIndex = tab
                                   Return Ui.PreviewPages(f.pddrucken, print)
                               End Function
                   ' data with pictures, data with chart, data, target, blank target, all loads
                   Assert.Equal({1, 1, 1, 1, 1, 1}, {pages(0, Sub() f.tsdrucken.PerformClick()),
                                                     pages(1, Sub() f.tsdrucken.PerformClick()),
                                                     pages(1, Sub() f.mendrucken.PerformClick()),
                                                     pages(0, Sub() f.bladungEinschussscheibeDrucken.PerformClick()),
                                                     pages(0, Sub() f.mendruckenanschussscheibeleer.PerformClick()),
                                                     pages(0, Sub() f.bladungendrucken.PerformClick())})
               End Sub)
    End Sub
End Class
