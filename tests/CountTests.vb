''' <summary>
''' Counts a hand or the crib from cardtxt(1..6), crib(1..4) and the starter in cardtxt(13). The
''' first case, three fives and JD with starter 5D, is the 29 maximum, nobs included. The heart
''' cases show that a four-card flush counts 4 in a hand. In the crib, the flush counts only when
''' the starter matches the suit, as 4 plus 1 with KH. DeterminePlaySequence takes the played ranks
''' from index 1 and how many were played. It counts a run only when the last three or more form a
''' run.
''' </summary>
Public Class CountTests
    <Theory>
    <InlineData("5S 5H 5C JD", "5D", "Player", 29)>
    <InlineData("3S 4H 4C 5D", "9S", "Player", 8)>
    <InlineData("2H 4H 6H 8H", "KS", "Player", 4)>
    <InlineData("2H 4H 6H 8H", "KS", "Crib", 0)>
    <InlineData("2H 4H 6H 8H", "KH", "Crib", 5)>
    Public Sub HandsAndCribAreCountedByTheRules(ByVal cards As String, ByVal starter As String, ByVal hand As String, ByVal points As Integer)
        Using g As New Game
            Dim four = cards.Split(" "c)
            For i = 0 To 3
                cardtxt(i + 1) = four(i)
                ' For a hand test the crib gets filler cards. For a crib test the four cards go
                ' into the crib.
                crib(i + 1) = If(hand = "Crib", four(i), {"KC", "QC", "1D", "2S"}(i))
            Next
            cardtxt(5) = "KC"
            cardtxt(6) = "QC"
            cardtxt(13) = starter
            Assert.Equal(points, CInt(g.Form.DetermineScore(hand)))
        End Using
    End Sub

    <Fact>
    Public Sub PlayRunsCountOnlyWhenTheLastCardsAreConsecutive()
        Using g As New Game
            Dim f = g.Form
            Assert.Equal(3, CInt(f.DeterminePlaySequence(New Object() {0, 4, 2, 3}, 3)))
            Assert.Equal(4, CInt(f.DeterminePlaySequence(New Object() {0, 4, 2, 3, 5}, 4)))
            Assert.Equal(0, CInt(f.DeterminePlaySequence(New Object() {0, 2, 3, 5}, 3)))
            Assert.Equal(0, CInt(f.DeterminePlaySequence(New Object() {0, 2, 2, 3}, 3)))
            Assert.Equal(0, CInt(f.DeterminePlaySequence(New Object() {0, 1, 2}, 2)))
        End Using
    End Sub
End Class
