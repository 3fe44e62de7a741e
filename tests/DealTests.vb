Public Class DealTests
    <Fact>
    Public Sub DealGivesThirteenDistinctCardsWithEachHandSortedByRank()
        Using g As New Game
            g.Deal()
            Dim f = g.Form
            Dim cards = Enumerable.Range(1, 13).Select(Function(i) cardtxt(i)).ToList()
            Assert.Equal(13, cards.Distinct().Count())
            Assert.All(cards, Sub(c) Assert.Matches("^(10|[1-9JQK])[SHCD]$", c))
            For i = 1 To 5
                Assert.True(f.getSeqValue(cardtxt(i)) <= f.getSeqValue(cardtxt(i + 1)))
                Assert.True(f.getSeqValue(cardtxt(i + 6)) <= f.getSeqValue(cardtxt(i + 7)))
            Next
            Assert.Equal(cardtxt(1), f.picPlayerHand(0).Tag)
            ' The computer's two discards leave its other four cards in cCardtxt(0..3).
            Assert.Contains(crib(3), cards.GetRange(6, 6))
            Assert.Equal(4, Enumerable.Range(0, 4).Count(Function(i) cCardtxt(i) <> "" And cCardtxt(i) <> crib(3) And cCardtxt(i) <> crib(4)))
            ' Each card's value follows it through the sort and the computer's discard.
            Assert.Equal(cards.Take(12).Select(Function(c) f.Get15sValue(c)), CType(g.Field("cardvalue"), Integer()).Skip(1).Take(12))
            Assert.Equal(Enumerable.Range(0, 4).Select(Function(i) f.Get15sValue(cCardtxt(i))), CType(g.Field("cCardValue"), Integer()).Take(4))
        End Using
    End Sub

    <Fact>
    Public Sub DuplicateRestartsAtZeroAndTheComputerLeadsThePlayScoredInTableOrder()
        Using g As New Game
            Dim f = g.Form
            f.mnuPegPoints.Checked = False
            g.Every(Sub() If f.btnLastCard.Visible Then f.btnLastCard.PerformClick())
            g.Field("pscore") = 30
            f.peg("P")
            ComputerPlaysFirst = False
            f.mnuDuplicate.PerformClick()
            Dim first = File.ReadAllLines("cribdupl.txt")(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(first, Enumerable.Range(1, 13).Select(Function(i) cardtxt(i)).ToArray())
            Assert.Contains("Duplicate Play", f.Text)
            Assert.False(ComputerDealer)
            Assert.Equal({"0", "0"}, {f.txtpscore.Text, f.txtcscore.Text})
            Assert.Equal(Color.Black, f.hole(30).BackColor)
            Assert.False(f.picDeck.Visible)
            ' 3D 4S 5S 8H 10S KH against 7S 7C 9C 9D; the computer leads.
            f.picPlayerHand_Click(4)
            f.picPlayerHand_Click(5)
            f.btnDiscard.PerformClick()
            f.picPlayerHand_Click(3)
            f.picPlayerHand_Click(0)
            Dim log = Game.Log()
            Assert.Contains("Duplicate Play started", log)
            ' The pair lead rests on Rnd, so the computer leads 7S or 9C; 8H follows and the other card makes the run.
            Assert.Matches("Computer played (7S|9C)\nYou played 8H\n(You get Fifteen for 2\. Your Score is  2\n)?Computer played (9C|7S)\nComputer gets Sequence for 3", log)
            Assert.DoesNotContain("Pair", log)
        End Using
    End Sub
End Class
