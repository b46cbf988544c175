''' <summary>The rules the exercises rest on, on the examples in their comments.</summary>
Public Class RegelTests
    Private ReadOnly f As New BZFTrainer

    <Fact>
    Public Sub KennZSpellsAndTurnsRunwaySides()
        ' With 0, letters are only spaced. With "RW", digits are spaced too and the side letter L
        ' or R becomes Le or Ri.
        Assert.Equal("D E M D L", f.kennZ("DEMDL", 0))
        Assert.Equal("1 4 Le", f.kennZ("14L", "RW"))
        Assert.Equal("3 2 Ri", f.kennZ("32R", "RW"))
    End Sub

    <Theory>
    <InlineData("2000", "2 Tausend")>
    <InlineData("12300", "1 2 Tausend 3 Hundert")>
    <InlineData("1040", "1 0 4 0")>
    <InlineData("900", "9 Hundert")>
    <InlineData("1,5", "1 dec 5")>
    Public Sub ZaHSpeaksNumbers(ByVal zahl As String, ByVal gesprochen As String)
        ' Whole thousands and hundreds are named, 1040 stays digit by digit, and a comma is read
        ' as dec.
        Assert.Equal(gesprochen, f.ZaH(zahl))
    End Sub

    <Fact>
    Public Sub TeilStrAndZinStrSplitFields()
        ' Fields count from 1. ZinStr counts separators, so three fields give 2.
        Assert.Equal("09", f.TeilStr("09 14L 32", " ", 1))
        Assert.Equal("14L", f.TeilStr("09 14L 32", " ", 2))
        Assert.Equal("32", f.TeilStr("09 14L 32", " ", 3))
        Assert.Equal(2, f.ZinStr("09 14L 32", " "))
    End Sub
End Class
