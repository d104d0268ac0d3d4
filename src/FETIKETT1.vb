''' <summary>
''' Druck einer Etikette
''' </summary>
Public Class FETIKETT1

    Dim _leer As Boolean

    Public WriteOnly Property leer() As Boolean
        Set(value As Boolean)
            _leer = value
        End Set
    End Property

    Private Sub FETIKETT1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are filled in before the form is first shown, so every label reflects the
        ' current text set from mTexte.Mytexte.
        fill_texte()
    End Sub

    Private Sub fill_texte()
        With mTexte.Mytexte
            ' Both unit labels take the mm text, which matches the millimetre page unit that
            ' pddrucken_PrintPage uses for the label size.
            Text = .etiketten
            lbreite.Text = .breite
            lhoehe.Text = .hoehe
            lbreite2.Text = .mm
            lhoehe2.Text = .mm

            cdatum.Text = .datumDrucken

        End With

    End Sub

    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        Me.Close()
    End Sub

    Private Sub tsdrucken_Click(sender As Object, e As EventArgs) Handles tsdrucken.Click
        drucken()
    End Sub

    ''' <summary>
    ''' drucken der Etikette
    ''' </summary>
    Private Sub drucken()
        ' The preview dialog is bound to pddrucken, so showing it raises PrintPage to render the
        ' label. Any exception from the preview is shown as a critical message box, and Using
        ' disposes the dialog afterwards.
        Using dlg As New PrintPreviewDialog
            Try
                dlg.Document = pddrucken
                dlg.WindowState = FormWindowState.Maximized
                dlg.ShowIcon = False
                dlg.PerformAutoScale()
                dlg.ShowDialog()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' anpassen für die Firmenrichtlinien
    ''' </summary>
    Private Sub pddrucken_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pddrucken.PrintPage
        ' Coordinates are in millimetres once PageUnit is set below. The captions start at x = 30,
        ' the values at cw = 50, and each row moves down teiler = 6 mm.
        Dim top, lleft, cw As Integer
        Dim geschossTMP As String = ""
        Dim pulverTMP As String = ""
        Dim f10Bold As New Font("Arial", 10, FontStyle.Bold)



        top = 30
        lleft = 30
        cw = lleft + 20
        Dim teiler As Integer = 6

        ' Label content is read from the controls of the FCALC1 form at the moment the page is
        ' printed.
        With FCALC1
            geschossTMP = ""
            ' Only the non-blank parts are joined, each followed by a space, and the result is
            ' trimmed. For example, manufacturer "A", an empty type and addition "B" give "A B".
            If .txtGeschossHersteller.Text.Trim.Length > 0 Then geschossTMP = geschossTMP + .txtGeschossHersteller.Text + " "
            If .txtGeschossTyp.Text.Trim.Length > 0 Then geschossTMP = geschossTMP + .txtGeschossTyp.Text + " "
            If .txtGeschossZusatz.Text.Trim.Length > 0 Then geschossTMP = geschossTMP + .txtGeschossZusatz.Text + " "
            geschossTMP = geschossTMP.Trim
            If .txtLadungPulver.Text.Trim.Length > 0 Then pulverTMP = pulverTMP + .txtLadungPulver.Text
            ' The amount is added only when zval reads it as greater than zero. Four spaces
            ' separate it from a powder name only if one exists, so "N140" with "40.5" gives "N140
            ' 40.5 " followed by the grain text.
            If mUtils.zval(.txtLadungPulvermenge_gn.Text) > 0 Then
                If pulverTMP.Length > 0 Then pulverTMP = pulverTMP + "    "
                pulverTMP = pulverTMP + .txtLadungPulvermenge_gn.Text + " " + mTexte.Mytexte.grain
            End If


        End With

        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            .PageUnit = GraphicsUnit.Millimeter

            'rahmen
            Using rahmen As New Pen(Brushes.DimGray, 0.5)
                ' The frame starts 5 mm above and left of the first text, at (25, 25). Its size
                ' comes from the width and height boxes, converted to whole millimetres.
                .DrawRectangle(rahmen, New Rectangle(lleft - 5, top - 5, CInt(zval(txtbreite)), CInt(zval(txthoehe))))
            End Using

            'Ladedatum
            .DrawString(mTexte.Mytexte.datum, f10Bold, Brushes.Black, lleft, top)
            ' The date caption is always drawn, but the date value only when the checkbox is
            ' ticked.
            If cdatum.Checked Then
                .DrawString(FCALC1.dtLadungDatum.Text, f10Bold, Brushes.Black, cw, top)
            End If
            top = top + teiler

            .DrawString(mTexte.Mytexte.waffe, f10Bold, Brushes.Black, lleft, top)
            .DrawString(FCALC1.cladungWaffe.Text, f10Bold, Brushes.Black, cw, top)
            top = top + teiler

            .DrawString(mTexte.Mytexte.geschoss, f10Bold, Brushes.Black, lleft, top)
            .DrawString(geschossTMP, f10Bold, Brushes.Black, cw, top)
            top = top + teiler

            .DrawString(mTexte.Mytexte.pulver, f10Bold, Brushes.Black, lleft, top)
            .DrawString(pulverTMP, f10Bold, Brushes.Black, cw, top)
            top = top + teiler

            .DrawString(mTexte.Mytexte.zuender, f10Bold, Brushes.Black, lleft, top)
            .DrawString(FCALC1.txtLadungZuender.Text, f10Bold, Brushes.Black, cw, top)
            top = top + teiler

            .DrawString(mTexte.Mytexte.huelsen, f10Bold, Brushes.Black, lleft, top)
            .DrawString(FCALC1.txtLadungHuelse.Text, f10Bold, Brushes.Black, cw, top)
            top = top + teiler

            ' The cartridge length row is one combined string in the caption column and does not
            ' use cw.
            .DrawString(mTexte.Mytexte.patronenlaenge_l6 + "     " + FCALC1.txtLadungPatronenlaenge_mm.Text + " " + mTexte.Mytexte.mm, f10Bold, Brushes.Black, lleft, top)
            top = top + teiler


        End With
        ' The font is created outside a Using block, so it is released here, after the last
        ' DrawString.
        f10Bold.Dispose()

    End Sub

    Private Sub bdrucken_Click(sender As Object, e As EventArgs) Handles bdrucken.Click
        ' The button and the toolbar item both open the same preview.
        drucken()
    End Sub
End Class
