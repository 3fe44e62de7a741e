''' <summary>
''' Sets the stakes through the scoring window, then pushes the player past 121 against a computer
''' on 80, and checks the tally file, the log and the reset board.
''' </summary>
Public Class GameOverTests
    <Fact>
    Public Sub AWinAndSkunkAreTalliedWithTheSavedStakes()
        Using g As New Game
            Dim stakes As New frmScoring
            stakes.Show()
            stakes.txtSkunkGames.Text = "3"
            stakes.txtSkunkPoints.Text = "5"
            stakes.txtWinGamePoints.Text = "10"
            stakes.btnOK.PerformClick()
            ' The game-over window is closed as soon as it opens, so SeeIFGameOver can return.
            g.Every(Sub() Game.CloseAll("frmGameOver"))
            g.Field("pscore") = 125
            g.Field("cscore") = 80
            g.Form.SeeIFGameOver()
            ' 121 - 80 = 41, plus 5 for the skunk and 10 for the win; 1 game plus 3 for the skunk.
            Assert.Equal({"pgames= 4", "cgames= 0", "ppennies= 56"}, File.ReadAllLines("crbgames.crb"))
            Assert.Contains("*** Player won game by 41 points. ***", Game.Log())
            Assert.Equal(0, g.Field("pscore"))
            Assert.True(g.Form.picDeck.Visible)
        End Using
    End Sub
End Class
