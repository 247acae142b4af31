Public Class HonorarberechnungTests

    <Fact>
    Public Sub Probe()
        Dim b As New Honorarberechnung(8)
        Assert.Equal(20, b.Honorartafeln.Count)
        Dim f As New frmFortschreibungUeberschritten
        Assert.NotNull(f.BackgroundImage Is Nothing)
    End Sub

End Class
