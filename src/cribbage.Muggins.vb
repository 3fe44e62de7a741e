' Settles the points for a counted hand or crib under the Muggins rule, and measures runs during
' the play. ComputersMuggins may claim 2 extra points for fifteens, then lets the player accept or
' call Muggins and shares out the points. PlayersMuggins asks the player for their count and can
' give any shortfall to the computer. Both wait on CustMsgBox and PlayersResponse, which pump
' events until a button sets btnResponseOK, and both return early once GameOver is set. Points go
' into the shared pscore and cscore fields, and peg redraws them after each settlement.
Imports System.Threading
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the length of the run formed by the most recently played cards, reading playarray
    ''' down from index cardcount, or 0 if that run is shorter than three. Each pass takes the last
    ''' start cards, sorts them, and counts them only if each is one above the one before. Example:
    ''' plays 4, 6, 5 give 4,5,6 and return 3. Adding 7 gives 4,5,6,7 and returns 4. Plays 3,4,5,9
    ''' return 0 because every window holds the 9.
    ''' </summary>
    Function DeterminePlaySequence(ByVal playarray() As Object, ByVal cardcount As Object) As Object

        ' Static, so the buffer lives on between calls, but each pass rewrites entries 1 to start
        ' before reading them.
        Static ActualPlayarray(10)

        Dim j, i, k, LongestRun, IsSequence, start As Integer

        ' Fewer than three cards cannot hold a run.
        If cardcount < 3 Then Return 0

        LongestRun = 1

        start = 3

        Do


            i = 1

            'Load and sort in ascending order

            For j = cardcount To cardcount - (start - 1) Step -1


                ActualPlayarray(i) = playarray(j)

                i = i + 1

            Next


            ' Bubble sort of entries 1 to start; start passes are enough to order start values.
            For k = 1 To start
                For j = 1 To start - 1

                    If ActualPlayarray(j) > ActualPlayarray(j + 1) Then
                        Dim t As Integer = ActualPlayarray(j)
                        ActualPlayarray(j) = ActualPlayarray(j + 1)
                        ActualPlayarray(j + 1) = t

                    End If

                Next j

            Next

            j = 1

            Do
                j = j + 1
            Loop Until j > 5

            ' Counts the run that ends at the highest card; a gap or a duplicate resets the count,
            ' so 4,5,5 ends at 1.
            IsSequence = 1

            For i = 1 To start - 1

                If (ActualPlayarray(i + 1) = ActualPlayarray(i) + 1) Then
                    IsSequence = IsSequence + 1
                Else
                    IsSequence = 1

                End If

            Next i

            ' Only a window that is wholly a run counts, and because windows grow, the largest
            ' such window wins.
            If IsSequence > LongestRun And IsSequence = start Then
                LongestRun = IsSequence
            End If

            start = start + 1

        Loop While start <= cardcount

        If LongestRun > 2 Then
            Return LongestRun
        Else
            Return 0
        End If

    End Function


    Public Sub ComputersMuggins(ByVal cActualScore, ByVal HandType)

        SeeIFGameOver()

        If GameOver = True Then Exit Sub

        Dim cOverscore As Integer

        Randomize()

        ' When overscoring is allowed, about one time in three the computer claims a fifteens
        ' count 2 higher than the real one.
        If Strings.Left(msgboxtxt, 12) = "Fifteen for " And Rnd() > 0.67 And mnuAllowCompOverscore.Checked = True Then

            cOverscore = cActualScore + 2

            ' Keeps the 12-character prefix, inserts ftscore+2 and drops characters 13 and 14 of
            ' the old text.
            msgboxtxt = Strings.Left(msgboxtxt, 12) + CStr(ftscore + 2) + Strings.Right(msgboxtxt, Len(msgboxtxt) - 14)


            If HandType = "crib" Then
                msgboxtitle = "Crib: " + CStr(cOverscore)
            Else
                msgboxtitle = HandType & " hand: " & cOverscore

            End If

        Else
            cOverscore = cActualScore

        End If

        If mnuAllowCompOverscore.Checked = True Then
            frmCustMsgBox.cmdMuggins.Visible = True
            ' The count waits in frmCustMsgBox until OK or Muggins! hides it.
            frmCustMsgBox.Text = msgboxtitle
            frmCustMsgBox.msg.Text = msgboxtitle + vbLf + msgboxtxt
            frmCustMsgBox.Show()
            ' The form is shown modelessly, so this loop pumps events until OK or Muggins! hides
            ' it.
            Do While frmCustMsgBox.Visible
                DoEvents()
            Loop
        Else
            frmCustMsgBox.cmdMuggins.Visible = False

            CustMsgBox(msgboxtxt, msgboxtitle)
        End If
        ' New Game during a wait for OK sets GameOver, and the old hand scores no more.
        If GameOver = True Then Exit Sub

        If MugginsCalled = True Then


            MugginsCalled = False


            frmCustMsgBox.cmdMuggins.Visible = False

            If HandType = "crib" Then
                lblMsg.Text = "How many points in the " & HandType & "?"
            Else
                lblMsg.Text = "How many points in the " + CStr(HandType) + " hand?"

            End If


            Dim PlayerScore As Integer = PlayersResponse("Hand")
            If GameOver = True Then Exit Sub

            ' Example: actual 8 and claimed 10; entering 8 gives the player 2 and the computer 8.
            ' With no overscore, a matching entry gives the player 0.
            If PlayerScore = cActualScore Then
                pscore = pscore + Math.Abs(PlayerScore - cOverscore)

                cscore = cscore + cActualScore


                CustMsgBox("You score " + CStr(Math.Abs(PlayerScore - cOverscore)) + " points" + vbLf + "Computer scores " + CStr(cActualScore) + " points" + vbLf, "Correct Muggins call!")

            Else
                ' The overscore was real but the entry was wrong, so the computer still takes its
                ' actual score plus 2.
                If cOverscore <> cActualScore Then

                    CustMsgBox("You were correct to Muggins the computer" + vbLf + "but you got the score wrong." + vbLf + "Computer scores " + CStr(cActualScore) + " points" + vbLf + " and an extra 2 points for the false claim." + vbLf, "Correct Muggins call but wrong score entered")
                    If GameOver = True Then Exit Sub
                    cscore = cscore + cActualScore + 2
                Else

                    CustMsgBox("Computer scores declared " + CStr(cOverscore) + " points" + vbLf + " and an extra 2 points for the insult!" + vbLf, "Incorrect Muggins call!")
                    If GameOver = True Then Exit Sub

                    ' A false call gives the computer its claimed score, equal to the actual one
                    ' here, plus 2.
                    cscore = cscore + cOverscore + 2
                End If
            End If


        Else
            cscore = cscore + cOverscore

        End If

        txtcscore.Text = cscore

        peg("C")

        txtpscore.Text = pscore

        peg("P")

    End Sub


    ''' <summary>
    ''' Shows the title and text in lblMsgBox, with btnLastCard as the OK button, and blocks by
    ''' sleeping half a second and pumping events until btnResponseOK becomes True.
    ''' </summary>
    Public Sub CustMsgBox(ByVal strText, ByVal title)

        lblPlayerMsg.Text = ""

        lblMsgBox.Height = 90
        lblMsgBox.Visible = True
        lblMsgBox.Text = CStr(title) + vbCrLf + CStr(strText)

        btnLastCard.Visible = True

        btnResponseOK = False

        Do Until btnResponseOK = True
            Thread.Sleep(500)
            DoEvents()
            btnLastCard.Update()
        Loop

        btnLastCard.Visible = False
        lblMsgBox.Visible = False
    End Sub


    ''' <summary>
    ''' Shows the entry box and pumps events until OK is pressed, then returns the typed text;
    ''' fnOKFlag is kept in OKFlag. If both scores are zero it returns 0 at once, and the wait also
    ''' ends if they become zero meanwhile.
    ''' </summary>
    Public Function PlayersResponse(ByVal fnOKFlag)

        lblPlayerMsg.Text = ""

        txtInput.Text = ""

        If cscore = 0 And pscore = 0 Then
            txtInput.Text = "0"
            Return 0
        End If

        OKFlag = fnOKFlag

        lblMsg.Visible = True
        txtInput.Visible = True
        btnOK.Visible = True

        txtInput.Text = ""


        txtInput.Focus()

        btnResponseOK = False
        btnOK.Visible = True
        Do Until btnResponseOK = True Or (cscore = 0 And pscore = 0)
            DoEvents()
        Loop

        btnOK.Visible = False
        ' After New Game the entry box is empty and goes, and the callers stop on GameOver.
        If GameOver = True Then
            txtInput.Visible = False
            Return 0
        End If

        ' The text is returned as typed, and the caller does any conversion.
        Return txtInput.Text


    End Function


    Public Sub PlayersMuggins(ByVal pActualScore, ByVal HandType)

        'Players Muggins

        SeeIFGameOver()

        If GameOver = True Then Exit Sub

        Dim playedhand, OverUnder, i

        Dim PlayerScore

        frmCustMsgBox.cmdMuggins.Visible = False

        ' With auto-scoring the actual score is credited after the message, without asking the
        ' player.
        If mnuAutoScore.Checked Then

            CustMsgBox(msgboxtxt, msgboxtitle)
            If GameOver = True Then Exit Sub

            pscore = pscore + pActualScore

            txtpscore.Text = pscore

            peg("P")

            Exit Sub

        End If

        ' Builds a log record of the four shown cards and the starter, but only while those cards
        ' are visible.
        playedhand = ""

        ' Muggins time!

        If picPlayersPlay(0).Visible Then


            For i = 0 To 3
                playedhand = playedhand & " " & picPlayersPlay(i).Tag

            Next

            playedhand = playedhand & " Starter " & picStarter.Tag

        End If

        OverUnder = "under"

        SeeIFGameOver()

        If GameOver = True Then Exit Sub

        lblMsg.Text = "How many points in " + CStr(HandType) + "?"

        PlayerScore = PlayersResponse("Hand")
        If GameOver = True Then Exit Sub

        Call writetolog("You entered " & PlayerScore & " for " & HandType & " " & playedhand)

        ' Over-declaring earns only the actual score; under-declaring earns only what was claimed,
        ' so the missing points are lost.
        If pActualScore < PlayerScore Then

            'player has over-declared

            pscore = pscore + pActualScore

            OverUnder = "over"

        Else

            pscore = pscore + PlayerScore

        End If

        ' Mismatches are settled only while the player is below 121. Example: actual 6 and entered
        ' 4 gives the player 4, and the computer 2 if mugginsing is on. Entering 8 gives the
        ' player 6 and the computer 2.
        If Abs(PlayerScore - pActualScore) > 0 And pscore < 121 Then
            If PlayerScore - pActualScore = 4 Then
                ' An over-claim of exactly 4 in the crib, where all four card tags end in the same
                ' character, adds a note that a four-card flush does not count there.
                If HandType = "the crib" Then
                    If Strings.Right(picPlayersPlay(0).Tag, 1) = Strings.Right(picPlayersPlay(1).Tag, 1) And Strings.Right(picPlayersPlay(1).Tag, 1) = Strings.Right(picPlayersPlay(2).Tag, 1) And Strings.Right(picPlayersPlay(2).Tag, 1) = Strings.Right(picPlayersPlay(3).Tag, 1) Then
                        msgboxtxt = msgboxtxt & "NB: Please note that a four card flush" & vbLf & " cannot be scored in the crib." & vbLf

                    End If

                End If

            End If

            ' The computer takes the difference only when the player can be Mugginsed; otherwise
            ' the player is just told by how much they missed.
            If mnuPlayercanbeMugginsed.Checked Then

                If Abs(PlayerScore - pActualScore) = 1 Then
                    CustMsgBox(msgboxtxt & " Muggins! I score " & Abs(PlayerScore - pActualScore) & " point" & vbLf, msgboxtitle)
                Else

                    CustMsgBox(msgboxtxt & " Muggins! I score " & Abs(PlayerScore - pActualScore) & " points" & vbLf, msgboxtitle)
                End If
                If GameOver = True Then Exit Sub
                cscore = cscore + Abs(PlayerScore - pActualScore)

            Else

                If Abs(PlayerScore - pActualScore) = 1 Then
                    CustMsgBox(msgboxtxt & " You actually " & OverUnder & " scored by " & Abs(PlayerScore - pActualScore) & " point" & vbLf, msgboxtitle)
                Else

                    CustMsgBox(msgboxtxt & " You actually " & OverUnder & " scored by " & Abs(PlayerScore - pActualScore) & " points" & vbLf, msgboxtitle)
                End If


            End If
        End If

        ' Both scores are redrawn because either one may have changed.
        txtpscore.Text = pscore

        peg("P")

        txtcscore.Text = cscore

        peg("C")

    End Sub


End Class
