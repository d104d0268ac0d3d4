Imports System.IO
Imports System.Net
Imports System.Reflection

Public Class UpdateCheckTests
    <Fact>
    Public Sub NewerServedVersionAsksToDownloadTheOwnVersionSaysNoUpdate()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Dim versionFile = Path.Combine(folder, "downloads", "reloada", "aktvers.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(versionFile))
        ' The test server listens on the port chosen for port 0 and serves this folder. Setting
        ' http_proxy to that port lets the version file under downloads/reloada answer the check.
        Dim server = UpdateServer.Start(folder, 0)
        Environment.SetEnvironmentVariable("http_proxy", $"http://127.0.0.1:{CType(server.LocalEndpoint, IPEndPoint).Port}/")
        ' The program's own version is served below to get the "no update" reply.
        Dim own = GetType(FCALC1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion
        Ui.Run(Sub()
                   Dim f = Ui.Main()
                   Dim seen As String = Nothing
                   File.WriteAllText(versionFile, "9.9.9")
                   ' Answering No declines opening the download page.
                   Ui.OnMessageBox(DialogResult.No, Sub(t) seen = t)
                   f.meninfoupdate.PerformClick()
                   Assert.Equal("Neues Update 9.9.9 verfügbar, Downloadseite öffnen?", seen)

                   File.WriteAllText(versionFile, own)
                   Ui.OnMessageBox(DialogResult.OK, Sub(t) seen = t)
                   f.meninfoupdate.PerformClick()
                   Assert.Equal("Kein Update verfügbar.", seen)
               End Sub)
    End Sub
End Class
