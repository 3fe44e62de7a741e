' Handles several menu and card-picture events on the cribbage form and scores a five-card hand.
' Turning duplicate mode on checks for cribdupl.txt, makes the player the crib holder with the
' computer leading, resets scores and pegs, and opens a reader in sr_dupl that stays open across
' hands until the mode is turned off. Either toggle then deals a fresh hand. scorehand sorts the
' five ranks, finds runs and groups of equal ranks, and counts fifteens, leaving the three partial
' scores in ftscore, smscore and sqscore.
Imports System.IO
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the hand-choosing form and applies the current background and text colours to it each
    ''' time it is shown.
    ''' </summary>
    Private Sub mnuChooseHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChooseHand.Click
        frmChooseCards.Show()
        frmChooseCards.BackColor = BackgroundColour
        ChangeTextColour(frmChooseCards, TextColour)

    End Sub

    Private Sub picPlayerHand6_Click(sender As System.Object, e As System.EventArgs) Handles picPlayerHand6.Click
        ' The sixth card picture maps to index 5, so the shared handler takes zero-based
        ' positions.
        picPlayerHand_Click(5)
    End Sub

    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        'switches duplicate mode on or off.
        'duplicate players hands are read from a file.

        If picPlayersPlay1.Visible = False Then
            ' The menu's checked state is the mode flag, so this branch turns duplicate play on
            ' and the Else branch turns it off.
            If mnuDuplicate.Checked = False Then
                ' Dir with a bare file name searches the current directory, while the reader below
                ' opens the file under cur_dir.
                If Dir("cribdupl.txt") = "" Then
                    MsgBox("Cannot find file cribdupl.txt", MsgBoxStyle.OkOnly, "Cannot play Duplicate Cribbage")
                    Exit Sub
                End If
                mnuDuplicate.Checked = True
                Me.Text = "Elnerix's Cribbage - Duplicate Play"
                writetolog("Duplicate Play started")
                ' In duplicate play the player always holds the crib and the computer leads the
                ' play.
                ComputerDealer = False
                ComputerPlaysFirst = True
                strDealer = "Your Crib"
                lblDealer.Text = strDealer
                lblDealer.Top = playerlblDealerTop
                picCrib.Top = playerpicCribTop
                pscore = 0
                cscore = 0
                txtpscore.Text = "0"
                txtcscore.Text = "0"
                ClearPegs()
                picDeck.Visible = False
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
                txtInput.Text = "0"
                btnOK.Visible = False
                picPlayersPlay3.Image = picCardBlank.Image
                picPlayersPlay3.Visible = False
                Dim filename As String = cur_dir + "\cribdupl.txt"
                ' The reader is kept open in sr_dupl for later deals and is only closed when the
                ' mode is switched off.
                sr_dupl = New StreamReader(filename)

            Else
                mnuDuplicate.Checked = False
                Me.Text = "Elnerix's Cribbage"
                writetolog("Duplicate Play ended")
                sr_dupl.Close()
            End If
            ' Runs after both on and off, so every change of mode starts a new hand.
            Call DealCards()
        Else
            MsgBox("Duplicate Play can only be commenced at the start of a new hand or game", MsgBoxStyle.OkOnly, "Cannot start Duplicate Play")
        End If
    End Sub

    Private Sub picPlayersPlay1_Click(sender As System.Object, e As System.EventArgs) Handles picPlayersPlay1.Click
    End Sub

    ''' <summary>
    ''' Ranks are read from indices 1 to 5, with index 0 unused. Because an array argument shares
    ''' its elements with the caller, the sort below also reorders the caller's cards.
    ''' </summary>
    Sub scorehand(ByVal strepnow() As Object)

        'THIS SUB SCORES THE HAND DISPLAYED EACH CARD CAN BE A NUMBER FROM 1 TO 13 BUT 11 AND 12 AND 13 WILL COUNT AS TEN
        'THE FIFTEENS SCORE IS ASSIGNED TO FTSCORE, THE PAIRS SCORE TO SMSCORE AND THE RUNS SCORE TO SQSCORE
        'TO CALCULATE STRAIGHTS THE NUMBER OF RUNS AND THE LENGTH OF EACH RUN ARE DETERMINED.
        'THE ARRAYS FINAINS AND FINAENS STORE WHERE THE RUNS ARE LOCATED.

        Dim b, c, d As Object
        Dim i As Integer
        Dim j As Object
        Dim ends, inputs, ttemp, score As Object
        Dim lngth As Integer

        ' Five passes of adjacent swaps leave indices 1 to 5 in ascending order, which the run and
        ' pair scans below rely on.
        For d = 1 To 5
            For c = 1 To 4
                If strepnow(c) > strepnow(c + 1) Then
                    ttemp = strepnow(c)
                    strepnow(c) = strepnow(c + 1)
                    strepnow(c + 1) = ttemp
                End If
            Next
        Next
        For c = 1 To 5
        Next
        ' Static arrays keep their values between calls, so slots 1 and 2 are cleared below before
        ' each hand. Five cards can hold at most two sets of equal ranks.
        Static finaens(2) As Object 'THIS ARRAY STORES THE ENDS OF A RUN
        Static finains(2) As Object 'THIS ARRAY STORES THE INPUTS OF A RUN
        Static fdrlngth(2) As Object 'THIS ARRAY STORES THE LENGTH OF A RUN
        Static finaex As Object 'THIS STORES THE VALUE OF A SET OF CARDS
        Static fanens(3) As Object 'THIS ARRAY STORES THE VALUES OF THE SETS OF CARDS
        Static fanins(3) As Object 'THIS ARRAY STORES THE SIZES OF THE SETS OF CARDS
        ends = ""
        inputs = ""
        For c = 1 To 2
            fdrlngth(c) = 0
            finains(c) = 0
            finaens(c) = 0
            fanins(c) = 0
            fanens(c) = 0
        Next c
        lngth = 1
        i = 1
        c = 0
        j = 0
        ' lngth counts consecutive ranks and skips equal neighbours, so duplicates do not break a
        ' run. i holds the longest run, ends holds its top rank and inputs holds its first rank.
        ' For 3,4,4,5,9 this records a run from 3 to 5 with length 3.
        For d = 1 To 4
            If strepnow(d + 1) = strepnow(d) + 1 Then
                lngth = lngth + 1
                If lngth > i Then
                    i = lngth
                    ends = strepnow(d + 1)
                End If
                If lngth = 2 Then
                    inputs = strepnow(d)
                End If
            ElseIf strepnow(d) = strepnow(d + 1) Then
            ElseIf lngth > 2 Then
                lngth = 1
                j = j + 1
                finaens(j) = ends
                finains(j) = inputs
                fdrlngth(j) = i
            Else
                lngth = 1
            End If
        Next
        ' Records a run still open at the fifth card, such as 2,3,4,5,6.
        If lngth > 2 Then
            lngth = 1
            j = j + 1
            finaens(j) = ends
            finains(j) = inputs
            fdrlngth(j) = i
        End If

        Static h As Object
        Static k As Object
        k = 1

        h = 1

        b = 0
        ' k counts the current set of equal ranks and finaex holds its rank. When a set ends
        ' before the last comparison it is recorded here. A set that reaches the fourth comparison
        ' is recorded by the check after the loop.
        For d = 1 To 4
            If strepnow(d + 1) = strepnow(d) Then
                k = k + 1
                If k > h Then
                    h = k
                    finaex = strepnow(d)
                End If
            Else

                If k > 1 And d < 4 Then
                    k = 1
                    b = b + 1
                    fanens(b) = finaex
                    fanins(b) = h
                    h = 1
                End If
            End If
        Next
        If k > 1 Then
            k = 1
            b = b + 1
            fanens(b) = finaex
            fanins(b) = h
            h = 1
        End If
        smscore = 0
        sqscore = 0
        ' A pair scores 2, three of a kind 6 and four of a kind 12. A set whose rank lies inside a
        ' run multiplies that run. For 3,4,4,5,9 the pair of 4s gives smscore 2 and sqscore 3
        ' times 2, which is 6.
        For d = 1 To b
            ttemp = fanins(d)
            If ttemp = 2 Then
                smscore = smscore + 2
            ElseIf ttemp = 3 Then
                smscore = smscore + 6
            ElseIf ttemp = 4 Then
                smscore = smscore + 12
            End If
            For c = 1 To j
                If fanens(d) >= finains(c) And fanens(d) <= finaens(c) Then
                    If fdrlngth(c) > 0 Then
                        sqscore = (sqscore + (fdrlngth(c) * fanins(d)))
                    End If
                End If
            Next
        Next
        ' When no set falls inside a run, the run scores its plain length, or 0 if no run of three
        ' or more was found.
        If sqscore = 0 Then sqscore = fdrlngth(1)
        Static workA(5) 'WORKA IS THE PLACE WHERE CARDS ARE TEMPORARILY ASSIGNED
        ' Jack, queen and king count 10 for fifteens.
        For d = 1 To 5
            If strepnow(d) > 10 Then
                workA(d) = 10
            Else
                workA(d) = strepnow(d)
            End If
        Next
        score = 0
        ' If all five cards total exactly 15, no smaller group can also make 15, because each card
        ' adds to the sum. If the total is below 15, no group can reach 15.
        If workA(1) + workA(2) + workA(3) + workA(4) + workA(5) = 15 Then
            score = 2
        ElseIf workA(1) + workA(2) + workA(3) + workA(4) + workA(5) < 15 Then
            score = 0
        Else
            ' The code checks every group of four, three and two cards. Groups that include slot
            ' 1, the lowest rank, are only checked when it is above zero. For 5,5,10,10,10 each 5
            ' pairs with each 10, which gives six fifteens for 12 points.
            If workA(1) > 0 Then
                If (workA(1) + workA(2) + workA(3) + workA(4)) = 15 Then score = score + 2
                If (workA(1) + workA(2) + workA(3) + workA(5)) = 15 Then score = score + 2
                If (workA(1) + workA(2) + workA(4) + workA(5)) = 15 Then score = score + 2
                If (workA(1) + workA(3) + workA(4) + workA(5)) = 15 Then score = score + 2
            End If
            If (workA(2) + workA(3) + workA(4) + workA(5)) = 15 Then score = score + 2
            If workA(1) > 0 Then
                If workA(1) + workA(2) + workA(3) = 15 Then score = score + 2
                If (workA(1) + workA(2) + workA(4)) = 15 Then score = score + 2
                If (workA(1) + workA(2) + workA(5)) = 15 Then score = score + 2
                If (workA(1) + workA(3) + workA(4)) = 15 Then score = score + 2
                If (workA(1) + workA(3) + workA(5)) = 15 Then score = score + 2
                If (workA(1) + workA(4) + workA(5)) = 15 Then score = score + 2
            End If
            If (workA(2) + workA(3) + workA(4)) = 15 Then score = score + 2
            If (workA(2) + workA(3) + workA(5)) = 15 Then score = score + 2
            If (workA(2) + workA(4) + workA(5)) = 15 Then score = score + 2
            If (workA(3) + workA(4) + workA(5)) = 15 Then score = score + 2

            If workA(1) > 0 Then
                If (workA(1) + workA(2)) = 15 Then score = score + 2
                If (workA(1) + workA(3)) = 15 Then score = score + 2
                If (workA(1) + workA(4)) = 15 Then score = score + 2
                If (workA(1) + workA(5)) = 15 Then score = score + 2
            End If
            If (workA(2) + workA(3)) = 15 Then score = score + 2
            If (workA(2) + workA(4)) = 15 Then score = score + 2
            If (workA(2) + workA(5)) = 15 Then score = score + 2
            If (workA(3) + workA(4)) = 15 Then score = score + 2
            If (workA(3) + workA(5)) = 15 Then score = score + 2
            If (workA(4) + workA(5)) = 15 Then score = score + 2
        End If
        ' The fifteens count goes to ftscore, and the pairs and runs counts are already in smscore
        ' and sqscore, because the Sub returns no value.
        ftscore = score
        score = ftscore + smscore + sqscore
    End Sub
End Class
