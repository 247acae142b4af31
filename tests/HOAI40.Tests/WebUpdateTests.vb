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
    End Sub

End Class
