''' <summary>
''' Checks that opening the form maps numbered controls into its arrays, records the working folder
''' in cur_dir, logs a new game and waits on the cut for the first crib.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadMapsControlsAndOpensOnTheCut()
        Using g As New Game
            Dim f = g.Form
            Assert.Same(f.picPlayerHand6, f.picPlayerHand(5))
            Assert.Same(f.pHole60, f.hole(60))
            Assert.Same(f.cHole0, f.chole(0))
            Assert.True(f.picDeck.Visible)
            Assert.Equal("Pick a card to decide who gets the first crib.", f.lblMsg.Text)
            Assert.False(f.picPlayerHand(0).Visible)
            Assert.Equal(Environment.CurrentDirectory, cur_dir)
            Assert.Contains("New game started", Game.Log())
        End Using
    End Sub
End Class
