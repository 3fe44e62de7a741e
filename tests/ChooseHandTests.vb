''' <summary>
''' Opens Game &gt; Choose Hand after a deal and checks that the last list starts on the dealt 6S.
''' It then checks that OK writes KD into cardtxt(1), the first hand box's Tag and the log.
''' Reopened, the dialog refuses KD again, since the first list now holds it, and refuses 1H, since
''' it is dealt to the computer. Each refusal keeps the dialog open and cardtxt(2) at 2S.
''' </summary>
Public Class ChooseHandTests
    <Fact>
    Public Sub OkPutsTheChosenCardsIntoTheHandAndRefusesARepeat()
        Using g As New Game
            g.Deal("1S 2S 3S 4S 5S 6S 1H 2H 3H 4H 5H 6H 1C ")
            g.Form.mnuChooseHand.PerformClick()
            Dim choose = JalviTra.My.MyProject.Forms.frmChooseCards
            Assert.Equal("6S", choose.cboCard(5).Text)
            choose.cboCard(0).SelectedItem = "KD"
            choose.btnOK.PerformClick()
            Assert.Equal("KD", cardtxt(1))
            Assert.Equal("KD", g.Form.picPlayerHand(0).Tag)
            Assert.Contains("Hand chosen KD 2S", Game.Log())

            g.Every(Sub() Game.CloseAll("MessageBoxForm"))
            choose = JalviTra.My.MyProject.Forms.frmChooseCards
            g.Form.mnuChooseHand.PerformClick()
            choose.cboCard(1).SelectedItem = "KD"
            choose.btnOK.PerformClick()
            Assert.True(choose.Visible)
            Assert.Equal("2S", cardtxt(2))
            choose.cboCard(1).SelectedItem = "1H"
            choose.btnOK.PerformClick()
            Assert.True(choose.Visible)
            Assert.Equal("2S", cardtxt(2))
        End Using
    End Sub
End Class
