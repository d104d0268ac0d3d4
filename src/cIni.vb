' Wraps the Windows profile API so that one INI file can be read and written by section and key.
' The file path is fixed at construction in _pfad.
Imports System.Runtime.InteropServices
Imports System.Text

Public Class cIni

  Public _pfad As String

  <DllImport("kernel32")> Private Shared Function WritePrivateProfileString(ByVal section As String, ByVal [key] As String, ByVal val As String, ByVal filePath As String) As Long
  End Function
  <DllImport("kernel32")> Private Shared Function GetPrivateProfileString(ByVal section As String, ByVal [key] As String, ByVal def As String, ByVal retVal As StringBuilder, ByVal size As Integer, ByVal filePath As String) As Integer
  End Function

  Public Sub New(PMpfad As String)
    _pfad = PMpfad
  End Sub


  Public Sub IniWriteValue(ByVal PMsection As String, ByVal PMkey As String, ByVal PMwert As String)
    WritePrivateProfileString(PMsection, PMkey, PMwert, _pfad)
  End Sub

  Public Function IniReadValue(ByVal PMsection As String, ByVal PMkey As String) As String
    Dim temp As New StringBuilder(255)
    ' A missing key or section yields the empty default. The 255-character buffer caps the value
    ' length, so longer values come back truncated.
    GetPrivateProfileString(PMsection, PMkey, "", temp, 255, _pfad)
    Return temp.ToString
  End Function
End Class
