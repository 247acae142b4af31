''' <summary>
''' Runs HoaiWreq against the stand-in update server (stubs/server, started by test.sh with
''' version 5.0.9).
''' </summary>
Public Class WebUpdateTests

    <Fact>
    Public Sub Versionspruefung_UndDownloadEinerUpdateDatei()
        Dim update As New hoaiwreq.HoaiWreq
        Assert.True(update.ConnectToMelraro())
        Assert.True(update.ConnectToHOAI())
        Assert.Equal("5.0", update.VersionVerfuegbar)
        Assert.Equal("9", update.BuildVerfuegbar.Trim)
        Assert.True(update.NewVersionAvailabel())

        Dim ziel As String = Path.Combine(My.Application.Info.DirectoryPath, "hoai50.ch_")
        File.Delete(ziel)
        update.DownloadItem("hoai50.ch_")
        Assert.True(File.Exists(ziel))
        update.DownloadMessage()
        Assert.StartsWith("Update auf Version 5.0.9", update.CurrentMessage)

        ' A file the server cannot send stops the update and leaves no file behind; the
        ' message box it shows is closed from this thread's message loop.
        ziel = Path.Combine(My.Application.Info.DirectoryPath, "fehlt.dl_")
        File.WriteAllText(ziel, "alt")
        Using schliessen As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler schliessen.Tick, Sub()
                                            For Each f As Windows.Forms.Form In New ArrayList(Windows.Forms.Application.OpenForms)
                                                If Not f.InvokeRequired Then f.Close()
                                            Next
                                        End Sub
            schliessen.Start()
            Assert.ThrowsAny(Of Exception)(Sub() update.DownloadItem("fehlt.dl_"))
        End Using
        Assert.False(File.Exists(ziel))
    End Sub

End Class
