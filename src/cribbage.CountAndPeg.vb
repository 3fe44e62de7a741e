' Scores a shown cribbage hand or crib and moves the pegs on the board. DetermineScore picks four
' cards from cardtxt (copying the crib into it first when scoring the crib), shows them, and
' passes their values plus the starter in cardtxt(13) to scorehand. It then adds nibs and flush
' points to the fifteen, run and pair totals that scorehand leaves in form fields. peg reads
' pscore or cscore and recolours the hole and chole controls: automatically when mnuPegPoints is
' unchecked, or step by step with a wait on Timer1 when it is checked. Scores fold onto a 60-hole
' track, and 121 or more is shown at index 0.
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores "Player", "Computer" or "Crib", builds the score lines in msgboxtxt and the title in
    ''' msgboxtitle, and returns the total. It returns 0 once GameOver is True. Any other hand name
    ''' leaves firstCard and lastCard empty.
    ''' </summary>
    Function DetermineScore(ByVal hand) As Object
        Dim card As String
        Dim scoreText
        Dim firstCard
        Dim lastCard
        Dim total As Object
        Dim title
        Dim cardNo
        Dim shownCount
        Dim mixedSuits
        Dim extraPoints
        Dim hasNibs
        DetermineScore = 0
        If GameOver = True Then
            'Do Nothing
        Else
            ' Static, so both arrays keep their contents between calls; slots 1 to 4 hold the
            ' shown cards, slot 5 holds the starter, and slot 0 is not written here.
            Static cardValues(5) As Object
            Static cardNames(5) As Object
            'Run Scoring Subroutine

            If hand = "Player" Then
                title = "Player's hand: "
                firstCard = 1
                lastCard = 6
            ElseIf hand = "Computer" Then
                title = "Computer's hand: "
                firstCard = 7
                lastCard = 12
            ElseIf hand = "Crib" Then
                title = "Crib: "
                firstCard = 1
                lastCard = 4
                ' For the crib, the first four cardtxt slots are overwritten with the crib cards,
                ' so any later read of cardtxt(1..4) sees the crib rather than the cards that were
                ' there before.
                For cardNo = 1 To 4
                    cardtxt(cardNo) = crib(cardNo)
                Next cardNo
                picCrib.Visible = False
            End If

            shownCount = 0
            mixedSuits = False
            For cardNo = firstCard To lastCard
                ' In a six-card hand, cards matching any of the four crib cards were discarded and
                ' are skipped. Six cards with two discards therefore give four shown cards, in
                ' picPlayersPlay(0..3) and cardValues(1..4).
                If hand <> "Crib" And (cardtxt(cardNo) = crib(1) Or cardtxt(cardNo) = crib(2) Or cardtxt(cardNo) = crib(3) Or cardtxt(cardNo) = crib(4)) Then
                Else
                    card = cardtxt(cardNo)
                    displayCard(picPlayersPlay(shownCount), card)
                    picPlayersPlay(shownCount).Visible = True
                    ' shownCount is incremented after the picture box is used and before the
                    ' arrays are filled, so the picture boxes are 0-based while cardValues and
                    ' cardNames are 1-based.
                    shownCount = shownCount + 1
                    cardValues(shownCount) = getSeqValue(card)
                    cardNames(shownCount) = card
                    If shownCount > 1 Then
                        ' The last character of a card string is its suit; comparing each card
                        ' with the one before it sets mixedSuits as soon as any two neighbours
                        ' differ.
                        If Strings.Right(cardNames(shownCount), 1) <> Strings.Right(cardNames(shownCount - 1), 1) Then	'Only checking flush from hand/crib not count
                            mixedSuits = True
                        End If
                    End If

                    ' A jack whose suit equals the starter's suit (the last character of
                    ' cardtxt(13)) earns one point.
                    If Mid(cardtxt(cardNo), 1, 1) = "J" And Strings.Right(cardtxt(cardNo), 1) = Strings.Right(cardtxt(13), 1) Then
                        hasNibs = 1
                    End If
                End If
            Next cardNo

            card = cardtxt(13)
            cardValues(5) = getSeqValue(card)
            'Tag along  the starter (the 5th card) (up-card or crib up-card)
            ' ftscore, sqscore and smscore are read below, but this method never sets them itself.
            scorehand(cardValues)

            If ftscore > 0 Then
                scoreText = "Fifteen for " & ftscore & " " & vbLf
            End If
            If sqscore > 0 Then
                scoreText = scoreText & "Sequence for " & sqscore & vbLf
            End If
            If smscore > 0 Then
                ' Three of a kind gives 6 and four of a kind gives 12; any other positive total,
                ' such as 4 from two separate pairs, is reported under the "Pair" wording.
                Select Case smscore
                    Case 6 'pair royal
                        scoreText = scoreText & "Pair royal for " & smscore & vbLf
                    Case 12 'double pair royal
                        scoreText = scoreText & "Double pair royal for " & smscore & vbLf
                    Case Else 'pair
                        scoreText = scoreText & "Pair for " & smscore & vbLf
                End Select

            End If
            If hasNibs = 1 Then
                ' When globknob is non-empty, its text replaces the word "Nibs" in the line.
                If globknob > "" Then	'Is hand has knob
                    scoreText = scoreText & "One for his " & globknob & vbLf
                Else
                    scoreText = scoreText & "One for his Nibs" & vbLf
                End If
                extraPoints = extraPoints + 1
            End If
            If mixedSuits = False Then	'has a flush
                ' A four-card flush that also matches the starter scores 5. Without the starter it
                ' scores 4 for a hand and nothing for the crib.
                If Strings.Right(cardNames(1), 1) = Strings.Right(cardtxt(13), 1) Then	'First card and starter card same suit (5)
                    scoreText = scoreText & "Flush for 5" & vbLf
                    extraPoints = extraPoints + 5
                Else
                    'hand isn't crib
                    If hand <> "Crib" Then
                        scoreText = scoreText & "Flush for 4" & vbLf
                        extraPoints = extraPoints + 4
                    End If
                End If
            End If

            ' Example: fifteens 4, a run of 3 and one pair 2, plus nibs and no flush, gives 4 + 3
            ' + 2 + 1 = 10. extraPoints holds only the nibs and flush points.
            total = extraPoints + ftscore + sqscore + smscore
            msgboxtxt = scoreText
            If total = 1 Then
                msgboxtitle = title & total & ""
            Else
                msgboxtitle = title & total & ""
            End If
            DetermineScore = total
        End If
    End Function
    ''' <summary>
    ''' whopeg "P" moves the player's red pegs in hole; any other value moves the computer's blue
    ''' pegs in chole.
    ''' </summary>
    Sub peg(ByVal whopeg)
        If mnuPegPoints.Checked = False Then
            If whopeg = "P" Then
                ' Automatic mode: the front peg moves to the new score and the back peg's hole is
                ' cleared. Example: with pegs at 10 and 15 and pscore 22, hole(22) turns red and
                ' hole(10) black, leaving lastPegPos 15 and CurrentPegPos 22. Scores from 61 to
                ' 120 use hole(score - 60), so 75 lights hole(15).
                If pscore > CurrentPegPos Then
                    If pscore >= 121 Then
                        hole(0).BackColor = System.Drawing.Color.Red
                    Else
                        If pscore <= 60 Then
                            hole(pscore).BackColor = System.Drawing.Color.Red
                        Else
                            hole(pscore - 60).BackColor = System.Drawing.Color.Red
                        End If
                    End If
                    'Remove last checkbox
                    If lastPegPos <= 60 Then
                        hole(lastPegPos).BackColor = System.Drawing.Color.Black
                    Else
                        hole(lastPegPos - 60).BackColor = System.Drawing.Color.Black
                    End If
                    lastPegPos = CurrentPegPos
                    CurrentPegPos = pscore
                End If
            Else
                ' Same steps as the player branch, using cscore, chole, blue and the c-prefixed
                ' positions.
                If cscore > cCurrentPegPos Then
                    If cscore >= 121 Then
                        chole(0).BackColor = System.Drawing.Color.Blue
                    Else
                        If cscore <= 60 Then
                            chole(cscore).BackColor = System.Drawing.Color.Blue
                        Else
                            chole(cscore - 60).BackColor = System.Drawing.Color.Blue
                        End If
                    End If
                    'Remove last checkbox
                    If clastPegPos <= 60 Then
                        chole(clastPegPos).BackColor = System.Drawing.Color.Black
                    Else
                        chole(clastPegPos - 60).BackColor = System.Drawing.Color.Black
                    End If
                    clastPegPos = cCurrentPegPos
                    cCurrentPegPos = cscore
                End If
            End If
            ' The game-over check runs only in the automatic branch.
            SeeIFGameOver()
        Else 'counting points
            whoToPeg = whopeg
            If whoToPeg = "P" Then
                ' Counting mode: if the hole for the current score is already coloured, nothing
                ' changes. Scores above 120 skip this check.
                If pscore <= 60 Then
                    If hole(pscore).BackColor <> Color.Black Then
                        Exit Sub
                    End If
                ElseIf pscore <= 120 Then
                    If hole(pscore - 60).BackColor <> Color.Black Then
                        Exit Sub
                    End If
                End If
                'Remove Last
                If lastPegPos < 0 Then
                    lastPegPos = 61 + lastPegPos
                End If
                If lastPegPos > 60 Then
                    lastPegPos = lastPegPos - 60
                End If
                If CurrentPegPos > 60 Then
                    CurrentPegPos = CurrentPegPos - 60
                End If
                ' The old back peg's hole is cleared and the front peg's hole is recoloured, so
                ' lastPegPos and CurrentPegPos end up equal.
                hole(lastPegPos).BackColor = System.Drawing.Color.Black

                lastPegPos = CurrentPegPos
                hole(lastPegPos).BackColor = System.Drawing.Color.Red
            Else
                If cscore <= 60 Then
                    If chole(cscore).BackColor <> Color.Black Then
                        Exit Sub
                    End If
                ElseIf cscore <= 120 Then
                    If chole(cscore - 60).BackColor <> Color.Black Then
                        Exit Sub
                    End If
                End If
                'Remove Last
                If clastPegPos < 0 Then
                    ' Same folding as the player branch, applied to the computer's positions.
                    clastPegPos = 61 + clastPegPos
                End If
                If clastPegPos > 60 Then
                    clastPegPos = clastPegPos - 60
                End If
                If cCurrentPegPos > 60 Then
                    cCurrentPegPos = cCurrentPegPos - 60
                End If
                chole(clastPegPos).BackColor = System.Drawing.Color.Black

                clastPegPos = cCurrentPegPos
                chole(clastPegPos).BackColor = System.Drawing.Color.Blue
            End If
            ' Blocks while pumping Windows messages until Timer1.Enabled is set back to False
            ' elsewhere, so the caller does not continue until then.
            Timer1.Enabled = True
            While Timer1.Enabled
                DoEvents()
            End While
        End If
    End Sub

End Class
