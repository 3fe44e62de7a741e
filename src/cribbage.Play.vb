Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on player hand card Index. During the discard it raises or lowers the
    ''' card and, once btnDiscard is hidden, moves the two raised cards to the crib and turns
    ''' the starter. During the play it lays the card, scores it, lets the computer reply,
    ''' handles the go and 31, and scores the hands and crib once both sides have played four
    ''' cards.
    ''' </summary>
    Public Sub picPlayerHand_Click(ByVal Index As Integer)

        Dim j As Object          'Loop counters
        Dim p As Integer
        Dim i As Object
        Dim x, ctr As Object
        Dim PlayerPoints As Integer
        Dim ComputerPoints As Integer
        Dim OKtoContinue As Object = False        'Boolean to indicate computer can move to next phase
        Dim CardToPlayFound As Object = False     'Indicates the player still has a card that keeps the count at 31 or less
        Dim CardOfferedtoComp As Object           'Indicates the computer played while the player could not

        ' GameOver is cleared on every click, so only a SeeIFGameOver call made during this
        ' click can stop the handler.
        GameOver = False
        ' Under Mono the card keeps the mouse until this handler returns, so without this the
        ' first click on OK during the waits below would come back here as a card click.
        picPlayerHand(Index).Capture = False
        lblPscoreMsg.Text = ""
        lblCscoreMsg.Text = ""

        'OK, flagged 2 cards ready for the crib
        'Lets get switched up
        Static btnCardName(6) As String

        For p = 0 To 6
            btnCardName(p) = ""
        Next

        ' Static keeps these arrays between clicks, but PlayCard and btnCardName are cleared
        ' at the start of each call, so nothing carries over in them.
        Static PlayCard(10) As Object
        Static RevSeq(10) As Object

        x = 0

        For p = 0 To 10
            PlayCard(p) = ""
        Next

        ' The registration message is shown at most once while RegMsgShown stays True, and
        ' only after the player passes 70 points.
        If pscore > 70 And RegMsgShown = False And Registered = False Then
            RegMsgShown = True
            frmRegMsg.ShowDialog()
        End If

        ' btnCardName is indexed by playercount, the number of cards the player has laid in
        ' the current count. The 31 check below runs first on every click; when it fails, all
        ' six hand boxes are enabled again and nothing else changes.
        btnCardName(playercount) = picPlayerHand(Index).Tag

        'First Check if Card can be laid on the table (Is count < 32)
        If (playcount + Get15sValue(btnCardName(playercount)) > 31) Then
            'Same as the computer, if the card puts count > 31, cannot lay that card
            lblPscoreMsg.Text = "Count cannot exceed 31, choose a lower card."

            'Cannot 31 so have to show the other cards in the hand
            For p = 0 To 5
                picPlayerHand(p).Enabled = True
            Next


        Else

            'then check if bottom of cards and hiding when laying cards to the crib
            If picPlayerHand(Index).Top = cardseltop And btnDiscard.Visible = True Then
                ' Clicking a raised card during the discard lowers it again and takes it back
                ' out of the crib choices.
                picPlayerHand(Index).Top = cardnotseltop
                btnDiscard.Enabled = False
                lblPlayerMsg.Text = "Choose 2 cards to discard to the crib"

                CribCount = CribCount - 1
            Else
                ' CribCount is raised first and rolled back, with a beep, when a third crib
                ' card is chosen during the discard.
                CribCount = CribCount + 1
                If CribCount > 2 And btnDiscard.Visible = True Then
                    'Trying to put more than two cards in the crib.
                    CribCount = CribCount - 1
                    Beep()
                Else
                    ' During the play, with btnDiscard hidden, a count above 2 sends the click
                    ' to the Else branch that lays the card. This branch only handles crib
                    ' selection and the discard itself.
                    If CribCount <= 2 Then

                        picPlayerHand(Index).Top = cardseltop
                        'If two cards (or more) have been flagged to go in crib then prompt for submit (cribcount = 2)
                        If CribCount = 2 Then
                            btnDiscard.Enabled = True
                            lblPlayerMsg.Text = "Click on 'OK' to confirm"
                        Else
                            btnDiscard.Enabled = False
                            lblPlayerMsg.Text = "Choose 2 cards for the crib"
                        End If
                        'Then calculate current position of players hand, cards may be missing/or show but be hidden

                        x = 0
                        i = 0
                        ' The compaction runs only once btnDiscard is hidden. Raised cards go
                        ' to crib(1) and crib(2), and the rest are packed left into boxes 0 to
                        ' 3. With six cards and two chosen, x ends at 4, which leaves boxes 4
                        ' and 5 spare.
                        If btnDiscard.Visible = False Then
                            For p = 0 To 5
                                If picPlayerHand(p).Top = cardseltop Then
                                    i = i + 1
                                    crib(i) = picPlayerHand(p).Tag
                                    picPlayerHand(p).Top = cardnotseltop
                                Else
                                    picPlayerHand(x).Image = picPlayerHand(p).Image
                                    picPlayerHand(x).Tag = picPlayerHand(p).Tag
                                    picPlayerHand(x).Top = cardnotseltop
                                    x = x + 1
                                End If
                            Next
                            'So know how many cards in hand and position they take.
                            picPlayerHand(4).Visible = False
                            picPlayerHand(5).Visible = False
                            writetolog("You discarded " & crib(1) & " " & crib(2))
                            writetolog("Starter card is " & cardtxt(13))

                            'Hide the computers' middle cards
                            picComputersHand(4).Visible = False
                            picComputersHand(5).Visible = False
                            'Show the starter card picture box and load startercard with starter card
                            lblStarter.Visible = True
                            picStarter.Visible = True

                            'Tag property holds card text, button name = index card number
                            picStarter.Tag = cardtxt(13)
                            displayCard(picStarter, cardtxt(13))

                            'If Jack then get 2 for his heels... unless its the computer's deal then he gets 2 points.
                            If Strings.Left(cardtxt(13), 1) = "J" Then
                                ' A jack turned as the starter scores 2 for the dealer.
                                If ComputerDealer = True Then
                                    lblCscoreMsg.Text = "Computer gets 2 for his Heels"
                                    cscore = cscore + 2
                                    txtcscore.Text = cscore

                                    peg("C")
                                Else

                                    lblPscoreMsg.Text = "You get 2 for his Heels"
                                    pscore = pscore + 2
                                    txtpscore.Text = pscore

                                    peg("P")
                                End If
                            End If

                            'Now hide the discard stuff
                            SeeIFGameOver()
                            ' A win from his heels stops the deal before the play is set up.
                            If GameOver = True Then
                                Exit Sub
                            End If
                            lblDiscard.Visible = False

                            'Make the count available
                            lblCount.Visible = True
                            txtPlayCount.Visible = True

                            lblPlayerMsg.Text = "Click on a card to play"
                            'Then allow computer to play

                            If ComputerDealer = False Then

                                ' When the player deals, the computer leads. Control jumps
                                ' straight into the computer's choice with x = 0 and an empty
                                ' PlayCard list, skipping the code that lays a player card.
                                x = 0
                                GoTo PlayCardType
                            End If
                        End If

                    Else
                        ' The hand stays disabled until the end of the play step, so the waits
                        ' below that pump messages cannot start a second card play.
                        For p = 0 To 5
                            picPlayerHand(p).Enabled = False
                        Next


                        'Computer deals then continue to play.
                        ' He's laying his played card on the table
                        picPlayersPlay(playercount).Visible = True
                        picPlayersPlay(playercount).Tag = btnCardName(playercount)
                        displayCard(picPlayersPlay(playercount), btnCardName(playercount))

                        writetolog("You played " & btnCardName(playercount))
                        ' Only the Tag and image move left over the played card; the box
                        ' positions stay as they are.
                        If Index < 5 Then
                            For p = Index To 3

                                picPlayerHand(p).Tag = picPlayerHand(p + 1).Tag
                                displayCard(picPlayerHand(p), picPlayerHand(p).Tag)
                            Next
                        End If
                        ' This hides the rightmost hand card still shown, so it must use
                        ' playercount before the increment below. For the first card of the
                        ' deal, 3 - (0 + 0) hides box 3; for the second card of the same
                        ' count, box 2.
                        picPlayerHand(3 - (playercount + TotalPlayerCount)).Visible = False

                        'Now the user's card has been laid lets see what this means for us
                        'First lets see if we should be scoring any points (7th August 2006)
                        'For a start, lets see what the total count is now.
                        playcount = playcount + Get15sValue(btnCardName(playercount))
                        playercount = playercount + 1

                        'Right we should now add to the card text array.
                        x = 0
                        For p = 0 To 10
                            PlayCard(p) = ""
                        Next

                        ' PlayCard is rebuilt 1-based in play order by taking the two rows of
                        ' table boxes in turns, leader first. This matches the real order only
                        ' while both sides alternate within the count. PlayCard(0) is left
                        ' empty.
                        For p = 0 To 3
                            If ComputerPlaysFirst = False Then
                                If picPlayersPlay(p).Tag > "" And picPlayersPlay(p).Visible = True Then
                                    x = x + 1
                                    PlayCard(x) = picPlayersPlay(p).Tag
                                End If


                                If picComputersPlay(p).Tag > "" And picComputersPlay(p).Visible = True Then
                                    x = x + 1
                                    PlayCard(x) = picComputersPlay(p).Tag
                                End If
                            Else 'Isn't reversed
                                If picComputersPlay(p).Tag > "" And picComputersPlay(p).Visible = True Then
                                    x = x + 1
                                    PlayCard(x) = picComputersPlay(p).Tag
                                End If


                                If picPlayersPlay(p).Tag > "" And picPlayersPlay(p).Visible = True Then
                                    x = x + 1
                                    PlayCard(x) = picPlayersPlay(p).Tag
                                End If
                            End If
                        Next


                        'Peform part 3 first to make more sense, Lets work out pairs
                        CardOfferedtoComp = False

                        If x >= 1 Then

                            ' Pair points build up: 2 for a pair, 4 more for a pair royal (6),
                            ' and 6 more for a double pair royal (12). Each step looks one
                            ' card further back.
                            If getSeqValue(PlayCard(x)) = getSeqValue(PlayCard(x - 1)) Then
                                'Means we have a pair
                                pscore = pscore + 2
                                lblPscoreMsg.Text = "You get Pair for 2"
                                If x >= 2 Then

                                    'Pair Royal
                                    If getSeqValue(PlayCard(x)) = getSeqValue(PlayCard(x - 2)) Then
                                        lblPscoreMsg.Text = "You get a Pair Royal for 6"
                                        pscore = pscore + 4
                                        'Double Pair Royal
                                        If x >= 3 Then
                                            If getSeqValue(PlayCard(x)) = getSeqValue(PlayCard(x - 3)) Then
                                                lblPscoreMsg.Text = "You get a Double Pair Royal for 12!"
                                                pscore = pscore + 6
                                            End If
                                        End If
                                    End If
                                End If

                            End If

                        End If


                        'Lets see if it is a sequence
                        If x >= 1 Then

                            'Need to ensure that all cards played are sequential,
                            '(9,10,Q = 11,12,13 = 36) now changed to face (Jack,Queen,King = 13) for Sequencing
                            For p = 1 To x

                                ' The rank values of every card in the current count go into
                                ' RevSeq from index 1. DeterminePlaySequence gets the number
                                ' of entries, and any positive result is added as points.
                                RevSeq(p) = getSeqValue(PlayCard(p))
                            Next
                            ctr = DeterminePlaySequence(RevSeq, x)
                            If ctr > 0 Then
                                'Sequence of three
                                pscore = pscore + ctr
                                If lblPscoreMsg.Text > "" Then
                                    lblPscoreMsg.Text = lblPscoreMsg.Text & " and a Sequence for " & ctr
                                Else
                                    lblPscoreMsg.Text = "You get Sequence for " & ctr
                                End If
                            End If


                        End If

                        ' Fifteen scores only when the running count lands exactly on 15.
                        If playcount = 15 Then
                            pscore = pscore + 2
                            If lblPscoreMsg.Text > "" Then
                                lblPscoreMsg.Text = lblPscoreMsg.Text & " and Fifteen for 2"
                            Else
                                lblPscoreMsg.Text = "You get Fifteen for 2"
                            End If
                        End If

                        If lblPscoreMsg.Text > "" Then writetolog(lblPscoreMsg.Text & ". Your Score is " & Str(pscore))

                        SeeIFGameOver()
                        If GameOver = True Then
                            Exit Sub
                        End If

                        'Now lets work out what the computer can do
PlayCardType:
                        ' The computer plays four cards per deal, and totalcomputercount +
                        ' computercount of them are already down. Only cCardtxt(0) to
                        ' cCardtxt(3 - that sum) are still in hand, so after two cards the
                        ' searches below look at indices 0 and 1 only.
                        If totalcomputercount + computercount < 4 Then
                            If playcount < 15 Then

                                'Computer will play a card that adds to 15.
                                For p = 0 To 3 - (totalcomputercount + computercount)
                                    If Get15sValue(cCardtxt(p)) + playcount = 15 Then
                                        OKtoContinue = True

                                        cscore = cscore + 2
                                        lblCscoreMsg.Text = "Computer gets Fifteen for 2"
                                        For j = 1 To x
                                            RevSeq(j) = getSeqValue(PlayCard(j))
                                        Next

                                        ' The candidate is tried at position x + 1 without
                                        ' moving x; x only grows when the card is really
                                        ' played below.
                                        RevSeq(x + 1) = getSeqValue(cCardtxt(p))

                                        ctr = DeterminePlaySequence(RevSeq, x + 1)
                                        If ctr > 0 Then
                                            cscore = cscore + ctr
                                            lblCscoreMsg.Text = lblCscoreMsg.Text & " and a Sequence for " & ctr
                                        End If

                                        ' pairText keeps just the label for the largest pair group,
                                        ' because the 2, 4 and 6 added to cscore already sum
                                        ' to that group's total.
                                        Dim pairText As Object = ""     'short term field
                                        If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x)) Then
                                            cscore = cscore + 2
                                            pairText = " and Pair for 2"
                                            'Check pair of three and four

                                            If x > 1 Then
                                                If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x - 1)) Then
                                                    cscore = cscore + 4
                                                    pairText = " and Pair Royal for 6"
                                                    'Better check for Double Pair Royal
                                                    If x > 2 Then
                                                        If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x - 2)) Then
                                                            cscore = cscore + 6
                                                            pairText = " and Double Pair Royal for 12"
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If

                                        lblCscoreMsg.Text = lblCscoreMsg.Text & pairText

                                        Exit For

                                    End If
                                Next 'p
                            End If  'If playcount < 15 Then

                            'So computer is not going to win game, so now if he can make a pair then do that
                            If OKtoContinue = False Then
                                For p = 0 To 3 - (totalcomputercount + computercount)
                                    If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x)) Then
                                        ' A pair is taken only if the count stays at 31 or
                                        ' less.
                                        If playcount + Get15sValue(cCardtxt(p)) < 32 Then
                                            OKtoContinue = True
                                            cscore = cscore + 2
                                            If lblCscoreMsg.Text > "" Then
                                                lblCscoreMsg.Text = lblCscoreMsg.Text & " and Pair for 2"
                                            Else
                                                lblCscoreMsg.Text = "Computer gets Pair for 2"

                                            End If

                                            'Then check for Pair Royal and Double Pair Royal
                                            If x > 1 Then
                                                If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x - 1)) Then
                                                    cscore = cscore + 4
                                                    lblCscoreMsg.Text = "Computer gets Pair Royal for 6"
                                                    If x > 2 Then
                                                        If getSeqValue(cCardtxt(p)) = getSeqValue(PlayCard(x - 2)) Then
                                                            cscore = cscore + 6
                                                            lblCscoreMsg.Text = "Computer gets Double Pair Royal for 12"
                                                        End If
                                                    End If

                                                End If
                                            End If 'If x > 1 Then

                                            Exit For
                                        End If
                                    End If
                                Next
                            End If

                            'So no pair possible, can he make a sequence

                            'Need to ensure that all cards played are sequential,
                            '(9,10,Q = 11,12,13 = 36) now changed to face (Jack,Queen,King = 13) for Sequencing

                            If OKtoContinue = False Then

                                ' A run needs at least two cards already in this count, so the
                                ' computer's card would be the third.
                                If x > 1 Then 'Would be two before this point (a card has been played)
                                    For p = 0 To 3 - (totalcomputercount + computercount)
                                        ' RevSeq is refilled for each candidate because the
                                        ' previous candidate overwrote position x + 1.
                                        For j = 1 To x
                                            RevSeq(j) = getSeqValue(PlayCard(j))
                                        Next
                                        If playcount + Get15sValue(cCardtxt(p)) < 32 Then
                                            RevSeq(x + 1) = getSeqValue(cCardtxt(p))
                                            ctr = DeterminePlaySequence(RevSeq, x + 1)

                                            If ctr > 0 Then
                                                OKtoContinue = True
                                                cscore = cscore + ctr

                                                If lblCscoreMsg.Text > "" Then
                                                    lblCscoreMsg.Text = lblCscoreMsg.Text & " and a Sequence for " & ctr
                                                Else
                                                    lblCscoreMsg.Text = "Computer gets Sequence for " & ctr
                                                End If


                                                Exit For

                                            End If

                                        End If
                                    Next 'p
                                End If
                            End If


                            'At this point if no card is down in this round then lets see what he should lead with
                            If OKtoContinue = False Then
                                ' The lead choice applies only when neither side has put a
                                ' card down in this count.
                                If computercount = 0 And playercount = 0 Then
                                    'First look see if computer has a pair
                                    For p = 0 To 2 - (totalcomputercount + computercount)

                                        ' Only neighbouring entries of cCardtxt are compared,
                                        ' so a pair is seen only when its two cards sit next
                                        ' to each other; pairs of fives are excluded. Rnd()
                                        ' returns a value in [0, 1), so the pair card is led
                                        ' about 60 percent of the time.
                                        If (getSeqValue(cCardtxt(p)) = getSeqValue(cCardtxt(p + 1))) And (getSeqValue(cCardtxt(p + 1)) <> 5) Then
                                            'Computer only has a pair, so lets see if we can get him to fold by giving him the pair.
                                            If Rnd() > 0.4 Then
                                                OKtoContinue = True
                                                Exit For
                                            End If
                                        End If
                                    Next p


                                    'Hail Mary card is if computer holds a 3 card, get him to play 3
                                    If (OKtoContinue = False) Then
                                        ' This takes the first card whose rank is above 2 and
                                        ' below 5, or above 5. Aces, twos and fives are passed
                                        ' over here, so a hand holding only those leaves
                                        ' OKtoContinue False.
                                        For p = 0 To 3 - (totalcomputercount + computercount)

                                            If (getSeqValue(cCardtxt(p)) < 5 And getSeqValue(cCardtxt(p)) > 2) Then
                                                OKtoContinue = True
                                                Exit For
                                            Else
                                                If (getSeqValue(cCardtxt(p)) > 5) Then
                                                    OKtoContinue = True
                                                    Exit For
                                                End If
                                            End If

                                        Next  'p
                                    End If
                                End If
                            End If


                            ' The scan runs from the last remaining card down. A total of 21
                            ' or 5 is avoided because a ten-value reply would make 31 or 15.
                            If OKtoContinue = False Then
                                'So cannot make any of the scoring combination so far, see if he can play anything at all
                                For p = 3 - (totalcomputercount + computercount) To 0 Step -1

                                    'Check that it isn't a card that totals 21 or 5 (only to be played to win)
                                    'Lets try a card that isn't 1 first.
                                    If Not Get15sValue(cCardtxt(p)) + playcount = 21 And Not Get15sValue(cCardtxt(p)) + playcount = 5 Then
                                        If playcount + Get15sValue(cCardtxt(p)) < 32 Then
                                            'So computer will play somehting, not 21 or 5
                                            OKtoContinue = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If

                            ' Last resort: the first card that keeps the count at 31 or less.
                            ' If none does, the computer does not play on this pass.
                            If OKtoContinue = False Then
                                'Last chance now, OK, just about anything is better than nothing
                                'pick the first one
                                For p = 0 To 3 - (totalcomputercount + computercount)
                                    If playcount + Get15sValue(cCardtxt(p)) < 32 Then
                                        OKtoContinue = True

                                        Exit For
                                    End If
                                Next
                            End If



                        End If  'If totalcomputercount+computercount < 4 then

                        'In theory we should now have a card to play
                        If OKtoContinue = True Then
                            'Computer can play a card
                            x = x + 1
                            ' Every search above sets OKtoContinue only just before its Exit
                            ' For, so p still holds the index of the chosen card in cCardtxt.
                            ' A new path that sets the flag without leaving its loop would
                            ' play the wrong card.
                            PlayCard(x) = cCardtxt(p)

                            picComputersPlay(computercount).Visible = True
                            picComputersPlay(computercount).Tag = cCardtxt(p)
                            displayCard(picComputersPlay(computercount), cCardtxt(p))

                            writetolog("Computer played " & cCardtxt(p))
                            If lblCscoreMsg.Text > "" Then writetolog(lblCscoreMsg.Text & ". Computer's Score is " & Str(cscore))

                            'Now delete the card from the computers hand
                            computercount = computercount + 1
                            playcount = playcount + Get15sValue(cCardtxt(p))
                            ' This closes the gap over the played card. The loop reads index i
                            ' + 1 up to 5, so cCardValue and cCardtxt need at least six slots.
                            For i = p To 4

                                cCardValue(i) = cCardValue(i + 1)
                                cCardtxt(i) = cCardtxt(i + 1)
                            Next

                            'And hide the last card
                        End If 'If OKtoContinue =True then
                        ' This hides the rightmost computer hand card still shown; after its
                        ' first card, 4 - 1 hides box 3. It runs whether or not a card was
                        ' played on this pass.
                        picComputersHand(4 - (totalcomputercount + computercount)).Visible = False

                        'Check if player has cards left
                        For p = 0 To 3
                            ' Only visible hand boxes are checked, since those are the
                            ' player's unplayed cards.
                            If picPlayerHand(p).Visible = True Then
                                btnCardName(p) = picPlayerHand(p).Tag
                                If Get15sValue(btnCardName(p)) + playcount <= 31 Then
                                    CardToPlayFound = True
                                End If
                            End If
                        Next 'p

                        SeeIFGameOver()
                        If GameOver = True Then Exit Sub
                        'Lets see if we should be allowing player to play
                        If CardToPlayFound = False Then  'Player has no card that keeps the count at 31 or less
                            ' The player cannot go but the computer just played, so the
                            ' computer keeps playing while it has cards. CardOfferedtoComp
                            ' later gives it the go or 31.
                            If OKtoContinue = True Then
                                CardOfferedtoComp = True
                                If computercount + totalcomputercount < 4 Then

                                    OKtoContinue = False
                                    CribCount = CribCount + 1
                                    'Let the computer play his next card.
                                    GoTo PlayCardType
                                End If
                            ElseIf CardOfferedtoComp = False Then
                                'Player cannot play but Computer can't either, so set computer first to play again
                                ComputerPlaysFirst = True

                                ' Neither side could play on this pass, so the player laid the
                                ' last card. The player scores 31 for 2 or last card for 1,
                                ' and ComputerPlaysFirst makes the computer lead the next
                                ' count.
                                If lblPscoreMsg.Text > "" Then
                                    lblPscoreMsg.Text = lblPscoreMsg.Text & " and "
                                Else
                                    lblPscoreMsg.Text = "You get "
                                End If

                                If playcount = 31 Then
                                    pscore = pscore + 2
                                    lblPscoreMsg.Text = lblPscoreMsg.Text & "31 for 2"
                                Else
                                    pscore = pscore + 1
                                    lblPscoreMsg.Text = lblPscoreMsg.Text & "Last card for 1"
                                End If
                                txtPlayCount.Text = playcount
                                txtcscore.Text = cscore
                                peg("C")
                                txtpscore.Text = pscore
                                peg("P")
                                writetolog(lblPscoreMsg.Text & ". Your Score is " & Str(pscore))
                                SeeIFGameOver()
                                If GameOver = True Then
                                    Exit Sub
                                End If


                                lblPlayerMsg.Text = ""
                                btnLastCard.Visible = True
                                btnResponseOK = False
                                ' This loop exits only when btnResponseOK becomes True, and
                                ' nothing in this method sets it. DoEvents keeps the form
                                ' answering clicks during the wait.
                                Do While btnResponseOK <> True

                                    Call System.Threading.Thread.Sleep(500)
                                    DoEvents()
                                Loop
                                If GameOver = True Then Exit Sub

                                btnLastCard.Visible = False
                                lblPlayerMsg.Text = "Click on a card to play"
                                lblCscoreMsg.Text = ""
                                lblPscoreMsg.Text = ""
                                'Remove cards from table
                                For p = 0 To 3
                                    picComputersPlay(p).Image = picCardBlank.Image
                                    picComputersPlay(p).Tag = ""
                                    picPlayersPlay(p).Image = picCardBlank.Image
                                    picPlayersPlay(p).Tag = ""
                                Next
                                ' This starts a new count. The cards of the finished count are
                                ' added to the deal totals before the per-count counters
                                ' return to zero.
                                playcount = 0
                                TotalPlayerCount = TotalPlayerCount + playercount
                                playercount = 0
                                x = 0
                                PlayCard(x) = "0"

                                totalcomputercount = totalcomputercount + computercount
                                computercount = 0
                                ' The computer leads the next count only while it still has
                                ' cards.
                                If totalcomputercount < 4 Then
                                    GoTo PlayCardType
                                End If
                            End If
                        End If

                    End If

                    'After playing a card, if Computer can play he's played his card, we need to make them lay down
                    'their count as cards on the table

                    'Pause to allow the computer to lay out their count and then ask player if they have a play.
                    If CardOfferedtoComp = True Then
                        ' The computer made the last play of the count, so it scores 31 for 2
                        ' or last card for 1, and the player leads the next count.
                        ComputerPlaysFirst = False

                        'Players dealing (or computer played the last card
                        CribCount = CribCount - 1

                        If lblCscoreMsg.Text = "" Then
                            lblCscoreMsg.Text = "Computer gets "
                        Else
                            lblCscoreMsg.Text = lblCscoreMsg.Text & " and "
                        End If

                        If playcount = 31 Then
                            cscore = cscore + 2
                            lblCscoreMsg.Text = lblCscoreMsg.Text & "31 for 2"
                        Else
                            cscore = cscore + 1
                            lblCscoreMsg.Text = lblCscoreMsg.Text & "Last card for 1"
                        End If
                        txtPlayCount.Text = playcount
                        txtcscore.Text = cscore
                        peg("C")
                        txtpscore.Text = pscore
                        peg("P")
                        writetolog(lblCscoreMsg.Text & ". Computer's Score is " & Str(cscore))
                        SeeIFGameOver()
                        If GameOver = True Then
                            Exit Sub
                        End If
                        lblPlayerMsg.Text = ""
                        btnLastCard.Visible = True
                        btnResponseOK = False
                        Do While btnResponseOK <> True

                            Call System.Threading.Thread.Sleep(500)
                            DoEvents()
                        Loop
                        If GameOver = True Then Exit Sub
                        btnLastCard.Visible = False
                        lblPlayerMsg.Text = "Click on a card to play"
                        lblCscoreMsg.Text = ""
                        lblPscoreMsg.Text = ""

                        'Remove cards from table
                        For p = 0 To 3
                            picComputersPlay(p).Image = picCardBlank.Image
                            picComputersPlay(p).Tag = ""
                            picPlayersPlay(p).Image = picCardBlank.Image
                            picPlayersPlay(p).Tag = ""
                        Next
                        playcount = 0
                        x = 0
                        totalcomputercount = totalcomputercount + computercount
                        TotalPlayerCount = TotalPlayerCount + playercount
                        computercount = 0
                        playercount = 0

                        ' Once the player has no cards left for this deal, the computer plays
                        ' its remaining cards alone.
                        If TotalPlayerCount = 4 And totalcomputercount < 4 Then
                            GoTo PlayCardType
                        End If
                    End If

                    txtcscore.Text = cscore
                    peg("C")           'Move UpDown graphic
                    txtpscore.Text = pscore
                    peg("P")
                    'End of hand, lets check it
                    If totalcomputercount + computercount = 4 And TotalPlayerCount + playercount = 4 Then
                        ' The deal ends only when both sides have played all four cards.
                        If GameOver = True Then
                            Exit Sub
                        End If
                        lblPscoreMsg.Text = ""
                        lblCscoreMsg.Text = ""

                        'Hide the Count and Running Total
                        lblCount.Visible = False
                        txtPlayCount.Visible = False

                        'First lets look at change of dealer and playing order
                        If ComputerDealer = True Then
                            'Player plays first (lets evaluate players hand)
                            ComputerDealer = False
                            ' The dealer flag and ComputerPlaysFirst are set for the next
                            ' deal, but the counting follows the deal just played. The
                            ' non-dealer's hand comes first, then the dealer's hand, then the
                            ' dealer's crib, the order the cribbage rules use.
                            ComputerPlaysFirst = True
                            'Evaluate the players hand

                            PlayerPoints = DetermineScore("Player")
                            'Then declare muggins factor
                            PlayersMuggins(PlayerPoints, "your hand")
                            'Then the computer's hand
                            ComputerPoints = DetermineScore("Computer")
                            ComputersMuggins(ComputerPoints, "Computer's")
                            'then the computer's crib
                            ComputerPoints = DetermineScore("Crib")
                            ComputersMuggins(ComputerPoints, "crib")

                        Else
                            'Player is dealer, computer plays first
                            ComputerDealer = True
                            ComputerPlaysFirst = False

                            'Then check the computer's hand
                            ComputerPoints = DetermineScore("Computer")
                            ComputersMuggins(ComputerPoints, "Computer's")
                            'Then check the player's hand
                            PlayerPoints = DetermineScore("Player")
                            PlayersMuggins(PlayerPoints, "your hand")
                            'finally check the crib (player's crib in this case)
                            PlayerPoints = DetermineScore("Crib")
                            PlayersMuggins(PlayerPoints, "the crib")

                        End If ' If ComputerDealer = True Then

                        'Unless won game then we need to remove the cards
                        If GameOver = True Then
                            Exit Sub
                        End If

                        'Lets hide any player played cards
                        For p = 0 To 3
                            picPlayersPlay(p).Image = picCardBlank.Image
                            picPlayersPlay(p).Tag = ""
                            picPlayersPlay(p).Visible = False
                        Next

                        lblStarter.Visible = False
                        picStarter.Image = picCardBlank.Image
                        picStarter.Tag = ""
                        picStarter.Visible = False
                        'Just add the crib object around here
                        If ComputerDealer = True Then
                            ' ComputerDealer already names the next dealer, so the crib label
                            ' and position are set for the coming deal.
                            strDealer = "Computer's crib"
                            lblDealer.Text = strDealer
                            lblDealer.Top = computerlblDealerTop
                            picCrib.Top = computerpicCribTop
                        Else
                            strDealer = "Your crib"
                            lblDealer.Text = strDealer
                            lblDealer.Top = playerlblDealerTop
                            picCrib.Top = playerpicCribTop
                        End If

                        SeeIFGameOver()
                        If (cscore = 0 And pscore = 0) Then
                            'Then someone (about to win game) fell asleep and didn't pick up the peg (or delegate screen if win game)
                            'Just ignore this as we will be moving on to a new game.
                        Else
                            writetolog("Your score " & pscore & "; Computer's score " & cscore)
                            mnuReplay.Enabled = True
                            btnHint.Visible = True
                            DealCards()
                        End If

                        lblCount.Visible = False
                        txtPlayCount.Visible = False


                    End If 'End of hand of cards

                    If GameOver = True Then Exit Sub

                    txtPlayCount.Text = playcount
                    txtcscore.Text = cscore
                    peg("C")           'Move UpDown graphic
                    txtpscore.Text = pscore
                    peg("P")

                    'Just in case we won the game
                    SeeIFGameOver()
                    For p = 0 To 5
                        picPlayerHand(p).Enabled = True

                    Next

                End If
            End If
        End If

    End Sub

End Class
