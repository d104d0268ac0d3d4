' Saves three lists as XML files with XmlSerializer: tGeschoss, tKonfiguration and tWaffe. It also
' imports bullet and load data from INI-style files and builds a bullet list from a
' quote-delimited text file. Each serialisieren_ method deletes the old file before writing. Each
' deserialisieren_ method replaces the caller's list contents only when the whole file parses.
' quickload_import_geschoss reads bullet metrics through cIni and, when asked, calls
' quickload_import_ladung on the same file to attach one load. Both import methods return a newly
' constructed object if any step throws. zippen writes a GZip-compressed copy beside a file.
Imports System.IO
Imports System.Xml.Serialization

Public Class cSpeichern

    ''' <summary>
    ''' Numeric tags for the two import kinds: bullet is 10 and load is 20.
    ''' </summary>
    Enum quickloadImportTyp
        quickloadImportTypGeschoss = 10
        quickloadImportTypLadung = 20
    End Enum

    Sub serialisieren_geschoss(PMgeschossListe As List(Of cDaten.tGeschoss), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tGeschoss)))

        ' The old file is deleted first because OpenWrite does not truncate an existing file.
        ' Writing shorter XML over a longer file would leave trailing bytes from the old content.
        If File.Exists(PMpfad) = True Then
            Kill(PMpfad)
        End If

        Using stream As FileStream = IO.File.OpenWrite(PMpfad)
            wertXml.Serialize(stream, PMgeschossListe)
        End Using

        GC.Collect()

    End Sub

    ''' <summary>
    ''' The caller's list is refilled in place. A missing file leaves it unchanged.
    ''' </summary>
    Sub deserialisieren_geschoss(ByRef PMgeschossListe As List(Of cDaten.tGeschoss), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tGeschoss)))

        If File.Exists(PMpfad) = True Then
            Using stream As FileStream = IO.File.OpenRead(PMpfad)
                Try
                    Dim tmpDaten As List(Of cDaten.tGeschoss)
                    ' Deserialize returns Object, so this assignment depends on an implicit
                    ' narrowing conversion, which Option Strict Off permits.
                    tmpDaten = wertXml.Deserialize(stream)
                    ' Clear runs only after Deserialize succeeds. A malformed file throws before
                    ' the list is touched, and the empty Catch keeps the previous contents.
                    PMgeschossListe.Clear()
                    PMgeschossListe.AddRange(tmpDaten)
                Catch ex As Exception

                End Try
            End Using

        End If

        GC.Collect()

    End Sub

    ''' <summary>
    ''' Uses the same delete-then-write sequence as serialisieren_geschoss, applied to configuration
    ''' entries.
    ''' </summary>
    Sub serialisieren_konfiguration(PMkonfiguration As List(Of cDaten.tKonfiguration), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tKonfiguration)))

        If File.Exists(PMpfad) = True Then
            Kill(PMpfad)
        End If

        Using stream As FileStream = IO.File.OpenWrite(PMpfad)
            wertXml.Serialize(stream, PMkonfiguration)
        End Using

        GC.Collect()

    End Sub

    Sub deserialisieren_konfiguration(ByRef PMkonfiguration As List(Of cDaten.tKonfiguration), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tKonfiguration)))

        If File.Exists(PMpfad) = True Then
            Using stream As FileStream = IO.File.OpenRead(PMpfad)
                Try
                    Dim tmpDaten As List(Of cDaten.tKonfiguration)
                    tmpDaten = wertXml.Deserialize(stream)
                    PMkonfiguration.Clear()
                    PMkonfiguration.AddRange(tmpDaten)
                Catch ex As Exception

                End Try
            End Using

        End If

        GC.Collect()

    End Sub

    ''' <summary>
    ''' Uses the same delete-then-write sequence, applied to the weapon list.
    ''' </summary>
    Sub serialisieren_waffe(PMwaffenliste As List(Of cDaten.tWaffe), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tWaffe)))

        If File.Exists(PMpfad) = True Then
            Kill(PMpfad)
        End If

        Using stream As FileStream = IO.File.OpenWrite(PMpfad)
            wertXml.Serialize(stream, PMwaffenliste)
        End Using

        GC.Collect()

    End Sub

    Sub deserialisieren_waffe(ByRef PMwaffenliste As List(Of cDaten.tWaffe), PMpfad As String)

        Dim wertXml As New XmlSerializer(GetType(List(Of cDaten.tWaffe)))

        If File.Exists(PMpfad) = True Then
            Using stream As FileStream = IO.File.OpenRead(PMpfad)
                Try
                    Dim tmpDaten As List(Of cDaten.tWaffe)
                    tmpDaten = wertXml.Deserialize(stream)
                    PMwaffenliste.Clear()
                    PMwaffenliste.AddRange(tmpDaten)
                Catch ex As Exception

                End Try
            End Using

        End If

        GC.Collect()

    End Sub

    ''' <summary>
    ''' Builds one bullet record from an INI file. Any exception during reading or conversion
    ''' returns a freshly constructed tGeschoss rather than a partly filled one.
    ''' </summary>
    Function quickload_import_geschoss(PMpfad As String, PMmitLadung As Boolean) As cDaten.tGeschoss
        Dim res As New cDaten.tGeschoss

        Try
            Dim i As New cIni(PMpfad)
            Dim tmpGes As String = ""

            Dim tmpBulDia As Double
            Dim tmpBulBC As Double
            Dim tmpBulGewicht_gn As Double
            Dim tmpBulGewicht_g As Double
            Dim tmpBulTyp As String
            Dim tmpBulTypList As New List(Of String)
            Dim tmpBulLaenge_inch As Double
            Dim tmpBulLaenge_mm As Double

            Dim tmpHerstellerDefaultList As New List(Of String)

            tmpGes = i.IniReadValue("startup", "commen")

            tmpBulTyp = i.IniReadValue("metrics", "bultyp")
            Dim tmpPatTyp As String = i.IniReadValue("metrics", "pattyp")
            ' The dot is replaced by a comma and "0" is prefixed, so an empty value still reaches
            ' zval as "0". For example, buldia ".308" becomes "0,308" and is rounded to three
            ' places.
            tmpBulDia = runden(zval("0" & i.IniReadValue("metrics", "buldia").Replace(".", ",")), 3)
            tmpBulBC = runden(zval("0" & i.IniReadValue("metrics", "mulbc1").Replace(".", ",")), 3)
            ' Unlike the other metrics, bulgew gets no "0" prefix, so an empty weight reaches zval
            ' as an empty string.
            tmpBulGewicht_gn = runden(zval(i.IniReadValue("metrics", "bulgew").Replace(".", ",")), 1)
            tmpBulGewicht_g = konvertiere(converter.convert_grain_to_gramm, tmpBulGewicht_gn)
            ' bultyp is split on commas. Only a value with exactly three parts supplies a
            ' manufacturer and type, and both come from the third part.
            tmpBulTypList = tmpBulTyp.Split(",").ToList
            tmpBulLaenge_inch = runden(zval("0" & i.IniReadValue("metrics", "bullen").Replace(".", ",")), 3)
            tmpBulLaenge_mm = runden(konvertiere(converter.convert_inch_mm, tmpBulLaenge_inch), 2)

            res.guid = Guid.NewGuid.ToString

            If tmpBulTypList.Count = 3 Then
                Try
                    ' The third part is split on spaces, and the first word becomes the
                    ' manufacturer. For example, "AB Match 168" gives hersteller "AB" and typ
                    ' "Match 168".
                    tmpHerstellerDefaultList = tmpBulTypList(2).Trim().Split(" ").ToList
                    If tmpHerstellerDefaultList.Count > 1 Then
                        res.hersteller = tmpHerstellerDefaultList(0).Trim()
                        ' Replace removes every occurrence of the first word, not only the leading
                        ' one. For example, "AB Match AB" gives typ "Match".
                        res.typ = tmpBulTypList(2).Trim().Replace(tmpHerstellerDefaultList(0).Trim(), "").Trim()
                    Else
                        ' A single word is taken entirely as the manufacturer, with an empty type.
                        res.hersteller = tmpBulTypList(2).Trim()
                        res.typ = ""
                    End If
                Catch ex As Exception
                    res.hersteller = tmpBulTypList(2).Trim()
                    res.typ = ""
                End Try
            Else
                res.hersteller = ""
                res.typ = ""
            End If

            res.zusatz = ""

            res.diameter = tmpBulDia
            res.gewicht_g = tmpBulGewicht_g
            res.gewicht_gn = tmpBulGewicht_gn
            res.laenge_mm = tmpBulLaenge_mm
            res.material = 0.0
            res.bc = tmpBulBC
            res.notiz = tmpGes

            If PMmitLadung = True Then
                res.ladungen = New List(Of cDaten.tLadung)
                ' The load is read by a second full parse of the same file.
                ' quickload_import_ladung catches its own errors, so a failed load still adds a
                ' newly constructed tLadung.
                res.ladungen.Add(quickload_import_ladung(PMpfad))
            End If

            Return res

        Catch ex As Exception
            Return New cDaten.tGeschoss
        End Try

    End Function

    ''' <summary>
    ''' Cartridge, case and seating lengths are read as inches and converted to millimetres. The
    ''' powder charge is stored as read, without unit conversion.
    ''' </summary>
    Function quickload_import_ladung(PMpfad As String) As cDaten.tLadung
        Dim res As New cDaten.tLadung

        Try
            Dim i As New cIni(PMpfad)
            Dim tmpGes As String = ""

            Dim tmpPatLaenge As Double
            Dim tmpHuelsenLaenge As Double
            Dim tmpPatSetztiefe As Double
            Dim tmpPulver As String = ""
            Dim tmpPulverMenge As Double
            Dim tmpPMTyp As String
            Dim tmpZuender = ""
            Dim tmpHuelsenHersteller As String = ""

            Dim tmpGeschw As Double

            Dim tmpKaliber As cDaten.tKaliber

            tmpGes = i.IniReadValue("startup", "commen")

            tmpPatLaenge = konvertiere(converter.convert_inch_mm, zval("0" & i.IniReadValue("metrics", "patlan").Replace(".", ",")))
            tmpHuelsenLaenge = konvertiere(converter.convert_inch_mm, zval("0" & i.IniReadValue("metrics", "hullen").Replace(".", ",")))
            tmpPatSetztiefe = konvertiere(converter.convert_inch_mm, zval("0" & i.IniReadValue("metrics", "sdepth").Replace(".", ",")))

            tmpPulver = i.IniReadValue("chargedata", "pulver")
            tmpPulverMenge = zval("0" & i.IniReadValue("chargedata", "powwht").Replace(".", ","))
            tmpPMTyp = i.IniReadValue("metrics", "pattyp")
            tmpZuender = i.IniReadValue("chargedata", "primer")
            tmpHuelsenHersteller = i.IniReadValue("chargedata", "CaseMfg")

            tmpGeschw = zval(i.IniReadValue("chargedata", "MuzzleVel_meas").Replace(".", ","))
            ' Velocity is converted only when it is positive and its unit reads "fps" in any
            ' letter case. Any other unit is stored unconverted as metres per second.
            If tmpGeschw > 0.0 Then
                If i.IniReadValue("chargedata", "MVel_meas_unit").ToLower = "fps" Then
                    tmpGeschw = konvertiere(converter.convert_fps_to_ms, tmpGeschw)
                End If
            End If

            ' Like treats bezeichnung as the text and pattyp as the pattern, so wildcard
            ' characters in pattyp take effect. If nothing matches, Find returns the default value
            ' of tKaliber.
            tmpKaliber = New cDaten().kaliberliste(True).Find(Function(x) x.bezeichnung Like tmpPMTyp)

            res.guid = Guid.NewGuid.ToString
            res.bewertung = 3
            res.patronenlaenge_mm = tmpPatLaenge
            res.huelsenlaenge = tmpHuelsenLaenge
            res.setztiefe = tmpPatSetztiefe
            res.pulver = tmpPulver
            res.pulvermenge_gn = tmpPulverMenge
            res.zuender = tmpZuender
            res.waffe = ""
            res.schussbilder = Nothing
            res.notiz = tmpGes
            res.huelse = tmpHuelsenHersteller

            res.kaliber = tmpKaliber

            res.V0_ms = tmpGeschw

            Return res

        Catch ex As Exception
            Return New cDaten.tLadung
        End Try

    End Function

    ''' <summary>
    ''' Parses a text file of bullets. Splitting each line on the double quote puts the quoted
    ''' values at odd indices: 1 is the name, 3 the weight, 5 the length, 17 the diameter and 19 the
    ''' BC.
    ''' </summary>
    Function quickload_erm_bul_liste(PMpfad As String) As List(Of cDaten.tbul)
        Dim res As New List(Of cDaten.tbul)

        Dim txt As New List(Of String)

        Using fs = New StreamReader(PMpfad)
            ' The whole file is read into memory before parsing starts. Peek returns -1 at the end
            ' of the stream.
            Do While fs.Peek >= 0
                txt.Add(fs.ReadLine)
            Loop

            For Each z_txt In txt

                ' Lines starting with ";" and lines ending in [bullet]" are skipped.
                If z_txt.StartsWith(";") = False Then
                    If z_txt.EndsWith("[bullet]" & Chr(34)) = False Then
                        Dim tmp As New cDaten.tbul
                        Dim zeile() As String

                        ' A line with too few quoted fields throws an index error in this block,
                        ' and the empty Catch drops it silently.
                        Try
                            zeile = z_txt.Split(Chr(34))
                            tmp.bezeichnung = zeile(1)
                            Try
                                ' When the name has at least three comma-separated parts, only the
                                ' third is kept. Otherwise the inner Catch keeps the full name.
                                tmp.bezeichnung = tmp.bezeichnung.Split(",")(2)
                            Catch ex As Exception

                            End Try

                            tmp.gewicht = zval(zeile(3).Replace(".", ","))
                            tmp.laenge = zval(zeile(5).Replace(".", ","))
                            tmp.diameter = zval(zeile(17).Replace(".", ","))
                            tmp.bc = zval(zeile(19).Replace(".", ","))
                            tmp.guid = Guid.NewGuid.ToString
                            res.Add(tmp)
                        Catch ex As Exception

                        End Try
                    End If
                End If

            Next
        End Using

        Return res

    End Function

    ''' <summary>
    ''' Writes GZip data, not a ZIP archive, to the original path with ".zip" appended.
    ''' FileMode.CreateNew throws if that file already exists.
    ''' </summary>
    Private Sub zippen(PMpfad As String)

        If IO.File.Exists(PMpfad) = True Then

            Dim fileToZip As String = PMpfad
            Dim zipedFile As String

            Dim buffer As Byte()


            buffer = IO.File.ReadAllBytes(PMpfad)
            zipedFile = fileToZip + ".zip"

            Using fileStream As New FileStream(zipedFile, FileMode.CreateNew)
                ' leaveOpen is False, so disposing the GZip stream also closes fileStream. Closing
                ' the inner Using first writes the GZip footer before the file is closed.
                Using compressionStream As New IO.Compression.GZipStream(fileStream, IO.Compression.CompressionMode.Compress, False)
                    compressionStream.Write(buffer, 0, buffer.Length)
                End Using
            End Using

        End If

    End Sub
End Class
