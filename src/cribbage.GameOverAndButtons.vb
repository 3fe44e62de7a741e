' Ends a game and drives the on-screen buttons of the cribbage form. When either score passes 120,
' SeeIFGameOver reads running totals and stake settings from two key=value text files in cur_dir.
' It adds the win and any skunk bonus, fills frmGameOver, writes the totals back and reloads the
' form. The OK button works as a small state machine keyed on OKFlag: after the cut for first
' crib, OKFlag becomes "CutCardShown", so the next click clears the board and deals. The OK
' button, the Last Card button and the game-over path all set the shared btnResponseOK flag.
Imports System.IO

Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    '================== PLAYER INFORMATION ===================
    '=========================================================

    ''' <summary>
    ''' Runs only once either score passes 120, since 121 wins. It loads totals from crbgames.crb
    ''' and the stake settings from scoring.ini, and fills in frmGameOver. After the dialog closes
    ''' it saves the totals and restarts through cribbage_Load.
    ''' </summary>
    Public Sub SeeIFGameOver()
        Dim CGame As Integer
        Dim PGame As Integer
        Dim skunkpts As Object
        Dim skunkgames As Object
        Dim dskunkpts As Object
        Dim dskunkgames As Object
        Dim eachpoint As Object
        Dim currency As Object
        Dim strwinbonus As Object
        Dim sr As StreamReader
        Dim sw As StreamWriter
        Dim file As String
        Dim line As Object
        Dim Pennies As Object
        Dim currencies As Object
        Dim stake As Object
        Dim Message As Object
        Dim txtskunk As Object
        Dim strdskunk As Object
        Dim extraptsforskunk As Object
        Dim e As System.EventArgs

        '*************THIS SECTION CHECKS WHETHER YOU HAVE WON HAVE GAME*************
        If pscore > 120 Or cscore > 120 Then
            ' Marks the game finished for the rest of the form; nothing here clears it again.
            GameOver = True
            '============================================================
            'get misc. scores etc. from crbgames.crb

            PGame = -1
            ' -1 is what a total keeps if its key is missing from crbgames.crb; a newly written
            ' file supplies 0 for all three.
            CGame = -1
            Pennies = -1

            file = cur_dir + "\crbgames.crb"
            ' When Dir finds no crbgames.crb, the file is created with all three totals at zero,
            ' so the read loop below has a file to open.
            If Dir("crbgames.crb") = "" Then
                sw = New StreamWriter(file, False)
                sw.WriteLine("pgames=0") '#1
                sw.WriteLine("cgames=0") '#2
                sw.WriteLine("ppennies=0") '#3
                sw.Flush()
                sw.Close()
            End If

            sr = New StreamReader(file)
            ' Reads key=value lines. Each key is matched on its prefix length (7 or 9 characters),
            ' and Val turns the rest into a number, giving 0 for text that does not start with a
            ' digit. Unknown lines are ignored, and a repeated key keeps its last value.
            While sr.Peek() >= 0
                line = sr.ReadLine()
                If Strings.Left(line, 7) = "pgames=" Then
                    PGame = Val(Strings.Right(line, Len(line) - 7))
                ElseIf Strings.Left(line, 7) = "cgames=" Then
                    CGame = Val(Strings.Right(line, Len(line) - 7))
                ElseIf Strings.Left(line, 9) = "ppennies=" Then
                    Pennies = Val(Strings.Right(line, Len(line) - 9))
                End If
            End While
            sr.Close()

            '=====================================================
            '===================================================
            'get misc. scores etc. from scoring.ini

            file = cur_dir + "\scoring.ini"
            ' Default stakes: one currency unit per point, a skunk worth one extra game, a double
            ' skunk two extra games, and no bonus points.
            If Dir("scoring.ini") = "" Then
                sw = New StreamWriter(file, False)
                sw.WriteLine("txtEachPoint=1") '#1
                sw.WriteLine("cboCurrency=penny") '#2
                sw.WriteLine("txtSkunkPoints=0") '#3
                sw.WriteLine("txtSkunkGames=1") '#4
                sw.WriteLine("txtDoubleSkunkPoints=0") '#5
                sw.WriteLine("txtDoubleSkunkGames=2") '#6
                sw.WriteLine("txtWinGamePoints=0") '#7
                sw.Flush()
                sw.Close()
            End If

            ' These defaults stand for any key missing from scoring.ini and match the values
            ' written for a new file.
            eachpoint = 1
            currency = "penny"
            skunkpts = 0
            skunkgames = 1
            dskunkpts = 0
            dskunkgames = 2
            Dim extraptsforgamewin As Object = 0

            sr = New StreamReader(file)
            While sr.Peek() >= 0
                line = sr.ReadLine()
                ' Uses the same prefix matching, with Len of each key keeping the offsets right;
                ' the currency is kept as text rather than passed through Val.
                If Strings.Left(line, Len("txtEachPoint=")) = "txtEachPoint=" Then
                    eachpoint = Val(Strings.Right(line, Len(line) - Len("txtEachPoint=")))
                ElseIf Strings.Left(line, Len("cboCurrency=")) = "cboCurrency=" Then
                    currency = Strings.Right(line, Len(line) - Len("cboCurrency="))
                ElseIf Strings.Left(line, Len("txtSkunkPoints=")) = "txtSkunkPoints=" Then
                    skunkpts = Val(Strings.Right(line, Len(line) - Len("txtSkunkPoints=")))
                ElseIf Strings.Left(line, Len("txtSkunkGames=")) = "txtSkunkGames=" Then
                    skunkgames = Val(Strings.Right(line, Len(line) - Len("txtSkunkGames=")))
                ElseIf Strings.Left(line, Len("txtDoubleSkunkPoints=")) = "txtDoubleSkunkPoints=" Then
                    dskunkpts = Val(Strings.Right(line, Len(line) - Len("txtDoubleSkunkPoints=")))
                ElseIf Strings.Left(line, Len("txtDoubleSkunkGames=")) = "txtDoubleSkunkGames=" Then
                    dskunkgames = Val(Strings.Right(line, Len(line) - Len("txtDoubleSkunkGames=")))
                ElseIf Strings.Left(line, Len("txtWinGamePoints=")) = "txtWinGamePoints=" Then
                    extraptsforgamewin = Val(Strings.Right(line, Len(line) - Len("txtWinGamePoints=")))
                End If
            End While
            sr.Close()
            txtskunk = ""

            strdskunk = ""

            extraptsforskunk = 0
            ' When both settings in a pair are positive, the phrase is set twice and the games
            ' wording, tested second, wins. With the defaults (0 points, 1 and 2 games) the
            ' phrases are "extra 1 game." and "extra 2 games."
            If dskunkpts > 0 Then strdskunk = "extra " & dskunkpts & " points."
            If dskunkgames > 0 Then strdskunk = "extra " & dskunkgames & " games."
            If skunkpts > 0 Then txtskunk = "extra " & skunkpts & " points."
            If skunkgames > 0 Then txtskunk = "extra " & skunkgames & " game."

            ' On a player win the score is clamped to 121 for display and margin, and the win adds
            ' one game. A double skunk (computer at 60 or less) or a skunk (61 to 90) adds the
            ' configured extra games and points. Example: 121 against 85 with the defaults adds 1
            ' + 1 = 2 games and 0 extra points.
            If pscore > 120 Then
                pscore = 121
                txtpscore.Text = 121
                PGame = PGame + 1
                If extraptsforgamewin > 0 Then
                    strwinbonus = " You get an extra " & extraptsforgamewin & " points for winning the game." & vbLf & vbCr
                Else
                    strwinbonus = ""
                End If

                'Dbl skunk
                If cscore <= 60 Then
                    PGame = PGame + dskunkgames
                    extraptsforskunk = dskunkpts
                    ' txtskunk is reused here: the double-skunk phrase replaces the plain skunk
                    ' phrase stored in it, and the result becomes the full sentence that is shown
                    ' and logged.
                    txtskunk = strwinbonus & " You double skunked the computer and so get an " & strdskunk

                    'Skunk
                ElseIf cscore <= 90 Then
                    PGame = PGame + skunkgames
                    extraptsforskunk = skunkpts
                    txtskunk = strwinbonus & " You skunked the computer and so get an " & txtskunk

                Else
                    txtskunk = ""
                End If

                ' extraptsforskunk ends as the signed point adjustment for the stake, positive
                ' when the player wins.
                extraptsforskunk = extraptsforskunk + extraptsforgamewin

                frmGameOver.lblBother.Text = "Congratulations"
                frmGameOver.lblWhoseWon.Text = "You've won"
                frmGameOver.lblWinningMargin.Text = "by " & pscore - cscore & " points"
                frmGameOver.lblSkunk.Text = txtskunk
                writetolog("*** Player won game by " & pscore - cscore & " points. ***" & txtskunk)
            End If

            ' A computer win mirrors the player branch, testing pscore for the skunk. Its bonus
            ' points are negated because Pennies is kept from the player's side.
            If cscore > 120 Then
                cscore = 121
                txtcscore.Text = 121
                CGame = CGame + 1

                If extraptsforgamewin > 0 Then
                    strwinbonus = " I get an extra " & extraptsforgamewin & " points for winning the game." & vbLf & vbCr
                Else
                    strwinbonus = ""
                End If

                'Double skunk
                If pscore <= 60 Then
                    CGame = CGame + dskunkgames
                    extraptsforskunk = 0 - dskunkpts
                    txtskunk = strwinbonus & " You were double skunked and so I get an " & strdskunk

                    'Skunk
                ElseIf pscore <= 90 Then
                    CGame = CGame + skunkgames
                    extraptsforskunk = 0 - skunkpts
                    txtskunk = strwinbonus & " You were skunked and so I get an " & txtskunk

                Else
                    txtskunk = ""
                End If

                ' Subtracting the win bonus keeps the whole adjustment negative. For example, a
                ' skunk with txtSkunkPoints=5 and txtWinGamePoints=2 gives -5 - 2 = -7.
                extraptsforskunk = extraptsforskunk - extraptsforgamewin
                frmGameOver.lblBother.Text = "Hard Luck"
                frmGameOver.lblWhoseWon.Text = "I've won"
                frmGameOver.lblWinningMargin.Text = "by " & cscore - pscore & " points"
                frmGameOver.lblSkunk.Text = txtskunk
                writetolog("*** Computer won game by " & cscore - pscore & " points. ***" & txtskunk)
            End If

            writetolog("Your score " & pscore & "; Computer's score " & cscore)
            ' Picks singular or plural wording; a missing key leaves -1, which reads as "-1
            ' games".
            If PGame = 1 Then
                frmGameOver.lblPlayersGames.Text = "You have won " & PGame & " game."
            Else
                frmGameOver.lblPlayersGames.Text = "You have won " & PGame & " games."
            End If

            If CGame = 1 Then
                frmGameOver.lblComputersGames.Text = "Computer has won " & CGame & " game."
            Else
                frmGameOver.lblComputersGames.Text = "Computer has won " & CGame & " games."
            End If

            'pennies -------------------------------------------------------------------

            Pennies = Pennies + ((pscore - cscore) + extraptsforskunk)

            ' Pennies now holds the running balance in points, updated with the margin and the
            ' adjustment. For example, a balance of 10 after losing 121 to 100 with no skunk
            ' becomes 10 + (100 - 121) + 0 = -11. Next, "penny" becomes "pence", and any other
            ' currency name gets an "s" unless it already ends in one.
            If currency = "penny" Then
                currencies = "pence"
            Else
                If Strings.Right(currency, 1) <> "s" Then
                    currencies = currency & "s"
                Else
                    currencies = currency
                End If
            End If

            ' The point balance is multiplied by the stake only for display, and Abs drops the
            ' sign, which "up" or "down" carries instead. For example, -11 at 2 a point reads "22
            ' pence down."
            If Pennies < 0 Then
                Message = Abs(Pennies) * eachpoint & " " & currencies & " down."
            ElseIf Pennies > 0 Then
                Message = Abs(Pennies) * eachpoint & " " & currencies & " up."
            Else
                Message = " even."
            End If

            ' With eachpoint 1 and currency "penny" the phrase reads " a penny"; otherwise it
            ' reads, for example, " 2 pence".
            If eachpoint <> 1 Then
                stake = " " & eachpoint & " " & currencies
            Else
                stake = " a " & currency
            End If
            frmGameOver.lblPlayersPennies.Text = "If playing " & stake & " a point, you would be " & Message

            '-------------------------------------------------------------------------------
            'write crbgames.crb
            file = cur_dir + "\crbgames.crb"
            ' Overwrites crbgames.crb with the new totals. Str puts a leading space before
            ' non-negative numbers, and Val skips it on the next read.
            sw = New StreamWriter(file, False)
            sw.WriteLine("pgames=" & Str(PGame))
            sw.WriteLine("cgames=" & Str(CGame))
            sw.WriteLine("ppennies=" & Str(Pennies))
            sw.Flush()
            sw.Close()

            ' ShowDialog is modal, so the totals are already saved before the form reload, which
            ' waits until the player closes the box. e is never assigned, so cribbage_Load
            ' receives Nothing as its event arguments.
            frmGameOver.ShowDialog()
            btnResponseOK = True
            cribbage_Load("", e)

        End If
    End Sub

    ''' <summary>
    ''' A thin wrapper so other code can call DoEvents on the form. Application.DoEvents processes
    ''' pending window messages, letting the window repaint and handle clicks during a long loop.
    ''' </summary>
    Public Sub DoEvents()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A card counts as chosen when its picture has been raised to cardseltop. All six cards are
    ''' checked, and index ends on the last raised one.
    ''' </summary>
    Private Sub btnDiscard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscard.Click
        Dim s As Integer
        Dim c As Integer
        Dim index As Integer

        s = 0
        'Check how many cards have been selected
        For c = 0 To 5
            If picPlayerHand(c).Top = cardseltop Then
                s = s + 1
                index = c
            End If
        Next c

        'If 2 cards have been selected continue else gives error message
        If s = 2 Then
            ' CribCount is set to 1 before picPlayerHand_Click is called with the last raised
            ' card's index, so that handler sees the new count.
            CribCount = 1
            btnDiscard.Visible = False
            ' Replay and Choose Hand belong to the start of a hand: the hand's end and the next deal
            ' enable them again.
            mnuReplay.Enabled = False
            mnuChooseHand.Enabled = False
            picPlayerHand_Click(index)
            lblPscoreMsg.Visible = True
        Else
            MsgBox("Choose two cards and then click on 'Discard'")
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click

        Dim ii As Object
        Dim strCut As String
        Dim rankcomp As String
        Dim rankplay As String
        Dim suitcomp As String
        Dim suitplay As String
        Dim cardcomp As String
        Dim cardplay As String
        ' OKFlag decides what a click means. "msgok" only acknowledges a message and returns,
        ' skipping the shared tail below.
        If OKFlag = "msgok" Then
            btnResponseOK = True
            btnOK.Visible = False
            Exit Sub
        End If

        ' On the click after the cut, both scores reset to 0, the score board and Hint button
        ' appear, the cut display is hidden, and the first hand is dealt.
        If OKFlag = "CutCardShown" Then
            pscore = 0
            cscore = 0
            lblScore.Visible = True
            lblYou.Visible = True
            txtpscore.Visible = True
            lblComputer.Visible = True
            txtcscore.Visible = True
            btnHint.Visible = True
            btnHint.Focus()
            lblDealer.Visible = True
            lblMsg.Visible = False
            txtInput.Visible = False
            txtInput.Text = 0
            btnOK.Visible = False
            lblComputersCard.Visible = False
            lblYourCard.Visible = False
            picDeck.Visible = False
            For ii = 1 To 3
                picPlayersPlay(ii).Visible = False
            Next ii
            DealCards()

        ElseIf OKFlag = "CutCard" Then

            ' The typed cut position must be a number from 4 to 48. It is only checked, because
            ' the two cards are drawn at random below.
            strCut = txtInput.Text
            If IsNumeric(strCut) Then
                If strCut >= 4 And strCut <= 48 Then
                    Randomize()

                    ' Ranks 1 to 10 are drawn, and on a tie the player's rank is raised by one, so
                    ' it can reach 11, which is shown as "JH". The ranks are Strings, so rankplay
                    ' + 1 converts to a number and back.
                    rankcomp = Int(Rnd() * 10) + 1
                    rankplay = Int(Rnd() * 10) + 1

                    If rankcomp = rankplay Then
                        rankplay = rankplay + 1
                    End If

                    ' The cards take the suit pair H/S or D/C: the player's card gets S or C and
                    ' the computer's gets H or D.
                    If Rnd() > 0.5 Then
                        suitplay = "H"
                        suitcomp = "S"
                    Else
                        suitplay = "D"
                        suitcomp = "C"
                    End If


                    If rankplay = 11 Then
                        cardplay = "JH"
                    Else
                        ' Str leaves a leading space before the rank, which Right removes: rank 7
                        ' with S gives " 7S" and then "7S".
                        cardplay = Str(rankplay) & suitcomp
                        cardplay = Strings.Right(cardplay, Len(cardplay) - 1)
                    End If


                    cardcomp = Str(rankcomp) & suitplay
                    cardcomp = Strings.Right(cardcomp, Len(cardcomp) - 1)

                    displayCard(picPlayersPlay(1), cardplay)
                    displayCard(picPlayersPlay(2), cardcomp)
                    picPlayersPlay(1).Visible = True
                    picPlayersPlay(2).Visible = True
                    lblComputersCard.Visible = True
                    lblYourCard.Visible = True
                    ' The next OK click goes to the CutCardShown branch and starts dealing.
                    OKFlag = "CutCardShown"
                    txtInput.Visible = False

                    ' The lower card takes the first crib, and the dealer's opponent plays first. The
                    ' ranks are held as text, so they are compared as numbers (10 above 9).
                    If Val(rankcomp) < Val(rankplay) Then
                        lblMsg.Text = "Computer has the lowest card so gets the first crib"
                        ComputerDealer = True
                        ComputerPlaysFirst = False
                        strDealer = "Computer's crib"
                        lblDealer.Text = strDealer
                        lblDealer.Top = computerlblDealerTop
                        picCrib.Top = computerpicCribTop
                    Else
                        lblMsg.Text = "You have the lowest card so get the first crib"
                        ComputerDealer = False
                        ComputerPlaysFirst = True
                        strDealer = "Your crib"
                        lblDealer.Text = strDealer
                        lblDealer.Top = playerlblDealerTop
                        picCrib.Top = playerpicCribTop

                    End If

                Else
                    ' On an out-of-range cut the handler returns with the input box still shown
                    ' for another try.
                    Exit Sub

                End If
                ' Every numeric cut returns here, so the shared tail below does not hide anything
                ' while the cut cards are shown.
                Exit Sub
            End If

        ElseIf OKFlag = "Hand" Then

            ' A typed hand count is accepted only below 30, because 29 is the highest cribbage
            ' hand. An entry of 19, the customary call for a zero hand, becomes 0.
            If IsNumeric(txtInput.Text) Then

                'Is correct but pokes through cribbage rules but alows you to practice
                If txtInput.Text = 19 Then
                    txtInput.Text = 0
                End If
                'End of thing you may delete

                If txtInput.Text < 30 Then
                    btnResponseOK = True
                Else
                    MsgBox("The score cannot be more than 29")
                End If

            End If


        End If

        ' The shared tail runs for any state that set btnResponseOK: it shows the dealer label,
        ' hides the prompt, input and OK button, and sets ModDec.mCancel.
        If btnResponseOK = True Then
            lblDealer.Visible = True
            lblMsg.Visible = False
            txtInput.Visible = False
            btnOK.Visible = False
            ModDec.mCancel = True
        End If

    End Sub

    ''' <summary>
    ''' The Last Card button only sets the same btnResponseOK flag used by the OK button and the
    ''' game-over path.
    ''' </summary>
    Private Sub btnLastCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLastCard.Click
        btnResponseOK = True
    End Sub

End Class
