Imports System.Net
Imports System.Threading.Tasks

Public Class SonstigeTests

    <Fact>
    Sub Info_zeigt_die_Dateiversion()
        UI(Sub()
               Dim Text As String = ""
               Bedienen(Info, Sub() HauptForm.MenuItem14.PerformClick(), Sub() Text = Info.Label2.Text)
               ' The label must carry the file version of the MediDate.exe that sits next to the
               ' tests.
               Assert.Equal("Version " & FileVersionInfo.GetVersionInfo(Pfad("MediDate.exe")).FileVersion, Text)
           End Sub)
    End Sub

    <Fact>
    Sub inetReadFile_liefert_den_Inhalt_einer_Adresse()
        ' Port 0 lets the system pick a free loopback port; the port is released again so that
        ' HttpListener can claim it.
        Dim Suche As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Suche.Start()
        Dim Adresse = "http://localhost:" & CType(Suche.LocalEndpoint, IPEndPoint).Port & "/"
        Suche.Stop()
        Using Server As New HttpListener
            Server.Prefixes.Add(Adresse)
            Server.Start()
            ' The server answers exactly one request on a pool thread while inetReadFile blocks
            ' the UI thread.
            Dim Antwort = Task.Run(Sub()
                                       Dim Anfrage = Server.GetContext()
                                       Dim Inhalt = Text.Encoding.UTF8.GetBytes("Version 2.4" & vbLf & "ok")
                                       Anfrage.Response.OutputStream.Write(Inhalt, 0, Inhalt.Length)
                                       Anfrage.Response.Close()
                                   End Sub)
            UI(Sub() Assert.Equal("Version 2.4" & vbLf & "ok", inetReadFile(Adresse & "version.txt")))
            ' Waiting on the task surfaces any exception the server threw.
            Antwort.Wait()
        End Using
    End Sub

End Class
