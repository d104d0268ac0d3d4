''' <summary>
''' Reports edition status by checking for two fixed marker files on drive C. PMbeta and PMstatus
''' are set through ByRef, and every branch returns True.
''' </summary>
Public Class cRegistrierung
  Function check_registrierung(ByRef PMbeta As Boolean, Optional ByRef PMstatus As String = "") As Boolean
    If IO.File.Exists("c:\rel.wri") Then
      PMstatus = "Version " & Application.ProductVersion
      PMbeta = False
      Return True
    ElseIf IO.File.Exists("c:\maxm.rel") Then
      PMstatus = "Max Muster Edition V. " & Application.ProductVersion
      PMbeta = False
      Return True
    Else
      PMstatus = $"free version {Application.ProductVersion} beta"
      PMbeta = True
      Return True
    End If
  End Function
End Class
