' Handles the load-data part of the main form: adding, deleting and selecting loads, storing edits
' back through save_ladung, attaching and removing pictures, saving to a file, and printing. Loads
' live in _ladungen and are keyed by a GUID string. The key of the load shown on the form sits in
' lladungguid.Text, which deletion uses to find its entry, and fill_dgvLadungen and fill_ladung
' refresh the grid and the detail fields. The _manualchange flag suppresses the selection and date
' handlers while code fills controls. Printing goes through drucken, which sets _drucktyp before
' the preview raises pddrucken_PrintPage, whose layout branches on that field.
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.Serialization

Partial Public Class FCALC1
    Inherits Form

    ''' <summary>
    ''' Removes the picture whose tBild guid equals the string in the clicked button's Tag, taking
    ''' its whole tab page out of tabladungbilder. It then stores the load through save_ladung(True)
    ''' so that the picture list is written back.
    ''' </summary>
    Private Sub bbildladungDel_Click(sender As Object, e As EventArgs)
        Dim v_guid As String = ""

        v_guid = CType(sender, Button).Tag

        For Each tabpage As TabPage In tabladungbilder.TabPages
            For Each ctrl As Control In tabpage.Controls
                If TypeOf (ctrl) Is PictureBox Then
                    If TypeOf (ctrl.Tag) Is tBild Then
                        If v_guid = CType(ctrl.Tag, tBild).guid Then
                            tabpage.Controls.Remove(ctrl)
                            tabladungbilder.TabPages.Remove(tabpage)
                        End If
                    End If
                End If
            Next
        Next
        save_ladung(True)
    End Sub
    ''' <summary>
    ''' Lets the user pick one image file, attaches it to the current load as a new tBild and a new
    ''' tab, and saves. Any exception while reading or converting is caught and discarded, so an
    ''' unreadable file leaves the form unchanged and shows no message.
    ''' </summary>
    Private Sub lade_bild_ladung()
        Dim v_pb As New PictureBox
        Dim v_bild As tBild = Nothing
        Dim v_image As Image = Nothing
        ' TypeConverter for Bitmap, used below to turn the image into the byte array kept in
        ' tBild.bild. The print routine later rebuilds a Bitmap from those bytes through a
        ' MemoryStream.
        Dim v_converter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Bitmap))

        Using v_open As OpenFileDialog = New OpenFileDialog()
            With v_open
                .Title = Mytexte.bild_auswaehlen
                .Multiselect = False
                .Filter = Mytexte.bild & " (*.PNG;*.JPG;*.JPEG;*.GIF)|*.PNG;*.JPG;*.JPEG;*.GIF|All files (*.*)|*.*"
                If .ShowDialog() = DialogResult.OK Then

                    v_pb.Image = Nothing

                    Try
                        ' The file is read through a copy, so it is not kept locked.
                        Using datei = Drawing.Image.FromFile(.FileName)
                            v_image = New Bitmap(datei)
                        End Using
                        ' An image larger than 1000 pixels on either side is passed to
                        ' mUtils.bild_anpassen with 1000 as the limit, so a 4000x3000 photo is not
                        ' stored at full size. Smaller images are kept as they are.
                        If v_image.Width > 1000 Or v_image.Height > 1000 Then
                            v_image = mUtils.bild_anpassen(v_image, 1000)
                        End If

                        v_pb.Image = v_image
                        v_pb.SizeMode = PictureBoxSizeMode.Zoom

                        ' v_pb is only a local holder and is never placed on a tab here. The
                        ' visible tab is built by add_tabladungbild from v_bild.
                        v_bild.bild = v_converter.ConvertTo(v_pb.Image, GetType(Byte()))
                        v_bild.dateiname = .SafeFileName
                        ' A fresh GUID identifies the picture, and bbildladungDel_Click matches
                        ' the delete button's Tag against this value.
                        v_bild.guid = Guid.NewGuid.ToString
                        v_bild.notiz = ""

                        v_pb.Tag = v_bild

                        add_tabladungbild(v_bild)
                        save_ladung(True)

                        Try
                            ' The new tab is expected to be the last one, so it is selected. A
                            ' failure here is ignored; the picture has already been saved at this
                            ' point.
                            tabladungbilder.SelectedTab = tabladungbilder.TabPages.Item(tabladungbilder.TabPages.Count - 1)
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                End If

            End With
        End Using

    End Sub
    ''' <summary>
    ''' Creates an empty load with a new GUID and default values (rating 3, all lengths and amounts
    ''' zero, text fields empty), appends it to _ladungen, refreshes the grid and shows it. Writing
    ''' the GUID to lladungguid makes it the current load for the other handlers.
    ''' </summary>
    Private Sub bladungadd_Click(sender As Object, e As EventArgs) Handles bladungadd.Click
        Dim v_ladung As tLadung
        Dim v_guid As String = ""
        v_guid = Guid.NewGuid.ToString

        lladungguid.Text = v_guid

        v_ladung.guid = v_guid
        v_ladung.bezeichnung = ""
        v_ladung.bewertung = 3
        v_ladung.huelse = ""
        v_ladung.notiz = ""
        v_ladung.patronenlaenge_mm = 0
        v_ladung.setztiefe = 0
        v_ladung.huelsenlaenge = 0
        v_ladung.pulver = ""
        v_ladung.pulvermenge_gn = 0
        v_ladung.schussbilder = Nothing
        v_ladung.waffe = ""
        v_ladung.zuender = ""
        v_ladung.kaliber = Nothing
        v_ladung.kaliberbez = ""

        _ladungen.Add(v_ladung)

        fill_dgvLadungen()
        fill_ladung(v_guid)
    End Sub
    ''' <summary>
    ''' Removes the load whose guid equals lladungguid.Text from _ladungen and refreshes the grid.
    ''' If any loads are left, the first remaining one is shown.
    ''' </summary>
    Private Sub bladungdel_Click(sender As Object, e As EventArgs) Handles bladungdel.Click

        Dim v_list As New List(Of tLadung)
        Dim v_ladung As New tLadung

        v_ladung = _ladungen.Find(Function(x) x.guid = lladungguid.Text)
        _ladungen.Remove(v_ladung)

        fill_dgvLadungen()

        If _ladungen.Count > 0 Then fill_ladung(_ladungen(0).guid)
    End Sub
    ''' <summary>
    ''' Skipped while _manualchange is set, so filling the grid from code does not reload the detail
    ''' fields. Otherwise the key column dgvladung_key of the current row selects the load passed to
    ''' fill_ladung, between einfrieren(Me, True) and einfrieren(Me, False).
    ''' </summary>
    Private Sub dgvLadungen_SelectionChanged(sender As Object, e As EventArgs) Handles dgvLadungen.SelectionChanged
        Dim v_guid As String = ""

        If Not _manualchange Then
            einfrieren(Me, True)

            v_guid = dgvLadungen.CurrentRow.Cells("dgvladung_key").Value
            fill_ladung(v_guid)

            einfrieren(Me, False)
        End If

    End Sub

    ''' <summary>
    ''' Each detail field writes the current load back through save_ladung when it loses focus, so
    ''' edits reach _ladungen without a separate save step.
    ''' </summary>
    Private Sub txtLadungBezeichnung_LostFocus(sender As Object, e As EventArgs) Handles txtLadungBezeichnung.LostFocus
        save_ladung()
    End Sub
    Private Sub txtLadungPulver_LostFocus(sender As Object, e As EventArgs) Handles txtLadungPulver.LostFocus
        save_ladung()
    End Sub
    ''' <summary>
    ''' One handler serves both powder amount boxes, grains and grams.
    ''' </summary>
    Private Sub txtLadungPulvermenge_LostFocus(sender As Object, e As EventArgs) Handles _
        txtLadungPulvermenge_gn.LostFocus, _
        txtLadungPulvermenge_gr.LostFocus

        save_ladung()
    End Sub
    Private Sub txtLadungPatronenlaenge_mm_LostFocus(sender As Object, e As EventArgs) Handles txtLadungPatronenlaenge_mm.LostFocus

        save_ladung()
    End Sub
    ''' <summary>
    ''' Guarded by _manualchange because ValueChanged also fires when code sets the date, so only
    ''' user changes trigger a save.
    ''' </summary>
    Private Sub dtLadungDatum_ValueChanged(sender As Object, e As EventArgs) Handles dtLadungDatum.ValueChanged
        If Not _manualchange Then
            save_ladung()
        End If
    End Sub
    Private Sub txtLadungHuelse_LostFocus(sender As Object, e As EventArgs) Handles txtLadungHuelse.LostFocus
        save_ladung()
    End Sub
    Private Sub txtLadungZuender_LostFocus(sender As Object, e As EventArgs) Handles txtLadungZuender.LostFocus
        save_ladung()
    End Sub
    Private Sub txtLadnungNotiz_LostFocus(sender As Object, e As EventArgs)
        save_ladung()
    End Sub
    Private Sub tsoeffnen_Click(sender As Object, e As EventArgs) Handles tsoeffnen.Click
        laden(False)
    End Sub
    ''' <summary>
    ''' save_ladung runs first so the field edits of the current load are in _ladungen before the
    ''' file is written. When tsDateiname shows no file name yet, Save As is used instead of saving
    ''' to the known file.
    ''' </summary>
    Private Sub tsSpeichern_Click(sender As Object, e As EventArgs) Handles tsSpeichern.Click
        save_ladung()

        If tsDateiname.Text.Trim.Length = 0 Then
            speichernunter()
        Else
            speichern()
        End If
    End Sub
    Private Sub tsneu_Click(sender As Object, e As EventArgs) Handles tsneu.Click
        laden(True)
    End Sub
    Private Sub pnlLadungBilder_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub tsdrucken_Click(sender As Object, e As EventArgs) Handles tsdrucken.Click
        drucken()
    End Sub
    ''' <summary>
    ''' Chooses the print layout and opens a maximised preview of pddrucken. Without an argument the
    ''' layout follows the selected main tab: 0 and 3 print pictures, 1 and 2 the trajectory chart,
    ''' 4 the weapon layout, and any other index keeps the previous _drucktyp. Nothing for an enum
    ''' is its zero value, so passing the enum's zero member is treated as no argument. Errors from
    ''' the preview are shown in a message box.
    ''' </summary>
    Private Sub drucken(Optional PMdrucktyp As drucktyp = Nothing)
        If PMdrucktyp = Nothing Then
            Select Case tabmain.SelectedIndex
                Case 0 : _drucktyp = drucktyp.drucktypBilder
                Case 1, 2 : _drucktyp = drucktyp.drucktypKurve
                Case 3 : _drucktyp = drucktyp.drucktypBilder
                Case 4 : _drucktyp = drucktyp.drucktypWaffe
            End Select
        Else
            _drucktyp = PMdrucktyp
        End If

        Using v_print As New PrintPreviewDialog()
            Try
                v_print.Document = pddrucken
                v_print.WindowState = FormWindowState.Maximized
                v_print.ShowIcon = False
                v_print.PerformAutoScale()
                v_print.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Using

        GC.Collect()

    End Sub
    ''' <summary>
    ''' Draws one page in millimetres on a fixed 210 mm page width. It prints a header with the
    ''' projectile name and data, then either the current load or the heading for all loads, then a
    ''' part chosen by _drucktyp, and finally a footer at 277 mm. Rows advance 5 mm (v_max_item); a
    ''' heading advances 10 mm, with its rule drawn 7 mm below its top.
    ''' </summary>
    Private Sub pddrucken_PrintPage(sender As Object, e As PrintPageEventArgs) Handles pddrucken.PrintPage

        Dim i_bild As Integer
        Dim pb As PictureBox
        Dim v_bilder As New List(Of Image)
        Dim v_zeile, v_spalte, v_spalte1, v_spalte2, v_spalte4, _
            v_spalte_geschossdaten, v_spalte_ladungsdaten As Integer
        Dim fntheader, fntsubheader, fntstd, fntbold, _
            fntsmall As Font
        Dim v_string As String
        Dim v_ratio As Double
        Dim v_scheibensize As Integer
        Dim v_scheibenposx As Single
        Dim v_bildhoehe, v_bildbreite As Integer
        Dim v_tbild As New tBild
        Dim v_papersizewidth As Integer

        v_papersizewidth = 210

        v_spalte = 15                           'Spalte links
        v_zeile = 15

        ' Column grid in mm: labels at 15, projectile values at 15+40=55, second label column at
        ' 108, its values at 108+47=155, and the footer date at 210-15-18=177.
        v_spalte_geschossdaten = v_spalte + 40   'Datenspalte für alle Shuss Daten
        v_spalte_ladungsdaten = 108

        v_spalte1 = v_spalte_ladungsdaten + 47

        v_spalte4 = v_papersizewidth - v_spalte - 18

        Dim v_max_item As Integer = 5


        fntheader = New Font("Arial", 16, FontStyle.Bold)
        fntsubheader = New Font("Arial", 14, FontStyle.Bold)
        fntstd = New Font("Arial", 11, FontStyle.Regular)
        fntbold = New Font("Arial", 11, FontStyle.Bold)
        fntsmall = New Font("Arial", 9, FontStyle.Regular)

        ' The heading joins manufacturer, type and addition, skipping blank ones and following
        ' each with a space; with only a type "X" it reads "X ".
        v_string = ""
        If txtGeschossHersteller.Text.Trim.Length > 0 Then v_string = v_string & txtGeschossHersteller.Text & " "
        If txtGeschossTyp.Text.Trim.Length > 0 Then v_string = v_string & txtGeschossTyp.Text & " "
        If txtGeschossZusatz.Text.Trim.Length > 0 Then v_string = v_string & txtGeschossZusatz.Text & " "

        Dim v_g As Graphics = e.Graphics
        v_g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        v_g.PageUnit = GraphicsUnit.Millimeter

        'Überschrift Header/Subheader
        If _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
            ' The blank target sheet prints the product name in place of the projectile name.
            v_g.DrawString(My.Application.Info.ProductName, fntsubheader, Brushes.Black, v_spalte, v_zeile)
        Else
            v_g.DrawString(v_string, fntsubheader, Brushes.Black, v_spalte, v_zeile)
        End If

        v_g.DrawLine(New Pen(Color.DimGray, 0.5), v_spalte, v_zeile + v_max_item + 2, v_papersizewidth - v_spalte, v_zeile + v_max_item + 2)
        v_zeile = v_zeile + (v_max_item + v_max_item)


        'Geschoss-Details
        v_g.DrawString(Mytexte.diameter, fntbold, Brushes.Black, v_spalte, v_zeile)
        ' With drucktypEinschussScheibeLeer every section prints its labels without values, giving
        ' an empty form. Both target layouts also print date, distance and shooter labels in the
        ' second column with no value beside them.
        If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
            v_g.DrawString(cgeschossdiameter.Text, fntbold, Brushes.Black, v_spalte_geschossdaten, v_zeile)
        End If
        If _drucktyp = drucktyp.drucktypEinschussScheibe Or _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(Mytexte.datum, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)

        v_zeile = v_zeile + v_max_item
        v_g.DrawString(Mytexte.bc, fntbold, Brushes.Black, v_spalte, v_zeile)
        ' Rows whose zval result equals Nothing (zero for a numeric result) are left without a
        ' value, so a zero ballistic coefficient prints only its label.
        If Not zval(txtGeschossBC.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zval(txtGeschossBC.Text), fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)
        If _drucktyp = drucktyp.drucktypEinschussScheibe Or _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(Mytexte.entfernung, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)


        v_zeile = v_zeile + v_max_item
        v_g.DrawString(Mytexte.gewicht, fntbold, Brushes.Black, v_spalte, v_zeile)
        If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
            v_g.DrawString(zval(txtgeschossgewicht_g.Text) & " " & Mytexte.gramm & "  /  " & zval(txtgeschossgewicht_gn.Text) & " " & Mytexte.grain, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)
        End If

        v_zeile = v_zeile + v_max_item
        v_g.DrawString(Mytexte.laenge, fntbold, Brushes.Black, v_spalte, v_zeile)
        If Not zval(txtGeschossLaenge_mm.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
            v_g.DrawString(zval(txtGeschossLaenge_mm.Text) & " " & Mytexte.mm & "  /  " & zval(txtGeschossLaenge_in.Text) & " " & Mytexte.zoll, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)
        End If

        If _drucktyp = drucktyp.drucktypEinschussScheibe Or _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(Mytexte.schuetze, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)

        v_zeile = v_zeile + v_max_item
        v_zeile = v_zeile + v_max_item

        'Header Sektion Ladungen, wenn mehr als 1 Ladung
        If _drucktyp = drucktyp.drucktypLadungAlle Then
            ' When all loads are printed, only this section heading is drawn here, and
            ' print_ladungen fills the rest further down.
            v_g.DrawString(Mytexte.ladungen, fntsubheader, Brushes.Black, v_spalte, v_zeile)
            v_g.DrawLine(New Pen(Color.DimGray, 0.5), v_spalte, v_zeile + v_max_item + 2, v_papersizewidth - v_spalte, v_zeile + v_max_item + 2)
            v_zeile = v_zeile + (v_max_item + v_max_item)

        Else
            ' For a single load the heading carries the date part of dtLadungDatum, and each
            ' following row pairs a label's text with the value of its field.
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
                v_g.DrawString(Mytexte.ladung & " (" & dtLadungDatum.Value.Date & ")", fntsubheader, Brushes.Black, v_spalte, v_zeile)
            Else
                v_g.DrawString(Mytexte.ladung, fntsubheader, Brushes.Black, v_spalte, v_zeile)
            End If
            v_g.DrawLine(New Pen(Color.DimGray, 0.5), v_spalte, v_zeile + v_max_item + 2, v_papersizewidth - v_spalte, v_zeile + v_max_item + 2)
            v_zeile = v_zeile + (v_max_item + v_max_item)

            v_g.DrawString(lLadungBezeichnung.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(txtLadungBezeichnung.Text, fntbold, Brushes.Black, v_spalte_geschossdaten, v_zeile)

            v_zeile = v_zeile + v_max_item
            v_g.DrawString(lladungPulver.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(txtLadungPulver.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)

            v_zeile = v_zeile + v_max_item
            v_g.DrawString(lLadnungPulvermenge_gn.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            ' Powder amount is printed with two decimals in both grains and grams, each read from
            ' its own box rather than converted here.
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zformat(zval(txtLadungPulvermenge_gn.Text), 2) & " " & lLadnungPulvermenge_gn2.Text & " / " & zformat(zval(txtLadungPulvermenge_gr.Text), 2) & " " & lLadnungPulvermenge_gr2.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)
            v_g.DrawString(lLadungV0.Text, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)
            If Not zval(txtLadungV0ms.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zval(txtLadungV0ms.Text) & " " & lLadungV0ms.Text & "  /  " & zval(txtLadungV0fps.Text) & " " & lLadungV0fps.Text, fntstd, Brushes.Black, v_spalte1, v_zeile)

            v_zeile = v_zeile + v_max_item
            v_g.DrawString(lLadungHuelse.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(txtLadungHuelse.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)

            v_g.DrawString(lLadungZuender.Text, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)
            If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(txtLadungZuender.Text, fntstd, Brushes.Black, v_spalte1, v_zeile)

            v_zeile = v_zeile + v_max_item

            v_g.DrawString(lLadungPatronenlaenge_mm.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            If Not zval(txtLadungPatronenlaenge_mm.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zval(txtLadungPatronenlaenge_mm.Text) & " " & lLadungPatronenlaenge_mm2.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)

            v_zeile = v_zeile + v_max_item
            v_g.DrawString(lLadungHuelsenlaenge.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
            If Not zval(txtLadungHuelsenlaenge.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zval(txtLadungHuelsenlaenge.Text) & " " & lLadungHuelsenlaenge2.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)

            v_g.DrawString(lLadungHuelsenvolumen.Text, fntbold, Brushes.Black, v_spalte_ladungsdaten, v_zeile)
            If Not zval(txtLadungHuelsenvolumen.Text) = Nothing And Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then v_g.DrawString(zval(txtLadungHuelsenvolumen.Text) & " " & lLadungHuelsenvolumen_imp.Text, fntstd, Brushes.Black, v_spalte1, v_zeile)

            v_zeile = v_zeile + v_max_item
            ' The weapon row appears only when a weapon is selected. A twist row follows only when
            ' erm_waffe_drall returns more than zero, which adds one more 5 mm row.
            If cladungWaffe.SelectedValue <> "" Then
                v_g.DrawString(lLadungWaffe.Text, fntbold, Brushes.Black, v_spalte, v_zeile)
                If Not _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
                    v_g.DrawString(cladungWaffe.Text, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)

                    Dim v_drall As Double = erm_waffe_drall()

                    'Drall ist nicht bei jedem Gewehr angegeben
                    If v_drall > 0 Then
                        v_zeile = v_zeile + v_max_item
                        v_g.DrawString(Mytexte.drall, fntbold, Brushes.Black, v_spalte, v_zeile)
                        v_g.DrawString(v_drall & " " & Mytexte.zoll, fntstd, Brushes.Black, v_spalte_geschossdaten, v_zeile)
                    End If
                End If

            End If

            v_zeile = v_zeile + v_max_item
        End If

        ' Picture layout: every PictureBox on the picture tabs is rebuilt as a Bitmap from its
        ' tBild bytes, but at most four are drawn.
        If _drucktyp = drucktyp.drucktypBilder Then

            For Each tabpage As TabPage In tabladungbilder.TabPages
                For Each ctrl As Control In tabpage.Controls
                    If TypeOf (ctrl) Is PictureBox Then
                        pb = ctrl

                        If Not pb Is Nothing Then
                            v_tbild = pb.Tag
                            v_bilder.Add(New Bitmap(New System.IO.MemoryStream(v_tbild.bild)))
                        End If
                    End If
                Next
            Next

            ' A single picture gets a 170 mm box; two or more get 85 mm boxes, placed two per row
            ' with 5 mm gaps.
            If v_bilder.Count = 1 Then
                v_bildhoehe = 170
                v_bildbreite = 170
            Else
                v_bildhoehe = 85
                v_bildbreite = 85
            End If
            v_zeile = v_zeile + v_max_item
            v_spalte2 = v_spalte

            For Each bild As Image In v_bilder

                ' The longer side fills the box and the other side is scaled by the aspect ratio.
                ' A 1600x1200 image in an 85 mm box has ratio 1.33, so it is drawn 85 mm wide and
                ' 64 mm high (63.75 rounded by the integer conversion).
                If bild.Width >= bild.Height Then
                    v_ratio = bild.Width / bild.Height
                    v_g.DrawImage(bild, New Rectangle(v_spalte2, v_zeile, v_bildbreite, CType(v_bildhoehe / v_ratio, Integer)))
                Else
                    v_ratio = bild.Height / bild.Width
                    v_g.DrawImage(bild, New Rectangle(v_spalte2, v_zeile, CType(v_bildbreite / v_ratio, Integer), v_bildhoehe))
                End If

                ' i_bild counts drawn images from 0. After an even index the next image moves 90
                ' mm right; after an odd one the row moves down by the box height plus 5 mm and
                ' returns to the left column.
                If i_bild Mod 2 <> 0 Then
                    v_zeile = v_zeile + (v_bildhoehe + 5)
                    v_spalte2 = v_spalte
                Else
                    v_spalte2 = v_spalte2 + v_bildbreite + 5
                End If

                i_bild = i_bild + 1
                'Max. 4 Bilder
                If i_bild = 4 Then Exit For
            Next
            ' The bitmaps built from the stored bytes are released after drawing, including any
            ' beyond the fourth.
            For Each bild As Image In v_bilder
                bild.Dispose()
            Next

        ElseIf _drucktyp = drucktyp.drucktypKurve Then
            v_zeile = v_zeile + v_max_item
            v_zeile = v_zeile + v_max_item
            ' The chart is printed in Display units (hundredths of an inch on a printer), so the
            ' fixed rectangle 30,400,750,350 is in those units. The millimetre unit is restored
            ' afterwards for the footer, and the chart background is white only while printing
            ' before its original colour is put back.
            e.Graphics.PageUnit = GraphicsUnit.Display

            Dim v_color As Color
            v_color = chtFlugbahn.BackColor
            chtFlugbahn.BackColor = Color.White

            Dim r As Rectangle
            r = New Rectangle(30, 400, 750, 350)

            chtFlugbahn.Printing.PrintPaint(e.Graphics, r)
            chtFlugbahn.BackColor = v_color

            e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ElseIf _drucktyp = drucktyp.drucktypEinschussScheibe Or _drucktyp = drucktyp.drucktypEinschussScheibeLeer Then
            v_zeile = v_zeile + v_max_item

            ' The target is 160 mm in size, and its x position is half the page width plus 5 mm,
            ' i.e. 110 mm. The Ecki100 setting moves it 30 mm down and Ecki200 moves it 20 mm up
            ' before schussbild draws it.
            v_scheibensize = 160

            'hälfte v_papersizewidth-offset
            v_scheibenposx = (v_papersizewidth / 2) + 5

            If Mykonfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeEcki100 Then
                v_zeile = v_zeile + 30
            ElseIf Mykonfiguration.anschussscheibe = cDaten.anschussscheibe.anschussscheibeEcki200 Then
                v_zeile = v_zeile - 20
            End If

            schussbild(Mykonfiguration.anschussscheibe, e.Graphics, v_zeile, v_spalte, v_scheibenposx, v_scheibensize)

        ElseIf _drucktyp = drucktyp.drucktypLadungAlle Then
            print_ladungen(_ladungen, e.Graphics, v_zeile, v_spalte)
        End If

        v_zeile = 277
        v_g.DrawLine(New Pen(Color.DimGray, 0.5), v_spalte, v_zeile, v_papersizewidth - v_spalte, v_zeile)
        v_zeile = v_zeile + 1
        v_g.DrawString(copyright_ausdruck(), fntsmall, Brushes.DimGray, v_spalte, v_zeile)
        v_g.DrawString(Today.Date, fntsmall, Brushes.DimGray, v_spalte4, v_zeile)
        ' The fonts created for this page are disposed here; a new set is created on every
        ' PrintPage call.
        For Each f As Font In {fntheader, fntsubheader, fntstd, fntbold, fntsmall}
            f.Dispose()
        Next

    End Sub
    ''' <summary>
    ''' Opens FINFO1 modally and disposes it when it closes.
    ''' </summary>
    Private Sub tshilfe_Click(sender As Object, e As EventArgs)

        Using v_form As New FINFO1
            v_form.ShowDialog()
        End Using
    End Sub

    Private Sub txtLadungNotiz_LostFocus(sender As Object, e As EventArgs) Handles txtLadungNotiz.LostFocus
        save_ladung()
    End Sub
    Private Sub txtLadungHuelsenlaenge_LostFocus(sender As Object, e As EventArgs) Handles txtLadungHuelsenlaenge.LostFocus
        save_ladung()
    End Sub
    Private Sub txtLadungHuelsenvolumen_LostFocus(sender As Object, e As EventArgs) Handles txtLadungHuelsenvolumen.LostFocus
        save_ladung()
    End Sub
    ''' <summary>
    ''' Opens FBC1 with the projectile weight in grams, the muzzle velocity in m/s and _beta. Only
    ''' on OK is the computed bc written back to txtGeschossBC, rounded to 3 decimals.
    ''' </summary>
    Private Sub bbc_Click(sender As Object, e As EventArgs) Handles bbc.Click

        Using v_form As New FBC1
            v_form.geschossgewicht_g = zval(txtgeschossgewicht_g)
            v_form.v0ms = zval(txtLadungV0ms)
            v_form.beta = _beta
            v_form.ShowDialog()
            If v_form.DialogResult = Windows.Forms.DialogResult.OK Then
                txtGeschossBC.Text = runden(v_form.bc, 3)
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Widens the drop-down to fit the widest item key, never making it narrower than the combo
    ''' itself. The scrollbar width is added to each item when there are more items than
    ''' MaxDropDownItems. Items are KeyValuePair(Of String, tLadung), and a Nothing item is measured
    ''' as an empty pair.
    ''' </summary>
    Private Sub cbovergleich_DropDown(sender As Object, e As EventArgs) Handles cbovergleich.DropDown
        'Setzt die DropDown Liste passend zum Inhalt
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim width As Integer = cmb.DropDownWidth

        Dim g As Graphics = cmb.CreateGraphics()
        Dim font As Font = cmb.Font

        Dim vert_scroll_bar_width As Integer = If(cmb.Items.Count > cmb.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)

        width = cmb.Width

        Dim itemwidth As Integer

        For Each obj As Object In cmb.Items
            Dim item As KeyValuePair(Of String, tLadung)

            If obj Is Nothing Then
                item = New KeyValuePair(Of String, tLadung)()
            Else
                item = CType(obj, KeyValuePair(Of String, tLadung))
            End If

            itemwidth = CType(g.MeasureString(item.Key, font).Width, Integer) + vert_scroll_bar_width

            If width < itemwidth Then
                width = itemwidth
            End If
        Next

        cmb.DropDownWidth = width

        g.Dispose()
    End Sub
    ''' <summary>
    ''' Choosing a comparison entry recalculates the curve through bere_kurve, wrapped in einfrieren
    ''' calls.
    ''' </summary>
    Private Sub cbovergleich_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbovergleich.SelectedIndexChanged
        'DropDown verlassen

        einfrieren(Me, True)

        bere_kurve()

        einfrieren(Me, False)


    End Sub
    ''' <summary>
    ''' Prints the target layout directly, independent of the selected tab.
    ''' </summary>
    Private Sub bladungEinschussscheibeDrucken_Click(sender As Object, e As EventArgs) Handles bladungEinschussscheibeDrucken.Click
        drucken(drucktyp.drucktypEinschussScheibe)
    End Sub
    ''' <summary>
    ''' Hands Mykonfiguration to FOPT1. Only on OK is the edited configuration taken over and the
    ''' texts and recently-opened list refreshed; cancelling leaves everything as it was.
    ''' </summary>
    Private Sub optionen()
        Using v_form As New FOPT1
            With v_form
                .konfiguration = Mykonfiguration
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Mykonfiguration = .konfiguration

                    fill_texte()
                    fill_zuletztgeoeffnet()
                Else : Exit Sub
                End If
            End With
        End Using
    End Sub
    Private Sub tsOptionen_Click(sender As Object, e As EventArgs)
        optionen()
    End Sub
    ''' <summary>
    ''' Proposes erm_dateiname when no file name is known yet, otherwise the current one, in
    ''' Mykonfiguration.datenpfad with the .tlm filter. speichern receives the chosen path only on
    ''' OK with a non-empty name.
    ''' </summary>
    Private Sub speichernunter()
        Using v_dialog_save As New SaveFileDialog
            With v_dialog_save
                .Title = Mytexte.datei_speichern_unter
                .InitialDirectory = Mykonfiguration.datenpfad
                .Filter = My.Application.Info.ProductName & " " & Mytexte.datei & "|*.tlm"

                If tsDateiname.Text.Trim.Length = 0 Then
                    .FileName = erm_dateiname()
                Else
                    .FileName = tsDateiname.Text
                End If
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Not .FileName = "" Then
                        speichern(.FileName)
                    End If
                Else
                    Exit Sub
                End If
            End With
        End Using
    End Sub
    Private Sub tsSpeichernUnter_Click(sender As Object, e As EventArgs) Handles tsSpeichernUnter.Click
        speichernunter()
    End Sub
    ''' <summary>
    ''' The projectile note is kept in the button's Tag and edited in FNOTIZ1. On OK the Tag is
    ''' updated, check_notiz refreshes the button, and the load is saved.
    ''' </summary>
    Private Sub bgeschossnotiz_Click(sender As Object, e As EventArgs) Handles bgeschossnotiz.Click

        Using v_form As New FNOTIZ1
            With v_form
                .notiz = bgeschossnotiz.Tag
                .ShowDialog()
                If .DialogResult = Windows.Forms.DialogResult.OK Then
                    bgeschossnotiz.Tag = .notiz
                    check_notiz(bgeschossnotiz, bgeschossnotiz.Tag, True)
                    save_ladung()
                End If
            End With
        End Using
    End Sub
    ''' <summary>
    ''' When this radio button is checked, sets _charttyp to drop and applies it through
    ''' switch_charttyp; the energy button below does the same for energy.
    ''' </summary>
    Private Sub rbchartdrop_Click(sender As Object, e As EventArgs) Handles rbchartdrop.Click
        If rbchartdrop.Checked Then
            _charttyp = charttyp.charttypDrop
            Call switch_charttyp()
        End If
    End Sub
    Private Sub rbchartenergy_Click(sender As Object, e As EventArgs) Handles rbchartenergy.Click
        If rbchartenergy.Checked Then
            _charttyp = charttyp.charttypEnergy
            Call switch_charttyp()
        End If
    End Sub

End Class
