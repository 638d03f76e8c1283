Imports RapportTrans
Imports Xunit

Public Class CalculsTests
    <Fact>
    Public Sub PgcdGivesTheGreatestCommonDivisor()
        ' Zero on either side gives back the other number.
        Assert.Equal(6, Pgcd(12, 18))
        Assert.Equal(5, Pgcd(0, 5))
        Assert.Equal(5, Pgcd(5, 0))
        Assert.Equal(7, Pgcd(7, -3))
    End Sub

    <Fact>
    Public Sub ExtractFileNameGivesTheTextAfterTheLastBackslash()
        Assert.Equal("b.txt", ExtractFileName("C:\a\b.txt"))
        ' Text with no backslash, or ending in one, gives an empty string.
        Assert.Equal("", ExtractFileName("b.txt"))
        Assert.Equal("", ExtractFileName("C:\a\"))
    End Sub
End Class
