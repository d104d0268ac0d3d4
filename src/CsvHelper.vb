' Reads a comma-separated file, ignoring lines that begin with "#", and groups its rows into a
' list of series in file order. A header row starting with "Series,Shot,Speed" opens a new series,
' rows after it become shots, and a row of four "----" fields closes the series and adds it to the
' list. Rows outside a header/terminator pair are skipped.
Imports Microsoft.VisualBasic.FileIO

Public NotInheritable Class CsvHelper
    Public Shared Function GetSeriesFromCsv(csvpath As String) As List(Of Serie)
        Dim series As New List(Of Serie)
        Dim serie As Serie = Nothing
        ' True from a header row until the next terminator row; only rows read while it is true
        ' are parsed as shots.
        Dim isInSerieRange As Boolean
        Using parser = New TextFieldParser(csvpath)
            With parser
                .CommentTokens = New String() {"#"}
                .SetDelimiters(New String() {","})
                .HasFieldsEnclosedInQuotes = True
                .TextFieldType = FieldType.Delimited
            End With

            Do While (Not parser.EndOfData)
                Dim fields = parser.ReadFields()
                If isSerieStart(fields) Then
                    ' The Id is one more than the number of series already closed, so the first
                    ' block gets 1 and the second gets 2.
                    serie = New Serie With {.Id = series.Count + 1}
                    serie.Shots = New List(Of Shot)
                    serie.IsVisible = True
                    isInSerieRange = True
                ElseIf isSeriesEnd(fields) Then
                    ' A series is added only here, so a block with no terminator row after it is
                    ' left out of the result.
                    series.Add(serie)
                    isInSerieRange = False
                ElseIf isInSerieRange Then
                    Dim shot = getShot(fields)
                    ' Rows that getShot cannot parse come back as Nothing and are skipped rather
                    ' than ending the import.
                    If shot IsNot Nothing Then serie.Shots.Add(shot)
                End If
            Loop
        End Using

        Return series
    End Function

    Private Shared Function isSerieStart(fields As String()) As Boolean
        ' The first three fields must match exactly, with case; any fields after them are not
        ' checked.
        If fields(0).Equals("Series") AndAlso fields(1).Equals("Shot") AndAlso fields(2).Equals("Speed") Then
            Return True
        End If
        Return False
    End Function

    Private Shared Function isSeriesEnd(fields As String()) As Boolean
        ' All four leading fields must be exactly "----"; later fields are not checked.
        If fields(0).Equals("----") AndAlso fields(1).Equals("----") AndAlso fields(2).Equals("----") AndAlso fields(3).Equals("----") Then
            Return True
        End If
        Return False
    End Function

    Private Shared Function getShot(fields As String()) As Shot
        Dim shot As Shot
        Try
            ' The file's fields are comma-separated, so a speed's decimals follow a point whatever the
            ' culture.
            shot = New Shot With {.Nr = Integer.Parse(fields(1)), .Speed = Double.Parse(fields(2), Globalization.CultureInfo.InvariantCulture), .Unit = fields(3)}
        Catch ex As Exception
            ' A row that fails to parse is left out, so the import continues.
            shot = Nothing
        End Try

        Return shot
    End Function

End Class
