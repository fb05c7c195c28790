''' <summary>
''' The colour, image and search rules of the Functions module.
''' </summary>
Public Class FunctionsTests

    <Fact>
    Public Sub ContrastColorIsWhiteOnDarkAndBlackOnLight()
        ' The dark theme's tab colour #212121 needs white text, WhiteSmoke needs black.
        Assert.Equal(Color.FromArgb(255, 255, 255), Functions.ContrastColor(ColorTranslator.FromHtml("#212121")))
        Assert.Equal(Color.FromArgb(0, 0, 0), Functions.ContrastColor(Color.WhiteSmoke))
    End Sub

    <Fact>
    Public Sub AvgColorBlendsTwoColoursOrLightensOne()
        ' Each channel of the two colours is averaged: (100+200)/2=150, (50+150)/2=100,
        ' (0+100)/2=50.
        Assert.Equal(Color.FromArgb(150, 100, 50), Functions.AvgColor(Color.FromArgb(100, 50, 0), Color.FromArgb(200, 150, 100)))
        ' With one colour, each channel is averaged with 255, so black becomes (0+255)/2, which
        ' gives 127 with the fraction dropped.
        Assert.Equal(Color.FromArgb(127, 127, 127), Functions.AvgColor(Color.Black))
    End Sub

    <Theory>
    <InlineData("Google", "https://www.google.com/search?q=")>
    <InlineData("Yahoo", "https://search.yahoo.com/search?p=")>
    <InlineData("Bing", "https://www.bing.com/search?q=")>
    <InlineData("Google Images", "https://www.google.com/search?tbm=isch&q=")>
    <InlineData("Youtube", "https://www.youtube.com/results?search_query=")>
    <InlineData("Wikipedia", "https://en.wikipedia.org/wiki/Special:Search?search=")>
    <InlineData("https://search.example.com/find?q=", "https://search.example.com/find?q=")>
    Public Sub GoogleSearchURLUsesTheChosenEngine(engine As String, prefix As String)
        ' Spaces are encoded as %20 and "&" as %26. A known engine name maps to its prefix, and
        ' any other string is used as the prefix itself.
        Assert.Equal(prefix & "red%20fox%20%26%20hen", Functions.GoogleSearchURL("red fox & hen", engine))
    End Sub

    <Fact>
    Public Sub ImageFromFileThrowsForAMissingFile()
        ' The file name comes from a fresh GUID, so the file cannot already exist.
        Dim missing As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Assert.Throws(Of FileNotFoundException)(Function() Functions.ImageFromFile(missing))
    End Sub

End Class
