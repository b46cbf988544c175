''' <summary>
''' Runs spoken radio-phrase drills on one form: a departure dialogue, a landing dialogue, a copying
''' drill and a number drill. The departure and landing handlers set ProG and SchritT, and each
''' Weiter click then runs one step of a Select Case on those two fields. A step writes the ground
''' station's token string to SprucH and the expected aircraft reply to AntW, then calls SaG. SaG
''' plays each ground token as a WAV resource, translates tokens through the Bodenstelle and Antwort
''' tables into label text, and appends both sides to the Protokoll log. The form-level fields carry
''' the drawn runway, heights and reporting points from step to step, and the load handler must fill
''' BzfDataXMLSet before any drill runs.
''' </summary>
Public Class BZFTrainer
    ''' <summary>
    ''' kzlA holds the registration with a space between its characters, and kzkU does the same for
    ''' its first character plus its last two. hP, rwY, tW and hsO take columns 1, 0, 2 and 3 of the
    ''' drawn runway row, and hsOG is the hold-short phrase built from hsO.
    ''' </summary>
    Dim kzgeN, kzlA, kzkU, hP, rwY, tW, hsO, hsOG As String
    Dim rO As Int32
    ''' <summary>
    ''' Both arrays are filled from index 1 up, and slot 0 is never set. HiG holds height phrases
    ''' and rI holds heading or route phrases, picked later by a random index.
    ''' </summary>
    Dim HiG(10), rI(10) As Object
    Dim ausstieG As Integer
    Dim SprucH As Object
    Dim AntW As String
    Dim ReppoinT, ReppointanT As Object
    ''' <summary>
    ''' The heights are in hundreds of feet, and appending "00" turns them into a foot value for
    ''' ZaH. higR tracks the height the route has reached so far, for later position reports, and
    ''' higZ is the HiG slot chosen for a route segment.
    ''' </summary>
    Dim hiG1, higR, hiG2, hiG3, hiG4, higZ As Integer
    ''' <summary>
    ''' ProG picks the branch in Weiter_Click (1 departure, 2 landing), and SchritT is the step the
    ''' next Weiter click runs.
    ''' </summary>
    Dim ProG, SchritT As Integer
    Dim pauS As Object
    ''' <summary>
    ''' hsoflaG is the number of runways to hold short of, and 0 makes step 6 (departure) or 36
    ''' (landing) jump past the crossing steps. airC indexes airF from 1 to 3.
    ''' </summary>
    Dim hsoflaG, airC As Int32
    ''' <summary>
    ''' airF uses slots 1 to 3 only, matching the zuF(1, 3) draws that index it.
    ''' </summary>
    Dim airF(3), antwV, poI, fsT, scnD, thrD, frtH, svtH, rP As String
    Dim sixT As Object
    ''' <summary>
    ''' vacflaG is set when the ground asks for a runway-vacated report, and step 10 or 40 clears it
    ''' after the report is given.
    ''' </summary>
    Dim vacflaG As Boolean
    ''' <summary>
    ''' alteAntwort holds the reply text from the last SaG call, and the next call logs it. Clearing
    ''' it at each drill's start and end keeps one drill's reply out of the next drill's log. rE is
    ''' either empty or " ren" and goes into every circuit phrase of a landing.
    ''' </summary>
    Dim alteAntwort, dirE, rE As String
    Dim altI As Integer
    ''' <summary>
    ''' ctrfeI records that step 4 of the landing already gave the zone entry, so step 7 leaves it
    ''' out. flaG3 and flaG360 decide the branches at landing steps 24 and 26.
    ''' </summary>
    Dim ctrfeI, flaG3, flaG360 As Boolean

    ''' <summary>
    ''' Prepares a departure: it resets the display switches, asks for the reporting point and the
    ''' speech pause, derives both call-sign forms and plays nothing, showing only the first reply.
    ''' </summary>
    Private Sub StartFU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFU.Click
        ' Starten aufgrund Pflichtmelde- bzw. Wendepunkt
        Randomize()
        ' ProG = 1 sends every following Weiter click to the departure branch.
        ProG = 1
        airF(1) = "C182"
        airF(2) = "PA28"
        airF(3) = "DC9"
        alteAntwort = ""
        ' Senden stays visible for the whole exercise and is hidden again by the Case Else of
        ' either branch or by Abbrechen.
        Senden.Show()
        Label2.Visible = True
        Label3.Visible = False
        TextAntwort.Checked = False
        TextBoden.Checked = True
        SprachBoden.Checked = True
        pauS = 0
        ' The answer is only used in the step 2 reply text, and the default is "S".
        ReppoinT = InputBox("Über welchen Pflichtmeldepunkt wollen Sie starten?", "Flying Rendanix Funkübung", "S")
        ' Val gives 0 for text that is not a number, and SaG then sleeps 300 * pauS ms before each
        ' word. For example, 10 gives a 3 s gap.
        pauS = Val(InputBox("Welche Geschwindigkeit der Sprachausgabe (Sinnvoll: 0-30)?", "Flying Rendanix Funkübung", "0"))
        kzgeN = Kennzeichen.Text
        ' Passing 0 as Fl means the "RW" checks in kennZ never match, so letters stay as they are.
        ' For example, "DEABC" gives kzlA "D E A B C" and kzkU "D B C".
        kzlA = kennZ(kzgeN, 0)
        kzkU = kennZ(Strings.Left(kzgeN, 1) + Strings.Right(kzgeN, 2), 0)
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Protokoll Sprechfunkübung Start am " & Now & Chr(10))
        Protokoll.SelectionHangingIndent = 15
        ' The first Weiter click runs step 2, because step 1 is not used in this branch.
        SchritT = 2
        SprucH = ""
        ' SaG is called with an empty SprucH, so no sound plays and only this reply is shown.
        AntW = "KöBoGR " & kzlA
        Call SaG()
    End Sub
    ''' <summary>
    ''' Speaks and displays one exchange. It tidies SprucH and AntW, plays each SprucH token as a
    ''' sound resource, and translates the tokens through the Bodenstelle table for Label2. It logs
    ''' the previous call's reply and then the current ground text, and translates AntW for Label3,
    ''' keeping that text in alteAntwort. Because each reply is logged one call late, the log reads
    ''' as ground message, reply, ground message. Every click handler that speaks calls this after
    ''' setting SprucH and AntW.
    ''' </summary>
    Sub SaG()
        Dim j, k, anz As Int32
        Dim zä, zäh As Integer
        Dim seK As Integer
        Dim SagW As String
        Dim ReT As String = ""
        Dim s As String
        SprucH = Trim(SprucH)
        ' One pass turns each two-space gap into one, so splitting on single spaces below gives
        ' fewer empty tokens.
        SprucH = Trim(Replace(SprucH, "  ", " "))
        AntW = Trim(AntW)
        AntW = Trim(Replace(AntW, "  ", " "))
        ' seK picks the translation column in both tables: 1 for German, 2 for any other choice.
        ' Column 0 is the lookup key.
        If SprachCombo.Text = "Deutsch" Then
            seK = 1
        Else
            seK = 2
        End If
        ' Label1 is hidden while the words play and shown again at the end, because playback
        ' blocks the form.
        Label1.Visible = False
        ' With nothing for the ground station to say, playback and the Bodenstelle lookup are
        ' skipped, and the jump goes straight to logging.
        If SprucH = "" Then
            Label2.Text = ""
            GoTo LabelNeu
        End If
        j = 1
        k = 1
BaCk:
        ' j is the start of the current token and k the next space. When no space is left, k is
        ' set one past the end, so the last token runs to the end of the string.
        k = InStr(j, SprucH, " ", CompareMethod.Text)
        If k = 0 Then k = Len(SprucH) + 1
        ' For example, with "D B C tax", the first pass gives j = 1, k = 2 and s = "D". j then
        ' moves to 3.
        s = Mid(SprucH, j, k - j)
        j = k + 1
        ' The pause comes before every token, including "!" tokens, so a "!" adds a gap without a
        ' sound.
        If Not pauS = 0 Then
            System.Threading.Thread.Sleep(300 * pauS)
        End If
        ' "!" marks a break between phrase parts and has no sound of its own.
        If s <> "!" Then
            ' The language prefix picks the sound set, so "tax" becomes "de_tax" or "en_tax".
            ' PlayWavFile lowercases the whole name.
            If SprachCombo.Text = "Deutsch" Then
                s = "de_" & s
            Else
                s = "en_" & s
            End If
            Call PlayWavFile(s)
        End If
        ' The loop ends once the token just played reached the end of the string.
        If k <> Len(SprucH) + 1 Then GoTo BaCk
        ' anz spaces mean anz + 1 tokens for the lookup loop.
        anz = ZinStr(SprucH, " ")
        ReT = ""
        For zä = 1 To anz + 1
            ' A string with no space is used whole, because TeilStr's first-token path cuts up to
            ' a separator and needs one to exist.
            If anz = 0 Then
                SagW = SprucH
            Else
                SagW = TeilStr(SprucH, " ", zä)
            End If
            ' The search is linear, case-insensitive and stops at the first match. A token with no
            ' row is dropped from the label text, while the reply lookup below keeps such tokens.
            For zäh = 0 To BzfDataXMLSet.Bodenstelle.Rows.Count - 1
                If LCase(SagW) = LCase(BzfDataXMLSet.Bodenstelle.Rows(zäh)(0)) Then
                    ReT = ReT & BzfDataXMLSet.Bodenstelle.Rows(zäh)(seK) & " "
                    Exit For
                End If
            Next
        Next

LabelNeu:
        ' This is the reply shown by the previous call, now written to the log after the ground
        ' message it answered.
        If alteAntwort <> "" Then
            Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
            Protokoll.AppendText("L:  ")
            Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Regular)
            Protokoll.AppendText(alteAntwort & Chr(10))
        End If
        ' The B: line is written only when the ground said something, so steps that show only a
        ' reply add no empty B: line.
        If SprucH <> "" Then
            Label2.Text = "Bodenstelle: " & ReT
            Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
            Protokoll.AppendText("B:  ")
            Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Regular)
            Protokoll.AppendText(ReT & Chr(10))
        End If
        If AntW <> "" Then
            anz = ZinStr(AntW, " ")
            ReT = ""
            For zä = 1 To anz + 1
                SagW = TeilStr(AntW, " ", zä)
                ' Empty pieces from leftover double spaces are skipped.
                If SagW <> "" Then
                    ' Each reply token is looked up by the row whose Dateiname matches it in lower
                    ' case. A token with no row, such as a reporting point the user typed, is shown
                    ' as it stands. The doubled quote keeps an apostrophe from ending the filter
                    ' string.
                    Dim DRa() As DataRow = BzfDataXMLSet.Antwort.Select("Dateiname='" & Replace(LCase(SagW), "'", "''") & "'")
                    If DRa.Length > 0 Then ReT = ReT & DRa(0)(seK) & " " Else ReT = ReT & SagW & " "
                End If
            Next
            ' Label3 is filled here, but it is only visible while TextAntwort is ticked.
            Label3.Text = "Flugzeug: " & ReT
            ' The reply is kept for the next SaG call, which writes it to the log as the L: line.
            alteAntwort = ReT
        End If
        ' Label1 reappears only after all words have played.
        Label1.Visible = True
    End Sub
    ''' <summary>
    ''' Spells kZ one character at a time, joined by single spaces. When Fl is "RW", L and R become
    ''' the tokens "Le" and "Ri". For example, "25L" with "RW" gives "2 5 Le". Callers that need no
    ''' runway suffix pass 0.
    ''' </summary>
    Public Function kennZ(ByVal kZ As String, ByVal Fl As String)
        Dim i As Int32
        Dim t As String
        kennZ = ""
        For i = 1 To Len(kZ)
            t = Mid(kZ, i, 1)
            If Fl = "RW" And t = "L" Then t = "Le"
            If Fl = "RW" And t = "R" Then t = "Ri"
            kennZ = kennZ & t & " "
        Next
        kennZ = Trim(kennZ)
    End Function
    ''' <summary>
    ''' Counts how often the single character SuchchaR occurs in TesteX. Each position is compared
    ''' one character at a time, so a longer search string never matches. For example, "A,B,C" with
    ''' "," gives 2.
    ''' </summary>
    Public Function ZinStr(ByVal TesteX, ByVal SuchchaR)
        Dim zä As Integer
        ZinStr = 0
        For zä = 1 To Len(TesteX)
            If Mid(TesteX, zä, 1) = SuchchaR Then ZinStr = ZinStr + 1
        Next
    End Function
    ''' <summary>
    ''' Returns field nuM of TesteX split on SuchchaR. The loop walks past nuM - 1 separators, and
    ''' the field ends at the next separator or at the end of the string. For example, "A,B,C" with
    ''' nuM 2 gives j = 3 and k = 4, so the result is "B". The nuM = 1 path has no end-of-string
    ''' fallback, so it needs a separator in the string.
    ''' </summary>
    Public Function TeilStr(ByVal TesteX, ByVal SuchchaR, ByVal nuM) As Object
        Dim i, j, k As Int32
        If nuM = 1 Then
            j = 1
            k = InStr(1, TesteX, SuchchaR)
        Else
            j = 0
            For i = 1 To nuM - 1
                j = InStr(j + 1, TesteX, SuchchaR)
            Next
            j = j + 1
            k = InStr(j, TesteX, SuchchaR)
            If k = 0 Then k = Len(TesteX) + 1
        End If
        TeilStr = Mid(TesteX, j, k - j)
    End Function
    Public Function zuF(ByVal ugr, ByVal ogr)
        ' Rnd is in [0, 1), so scaling by the range size and adding ugr gives a whole number from
        ' ugr to ogr, each equally likely. For example, zuF(1, 5) scales into [1, 6), and Int
        ' gives 1 to 5. The handlers call Randomize first, so draws differ between runs.
        zuF = Int((ogr - ugr + 1) * Rnd() + ugr)
    End Function
    ''' <summary>
    ''' Spells a number's text as speech tokens. Digits are separated by spaces, whole thousands and
    ''' hundreds become "Tausend" and "Hundert", and a comma becomes "dec" in short values.
    ''' </summary>
    Public Function ZaH(ByVal zahL)
        Dim zI As Integer
        Dim zeicheN As String
        Dim erG As String = ""
        If Len(zahL) > 3 Then
            ' For example, "2000" takes this branch: every digit before the last three is spelled,
            ' giving "2 Tausend".
            If Strings.Right(zahL, 3) = "000" Then
                For zI = 1 To Len(zahL) - 3
                    erG = erG & Mid(zahL, zI, 1) & " "
                Next
                erG = erG & "Tausend "
            ElseIf Strings.Right(zahL, 2) = "00" Then
                For zI = 1 To Len(zahL) - 3
                    erG = erG & Mid(zahL, zI, 1) & " "
                Next
                erG = erG & "Tausend "
                ' After the loop, zI holds its exit value Len - 2, which is the position of the
                ' hundreds digit. This line depends on that.
                erG = erG & Mid(zahL, zI, 1) & " "
                erG = erG & "Hundert "
            Else
                ' Other long values are spelled digit by digit, so "1013" gives "1 0 1 3".
                For zI = 1 To Len(zahL)
                    erG = erG & Mid(zahL, zI, 1) & " "
                Next
            End If
        ElseIf Len(zahL) = 3 And Strings.Right(zahL, 2) = "00" Then
            erG = erG & Mid(zahL, 1, 1) & " "
            erG = erG & "Hundert "
        Else
            ' Here a comma becomes the "dec" token, so "1,5" gives "1 dec 5".
            For zI = 1 To Len(zahL)
                zeicheN = Mid(zahL, zI, 1)
                If zeicheN = "," Then zeicheN = "dec"
                erG = erG & zeicheN & " "
            Next
        End If
        ZaH = Trim(erG)
    End Function
    ''' <summary>
    ''' Plays nothing unless SprachBoden is ticked. WaitToComplete blocks until the sound ends,
    ''' which keeps SaG's words in order and makes its sleeps add to the gaps.
    ''' </summary>
    Private Sub PlayWavFile(ByVal WavFileName As String)
        If SprachBoden.Checked = True Then
            My.Computer.Audio.Play(My.Resources.ResourceManager.GetStream(LCase(WavFileName)), AudioPlayMode.WaitToComplete)
        End If
    End Sub

    ''' <summary>
    ''' Prepares a landing: like the departure setup, but it asks for the entry reporting point and
    ''' caps the pause at 30, so each word waits at most 9 s. It then derives the direction token
    ''' and altitude that step 1 reports.
    ''' </summary>
    Private Sub LandungFU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LandungFU.Click
        ' Fluglehrerlandung aufgrund Pflichtmelde- bzw. Wendepunkt
        Randomize()
        ProG = 2
        airF(1) = "C182"
        airF(2) = "PA28"
        airF(3) = "DC9"
        alteAntwort = ""
        ' These flags decide landing steps 24 and 26, so they are reset before each landing.
        flaG3 = False
        flaG360 = False
        Senden.Show()
        Label2.Visible = True
        Label3.Visible = False
        TextAntwort.Checked = False
        TextBoden.Checked = True
        SprachBoden.Checked = True
        pauS = 0
        poI = InputBox("Über welchen Pflichtmeldepunkt fliegen Sie ein?", "Flying Rendanix Funkübung", "S")
        pauS = Val(InputBox("Welche Geschwindigkeit der Sprachausgabe (Sinnvoll: 0-30)?", "Flying Rendanix Funkübung", "0"))
        If pauS > 30 Then pauS = 30
        kzgeN = Kennzeichen.Text
        kzlA = kennZ(kzgeN, 0)
        kzkU = kennZ(Strings.Left(kzgeN, 1) + Strings.Right(kzgeN, 2), 0)
        ' SchritT = 1 makes the first Weiter click draw the landing runway.
        SchritT = 1
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Protokoll Sprechfunkübung Landung am " & Now & Chr(10))
        Protokoll.SelectionHangingIndent = 15
        SprucH = ""
        AntW = "KöBoTw " & kzlA
        Call SaG()
        ' Each known point sets the direction token and the altitude used in step 1 and, when step
        ' 4 gives no descent, the height reported in step 6. Any other input falls back to "so"
        ' and 2300.
        Select Case poI
            Case "W"
                dirE = "we"
                altI = 1500
            Case "S"
                dirE = "so"
                altI = 2400
            Case "E"
                dirE = "ea"
                altI = 2500
            Case "N"
                dirE = "no"
                altI = 2300
            Case Else
                dirE = "so"
                altI = 2300
        End Select
    End Sub
    ''' <summary>
    ''' Advances the current drill by one step per click. Most steps set SprucH and AntW, call SaG
    ''' and then raise SchritT. A step whose random draw says to skip moves SchritT on and jumps to
    ''' GlReP, so the next step runs in the same click. Every such jump in both branches moves
    ''' SchritT forward, so a click always ends. RrW is Static, so the runway to cross survives
    ''' between clicks.
    ''' </summary>
    Private Sub Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Weiter.Click
        ' RrW is set in step 6 or 36 and read again in the crossing steps that follow on later
        ' clicks.
        Static RrW As String = ""
        Dim ReT As String
        Dim k, zä As Integer
        ' Unticking TextAntwort also fires its CheckedChanged handler, so each new step starts
        ' with the reply hidden.
        Label3.Visible = False
        TextAntwort.Checked = False
' Skipped steps return here after changing SchritT, so the Select runs again within the same
' click.
GlReP:

        Select Case ProG
            Case 1

                Select Case SchritT
                    ' First call-up to the ground station, using the full call sign, with the
                    ' reporting point asked for at the start.
                    Case 2
                        SprucH = kzlA & " KöBoGr"
                        AntW = kzlA & " C172" & " Pos GAT VFR via " & ReppoinT & " reqt"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 3
                        ' Frequenz
                        If zuF(1, 5) = 5 Then
                            SprucH = kzkU & " mtfköboatis"
                            AntW = kzkU & " Freq 1 1 2 dec 1 5"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 4
                        ' An empty SprucH makes SaG play nothing and show only the reply.
                        SprucH = ""
                        AntW = kzkU & " Info L rec"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 5
                        ' Bahn 
                        rO = zuF(2, BzfDataXMLSet.KBRunwaysStart.Rows.Count - 1)

                        ' Column 0 is the runway, column 1 the holding point, column 2 the taxiway
                        ' list and column 3 the runways to hold short of, separated by spaces.
                        rwY = BzfDataXMLSet.KBRunwaysStart.Rows(rO)(0)
                        hP = BzfDataXMLSet.KBRunwaysStart.Rows(rO)(1)
                        tW = BzfDataXMLSet.KBRunwaysStart.Rows(rO)(2)
                        k = ZinStr(tW, ",")
                        ' When the cell lists several taxiways separated by commas, one of the k + 1
                        ' is drawn at random. k is the number of commas.
                        If k > 0 Then tW = TeilStr(tW, ",", zuF(1, k + 1))
                        hsO = BzfDataXMLSet.KBRunwaysStart.Rows(rO)(3)
                        ' Even when the row lists runways, only half the draws include them.
                        ' Otherwise hsoflaG = 0 makes step 6 jump to step 11.
                        If hsO <> "" And zuF(1, 2) > 1 Then
                            hsOG = ""
                            ' For example, hsO = "07 25" gives k = 1 and hsoflaG = 2, so hsOG
                            ' becomes "! hso RW 0 7 ! hso RW 2 5 ".
                            k = ZinStr(hsO, " ")
                            hsoflaG = k + 1
                            If k > 0 Then
                                For zä = 1 To k + 1
                                    hsOG = hsOG & "! hso RW " & kennZ(TeilStr(hsO, " ", zä), "RW") & " "
                                Next
                            Else
                                hsOG = "! hso RW " & kennZ(hsO, "RW") & " "
                            End If
                        Else
                            hsOG = ""
                            hsoflaG = 0
                        End If
                        SprucH = kzkU
                        ' Each "!" gives a spoken gap between parts of the clearance.
                        SprucH = Trim(SprucH) & " tax hp " & Trim(kennZ(hP, 0)) & " ! RW " & kennZ(rwY, "RW") & " ! via " & kennZ(tW, 0)
                        SprucH = Trim(SprucH) & " " & Trim(hsOG)
                        SprucH = Trim(Replace(SprucH, "  ", " "))
                        ' The readback copies the clearance before the wind is added, so the reply
                        ' repeats the clearance and at most the QNH.
                        AntW = SprucH

                        ' Three draws in four add wind and QNH. For example, a direction draw of 7
                        ' becomes "07", then "070", spelled "0 7 0", and a QNH of 1013 is spelled
                        ' "1 0 1 3".
                        If zuF(1, 4) > 1 Then
                            SprucH = SprucH & " ! Wind " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0)
                            SprucH = SprucH & " ! " & ZaH(zuF(2, 25)) & " kts"
                            ReT = kennZ(zuF(990, 1040), 0)
                            SprucH = SprucH & " ! QNH " & ReT
                            AntW = AntW & " QNH " & ReT
                        End If
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 6
                        ' With no runway to cross, the crossing steps 6 to 10 are skipped.
                        If hsoflaG = 0 Then
                            SchritT = 11
                            GoTo GlReP
                        End If
                        SprucH = ""
                        ' zä is a local reset on each click, so it is 0 here. TeilStr with nuM 0
                        ' walks no separators and returns the first field, so with several runways
                        ' the first one is used.
                        If ZinStr(hsO, " ") > 0 Then RrW = TeilStr(hsO, " ", zä) Else RrW = hsO
                        AntW = kzkU & " rqcrrw " & kennZ(RrW, "RW")
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 7
                        ' Half the draws add a hold for traffic, with one of the three aircraft
                        ' and a distance of 1 to 5.
                        If zuF(1, 2) = 1 Then
                            airC = zuF(1, 3)
                            SprucH = kzkU
                            SprucH = SprucH & " hsp traf " & airF(airC) & " " & zuF(1, 5) & " mil fin"
                            AntW = kzkU & " hsp"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        ' This is reached only after the spoken branch, because the skip branch
                        ' raises SchritT itself.
                        SchritT = SchritT + 1
                    Case 8
                        SprucH = kzkU
                        SprucH = SprucH & " crw " & kennZ(RrW, "RW")
                        AntW = SprucH
                        ' One draw in five asks for a vacated report. vacflaG then lets step 10
                        ' produce it.
                        If zuF(1, 5) = 5 Then
                            SprucH = SprucH & " rpvac"
                            AntW = AntW & " Wilco"
                            vacflaG = True
                        End If
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 9
                        ' One draw in five adds an expedite request.
                        If zuF(1, 5) = 3 Then
                            airC = zuF(1, 3)
                            SprucH = kzkU
                            SprucH = SprucH & " excrrw " & kennZ(RrW, "RW") & " traf " & airF(airC) & " " & zuF(1, 5) & " mil fin"
                            AntW = kzkU & " excrrw"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        SchritT = SchritT + 1
                    Case 10
                        ' The flag is cleared once used, so a later exercise only reports again if
                        ' step 8 sets it.
                        If vacflaG = True Then
                            vacflaG = False
                            SprucH = ""
                            AntW = kzkU & " RW " & kennZ(RrW, "RW") & " vaced"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        SchritT = SchritT + 1

                    Case 11
                        SprucH = ""
                        AntW = kzkU & " hp " & Trim(kennZ(hP, 0)) & " RW " & kennZ(rwY, "RW") & " rrfd"
                        AntW = Trim(Replace(AntW, "  ", " "))
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 12
                        SprucH = kzkU & " "
                        SprucH = SprucH & "cttköbo"
                        ' The holding-point reply from step 11 is kept so step 13 can repeat it to
                        ' the tower.
                        antwV = AntW
                        AntW = kzkU & " Freq 1 2 4 dec 9 7"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 13
                        ' Freq Tower / Turmfrequenz
                        SprucH = ""
                        ' For a registration of two or more characters, kzkU is three letters and
                        ' two spaces, five characters in all. Cutting five characters swaps the
                        ' short call sign for "köbotw" and the full one. For example, "D B C hp A
                        ' RW 2 5 rrfd" becomes "köbotw D E A B C hp A RW 2 5 rrfd".
                        AntW = "köbotw " + kzlA & Strings.Right(antwV, Len(antwV) - 5)
                        Call SaG()
                        ' Half the time, SchritT + 3 skips steps 14 and 15 and takes the shorter
                        ' route in step 16.
                        If zuF(1, 2) = 1 Then
                            SchritT = SchritT + 3
                        Else
                            SchritT = SchritT + 1
                        End If

                    Case 14
                        SprucH = kzkU
                        SprucH = SprucH & " ayr"
                        AntW = kzkU & " aff"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 15
                        SprucH = kzkU
                        SprucH = SprucH & " LCTRSV ! waib"
                        AntW = kzkU & " LCTRSV"
                        ' FLugzustand
                        hiG1 = zuF(9, 15)
                        hiG2 = zuF(hiG1 + 1, 18)
                        hiG3 = zuF(hiG2 + 1, 22)
                        ' For example, hiG1 = 12 gives "1200", which ZaH spells "1 Tausend 2
                        ' Hundert".
                        HiG(1) = " cl " & ZaH(hiG1 & "00") & " ft"
                        HiG(2) = " cl " & ZaH(hiG2 & "00") & " ft"
                        ' An empty slot lets a route segment carry no height instruction.
                        HiG(3) = ""
                        HiG(4) = " cl " & ZaH(hiG3 & "00") & " ft"
                        HiG(5) = " mt alt"
                        ' Abflug
                        rI(1) = " TL Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(2) = " TR Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(3) = " Fly Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(4) = " fsa"
                        ' poI is reused as scratch. ReppoinT below takes whichever value poI got
                        ' last, and only the reporting-point draw below can give N, S, E or W.
                        poI = Choose(zuF(1, 4), "Auto", "rail", "TV", "For")
                        ' rI(5) ends with one of rI(1) to rI(4) as they stand at this moment, so
                        ' it nests a heading or "fsa" phrase.
                        rI(5) = " cont unt " + poI & " ap " & poI & rI(zuF(1, 4))
                        rI(6) = " cont " & Choose(zuF(1, 2), "le ", "ri ") & "off " & Choose(zuF(1, 2), "Auto", "rail")
                        rI(7) = ""
                        ' The first segment draws only from slots 1 to 4 and always climbs to
                        ' hiG1.
                        fsT = rI(zuF(1, 4)) & " ! " & HiG(1)
                        SprucH = SprucH & " ! " & fsT
                        AntW = AntW & fsT
                        ' Slots 1 to 3, 5 and 6 are redrawn so the second segment gets fresh
                        ' headings and landmarks. Slot 4 still holds " fsa".
                        rI(1) = " TL Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(2) = " TR Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(3) = " Fly Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        poI = Choose(zuF(1, 4), "Auto", "rail", "TV", "For")
                        rI(5) = " cont unt " + poI & " ap " & poI & rI(zuF(1, 4))
                        rI(6) = " cont " & Choose(zuF(1, 2), "le ", "ri ") & "off " & Choose(zuF(1, 2), "Auto", "rail")
                        rI(7) = ""
                        ' higZ is 2 or 3, and slot 3 is empty. higR becomes hiG2 only when the
                        ' segment climbs to it; otherwise it stays at hiG1.
                        higZ = zuF(2, 3)
                        If higZ = 2 Then higR = hiG2 Else higR = hiG1
                        scnD = rI(zuF(1, 6)) & " ! " & HiG(higZ)
                        SprucH = SprucH & " ! " & scnD
                        AntW = AntW & scnD
                        ' erste Bahn
                        ' Streckenhöhe 
                        If zuF(1, 2) = 2 Then
                            rI(1) = " TL Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            rI(2) = " TR Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            rI(3) = " Fly Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            poI = Choose(zuF(1, 4), "Auto", "rail", "TV", "For")
                            rI(5) = " cont unt " + poI & " ap " & poI & rI(zuF(1, 4))
                            rI(6) = " cont " & Choose(zuF(1, 2), "le ", "ri ") & "off " & Choose(zuF(1, 2), "Auto", "rail")
                            higZ = zuF(4, 5)
                            thrD = rI(zuF(1, 6)) & " ! " & HiG(higZ)
                            If higZ = 4 Then higR = hiG3
                            SprucH = SprucH & " ! " & thrD
                            AntW = AntW & thrD
                        End If

                        ' Reporting-Point
                        If zuF(1, 2) = 2 Then
                            rI(1) = " TL Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            rI(2) = " TR Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            rI(3) = " Fly Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                            poI = Choose(zuF(1, 8), "N", "S", "E", "W", "Auto", "rail", "TV", "For")
                            rI(4) = " cont " & Choose(zuF(1, 2), "le ", "ri ") & "off " & Choose(zuF(1, 2), "Auto", "rail")
                            frtH = rI(zuF(1, 4))
                            SprucH = SprucH & " ! " & frtH
                            AntW = AntW & frtH
                        End If

                        ' poI holds whatever it got last. It is a compass point only when the
                        ' block above ran and drew one of the first four choices.
                        ReppoinT = poI
                        ReppointanT = ReppoinT
                        rP = Choose(zuF(1, 3), " rpas " & ReppoinT, " RR " & ReppoinT, " rl ctr")
                        ' Reporting-Point Passage
                        If rP = " rl ctr" Or ReppoinT = "N" Or ReppoinT = "S" Or ReppoinT = "E" Or ReppoinT = "W" Then
                            If rP = " rl ctr" Then
                                ReppointanT = "ctr"
                                ReppoinT = "ctr"
                            Else
                                ReppointanT = ReppoinT
                                ReppoinT = "ctr"
                            End If
                        End If
                        SprucH = SprucH & " ! " & rP
                        ' The " rp2" token is added to the reply only.
                        AntW = AntW & rP & " rp2"
                        SprucH = Trim(SprucH)

                        Call SaG()
                        ' SchritT + 2 skips step 16, which is the other route, reached only from
                        ' step 13.
                        SchritT = SchritT + 2
                    Case 16
                        SprucH = kzkU & " "
                        SprucH = SprucH & "lctr via " & ReppoinT
                        ReppointanT = ReppoinT
                        ' This shorter route draws a single height from 15 to 22, and that height
                        ' is the one reported later.
                        hiG1 = zuF(15, 22)
                        higR = hiG1
                        HiG(1) = " cl " & ZaH(hiG1 & "00") & " ft"
                        rI(1) = " TL Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(2) = " TR Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        rI(3) = " Fly Hea " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " deg"
                        ' One heading phrase, the climb, then either a report at the point or a
                        ' report on leaving the zone.
                        SprucH = SprucH & " ! " & rI(zuF(1, 3)) & " ! " & HiG(1) & " ! " & Choose(zuF(1, 2), " rr " & ReppoinT, " rl ctr")
                        ' Setting "ctr" here sends the route past case 21, as case 15 does.
                        ' ReppointanT already holds the point for case 23.
                        ReppoinT = "ctr"
                        AntW = SprucH & " rp2"
                        SprucH = Trim(SprucH)
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 17
                        SprucH = kzkU & " "
                        AntW = kzkU & " "
                        ' The three cases are equally likely: no line-up instruction, a plain
                        ' line-up (with a 1 in 5 extra token for the ground only), or a line-up
                        ' behind a landing or departing aircraft.
                        Select Case zuF(1, 3)
                            Case 1
                                SchritT = SchritT + 1
                                GoTo GlReP
                            Case 2
                                SprucH = SprucH & "lu RW " & kennZ(rwY, "RW") & " aw"
                                If zuF(1, 5) = 3 Then SprucH = SprucH & " eid"
                                AntW = AntW & "lu RW " & kennZ(rwY, "RW") & " aw"
                                Call SaG()
                                SchritT = SchritT + 1
                            Case 3
                                airC = zuF(1, 3)
                                sixT = Choose(zuF(1, 2), "bd ", "bl ") & airF(airC)
                                SprucH = SprucH & sixT
                                SprucH = SprucH & " lu RW " & kennZ(rwY, "RW") & " aw"
                                AntW = AntW & sixT & " lu RW " & kennZ(rwY, "RW") & " aw"
                                Call SaG()
                                SchritT = SchritT + 1
                        End Select
                    Case 18
                        SprucH = kzkU & " "
                        ' The clearance is built here, but it is spoken by step 19 or 20 after the
                        ' jump, within the same click.
                        SprucH = SprucH & "Wind " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0) & " !"
                        SprucH = SprucH & " " & ZaH(zuF(2, 25)) & " kts" & " !"
                        SprucH = SprucH & " cfto RW " & kennZ(rwY, "RW")
                        AntW = kzkU & " cfto RW " & kennZ(rwY, "RW")
                        ' One draw in four adds a ground token with a "Wilco" reply and goes to
                        ' step 19. The rest go to step 20.
                        If zuF(1, 4) = 3 Then
                            SprucH = SprucH & " raib"
                            AntW = AntW & " Wilco"
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                        End If
                        GoTo GlReP

                    Case 19
                        ' This plays the clearance prepared in step 18. The next text is set up so
                        ' step 20 shows the follow-up reply on the next click.
                        Call SaG()
                        SprucH = ""
                        AntW = kzkU & " Aib"
                        SchritT = SchritT + 1

                    Case 20
                        ' On the step 19 path this shows the prepared reply alone. On the direct
                        ' path from step 18 it plays the clearance.
                        Call SaG()
                        SprucH = ""
                        SchritT = SchritT + 1
                    Case 21
                        ' Only the route from step 15 can arrive here with a landmark, so hiG3 is
                        ' the value drawn in that step.
                        If ReppoinT <> "ctr" Then
                            ' The aircraft first reports the landmark at the height reached, and
                            ' then the ground issues one more segment.
                            AntW = kzkU & " Pos " & ReppoinT & " Alt " & ZaH(higR & "00") & " ft"
                            Call SaG()
                            SprucH = kzkU
                            ' hiG4 starts at hiG3, so the new climb is never below the last one.
                            hiG4 = zuF(hiG3, 24)
                            HiG(5) = " cl " & ZaH(hiG4 & "00") & " ft"
                            ' Unlike the earlier headings, these are any value from 000 to 359,
                            ' padded to three digits. For example, 7 gives "007", spelled "0 0 7".
                            rI(1) = " TL Hea " & kennZ(Strings.Right("00" & zuF(0, 359), 3), 0)
                            rI(2) = " TR Hea " & kennZ(Strings.Right("00" & zuF(0, 359), 3), 0)
                            rI(3) = " Fly Hea " & kennZ(Strings.Right("00" & zuF(0, 359), 3), 0)
                            rI(4) = " fsa"
                            poI = Choose(zuF(1, 4), "Auto", "rail", "TV", "For")
                            rI(5) = " cont unt " + poI & " ap " & poI & rI(zuF(1, 4))
                            rI(6) = " cont " & Choose(zuF(1, 2), "le ", "ri ") & "off " & Choose(zuF(1, 2), "Auto", "rail")
                            rI(7) = ""
                            ' SchritT is not raised in this branch, so the next click runs step 21
                            ' again. It moves on, by the jump to step 23, only after "ctr" is
                            ' drawn, a 1 in 5 chance each time.
                            ReppoinT = Choose(zuF(1, 5), "N", "S", "E", "W", "ctr")
                            ReppointanT = ReppoinT
                            ' HiG(5) was just replaced by the climb to hiG4, so this segment
                            ' always climbs. higR follows it.
                            svtH = rI(zuF(1, 6)) & HiG(5)
                            higR = hiG4
                            SprucH = SprucH & svtH
                            AntW = kzkU & svtH
                            If ReppoinT <> "ctr" Then
                                SprucH = SprucH & " rr " & ReppoinT
                                AntW = AntW & " rr " & ReppoinT & " rp2"
                            Else
                                SprucH = SprucH & " rl ctr"
                                AntW = AntW & " rl ctr rp2"
                            End If
                            Call SaG()
                            SprucH = ""
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 22
                        If ReppoinT = "ctr" Then
                            AntW = kzkU & " lctr Pos Alt " & ZaH(hiG4 & "00") & " ft" & " reqlf"
                        Else
                            AntW = kzkU & " Pos " & ReppointanT & " Alt " & ZaH(hiG4 & "00") & " ft" & " reqlf"
                        End If
                        Call SaG()
                        SchritT = SchritT + 2
                    Case 23
                        ' ReppointanT is "ctr" after a zone-leave instruction, and it gives the
                        ' position report without a point name.
                        If ReppointanT = "ctr" Then
                            AntW = kzkU & " lctr Pos Alt " & ZaH(higR & "00") & " ft" & " reqlf"
                        Else
                            AntW = kzkU & " Pos " & ReppointanT & " Alt " & ZaH(higR & "00") & " ft" & " reqlf"
                        End If
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 24

                        ' One draw in three gives a traffic report, followed by step 25. The
                        ' others go on to step 26.
                        If zuF(1, 3) = 3 Then
                            SprucH = kzkU & " "
                            airC = zuF(1, 3)
                            SprucH = SprucH & "traf " & airF(airC)
                            SprucH = SprucH & " Alt " & ZaH(zuF(15, 22) & "00") & " ft"
                            SprucH = SprucH & " rp traf is"
                            AntW = kzkU & " traf is"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 25
                        SprucH = kzkU & " lfa"
                        AntW = kzkU & " lfa"
                        Call SaG()
                        ' SchritT + 2 lands on 27, which is the Case Else, so the next click ends
                        ' the exercise.
                        SchritT = SchritT + 2
                    Case 26
                        SprucH = kzkU & " lfa"
                        AntW = kzkU
                        Call SaG()
                        SchritT = SchritT + 1
                    Case Else
                        ' The reply left in alteAntwort is dropped so the next drill's log does
                        ' not start with it.
                        alteAntwort = ""
                        Senden.Hide()
                End Select

            Case 2
                Select Case SchritT
                    Case 1
                        ' As in the departure branch, the draw starts at row index 2.
                        rO = zuF(2, BzfDataXMLSet.KBRunwaysLandung.Rows.Count - 1)
                        rwY = BzfDataXMLSet.KBRunwaysLandung.Rows(rO)(0)
                        hP = BzfDataXMLSet.KBRunwaysLandung.Rows(rO)(1)
                        tW = BzfDataXMLSet.KBRunwaysLandung.Rows(rO)(2)
                        k = ZinStr(tW, ",")
                        If k > 0 Then tW = TeilStr(tW, ",", zuF(1, k + 1))
                        hsO = BzfDataXMLSet.KBRunwaysLandung.Rows(rO)(3)
                        ' This block sets hsoflaG from the hold-short column. Unlike the
                        ' departure, there is no random gate here.
                        If hsO <> "" Then
                            hsOG = ""
                            k = ZinStr(hsO, " ")
                            hsoflaG = k + 1
                            If k > 0 Then
                                For zä = 1 To k + 1
                                    hsOG = hsOG & "! hso RW " & kennZ(TeilStr(hsO, " ", zä), "RW") & " "
                                Next
                            Else
                                hsOG = "! HSO RW " & kennZ(hsO, "RW") & " "
                            End If
                        Else
                            hsOG = ""
                            hsoflaG = 0
                        End If
                        ' The second block replaces hsOG with a version without "!" marks, which
                        ' step 35 uses. hsoflaG keeps the count from the block above.
                        If hsO <> "" Then
                            hsOG = ""
                            k = ZinStr(hsO, " ")
                            hsoflaG = k + 1
                            If k > 0 Then
                                For zä = 1 To k + 1
                                    hsOG = hsOG & "hso RW " & kennZ(TeilStr(hsO, " ", zä), "RW") & " "
                                Next
                            Else
                                hsOG = "HSO RW " & kennZ(hsO, "RW") & " "
                            End If
                        Else
                            hsOG = ""
                        End If

                        SprucH = kzlA & " KöBoTw"
                        ' The first call gives a position 10 miles out in the direction set at
                        ' setup, at the altitude for the chosen point.
                        AntW = kzlA & " C172" & " Vfr" & " Pos 1 0 mil " & dirE & " of " & poI & " alt " & ZaH(altI) & " ft fol"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 2
                        ' Frequenz
                        If zuF(1, 4) = 2 Then
                            SprucH = kzkU & " mtfköboatis"
                            AntW = kzkU & " Freq 1 1 2 dec 1 5"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 3
                        SprucH = ""
                        AntW = kzkU & " Info L rec"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 4
                        ' Half the time the zone entry is given here. It then sets ctrfeI and
                        ' skips step 5 with SchritT + 2.
                        If zuF(1, 2) <> 1 Then
                            SprucH = kzkU
                            SprucH = SprucH & " ectr via " & poI & " !"
                            ' Half of these entries add a descent to 1800 or 1900 ft. Otherwise
                            ' hiG1 keeps the start altitude, for example 2400 gives Str " 2400",
                            ' then "2400", then the first two characters "24", so step 6 reports
                            ' the altitude the aircraft is still at.
                            hiG1 = zuF(18, 19)
                            If zuF(1, 2) = 2 Then
                                SprucH = SprucH & " de " & ZaH(hiG1 & "00") & " ft"
                            Else
                                hiG1 = Strings.Left(Trim(Str(altI)), 2)
                            End If
                            SprucH = SprucH & " RW " & kennZ(rwY, "RW") & " ! QNH " & ZaH(zuF(990, 1040))
                            AntW = SprucH
                            ctrfeI = True
                            Call SaG()
                            SchritT = SchritT + 2
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                    Case 5
                        SprucH = kzkU
                        hiG1 = zuF(18, 19)
                        SprucH = SprucH & " de " & ZaH(hiG1 & "00") & " ft" & " !"
                        SprucH = SprucH & " RW " & kennZ(rwY, "RW") & " ! QNH " & ZaH(zuF(990, 1040))
                        AntW = SprucH
                        SprucH = SprucH & " rp " & poI
                        AntW = AntW & " rp " & poI & " rp2"
                        ' Here the zone entry was not issued, so step 7 must add it.
                        ctrfeI = False
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 6
                        SprucH = ""
                        AntW = kzkU & " Pos " & poI & " alt " & ZaH(hiG1 & "00") & " ft"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 7
                        ' rE is either empty or " ren", and it is reused in every circuit phrase
                        ' until landing.
                        rE = Choose(zuF(1, 2), "", " ren")
                        SprucH = kzkU
                        If ctrfeI = False Then SprucH = SprucH & " ectr"
                        ' The new height is below the previous one. For example, hiG1 = 19 gives
                        ' 16 to 18.
                        hiG1 = zuF(16, hiG1 - 1)
                        SprucH = SprucH & " de " & ZaH(hiG1 & "00") & " ft" & " !"
                        ReppoinT = Choose(zuF(1, 6), "Auto", "Rail", "For", "TV", "FIS", "hpat")
                        ' One draw in three sends the aircraft straight to downwind, which
                        ' overrides the drawn point.
                        If zuF(1, 3) = 3 Then
                            SprucH = SprucH & " rr" & rE & " dw" & " RW " & kennZ(rwY, "RW")
                            ReppoinT = "dw"
                        Else
                            SprucH = SprucH & " rr " & ReppoinT
                        End If
                        AntW = SprucH & " rp2"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 8
                        SprucH = ""
                        ' The reply depends on the instruction from step 7: a downwind report,
                        ' reaching the pattern point, or a position and altitude report.
                        If ReppoinT = "dw" Then
                            AntW = kzkU & " " & rE & " dw" & " RW " & kennZ(rwY, "RW")
                        ElseIf ReppoinT = "hpat" Then
                            AntW = kzkU & " hpat reac"
                        Else
                            AntW = kzkU & " Pos " & ReppoinT & " Alt " & ZaH(hiG1 & "00") & " ft"
                        End If
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 9
                        ' Downwind and the information service get no hold, and the step is skipped.
                        If zuF(1, 2) = 2 And ReppoinT <> "dw" And ReppoinT <> "FIS" Then
                            If ReppoinT = "hpat" Then
                                SprucH = kzkU & " mt alt and" & Choose(zuF(1, 2), " Mrcir", " Mcir")
                                AntW = SprucH
                            Else
                                SprucH = kzkU & " mt alt and hpos " & ReppoinT
                                AntW = SprucH
                            End If
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                    Case 10
                        ' If the aircraft is not yet on downwind, it is sent there now, below
                        ' hiG1. Otherwise SchritT + 2 skips the reply step 11.
                        If (Not (ReppoinT = "dw")) Then
                            hiG2 = zuF(15, hiG1 - 1)
                            SprucH = kzkU & " de " & ZaH(hiG2 & "00") & " ft" & " !"
                            AntW = SprucH
                            SprucH = SprucH & " rr" & rE & " dw" & " RW " & kennZ(rwY, "RW")
                            ReppoinT = "dw"
                            AntW = AntW & " rp" & rE & " dw" & " RW " & kennZ(rwY, "RW") & " rp2"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 11
                        SprucH = ""
                        AntW = kzkU & " " & rE & " dw" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 12
                        ' The traffic aircraft is drawn once and reused by steps 13 to 28.
                        airC = zuF(1, 3)
                        ' Four equally likely patterns: 13 and 14 (base), 15 (number two on base),
                        ' 16 to 18 (orbit and base), or 19 to 22 (short or extended downwind).
                        Select Case zuF(1, 4)
                            Case 1
                                SchritT = 13
                            Case 2
                                SchritT = 15
                            Case 3
                                SchritT = 16
                            Case 4
                                SchritT = 19
                        End Select
                        ' Steps 14, 15, 18 and 20 end by jumping to ausstieG, so every pattern
                        ' rejoins at step 23.
                        ausstieG = 23
                        GoTo GlReP

                    Case 13
                        SprucH = kzkU & " rp" & rE & " ba"
                        AntW = kzkU & " Wilco"
                        ReppoinT = "ba"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 14
                        SprucH = ""
                        AntW = kzkU & " on" & rE & " ba" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = ausstieG

                    Case 15
                        SprucH = kzkU & " nr 2 foll pa28 on" & rE & " ba"
                        ' "fin" is not "ba", so step 23 sends this path on to step 27.
                        ReppoinT = "fin"
                        AntW = SprucH & " traf is"
                        Call SaG()
                        SchritT = ausstieG

                    Case 16
                        ' flaG3 records that the orbit step was reached, whether or not the orbit
                        ' is given.
                        flaG3 = True
                        ' One draw in four gives the orbit, and flaG360 records that it was given.
                        If zuF(1, 4) = 2 Then
                            SprucH = kzkU
                            If rE = "" Then SprucH = SprucH & " m360 " Else SprucH = SprucH & " mr360 "
                            AntW = SprucH
                            SprucH = SprucH & airF(airC) & " " & zuF(3, 5) & " mil fin"
                            Call SaG()
                            flaG360 = True
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                    Case 17
                        SprucH = kzkU & " nr 2 bl " & airF(airC) & " " & zuF(1, 2) & " mil fin" & " rp" & rE & " ba"
                        ReppoinT = "ba"
                        AntW = kzkU & " nr 2 wilco traf is"
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 18
                        SprucH = ""
                        AntW = kzkU & " on" & rE & " ba" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = ausstieG
                    Case 19
                        If zuF(1, 2) = 1 Then
                            SprucH = kzkU & " short" & rE & " dw traf"
                            ReppoinT = "fin"
                            AntW = kzkU & " short" & rE & " dw"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            ' The other half skip step 20 and take the extended-downwind steps 21
                            ' and 22.
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 20
                        SprucH = kzkU & " rp" & rE & " ba"
                        AntW = kzkU & " Wilco"
                        ReppoinT = "ba"
                        Call SaG()
                        SchritT = ausstieG

                    Case 21
                        SprucH = kzkU & " ext" & rE & " dw traf " & airF(airC) & " " & zuF(1, 2) & " mil fin rp " & rE & " ba"
                        AntW = kzkU & " ext" & rE & " dw traf is wilco"
                        ReppoinT = "ba"
                        Call SaG()
                        SchritT = SchritT + 1
                        flaG3 = True
                    Case 22
                        SprucH = ""
                        AntW = kzkU & " on" & rE & " ba" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 23
                        ' A base report in progress goes to step 24. Any other state starts the
                        ' final-approach steps at 27.
                        If ReppoinT = "ba" Then
                            SchritT = SchritT + 1
                        Else
                            SchritT = 27
                        End If
                        GoTo GlReP

                    Case 24
                        ' Step 24 runs only after the orbit step was reached and the orbit was
                        ' given. Otherwise it jumps to step 26.
                        If flaG360 = True And flaG3 = True Then
                            SprucH = kzkU & " nr 2 bl " & airF(airC)
                            AntW = kzkU & " nr 2"
                            If airF(airC) = "DC9" Then SprucH = SprucH & " caut wake"
                            SprucH = SprucH & " rp fin"
                            ReppoinT = "fin"
                            AntW = AntW & " wilco traf is"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 25
                        ' Landung / Freigabe
                        SprucH = ""
                        AntW = kzkU & " fin" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 26
                        ' For example, the orbit step was reached but no orbit was given: then
                        ' steps 27 to 29 offer another chance. Every other case goes straight to
                        ' step 30.
                        If flaG3 = True And flaG360 = False Then
                            SchritT = SchritT + 1
                        Else
                            SchritT = 30
                        End If
                        GoTo GlReP
                    Case 27
                        ' One draw in four gives an orbit here. Unlike step 16, flaG360 is left as
                        ' it is.
                        If zuF(1, 4) = 2 Then
                            SprucH = kzkU
                            If rE = "" Then SprucH = SprucH & " m360 " Else SprucH = SprucH & " mr360 "
                            AntW = SprucH
                            SprucH = SprucH & airF(airC) & " " & zuF(1, 2) & " mil fin"
                            AntW = AntW & " traf is"
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                    Case 28
                        SprucH = kzkU & " nr 2 bl " & airF(airC)
                        AntW = kzkU & " nr 2 wilco traf is"
                        If airF(airC) = "DC9" Then SprucH = SprucH & " caut wake"
                        SprucH = SprucH & " rp fin"
                        ReppoinT = "fin"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 29
                        SprucH = ""
                        AntW = kzkU & " fin" & " RW " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 30
                        ' Half the draws add one of three extra instructions. Otherwise SchritT +
                        ' 2 skips the reply step 31.
                        If zuF(1, 2) = 2 Then
                            SprucH = kzkU & Choose(zuF(1, 3), " mla", " mda", " msa")
                            AntW = SprucH
                            Call SaG()
                            SchritT = SchritT + 1
                        Else
                            SchritT = SchritT + 2
                            GoTo GlReP
                        End If
                    Case 31
                        SprucH = ""
                        AntW = kzkU & " fin" & " RW " & kennZ(rwY, "RW")
                        Call SaG()


                        SchritT = SchritT + 1

                    Case 32
                        SprucH = kzkU
                        SprucH = SprucH & " Wind " & kennZ(Strings.Right("0" & zuF(1, 35), 2) & "0", 0)
                        SprucH = SprucH & " " & ZaH(zuF(2, 25)) & " kts"
                        SprucH = SprucH & " ctl" & " RW " & kennZ(rwY, "RW")
                        AntW = kzkU & " ctl rw " & kennZ(rwY, "RW")
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 33
                        SprucH = kzkU & " "
                        SprucH = SprucH & "ctgköbo"
                        AntW = kzkU & " Freq 1 2 1 dec 7 2"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 34
                        SprucH = ""
                        AntW = "köbogr " + kzlA & " RW " & kennZ(rwY, "RW") & " reqtt GAT"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 35
                        SprucH = kzkU
                        ' One draw in three gives the first form. Otherwise a separate 1 in 3 draw
                        ' adds one more instruction before the vacate phrase.
                        If zuF(1, 3) = 3 Then
                            SprucH = SprucH & " taxeofrw RW " & kennZ(rwY, "RW") & " !"
                        Else
                            If zuF(1, 3) = 3 Then SprucH = SprucH & " mbtr RW " & kennZ(rwY, "RW") & " !"
                            SprucH = SprucH & " vac via " & Trim(kennZ(hP, 0))
                        End If
                        ' The taxi route and the hold-short phrase from step 1 complete the
                        ' instruction, and the reply copies it whole.
                        SprucH = Trim(SprucH) & " tax GAT via " & kennZ(tW, 0)
                        SprucH = Trim(SprucH) & " " & Trim(hsOG)
                        SprucH = Trim(Replace(SprucH, "  ", " "))
                        AntW = SprucH
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 36
                        ' As in the departure, no runway to cross sends the drill to the final
                        ' position report at step 41.
                        If hsoflaG = 0 Then
                            SchritT = 41
                            GoTo GlReP
                        End If
                        SprucH = ""
                        ' zä is 0 again on this click, so TeilStr returns the first runway listed.
                        If ZinStr(hsO, " ") > 0 Then RrW = TeilStr(hsO, " ", zä) Else RrW = hsO
                        AntW = kzkU & " rqcrrw " & kennZ(RrW, "RW")
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 37
                        If zuF(1, 2) = 1 Then
                            airC = zuF(1, 3)
                            SprucH = kzkU
                            SprucH = SprucH & " hsp traf " & airF(airC) & " " & zuF(1, 5) & " mil fin"
                            AntW = kzkU & " hsp"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        SchritT = SchritT + 1
                    Case 38
                        SprucH = kzkU
                        SprucH = SprucH & " crw " & kennZ(RrW, "RW")
                        AntW = SprucH
                        If zuF(1, 5) = 5 Then
                            SprucH = SprucH & " rpvac"
                            AntW = AntW & " Wilco"
                            vacflaG = True
                        End If
                        Call SaG()
                        SchritT = SchritT + 1
                    Case 39
                        If zuF(1, 5) = 3 Then
                            airC = zuF(1, 3)
                            SprucH = kzkU
                            SprucH = SprucH & " excrrw " & kennZ(RrW, "RW") & " traf " & airF(airC) & " " & zuF(1, 5) & " mil fin"
                            AntW = kzkU & " excrrw"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        SchritT = SchritT + 1
                    Case 40
                        If vacflaG Then
                            vacflaG = False
                            SprucH = ""
                            AntW = kzkU & " RW " & kennZ(RrW, "RW") & " vaced"
                            Call SaG()
                        Else
                            SchritT = SchritT + 1
                            GoTo GlReP
                        End If
                        SchritT = SchritT + 1

                    Case 41
                        SprucH = ""
                        AntW = kzkU & " Pos GAT reqlf"
                        Call SaG()
                        SchritT = SchritT + 1

                    Case 42
                        SprucH = kzkU & " lfa"
                        AntW = kzkU
                        Call SaG()
                        ' The next click hits Case Else and ends the landing.
                        SchritT = SchritT + 1

                    Case Else
                        alteAntwort = ""
                        Senden.Hide()

                End Select

        End Select
    End Sub



    ''' <summary>
    ''' Plays random entries from the Zufall table for the user to write down, all within this one
    ''' click. Some keys get a random value appended. AntW and alteAntwort are empty, so the log
    ''' gets only ground lines.
    ''' </summary>
    Private Sub KopierenFU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenFU.Click
        ' Kopieren üben
        Dim zeiL, zeilwaV, zä As Integer
        Dim AP As String
        Dim zeilNr As Int32
        alteAntwort = ""
        AntW = ""
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Protokoll Kopieren üben am " & Now & Chr(10))
        Randomize()
        pauS = 0
        SprachBoden.Checked = True
        ' Val gives 0 for text that is not a number, and then the loop plays nothing.
        zeiL = Val(InputBox("Wieviele Begriffe?", "Kopieren üben...", "30"))
        pauS = Val(InputBox("Wie lange Pause? (sinnvoll: 0-100)", "Kopieren üben...", "0"))
        zeilwaV = BzfDataXMLSet.Zufall.Rows.Count - 1

        For zä = 1 To zeiL
            ' Any row from index 0 can be drawn, and the same row can come up again.
            zeilNr = zuF(0, zeilwaV)
            AP = BzfDataXMLSet.Zufall.Rows(zeilNr)(0)

            Select Case AP
                Case "QNH"
                    AP = AP & " " & ZaH(zuF(995, 1040))
                Case "RW"
                    AP = AP & " " & ZaH(zuF(10, 35))
                Case "TW"
                    ' Codes 65 to 90 give one upper-case letter from A to Z.
                    AP = AP & " " & Chr(zuF(65, 90))
                Case "HP"
                    AP = AP & " " & Chr(zuF(65, 90))
                Case "via"
                    AP = AP & " " & Chr(zuF(65, 90))
                Case "hso"
                    AP = AP & " RW " & ZaH(zuF(10, 35))
                Case "crw"
                    AP = AP & " " & ZaH(zuF(10, 35))
                Case "nr"
                    AP = AP & " " & ZaH(zuF(1, 3))
                Case "tl"
                    ' The heading text runs from "010" to "360". For example, "070" is spelled "0
                    ' 7 0", while "100" matches ZaH's three-digit hundreds case and gives "1
                    ' Hundert".
                    AP = AP & " hea " & ZaH(Strings.Right("0" & zuF(1, 36), 2) & "0") & " deg"
                Case "tr"
                    AP = AP & " hea " & ZaH(Strings.Right("0" & zuF(1, 36), 2) & "0") & " deg"
                Case "cl"
                    ' Heights run from 1100 to 3600 ft. For example, "3600" gives "3 Tausend 6
                    ' Hundert".
                    AP = AP & " " & ZaH(zuF(11, 36) & "00") & " ft"
                Case "de"
                    AP = AP & " " & ZaH(zuF(11, 36) & "00") & " ft"
            End Select
            SprucH = AP
            Call SaG()
        Next
    End Sub


    ''' <summary>
    ''' Shows a random number in a message box for the user to say aloud, then plays the spoken
    ''' form. Retry draws the next one, and Cancel ends the drill.
    ''' </summary>
    Private Sub ZahlenFU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZahlenFU.Click
        Dim t, m, ret As Object
        Dim arT As Object
        Dim zahL As Object
        ' Zahlenübung

        alteAntwort = ""
        AntW = ""
        Randomize()
        pauS = 0
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Protokoll Zahlenübung am " & Now & Chr(10))
        zahL = zuF(1, 999)
BaCk:
        ' Three equally likely kinds: 1 to 999, whole hundreds from 100 to 99900, or a frequency
        ' from 112 to 137 with a decimal part.
        arT = zuF(1, 3)
        If arT = 1 Then
            zahL = zuF(1, 999)
            SprucH = ZaH(zahL)
        ElseIf arT = 2 Then
            zahL = zuF(1, 999) & "00"
            SprucH = ZaH(zahL)
        ElseIf arT = 3 Then
            t = zuF(112, 137)
            m = zuF(0, 9)
            ret = Choose(zuF(1, 4), "00", "25", "50", "75")
            ' For example, t = 121, m = 7 and ret = "25" show "121,725" and are spoken as 121,
            ' dec, 7, 2. Only the first digit of ret is spoken, and "00" adds none.
            zahL = t & "," & m & ret
            If Strings.Left(ret, 1) = "0" Then
                SprucH = ZaH(t) & " dec " & ZaH(m)
            Else
                SprucH = ZaH(t) & " dec " & ZaH(m) & " " & ZaH(Strings.Left(ret, 1))
            End If
        End If
        Dim re As MsgBoxResult
        ' The box appears before the speech, so the user says the number first and then hears it
        ' when the box closes.
        re = MsgBox(zahL, MsgBoxStyle.RetryCancel, "Sagen Sie die Zahl:")
        SprachBoden.Checked = True
        Call SaG()
        ' Retry loops back to BaCk, and the whole drill runs inside this one click.
        If re <> MsgBoxResult.Cancel Then GoTo BaCk
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Zahlenübung abgebrochen am " & Now & Chr(10))
    End Sub

    ''' <summary>
    ''' Setting SchritT to 0 makes any later Weiter click fall into Case Else for the current ProG,
    ''' so the stopped exercise cannot go on.
    ''' </summary>
    Private Sub Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbrechen.Click
        alteAntwort = ""
        Protokoll.SelectionFont = New Font("Arial Narrow", 8, FontStyle.Bold)
        Protokoll.AppendText("Abbruch des Benutzers...." & Now & Chr(10))
        Senden.Hide()
        SchritT = 0
    End Sub
    ''' <summary>
    ''' SaG runs again in full, so besides replaying the sound it writes the stored reply and the
    ''' ground line to the log a second time.
    ''' </summary>
    Private Sub Wiederholen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wiederholen.Click
        Call SaG()
    End Sub
    Private Sub Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speichern.Click
        Dim sFd As New SaveFileDialog()
        sFd.DefaultExt = "*.rtf"
        sFd.Filter = "RTF Files|*.rtf"
        ' The save runs only when the dialog returns OK with a file name, and SaveFile writes the
        ' log in rich-text format.
        If sFd.ShowDialog() = System.Windows.Forms.DialogResult.OK And sFd.FileName.Length > 0 Then
            Protokoll.SaveFile(sFd.FileName)
        End If
    End Sub
    Private Sub Loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loeschen.Click
        Dim x As MsgBoxResult
        Dim sFd As SaveFileDialog
        x = MsgBox("Vor dem Löschen speichern?", MsgBoxStyle.YesNoCancel, "Protokoll löschen...")
        ' No clears the log, Yes clears it once it is saved, and Cancel does nothing.
        If x = MsgBoxResult.No Then
            Protokoll.Text = ""
            Protokoll.ResetText()
        ElseIf x = MsgBoxResult.Yes Then
            sFd = New SaveFileDialog()
            sFd.DefaultExt = "*.rtf"
            sFd.Filter = "RTF Files|*.rtf"
            ' Cancelling the save dialog leaves the log as it is.
            If sFd.ShowDialog() = System.Windows.Forms.DialogResult.OK And sFd.FileName.Length > 0 Then
                Protokoll.SaveFile(sFd.FileName)
                Protokoll.Text = ""
                Protokoll.ResetText()
            End If
        End If
    End Sub
    Private Sub TextBoden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoden.CheckedChanged
        ' The ground station text is shown only while TextBoden is ticked.
        If TextBoden.Checked Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If
    End Sub
    Private Sub TextAntwort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextAntwort.CheckedChanged
        ' The expected reply is shown only while TextAntwort is ticked.
        If TextAntwort.Checked Then
            Label3.Visible = True
        Else
            Label3.Visible = False
        End If
    End Sub

    Private Sub Protcheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Protcheck.CheckedChanged
        ' The box is inverted: ticking Protcheck hides the log, and unticking it shows it again.
        If Not Protcheck.Checked Then
            Protokoll.Show()
        Else
            Protokoll.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Reads each XML file from the XMLDatei folder under the start-up path into the one dataset.
    ''' SaG, the Weiter steps and both drills read their tables from it, so the loading must finish
    ''' before any drill starts.
    ''' </summary>
    Private Sub BZFTrainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pfad As String
        pfad = Application.StartupPath
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\Antwort.xml")
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\Bodenstelle.xml")
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\KBRunwaysLandung.xml")
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\KBRunwaysStart.xml")
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\Runways.xml")
        BzfDataXMLSet.ReadXml(pfad & "\XMLDatei\Zufall.xml")
    End Sub
End Class
