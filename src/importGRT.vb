''' <summary>
''' Holds one public tGeschoss field, Geschoss, and nothing else.
''' </summary>
Public Class importGRT

  Public Geschoss As cDaten.tGeschoss

End Class
