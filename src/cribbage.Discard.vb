' Picks which two of a six-card cribbage hand to discard, either as a suggestion shown to the
' player or as the computer's own discard into crib. discardCards tries each pair of discards and
' scores the four kept cards with scorehand against every cut rank, then keeps the pair with the
' highest weighted score. Get15sValue gives a card's counting value so the discarded pair can be
' checked for fifteen. Both hands are read from cardtxt, and scorehand's results are read back
' from ftscore, smscore and sqscore.
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any hand value other than "Player" evaluates the computer's cards. Card strings carry the
    ''' rank first and the suit as the last character.
    ''' </summary>
    Public Sub discardCards(ByVal hand)
        Static handcardval(6) As Object
        Static testhand(2) As Object
        Static allhands(5) As Object
        Static selectedhand(2) As Object
        Static playedhand(6) As Object
        Dim i, icounter1, icounter2, CutRank, CurrentScore, KeptCount, HandScore, BestScore, handstart, handend, Cardadded, Fifteens As Object
        Dim n As Object
        ' A candidate must score at least zero to be selected.
        BestScore = 0
        If hand = "Player" Then
            'eval player hand
            handstart = 1
            handend = 6
            ' Cardadded sets the sign of the fifteen adjustment below. For the player it is True
            ' when the computer deals, and for the computer it is True when the computer does not
            ' deal.
            If ComputerDealer = True Then
                Cardadded = True
            Else
                Cardadded = False
            End If
        Else
            ' At beginner level no evaluation is done: the cards at positions 11 and 12 go
            ' straight to the crib.
            If mnuLevelBeginner.Checked Then
                crib(3) = cardtxt(11)
                crib(4) = cardtxt(12)
                strDealer = lblDealer.Text
                writetolog(strDealer)
                writetolog("Computer discarded " & cardtxt(11) & " " & cardtxt(12))
                Exit Sub
            End If
            'eval computer hand
            handstart = 7
            handend = 12
            If ComputerDealer = True Then
                Cardadded = False
            Else
                Cardadded = True
            End If
        End If
        ' Each unordered pair of the six positions is tried once as the discard, 15 pairs in all.
        For icounter1 = handstart To handend - 1
            For icounter2 = icounter1 + 1 To handend
                testhand(1) = cardtxt(icounter1)
                testhand(2) = cardtxt(icounter2)

                KeptCount = 0
                For i = handstart To handend
                    If cardtxt(i) = testhand(1) Or cardtxt(i) = testhand(2) Then
                    Else
                        KeptCount = KeptCount + 1
                        allhands(KeptCount) = cardtxt(i)
                        handcardval(KeptCount) = getSeqValue(allhands(KeptCount))
                        ' The scoring block runs once per pair, on the iteration that adds the
                        ' fourth kept card.
                        If KeptCount = 4 Then
                            Dim mixedSuits, hasJack
                            mixedSuits = False
                            hasJack = False
                            For n = 1 To 4
                                If n > 1 Then
                                    If Strings.Right(allhands(n), 1) <> Strings.Right(allhands(n - 1), 1) Then mixedSuits = True
                                End If
                                If Mid(allhands(n), 1, 1) = "J" Then hasJack = True
                            Next
                            ' Scoring with 99 as the fifth value gives a baseline. Each cut rank
                            ' below is measured against it, and HandScore is its total.
                            handcardval(5) = 99
                            For n = 1 To 5
                                playedhand(n) = handcardval(n)
                            Next n
                            'score the playedhand array
                            scorehand(playedhand)
                            Dim FirstTimeScore, firstSQscore, firstSMscore
                            FirstTimeScore = ftscore
                            firstSQscore = sqscore
                            firstSMscore = smscore
                            HandScore = ftscore + smscore + sqscore
                            ' Each cut rank is compared with BestScore on its own, so a pair is
                            ' chosen by its single best cut rank, not by a sum over all thirteen.
                            For CutRank = 1 To 13 'check all cards for potential hand
                                handcardval(5) = CutRank
                                For n = 1 To 5
                                    playedhand(n) = handcardval(n)
                                Next n
                                scorehand(playedhand)
                                CurrentScore = 0
                                If ftscore > 0 Then
                                    ' For CutRank 10 and above, ftscore gains are weighted four
                                    ' times as heavily as for lower ranks. smscore and sqscore
                                    ' gains always use the lower weight.
                                    If CutRank >= 10 Then
                                        CurrentScore = CurrentScore + (0.34782608695652173 * (ftscore - FirstTimeScore))
                                    Else
                                        CurrentScore = CurrentScore + (0.08695652173913043 * (ftscore - FirstTimeScore))
                                    End If
                                End If
                                CurrentScore = CurrentScore + (0.08695652173913043 * (smscore - firstSMscore))
                                CurrentScore = CurrentScore + (0.08695652173913043 * (sqscore - firstSQscore))
                                ' This bonus is added only when all four kept cards share a suit.
                                If mixedSuits = False Then
                                    CurrentScore = CurrentScore + 0.9782608695652174
                                End If
                                If hasJack = True Then 'set up the hand for J peg
                                    CurrentScore = CurrentScore + 0.25
                                End If
                                CurrentScore = CurrentScore + HandScore
                                ' The two discards count as a fifteen risk when they are of one
                                ' rank, when either card starts with 5, or when the two values
                                ' sum to 15.
                                If getSeqValue(testhand(1)) = getSeqValue(testhand(2)) Or _
                                            Mid(testhand(1), 1, 1) = "5" Or _
                                            Mid(testhand(2), 1, 1) = "5" Then
                                    Fifteens = True
                                ElseIf Get15sValue(testhand(1)) + Get15sValue(testhand(2)) = 15 Then
                                    Fifteens = True
                                Else
                                    Fifteens = False
                                End If
                                ' Example: discarding a 7 and an 8 gives 7 + 8 = 15, so
                                ' CurrentScore drops by 2 when Cardadded is True and rises by 2
                                ' otherwise.
                                If Fifteens = True Then
                                    If Cardadded = True Then
                                        CurrentScore = CurrentScore - 2
                                    Else
                                        CurrentScore = CurrentScore + 2
                                    End If
                                End If
                                ' With >=, a later pair or cut rank wins a tie.
                                If CurrentScore >= BestScore Then
                                    BestScore = CurrentScore
                                    selectedhand(1) = testhand(1)
                                    selectedhand(2) = testhand(2)
                                End If
                            Next CutRank
                        End If
                    End If
                Next i
            Next icounter2
        Next icounter1

        ' The player only sees the suggestion in lblDiscard. The computer's choice goes into
        ' crib(3) and crib(4) and is logged after the dealer label text.
        If hand = "Player" Then
            lblDiscard.Text = "Discard " & vbCrLf & selectedhand(1) & " " & selectedhand(2)
            lblDiscard.Visible = True
        Else ' I selected the best crib cards.
            crib(3) = selectedhand(1)
            crib(4) = selectedhand(2)
            strDealer = lblDealer.Text
            writetolog(strDealer)
            writetolog("Computer discarded " & selectedhand(1) & " " & selectedhand(2))
        End If
    End Sub
    ''' <summary>
    ''' The value comes from the leading rank characters: "10S" gives 10, "KH" gives 10, "AC" gives
    ''' 1 and "7D" gives 7.
    ''' </summary>
    Public Function Get15sValue(ByVal gtcardtxt) As Int32
        Dim cardval As Object
        cardval = gtcardtxt
        ' This check has to come first, because a ten's first character alone is "1" and Val would
        ' return 1.
        If Strings.Left(cardval, 2) = "10" Then
            Get15sValue = 10
        Else
            cardval = Mid(cardval, 1, 1)
            Select Case cardval
                Case "J", "Q", "K"
                    Get15sValue = 10
                Case "A"
                    Get15sValue = 1
                Case Else
                    Get15sValue = Val(cardval)
            End Select
        End If
    End Function
End Class
