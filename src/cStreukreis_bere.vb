''' <summary>
''' Finds the widest spread of a set of image points. entfernung rounds the pixel distance between
''' two points to an Integer, and erm_spannweite_mm keeps the largest distance over all pairs. Those
''' pairs come from the first group in streukreisgruppen when PMneu is True, otherwise from
''' streukreisgruppe. pixel2mm scales pixels by referenz_mm per referenz, so 100 px with 200 px = 50
''' mm gives 25 mm.
''' </summary>
Public Class cStreukreis_bere

  Public Function pixel2mm(PMpixel As Integer, PMstreukreise As cDaten.tStreukreise) As Double
    Try
      Return PMpixel / PMstreukreise.referenz * PMstreukreise.referenz_mm
    Catch ex As Exception
      Return 0.0
    End Try
  End Function

  Function erm_spannweite_mm(PMstreukreise As cDaten.tStreukreise, PMneu As Boolean) As Double
    Dim res As Double

    Dim tmpListe As List(Of Point)

    If PMneu = True Then
      tmpListe = PMstreukreise.streukreisgruppen.Item(0).streukreisgruppe
    Else
      tmpListe = PMstreukreise.streukreisgruppe
    End If

    For Each p1 In tmpListe
      For Each p2 In tmpListe
        If (entfernung(p1, p2) > res) Then
          res = entfernung(p1, p2)
        End If
      Next
    Next

    Return pixel2mm(res, PMstreukreise)

  End Function

  Public Function entfernung(PMpunkt1 As Point, PMpunkt2 As Point) As Integer
    Dim x = PMpunkt1.X - PMpunkt2.X
    Dim y = PMpunkt1.Y - PMpunkt2.Y

    Return CInt(Math.Round(Math.Sqrt(x * x + y * y), MidpointRounding.AwayFromZero))
  End Function

End Class
