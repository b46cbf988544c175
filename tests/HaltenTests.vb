''' <summary>
''' A runway with no hold-short runways announced asks for no crossing, even after an exercise
''' that crossed one.
''' </summary>
Public Class HaltenTests
    Implements IDisposable
    Private ReadOnly f As New BZFTrainer

    Public Sub New()
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub Kreuzen(ByVal tabelle As String, ByVal bahnen As String)
        For Each zeile As DataRow In Daten(f).Tables(tabelle).Rows
            zeile(3) = bahnen
        Next
    End Sub

    <Theory>
    <InlineData("StartFU", "KBRunwaysStart")>
    <InlineData("LandungFU", "KBRunwaysLandung")>
    Public Sub NoCrossingAfterACrossing(ByVal knopf As String, ByVal tabelle As String)
        Kreuzen(tabelle, "14L")
        For lauf As Integer = 1 To 30
            Durchlauf(f, knopf, "S")
            If Protokoll(f).Contains("erbitte Kreuzen der Piste") Then Exit For
        Next
        Assert.Contains("erbitte Kreuzen der Piste Eins Vier links", Protokoll(f))
        Kreuzen(tabelle, "")
        Teil(f, "Protokoll").Text = ""
        Durchlauf(f, knopf, "S")
        Assert.DoesNotContain("Kreuzen", Protokoll(f))
    End Sub
End Class
