''' <summary>
''' Draws printable content onto a caller-supplied Graphics in millimetre page units: print_ladungen
''' lays out a table of loads with two lines per record, and schussbild draws one of several target
''' faces chosen by an enum value. Both set SmoothingMode and PageUnit on the passed Graphics, so
''' those settings stay in force for whatever the caller draws afterwards. Both return that same
''' Graphics object. PMtop and PMleft are passed by value, so the caller does not learn where
''' drawing ended and must work out the next position itself. Fonts and the StringFormat are created
''' and disposed within each call, captions come from mTexte.Mytexte, and number formatting comes
''' from mUtils.
''' </summary>
Module mPrint

    ''' <summary>
    ''' The header block is 10 mm tall (4 + 6) and each record takes 9 mm (4 + 5), so n records end
    ''' 10 + 9n mm below PMtop; for 3 records that is 37 mm. An empty list draws nothing at all.
    ''' </summary>
    Public Function print_ladungen(PMladungen As List(Of cDaten.tLadung), PMgraphics As Graphics, PMtop As Integer, PMleft As Integer) As Graphics

        ' Used here only to turn each record's bewertung value into the text drawn in the rating
        ' column.
        Dim datenbank As New cDaten
        Dim fontTitel As Font
        ' Column x positions in millimetres, each one offset from the previous; with PMleft 10,
        ' indices 0 to 5 give 10, 55, 85, 115, 148 and 173.
        Dim myleft As New List(Of Integer)
        myleft.Add(PMleft)
        myleft.Add(myleft(0) + 45)
        myleft.Add(myleft(1) + 30)
        myleft.Add(myleft(2) + 30)
        myleft.Add(myleft(3) + 33)
        myleft.Add(myleft(4) + 25)
        myleft.Add(myleft(5) + 25)

        ' The size 8 is in points, independent of the millimetre page unit set just below.
        fontTitel = New Font("Arial", 8, FontStyle.Regular)

        PMgraphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' From here every coordinate and offset in this method is in millimetres, so PMtop and
        ' PMleft must be given in millimetres too.
        PMgraphics.PageUnit = GraphicsUnit.Millimeter

        ' Beschriftung
        If PMladungen.Count > 0 Then

            ' Beschriftung
            With PMgraphics
                ' First header line. Each column except column 0 gets a second caption 4 mm lower,
                ' because records show only their name in column 0.
                .DrawString(mTexte.Mytexte.ladungsname, fontTitel, Brushes.DimGray, myleft(0), PMtop)
                .DrawString(mTexte.Mytexte.pulver, fontTitel, Brushes.DimGray, myleft(1), PMtop)
                .DrawString(mTexte.Mytexte.patronenlaenge_l6, fontTitel, Brushes.DimGray, myleft(2), PMtop)
                .DrawString(mTexte.Mytexte.huelsenfabrikat, fontTitel, Brushes.DimGray, myleft(3), PMtop)
                .DrawString(mTexte.Mytexte.v0 & " " & mTexte.Mytexte.ms, fontTitel, Brushes.DimGray, myleft(4), PMtop)
                .DrawString(mTexte.Mytexte.bewertung, fontTitel, Brushes.DimGray, myleft(5), PMtop)

                PMtop += 4

                .DrawString(mTexte.Mytexte.pulvermenge, fontTitel, Brushes.DimGray, myleft(1), PMtop)
                .DrawString(mTexte.Mytexte.huelsenlaenge_l3, fontTitel, Brushes.DimGray, myleft(2), PMtop)
                .DrawString(mTexte.Mytexte.zuender & " " & mTexte.Mytexte.ms, fontTitel, Brushes.DimGray, myleft(3), PMtop)
                .DrawString(mTexte.Mytexte.v0 & " " & mTexte.Mytexte.fps, fontTitel, Brushes.DimGray, myleft(4), PMtop)
                .DrawString(mTexte.Mytexte.datum, fontTitel, Brushes.DimGray, myleft(5), PMtop)

            End With

            ' A 6 mm gap separates the headers from the first record.
            PMtop += 6

            ' Records are drawn sorted by bezeichnung, not in list order; OrderBy is stable, so
            ' records with equal names keep their list order.
            For Each x As cDaten.tLadung In PMladungen.OrderBy(Function(ladung) ladung.bezeichnung)
                With PMgraphics
                    .DrawString(x.bezeichnung, fontTitel, Brushes.DimGray, myleft(0), PMtop)
                    .DrawString(x.pulver, fontTitel, Brushes.DimGray, myleft(1), PMtop)
                    .DrawString(mUtils.zformat(x.patronenlaenge_mm, 2) & " " & mTexte.Mytexte.mm, fontTitel, Brushes.DimGray, myleft(2), PMtop)
                    .DrawString(x.huelse, fontTitel, Brushes.DimGray, myleft(3), PMtop)
                    ' Speed is printed as stored, in m/s; the fps value on the second line is
                    ' derived from the same field.
                    .DrawString(x.V0_ms & " " & mTexte.Mytexte.ms, fontTitel, Brushes.DimGray, myleft(4), PMtop)
                    .DrawString(datenbank.bewertung(x.bewertung), fontTitel, Brushes.DimGray, myleft(5), PMtop)

                    PMtop += 4

                    .DrawString(mUtils.zformat(x.pulvermenge_gn, 2) & " " & mTexte.Mytexte.grain, fontTitel, Brushes.DimGray, myleft(1), PMtop)
                    .DrawString(mUtils.zformat(x.huelsenlaenge, 2) & " " & mTexte.Mytexte.mm, fontTitel, Brushes.DimGray, myleft(2), PMtop)
                    .DrawString(x.zuender, fontTitel, Brushes.DimGray, myleft(3), PMtop)
                    ' V0_ms passes through CStr and mUtils.zval before conversion, then Math.Round
                    ' with 0 digits drops the decimals; by default Math.Round rounds an exact .5
                    ' to the even whole number.
                    .DrawString(Math.Round(mUtils.konvertiere(mUtils.converter.convert_ms_to_fps, mUtils.zval(CStr(x.V0_ms))), 0) & " " & mTexte.Mytexte.fps, fontTitel, Brushes.DimGray, myleft(4), PMtop)

                    ' .Date sets the time to midnight, and CStr of a Date with a midnight time
                    ' shows only the date, in the current culture's short format.
                    .DrawString(CStr(x.datum.Date), fontTitel, Brushes.DimGray, myleft(5), PMtop)
                    ' 5 mm after the second line, one more than between the two lines, so records
                    ' are visibly separated.
                    PMtop += 5
                End With
            Next
        End If

        ' The font is disposed after the loop; the Graphics belongs to the caller and is handed
        ' back as received, apart from its drawing and settings.
        fontTitel.Dispose()
        print_ladungen = PMgraphics

    End Function

    ''' <summary>
    ''' Most faces centre on (PMschussbildMitte, PMtop + 80), and all fixed sizes are in
    ''' millimetres; PMschussbildHoehe sets the grid frame and the square sizes of the LM face. Enum
    ''' values without a matching Case draw nothing.
    ''' </summary>
    Public Function schussbild(PManschussscheibe As cDaten.anschussscheibe, PMgraphics As Graphics, PMtop As Integer, PMleft As Integer, PMschussbildMitte As Single, PMschussbildHoehe As Integer) As Graphics

        Dim fontSchussbildzentimeter As Font
        Dim stringFormat As StringFormat = New StringFormat()
        Dim rechteckschussbildLinks As Single
        Dim Hilfskreis As Integer

        fontSchussbildzentimeter = New Font("Arial", 12, FontStyle.Regular)
        ' Vertical text direction is used only for the centimetre labels under the grid.
        stringFormat.FormatFlags = StringFormatFlags.DirectionVertical

        ' Left edge of the square grid, centring it on PMschussbildMitte; with Mitte 100 and Hoehe
        ' 160 it is 20.
        rechteckschussbildLinks = PMschussbildMitte - (PMschussbildHoehe / 2)

        PMgraphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        PMgraphics.PageUnit = GraphicsUnit.Millimeter

        Select Case PManschussscheibe
            Case cDaten.anschussscheibe.anschussscheibeAlexOptimRed
                ' Solid red disk of 30 mm diameter, centred on the grid crossing at i = 8, i.e. at
                ' PMtop + 80.
                PMgraphics.FillEllipse(Brushes.Red, PMschussbildMitte - 15, PMtop + 80 - 15, 30, 30)
                For i As Integer = 0 To 16
                    ' vertikale Linien
                    If i = 8 Then
                        ' At i = 8 (80 mm in) the centre cross is drawn thicker, and no labels are
                        ' drawn for this row or column.
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)

                        ' Red 10 mm ticks mark where the centre cross meets each of the four
                        ' edges.
                        PMgraphics.DrawLine(New Pen(Color.Red, 1.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + (1 * 10))
                        PMgraphics.DrawLine(New Pen(Color.Red, 1.5), rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe - (1 * 10), rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)
                        PMgraphics.DrawLine(New Pen(Color.Red, 1.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + (1 * 10), PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Red, 1.5), rechteckschussbildLinks + PMschussbildHoehe - (1 * 10), PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))

                    ElseIf i = 4 Then
                        ' horizontale Linie
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        ' At i = 4 only the horizontal line is thick and the vertical one stays
                        ' thin; the left label is replaced by the fixed text GEE.
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)

                        ' eine Ziffer
                        PMgraphics.DrawString("GEE", fontSchussbildzentimeter, Brushes.DimGray, PMleft + 2, PMtop + (i * 10) - 3)

                        ' Bottom labels run the opposite way from the left ones: (8 - i) * -1
                        ' gives -4 cm here, going from -8 cm at i = 0 up to 8 cm at i = 16.
                        PMgraphics.DrawString(((8 - i) * -1) & " cm", fontSchussbildzentimeter, Brushes.DimGray, rechteckschussbildLinks + (i * 10) - 3, PMtop + PMschussbildHoehe + 2, stringFormat)
                    Else
                        ' horizontale Linien
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)

                        ' eine Ziffer
                        PMgraphics.DrawString((8 - i) & " cm", fontSchussbildzentimeter, Brushes.DimGray, PMleft + 2, PMtop + (i * 10) - 3)

                        ' Left labels count down from 8 cm at the top (i = 0) to -8 cm at the
                        ' bottom (i = 16); the -3 offsets shift the 12 pt text back by 3 mm toward
                        ' its line.
                        PMgraphics.DrawString(((8 - i) * -1) & " cm", fontSchussbildzentimeter, Brushes.DimGray, rechteckschussbildLinks + (i * 10) - 3, PMtop + PMschussbildHoehe + 2, stringFormat)

                    End If
                Next
                '5.Kreis 1:3

                PMgraphics.DrawRectangle(New Pen(Color.Black, 6), PMschussbildMitte - 20 - 3, PMtop + 60 - 3, 4 * 10 + 6, 4 * 10 + 6)

                ' The preceding square uses a 6 mm pen centred on its outline, so its 46 mm
                ' rectangle starting at Mitte - 23 and PMtop + 57 shows a band whose inner edge is
                ' a 40 mm square around the centre. This 100 mm circle spans PMtop + 30 to PMtop +
                ' 130 and is centred at the same point.
                PMgraphics.DrawEllipse(New Pen(Color.Black, 2), PMschussbildMitte - 50, PMtop + 30, 100, 100)

            ' Same grid and labels as the red face, without the red edge ticks.
            Case cDaten.anschussscheibe.anschussscheibeAlex


                For i As Integer = 0 To 16
                    ' vertikale Linien
                    If i = 8 Then
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)
                    ElseIf i = 4 Then
                        ' horizontale Linie
                        PMgraphics.DrawLine(New Pen(Color.Black, 1.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)

                        ' eine Ziffer
                        PMgraphics.DrawString("GEE", fontSchussbildzentimeter, Brushes.DimGray, PMleft + 2, PMtop + (i * 10) - 3)

                        PMgraphics.DrawString(((8 - i) * -1) & " cm", fontSchussbildzentimeter, Brushes.DimGray, rechteckschussbildLinks + (i * 10) - 3, PMtop + PMschussbildHoehe + 2, stringFormat)

                    Else
                        ' horizontale Linien
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks, PMtop + (i * 10), rechteckschussbildLinks + PMschussbildHoehe, PMtop + (i * 10))
                        PMgraphics.DrawLine(New Pen(Color.Black, 0.5), rechteckschussbildLinks + (i * 10), PMtop, rechteckschussbildLinks + (i * 10), PMtop + PMschussbildHoehe)


                        ' eine Ziffer
                        PMgraphics.DrawString((8 - i) & " cm", fontSchussbildzentimeter, Brushes.DimGray, PMleft + 2, PMtop + (i * 10) - 3)
                        PMgraphics.DrawString(((8 - i) * -1) & " cm", fontSchussbildzentimeter, Brushes.DimGray, rechteckschussbildLinks + (i * 10) - 3, PMtop + PMschussbildHoehe + 2, stringFormat)

                    End If
                Next


                '5.Kreis 1:3
                PMgraphics.DrawRectangle(New Pen(Color.Black, 6), PMschussbildMitte - 20 - 3, PMtop + 60 - 3, 4 * 10 + 6, 4 * 10 + 6)
                ' A 20 mm white disk drawn over a 30 mm black one leaves a 5 mm black ring around
                ' the centre.
                PMgraphics.FillEllipse(Brushes.Black, PMschussbildMitte - 15, PMtop + 80 - 15, 30, 30)
                PMgraphics.FillEllipse(Brushes.White, PMschussbildMitte - 10, PMtop + 80 - 10, 20, 20)
                PMgraphics.DrawEllipse(New Pen(Color.Black, 2), PMschussbildMitte - 50, PMtop + 30, 100, 100)

                ' 1cm Ring
                Hilfskreis = 2
                ' Hilfskreis 2 gives CInt(1) = 1, so the 2 mm red circle is centred exactly on
                ' (Mitte, PMtop + 80).
                PMgraphics.DrawEllipse(New Pen(Color.Red, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 80 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

            ' Nested squares are positioned from PMleft rather than PMschussbildMitte, so they
            ' centre on x = PMleft + 10 + PMschussbildHoehe / 2. The numbers placed at
            ' PMschussbildMitte line up with them only when the caller passes a matching Mitte.
            Case cDaten.anschussscheibe.anschussscheibeLM
                ' 10 Rechtecke: 0-6
                For i As Integer = 0 To 9
                    ' Each square is 20 mm narrower and starts 10 mm further in; with Hoehe 160,
                    ' the square for i = 3 is 100 mm wide at (PMleft + 40, PMtop + 30). Later
                    ' fills are painted over earlier ones, so only the outer band of each fill
                    ' stays visible.
                    Hilfskreis = PMschussbildHoehe - (i * 20)
                    If i = 3 Then
                        ' invertierte Farben
                        PMgraphics.FillRectangle(Brushes.Gainsboro, PMleft + 10 + (i * 10), PMtop + (i * 10), Hilfskreis, Hilfskreis)
                    ElseIf i = 4 Or i = 5 Then
                        ' invertierte Farben
                        PMgraphics.FillRectangle(Brushes.White, PMleft + 10 + (i * 10), PMtop + (i * 10), Hilfskreis, Hilfskreis)
                    ElseIf i = 6 Then
                        ' invertierte Farben
                        PMgraphics.FillRectangle(Brushes.Black, PMleft + 10 + (i * 10), PMtop + (i * 10), Hilfskreis, Hilfskreis)
                    ElseIf i = 7 Then
                        ' invertierte Farben
                        PMgraphics.FillRectangle(Brushes.White, PMleft + 10 + (i * 10), PMtop + (i * 10), Hilfskreis, Hilfskreis)
                    End If

                    ' Standard
                    PMgraphics.DrawRectangle(New Pen(Color.Black, 1), PMleft + 10 + (i * 10), PMtop + (i * 10), Hilfskreis, Hilfskreis)

                    ' Ziffern
                    If i = 6 Then
                        ' Ring numbers are 7 - i, so the outermost square is 7 and i = 6 is 1.
                        ' That square is filled black, so its number is white, and squares from i
                        ' = 7 on get no number. Each number is drawn four times: at the top,
                        ' bottom, left and right.
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.White, PMschussbildMitte - 7, PMtop + 5 + (i * 10))
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.White, PMschussbildMitte - 7, PMtop + PMschussbildHoehe + 1 - 10 - (i * 10))
                        ' The left and right copies sit at PMtop + Hoehe / 2 - 3, i.e. 77 mm below
                        ' PMtop when Hoehe is 160.
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.White, PMleft + 10 + 6 + (i * 10), PMtop + PMschussbildHoehe - (PMschussbildHoehe / 2) - 3)
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.White, PMschussbildHoehe + PMleft + 1 - (i * 10), PMtop + PMschussbildHoehe - (PMschussbildHoehe / 2) - 3)
                    ElseIf i < 7 Then
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.Black, PMschussbildMitte - 7, PMtop + 5 + (i * 10))
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.Black, PMschussbildMitte - 7, PMtop + PMschussbildHoehe + 1 - 10 - (i * 10))
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.Black, PMleft + 10 + 6 + (i * 10), PMtop + PMschussbildHoehe - (PMschussbildHoehe / 2) - 3)
                        PMgraphics.DrawString(CStr(7 - i), fontSchussbildzentimeter, Brushes.Black, PMschussbildHoehe + PMleft + 1 - (i * 10), PMtop + PMschussbildHoehe - (PMschussbildHoehe / 2) - 3)
                    End If
                Next
                ' 1cm Ring
                Hilfskreis = 2
                ' On this face the red 2 mm circle is centred 5 mm left of PMschussbildMitte.
                PMgraphics.DrawEllipse(New Pen(Color.Red, 0.5), PMschussbildMitte - 5 - CInt(Hilfskreis / 2), PMtop + 80 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

            ' No grid on this face: a red 1 cm ring at (Mitte, PMtop + 80), a square band around
            ' it, and three circles centred 40 mm higher.
            Case cDaten.anschussscheibe.anschussscheibeEcki100
                ' 1 cm Ring
                Hilfskreis = 2
                PMgraphics.DrawEllipse(New Pen(Color.Red, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 80 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

                ' AUG Kreis
                Hilfskreis = 34
                ' With a 6 mm pen, this 34 mm rectangle starting at PMtop + 63 has outer edges 40
                ' mm apart, from Mitte - 20 to Mitte + 20 and from PMtop + 60 to PMtop + 100,
                ' centred on the red ring.
                PMgraphics.DrawRectangle(New Pen(Color.Black, 6), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 60 + 3, Hilfskreis, Hilfskreis)

                ' Kreis 4 cm
                Hilfskreis = 2
                ' The three circles, of 2, 20 and 40 mm diameter, are all centred on (Mitte, PMtop
                ' + 40).
                PMgraphics.DrawEllipse(New Pen(Color.Black, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 80 - 40 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

                ' Kreis 2 cm
                Hilfskreis = 20
                PMgraphics.DrawEllipse(New Pen(Color.Black, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 80 - 40 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

                ' Kreis 4 cm
                Hilfskreis = 40
                ' The label after this still uses Hilfskreis 40, so it starts 2 mm right of this
                ' circle's left edge, at PMtop + 13, just above the circle's top at PMtop + 20.
                PMgraphics.DrawEllipse(New Pen(Color.Black, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 80 - 40 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

                ' Text 4cm Hochschuss
                PMgraphics.DrawString("4 cm Hochschuss", fontSchussbildzentimeter, Brushes.DimGray, PMschussbildMitte - CInt(Hilfskreis / 2) + 2, PMtop + 13)

            ' Larger face whose centre is PMtop + 98 rather than PMtop + 80.
            Case cDaten.anschussscheibe.anschussscheibeEcki200
                ' 1 cm Ring
                Hilfskreis = 2
                ' Red 2 mm circle centred on (Mitte, PMtop + 98).
                PMgraphics.DrawEllipse(New Pen(Color.Red, 0.5), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 100 - 2 - CInt(Hilfskreis / 2), Hilfskreis, Hilfskreis)

                ' AUG Kreis
                Hilfskreis = 70
                ' A 10 mm pen on a 70 mm rectangle starting at PMtop + 63 gives an 80 mm outer
                ' square from PMtop + 58 to PMtop + 138, centred on the red circle at PMtop + 98.
                PMgraphics.DrawRectangle(New Pen(Color.Black, 10), PMschussbildMitte - CInt(Hilfskreis / 2), PMtop + 60 + 3, Hilfskreis, Hilfskreis)

        End Select
        ' Font and StringFormat are disposed on every path, including enum values with no matching
        ' Case.
        fontSchussbildzentimeter.Dispose()
        stringFormat.Dispose()
        Return PMgraphics

    End Function

End Module
