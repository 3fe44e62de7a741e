''' <summary>
''' Drives the cribbage form through a Game wrapper opened in Using, covering the cut for first
''' crib, the discard to the crib, pegging play, moving pegs and Muggins. Each test presets cards or
''' fields through the wrapper, then clicks buttons and hand boxes. It then checks form state,
''' shared fields and the game log. Card codes are rank then suit, with the ace as "1", as
''' displayCard expects. Tests that meet prompts pass Every a handler that answers whatever prompt
''' is showing.
''' </summary>
Public Class BoardTests
    ''' <summary>
    ''' Val reads the leading digits, so "1S" gives 1 and "10H" gives 10. A code starting with J
    ''' gives 11.
    ''' </summary>
    Private Shared Function Rank(ByVal card As String) As Integer
        Return If(card.StartsWith("J"), 11, CInt(Val(card)))
    End Function

    <Fact>
    Public Sub CutRefusesAPositionOutside4To48AndTheLowerCardGetsTheCrib()
        Using g As New Game
            Dim f = g.Form
            Game.Click(f.picDeck)
            Assert.True(f.txtInput.Visible And f.btnOK.Visible)
            ' A cut outside 4 to 48, or one that is not a number, is refused. OKFlag stays CutCard
            ' and the input box stays up for another try.
            For Each bad In {"3", "49", "abc"}
                f.txtInput.Text = bad
                f.btnOK.PerformClick()
                Assert.Equal("CutCard", g.Field("OKFlag"))
                Assert.True(f.txtInput.Visible)
            Next
            ' Cut many times, so that tens (which sort first as text) come up.
            For i = 1 To 40
                ' Resetting OKFlag lets each pass make a fresh cut, and 48 is the highest accepted
                ' position.
                g.Field("OKFlag") = "CutCard"
                f.txtInput.Text = "48"
                f.btnOK.PerformClick()
                Assert.Equal("CutCardShown", g.Field("OKFlag"))
                ' The two cut cards are read from the Tags of picPlayersPlay(1) and
                ' picPlayersPlay(2). The card in slot 2 is taken as the computer's, and the lower
                ' card wins the crib.
                Dim computerLower = Rank(f.picPlayersPlay(2).Tag) < Rank(f.picPlayersPlay(1).Tag)
                Assert.Equal(computerLower, ComputerDealer)
                Assert.Equal(If(computerLower, "Computer's crib", "Your crib"), f.lblDealer.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DiscardRefusesAThirdCardThenSendsTwoToTheCribAndTurnsTheStarter()
        Using g As New Game
            Dim f = g.Form
            ' The 13 codes fill cardtxt(1) through cardtxt(13): six for the player, six for the
            ' computer, and the last, 3D, as the starter.
            g.Deal("2C 4C 7C 8H KS QS 8D 9S 9H 9C 1D 1S 3D ", computerDeals:=True)
            f.picPlayerHand_Click(4)
            f.picPlayerHand_Click(5)
            ' A third pick is refused: slot 0 stays at 159, the unselected top, and only two cards
            ' are counted for the crib.
            f.picPlayerHand_Click(0)
            Assert.Equal(159, f.picPlayerHand(0).Top)
            Assert.Equal(2, g.Field("CribCount"))
            ' Enabled by hand so the later check proves that discarding turns it off.
            f.mnuReplay.Enabled = True
            Assert.True(f.mnuChooseHand.Enabled)
            f.btnDiscard.PerformClick()
            Assert.False(f.mnuReplay.Enabled Or f.mnuChooseHand.Enabled)
            ' The two discards, KS and QS, become crib(1) and crib(2).
            Assert.Equal({"KS", "QS"}, {crib(1), crib(2)})
            Assert.True(f.picStarter.Visible)
            Assert.Equal("3D", f.picStarter.Tag)
            Assert.Contains("You discarded KS QS" & vbLf & "Starter card is 3D", Game.Log())
        End Using
    End Sub

    <Fact>
    Public Sub PlayScoresThePlayersFifteen31AndPairAndTheComputerAnswers()
        Using g As New Game
            Dim f = g.Form
            f.mnuLevelBeginner.Checked = True
            f.mnuPegPoints.Checked = False
            ' Dismisses the Last Card button and answers each "How many" prompt with 0.
            g.Every(Sub()
                        If f.btnLastCard.Visible Then f.btnLastCard.PerformClick()
                        If f.btnOK.Visible And f.lblMsg.Text.StartsWith("How many") Then
                            f.txtInput.Text = "0"
                            f.btnOK.PerformClick()
                        End If
                    End Sub)
            g.Deal("2C 4C 7C 8H KS QS 8D 9S 9H 9C 1D 1S 3D " & vbLf & "1S 2S 3S 4S 5S 6S 1H 2H 3H 4H 5H 6H 1C ", computerDeals:=True)
            f.picPlayerHand_Click(4)
            f.picPlayerHand_Click(5)
            f.btnDiscard.PerformClick()
            ' The count runs 2C + 9C = 11, and 4C makes 15 for 2. A computer nine brings it to 24,
            ' and 7C makes 31 for 2 more. After the reset, 8H on 8D pairs for 2, taking the score
            ' from 4 to 6. Str's leading space is why the log shows two spaces before each score.
            For i = 1 To 4
                f.picPlayerHand_Click(0)
            Next
            Dim log = Game.Log()
            Assert.Contains("You played 2C" & vbLf & "Computer played 9C", log)
            Assert.Contains("You get Fifteen for 2. Your Score is  2", log)
            Assert.Contains("You get 31 for 2. Your Score is  4", log)
            Assert.Contains("Computer played 8D" & vbLf & "You played 8H" & vbLf & "You get Pair for 2. Your Score is  6", log)
        End Using
    End Sub

    <Fact>
    Public Sub PegPointsIndividuallyMovesTheFrontPegToTheScoresHoleAndStops()
        Using g As New Game
            Dim f = g.Form
            Assert.True(f.mnuPegPoints.Checked)
            g.Field("pscore") = 5
            ' With Timer1 off the pegs jump at once. The front peg moves to hole 5 and the back
            ' peg stays in hole 0, leaving hole 4 empty.
            f.peg("P")
            Assert.False(f.Timer1.Enabled)
            Assert.Equal({Color.Red, Color.Black, Color.Red}, {f.hole(0).BackColor, f.hole(4).BackColor, f.hole(5).BackColor})
            g.Field("pscore") = 68
            ' A score of 68 goes past the 61 holes and lands the front peg in hole 68 - 60 = 8.
            ' The previous front peg, in hole 5, becomes the back peg, and hole 0 is cleared.
            f.peg("P")
            Assert.Equal({Color.Black, Color.Red, Color.Black, Color.Red}, {f.hole(0).BackColor, f.hole(5).BackColor, f.hole(60).BackColor, f.hole(8).BackColor})
        End Using
    End Sub

    <Fact>
    Public Sub MugginsOnAnOverstatedCountGivesThePlayerTheDifference()
        Using g As New Game
            Dim f = g.Form
            ' Lets the computer overstate its count, so the handler's Muggins click has something
            ' to catch.
            f.mnuAllowCompOverscore.Checked = True
            g.Every(Sub()
                        Dim box = JalviTra.My.MyProject.Forms.frmCustMsgBox
                        If box.Visible Then box.cmdMuggins.PerformClick()
                        If f.btnOK.Visible Then
                            f.txtInput.Text = "10"
                            f.btnOK.PerformClick()
                        End If
                        If f.btnLastCard.Visible Then f.btnLastCard.PerformClick()
                    End Sub)
            ' The computer overstates its fifteens now and then: Rnd follows Randomize's timer seed,
            ' so the tries are spread out in time.
            For i = 1 To 60
                Threading.Thread.Sleep(i * 53 Mod 400)
                For c = 1 To 4
                    ' Computer's hand 5S 5H JD QC with starter 1C scores four fifteens for 8 plus
                    ' the pair of fives for 2, 10 in all. An overstated 12 gives the player the
                    ' difference: pscore 10 + 2 = 12, while cscore gets the true 10 for 20.
                    cardtxt(c + 6) = {"5S", "5H", "JD", "QC"}(c - 1)
                    crib(c) = {"2D", "3D", "KS", "KH"}(c - 1)
                Next
                cardtxt(11) = "KS"
                cardtxt(12) = "KH"
                cardtxt(13) = "1C"
                g.Field("pscore") = 10
                g.Field("cscore") = 10
                f.ComputersMuggins(f.DetermineScore("Computer"), "Computer's")
                ' A pass where the computer counted honestly must leave pscore at 10.
                If g.Field("msgboxtitle") = "Computer's hand: 12" Then Exit For
                Assert.Equal(10, g.Field("pscore"))
            Next
            Assert.Equal("Computer's hand: 12", g.Field("msgboxtitle"))
            Assert.Equal(12, g.Field("pscore"))
            Assert.Equal(20, g.Field("cscore"))
            Assert.Contains("You called Muggins!", Game.Log())
        End Using
    End Sub
End Class
