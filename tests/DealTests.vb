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
        End Using
    End Sub

    <Fact>
    Public Sub DuplicateDealsTheFirstLineOfCribdupl()
        Using g As New Game
            g.Form.mnuDuplicate.PerformClick()
            Dim first = File.ReadAllLines("cribdupl.txt")(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(first, Enumerable.Range(1, 13).Select(Function(i) cardtxt(i)).ToArray())
            Assert.Contains("Duplicate Play", g.Form.Text)
            Assert.False(ComputerDealer)
            Assert.Contains("Duplicate Play started", Game.Log())
        End Using
    End Sub
End Class
