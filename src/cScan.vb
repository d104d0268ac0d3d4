''' <summary>
''' Declares the cScan type, which has no members.
''' </summary>
Public Class cScan

End Class
