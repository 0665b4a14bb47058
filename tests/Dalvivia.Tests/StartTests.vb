Public Class StartTests

    <Fact>
    Public Sub NewUserFileTemplateIsEmbedded()
        Dim s As IO.Stream = GetType(SMod).Assembly.GetManifestResourceStream("Dalvivia.Genie.blank.spt")
        Assert.NotNull(s)
        Assert.True(s.Length > 0)
    End Sub

End Class
