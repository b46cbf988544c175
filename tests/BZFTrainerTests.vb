Imports System.IO

''' <summary>Drives the real form through its buttons, as a user does.</summary>
Public Class BZFTrainerTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own form, with freshly
    ''' loaded tables and an empty log.
    ''' </summary>
    Private ReadOnly f As New BZFTrainer

    Public Sub New()
        ' Show raises the form's Load event, which reads the exercise tables. It also makes the
        ' controls visible, which the Visible checks below depend on.
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the form after each test keeps it out of Application.OpenForms, where Dialoge
        ' looks for boxes to answer.
        f.Dispose()
    End Sub

    Private Function Zeilen(ByVal anfang As String) As String()
        ' Splits the log text at line feeds and keeps the lines that start with the prefix. For
        ' example, "B:" gives the ground station's lines and "L:" the aircraft's.
        Return Protokoll(f).Split(Chr(10)).Where(Function(z) z.StartsWith(anfang)).ToArray()
    End Function

    ''' <summary>The runway tokens lu and taxeofrw are followed by RW, so their texts hold no runway word.</summary>
    Private Sub KeinDoppeltesPistenwort()
        ' Scans the whole log, from every run so far, in both languages.
        Assert.DoesNotContain("Piste Piste", Protokoll(f))
        Assert.DoesNotContain("runway runway", Protokoll(f))
    End Sub

    <Fact>
    Public Sub StartLoadsTheExerciseTables()
        For Each tabelle As String In {"Antwort", "Bodenstelle", "KBRunwaysStart", "KBRunwaysLandung", "Zufall"}
            ' Daten reads the form's private data set by reflection, so this checks the tables
            ' Load really filled.
            Assert.True(Daten(f).Tables(tabelle).Rows.Count >= 3, tabelle)
        Next
    End Sub

    <Fact>
    Public Sub DepartureRunsToItsEndInBothLanguages()
        ' Odd runs are German and even runs English, six of each. Every run starts from reporting
        ' point S.
        For lauf As Integer = 1 To 12
            Teil(f, "SprachCombo").Text = If(lauf Mod 2 = 0, "English", "Deutsch")
            Durchlauf(f, "StartFU", "S")
        Next
        Assert.Contains("B:  Delta Echo Mike Delta Victor Köln/Bonn Rollkontrolle", Protokoll(f))
        Assert.Contains("L:  Delta Delta Victor cleared for take-off runway", Protokoll(f))
        ' One heading per run shows that each of the twelve runs was logged.
        Assert.Equal(12, Zeilen("Protokoll Sprechfunkübung Start").Length)
        KeinDoppeltesPistenwort()
        ' Cancel in the speed box means no pause.
        Using New Dialoge("S", "Cancel")
            Klick(f, "StartFU")
        End Using
        Klick(f, "Weiter")
        ' The first Weiter shows the ground station's opening call.
        Assert.StartsWith("Bodenstelle: Delta Echo Mike Delta Victor", Teil(f, "Label2").Text)
    End Sub

    <Fact>
    Public Sub LandingRunsToItsEndInBothLanguages()
        For lauf As Integer = 1 To 20
            Teil(f, "SprachCombo").Text = If(lauf Mod 2 = 0, "English", "Deutsch")
            ' Marks where this run's text begins, so Substring keeps only the landing just run.
            Dim vorher As Integer = Protokoll(f).Length
            ' Cycles the reporting points: lauf 1 gives S, 2 gives E, 3 gives W and 4 (Mod 0)
            ' gives N.
            Durchlauf(f, "LandungFU", "NSEW"(lauf Mod 4))
            ' Sent straight to base (steps 13 and 20), a landing has no number two, even after one with traffic.
            Dim landung As String = Protokoll(f).Substring(vorher)
            ' Matches a ground call that ends in a base report request, in German with or without
            ' "rechter", or in English.
            If Text.RegularExpressions.Regex.IsMatch(landung, "Victor (melden Sie|report) (rechter |right-hand )?(Queranflug|base) \n") Then
                Assert.DoesNotMatch("B:.*(Nummer|number)", landung)
            End If
        Next
        ' Over twenty runs, at least one ground line must give the German landing clearance and at
        ' least one aircraft line the English one.
        Assert.Contains(Zeilen("B:"), Function(z) z.Contains("Landung frei Piste"))
        Assert.Contains(Zeilen("L:"), Function(z) z.Contains("cleared to land runway"))
        Assert.Equal(20, Zeilen("Protokoll Sprechfunkübung Landung").Length)
        KeinDoppeltesPistenwort()
    End Sub

    <Fact>
    Public Sub LandingReportingPointSetsDirectionAndAltitude()
        For Each fall As String() In {
                New String() {"W", "westlich von Whiskey Höhe Eins tausend Fünf hundert"},
                New String() {"N", "nördlich von November Höhe Zwo tausend Drei hundert"},
                New String() {"X", "südlich von X-Ray Höhe Zwo tausend Drei hundert"},
                New String() {"Foo", "südlich von Foo Höhe Zwo tausend Drei hundert"}}
            Starte(f, "LandungFU", fall(0))
            ' The first Weiter brings the aircraft's position report into Label3.
            Klick(f, "Weiter")
            Assert.Contains("Position Eins Null Meilen " & fall(1), Teil(f, "Label3").Text)
        Next
    End Sub

    <Fact>
    Public Sub CopyDrillPlaysAsManyTermsAsAsked()
        Starte(f, "KopierenFU", "4")
        ' Answering 4 in the count box logs four ground terms.
        Assert.Equal(4, Zeilen("B:").Length)
        ' Cancel in the count box starts no drill, so the count stays at four.
        Using New Dialoge("Cancel", "Cancel")
            Klick(f, "KopierenFU")
        End Using
        Assert.Equal(4, Zeilen("B:").Length)
    End Sub

    <Fact>
    Public Sub NumberDrillGoesOnAtRetryAndStopsAtCancel()
        ' Each Retry plays one more number. Three boxes give three ground lines, and the final
        ' Cancel logs the abort line once.
        Using New Dialoge("Retry", "Retry", "Cancel")
            Klick(f, "ZahlenFU")
        End Using
        Assert.Equal(3, Zeilen("B:").Length)
        Assert.Single(Zeilen("Zahlenübung abgebrochen"))
    End Sub

    <Fact>
    Public Sub DrillsAfterADepartureLogNoReply()
        For Each drill As Action In {
                Sub() Starte(f, "KopierenFU", "3"),
                Sub()
                    Using New Dialoge("Retry", "Cancel")
                        Klick(f, "ZahlenFU")
                    End Using
                End Sub}
            Durchlauf(f, "StartFU", "S")
            Dim vorher As Integer = Protokoll(f).Length
            drill()
            ' Putting a line feed before both texts makes "\nL:" match only at a line start, the
            ' first line included.
            Assert.DoesNotContain(Chr(10) & "L:", Chr(10) & Protokoll(f).Substring(vorher))
        Next
    End Sub

    <Fact>
    Public Sub RepeatLogsTheLastCallAgain()
        Starte(f, "StartFU", "S")
        Klick(f, "Weiter")
        ' Wiederholen logs the last ground call a second time, word for word.
        Klick(f, "Wiederholen")
        Dim boden As String() = Zeilen("B:")
        Assert.Equal(2, boden.Length)
        Assert.Equal(boden(0), boden(1))
    End Sub

    <Fact>
    Public Sub CancelEndsTheExercise()
        Starte(f, "StartFU", "S")
        Klick(f, "Abbrechen")
        ' The hidden Senden panel is also what Durchlauf takes as the end of an exercise.
        Assert.False(Teil(f, "Senden").Visible)
        Assert.Single(Zeilen("Abbruch des Benutzers"))
    End Sub

    <Fact>
    Public Sub SaveWritesTheLogAsRtf()
        ' A new GUID name keeps each run's file apart. Dialoge types the name into the Save As
        ' box.
        Dim datei As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Teil(f, "Protokoll").Text = "Funkprotokoll"
        Using New Dialoge(datei)
            Klick(f, "Speichern")
        End Using
        Dim inhalt As String = File.ReadAllText(datei)
        Assert.StartsWith("{\rtf", inhalt)
        Assert.Contains("Funkprotokoll", inhalt)
    End Sub

    <Fact>
    Public Sub ClearAsksFirst()
        Dim datei As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Teil(f, "Protokoll").Text = "Funkprotokoll"
        ' Cancel at the question leaves the log as it was. Yes saves through the Save As box first
        ' and then clears the log. No clears it without saving.
        Using New Dialoge("Cancel")
            Klick(f, "Loeschen")
        End Using
        Assert.Equal("Funkprotokoll", Protokoll(f))
        Using New Dialoge("Yes", datei)
            Klick(f, "Loeschen")
        End Using
        Assert.Contains("Funkprotokoll", File.ReadAllText(datei))
        Assert.Equal("", Protokoll(f))
        Teil(f, "Protokoll").Text = "Funkprotokoll"
        Using New Dialoge("No")
            Klick(f, "Loeschen")
        End Using
        Assert.Equal("", Protokoll(f))
    End Sub

    <Fact>
    Public Sub CheckBoxesShowAndHide()
        Starte(f, "StartFU", "S")
        Assert.True(Teil(f, "Label2").Visible)
        ' Unchecking TextBoden hides the ground text. The answer text stays hidden until
        ' TextAntwort is checked.
        CType(Teil(f, "TextBoden"), CheckBox).Checked = False
        Assert.False(Teil(f, "Label2").Visible)
        Assert.False(Teil(f, "Label3").Visible)
        CType(Teil(f, "TextAntwort"), CheckBox).Checked = True
        Assert.True(Teil(f, "Label3").Visible)
        CType(Teil(f, "Protcheck"), CheckBox).Checked = True
        Assert.False(Teil(f, "Protokoll").Visible)
        CType(Teil(f, "Protcheck"), CheckBox).Checked = False
        Assert.True(Teil(f, "Protokoll").Visible)
    End Sub

    <Fact>
    Public Sub EnglishShowsTheEnglishTexts()
        Teil(f, "SprachCombo").Text = "English"
        Starte(f, "StartFU", "S")
        Klick(f, "Weiter")
        ' The English ground text ends with a trailing space, so the test compares the whole
        ' label.
        Assert.Equal("Bodenstelle: Delta Echo Mike Delta Victor Cologne Bonn Ground ", Teil(f, "Label2").Text)
        Assert.StartsWith("Flugzeug: Delta Echo Mike Delta Victor Cessna 172 position", Teil(f, "Label3").Text)
    End Sub

    <Fact>
    Public Sub CallsignIsSpelledInFullAndShort()
        ' With DABCX, the first call spells all five letters. After two Weiter clicks, the short
        ' form keeps D and the last two letters.
        Teil(f, "Kennzeichen").Text = "DABCX"
        Starte(f, "StartFU", "S")
        Assert.Equal("Flugzeug: Köln/Bonn Rollkontrolle Delta Alfa Bravo Charlie X-Ray ", Teil(f, "Label3").Text)
        Klick(f, "Weiter")
        Klick(f, "Weiter")
        Assert.StartsWith("Flugzeug: Delta Charlie X-Ray ", Teil(f, "Label3").Text)
    End Sub

    Private Sub Kreuzen(ByVal tabelle As String, ByVal bahnen As String)
        For Each zeile As DataRow In Daten(f).Tables(tabelle).Rows
            ' Column 3 holds the runways to hold short of. Every row gets 14L, so any runway the
            ' run picks has a crossing.
            zeile(3) = bahnen
        Next
    End Sub

    ''' <summary>
    ''' A runway with no hold-short runways announced asks for no crossing, even after an exercise
    ''' that crossed one.
    ''' </summary>
    <Theory>
    <InlineData("StartFU", "KBRunwaysStart")>
    <InlineData("LandungFU", "KBRunwaysLandung")>
    Public Sub NoCrossingAfterACrossing(ByVal knopf As String, ByVal tabelle As String)
        Kreuzen(tabelle, "14L")
        ' A crossing request may not come up in every run, so the loop tries up to thirty runs and
        ' stops at the first one.
        For lauf As Integer = 1 To 30
            Durchlauf(f, knopf, "S")
            If Protokoll(f).Contains("erbitte Kreuzen der Piste") Then Exit For
        Next
        Assert.Contains("erbitte Kreuzen der Piste Eins Vier links", Protokoll(f))
        ' With no hold-short runway left in any row, one more run on a cleared log must not
        ' mention a crossing at all.
        Kreuzen(tabelle, "")
        Teil(f, "Protokoll").Text = ""
        Durchlauf(f, knopf, "S")
        Assert.DoesNotContain("Kreuzen", Protokoll(f))
    End Sub
End Class
