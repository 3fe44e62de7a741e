''' <summary>
''' Drives the main form's menus and checks what each leaves behind: options read back by a second
''' form, the computer's discard at beginner level, a replayed deal, a new game started while the
''' play or a hand score waits, and the tally window. Deals go through Game.Deal, so each line of 13
''' codes gives the player cards 1 to 6 and the computer cards 7 to 12.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub OptionsSetThroughTheMenusAreReadBackByANewForm()
        Using g As New Game
            ' The colour goes straight into the shared variable, not through a menu; the check on
            ' the second form expects it to travel with the options the clicks below store.
            BackgroundColour = Color.Navy
            g.Form.mnuLevelBeginner.PerformClick()
            g.Form.mnuAutoScore.PerformClick()
            g.Form.mnuPegPoints.PerformClick()
            ' A separate instance starts with its own menus, so the checks see only what
            ' GetOptions brings back.
            Using other As New cribbage
                other.GetOptions()
                Assert.True(other.mnuLevelBeginner.Checked)
                Assert.False(other.mnuLevelExpert.Checked)
                Assert.True(other.mnuAutoScore.Checked)
                Assert.False(other.mnuPegPoints.Checked)
                ' This menu is never clicked, so its default must come back unchanged.
                Assert.True(other.mnuPlayercanbeMugginsed.Checked)
                Assert.Equal(Color.Navy.ToArgb(), other.BackColor.ToArgb())
                Assert.Equal(Color.Navy.ToArgb(), other.lblPscoreMsg.BackColor.ToArgb())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BeginnerLevelMakesTheComputerDiscardCards11And12()
        Using g As New Game
            g.Form.mnuLevelBeginner.PerformClick()
            ' The computer gets 2H 4H 6C 8D 5C 5D and, at beginner level, throws the last two.
            g.Deal("1S 2S 3S 4S 6S 7S 2H 4H 6C 8D 5C 5D 1C ")
            Assert.Equal({"5C", "5D"}, {crib(3), crib(4)})
            Assert.Equal({"2H", "4H", "6C", "8D"}, cCardtxt.Take(4).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ReplayDealsThePreviousHandAgain()
        Using g As New Game
            Assert.False(g.Form.mnuReplay.Enabled)
            ' Two lines split by a line feed: Deal reads the first and DealCards reads the second
            ' from the same reader, so the replay must restore the first.
            g.Deal("1S 2S 3S 4S 5S 6S 1H 2H 3H 4H 5H 6H 1C " & vbLf & "7S 8S 9S 10S JS QS 7H 8H 9H 10H JH QH 2C ")
            g.Form.DealCards()
            Assert.Equal("7S", cardtxt(1))
            g.Form.mnuReplay.Enabled = True
            g.Form.mnuReplay.PerformClick()
            Assert.Equal({"1S", "2S", "3S", "4S", "5S", "6S", "1H"}, cardtxt.Skip(1).Take(7).ToArray())
            ' The values of 1S to 6S are 1 to 6, so the replay restores the value table as well as
            ' the codes.
            Assert.Equal({1, 2, 3, 4, 5, 6}, CType(g.Field("cardvalue"), Integer()).Skip(1).Take(6))
            Assert.Equal("1S", g.Form.picPlayerHand(0).Tag)
            Assert.Contains("Previous hand replayed", Game.Log())
        End Using
    End Sub

    <Fact>
    Public Sub NewGameWhileThePlayWaitsForOkStopsTheOldHandAndBringsBackTheCut()
        Using g As New Game
            Dim f = g.Form
            ' Once the Last Card button shows, a new game is started from the menu while the play
            ' waits.
            g.Every(Sub() If f.btnLastCard.Visible Then f.mnuNewGame.PerformClick())
            g.Deal("2C 4C 7C 8H KS QS 8D 9S 9H 9C 1D 1S 3D ", computerDeals:=True)
            ' The caption gets the Duplicate Play marker so the later check shows the new game
            ' removes it.
            f.Text &= " - Duplicate Play"
            f.picPlayerHand_Click(4)
            f.picPlayerHand_Click(5)
            f.btnDiscard.PerformClick()
            ' 2C 1S 4C 9C 7C 8H makes 31, and OK is awaited.
            While g.Field("OKFlag") <> "CutCard"
                f.picPlayerHand_Click(0)
            End While
            Assert.Contains("31 for 2", Game.Log())
            ' Part 0 precedes the first new-game marker, part 1 holds the interrupted hand, and
            ' part 2 follows the menu's new game, where no card may be played.
            Assert.DoesNotContain("played", Game.Log().Split({"New game started"}, StringSplitOptions.None)(2))
            Assert.Equal("", f.lblPlayerMsg.Text)
            Assert.Equal(0, g.Field("pscore"))
            Assert.Equal("0", g.Form.txtpscore.Text)
            Assert.True(g.Form.picDeck.Visible)
            Assert.False(g.Form.picPlayerHand(0).Visible)
            Assert.Equal("Pick a card to decide who gets the first crib.", g.Form.lblMsg.Text)
            Assert.DoesNotContain("Duplicate", f.Text)
            Assert.Equal("CutCard", g.Field("OKFlag"))
        End Using
    End Sub

    <Fact>
    Public Sub NewGameWhileAHandScoreIsAwaitedEndsTheCountWithoutScoring()
        Using g As New Game
            Dim f = g.Form
            g.Deal()
            ' The new game fires once the hand count sets OKFlag to Hand, while PlayersMuggins
            ' still waits.
            g.Every(Sub() If g.Field("OKFlag") = "Hand" Then f.mnuNewGame.PerformClick())
            ' Starting from 10 makes the zeros below show a reset, not 8 added.
            g.Field("pscore") = 10
            f.PlayersMuggins(8, "your hand")
            Assert.Equal({0, 0}, {g.Field("pscore"), g.Field("cscore")})
            Assert.False(f.txtInput.Visible)
            Assert.Equal("CutCard", g.Field("OKFlag"))
        End Using
    End Sub

    <Fact>
    Public Sub ViewTallyShowsTheGamesAndBalanceFromCrbgames()
        Using g As New Game
            File.WriteAllLines("crbgames.crb", {"pgames= 3", "cgames= 2", "ppennies=-15"})
            g.Form.mnuGameTally.PerformClick()
            Dim tally = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "View Tally")
            Assert.Contains("You have won 3 games." & vbCrLf & "Computer has won 2 games." & vbCrLf & "Balance: -15 points", tally.Controls(0).Text)
        End Using
    End Sub
End Class
