Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    Private Const OptionsFile As String = "options.ini"

    Private Sub picPlayerHand2_Click(sender As System.Object, e As System.EventArgs) Handles picPlayerHand2.Click
        picPlayerHand_Click(1)
    End Sub

    Private Sub picPlayerHand3_Click(sender As System.Object, e As System.EventArgs) Handles picPlayerHand3.Click
        picPlayerHand_Click(2)
    End Sub

    Private Sub picPlayerHand4_Click(sender As System.Object, e As System.EventArgs) Handles picPlayerHand4.Click
        picPlayerHand_Click(3)
    End Sub

    Private Sub picPlayerHand5_Click(sender As System.Object, e As System.EventArgs) Handles picPlayerHand5.Click
        picPlayerHand_Click(4)
    End Sub

    ''' <summary>
    ''' The cut: asks for a position in the deck; btnOK_Click's "CutCard" branch does the cut.
    ''' </summary>
    Private Sub picDeck_Click(sender As System.Object, e As System.EventArgs) Handles picDeck.Click
        lblMsg.Text = "Cut the deck at (4 to 48):"
        txtInput.Visible = True
        btnOK.Visible = True
        txtInput.Focus()
    End Sub

    Private Sub btnHint_Click(sender As System.Object, e As System.EventArgs) Handles btnHint.Click
        discardCards("Player")
    End Sub

    ''' <summary>
    ''' Peg Points Individually: each tick moves whoToPeg's front peg one hole towards the hole of
    ''' its score; peg waits until this stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If whoToPeg = "P" Then
            MovePeg(hole, CurrentPegPos, lastPegPos, pscore, System.Drawing.Color.Red)
        Else
            MovePeg(chole, cCurrentPegPos, clastPegPos, cscore, System.Drawing.Color.Blue)
        End If
    End Sub

    Private Sub MovePeg(ByVal holes() As PictureBox, ByRef front As Integer, ByVal back As Integer, ByVal score As Integer, ByVal colour As Color)
        ' Over 60 the board is travelled a second time, and 121 finishes in hole 0.
        Dim target As Integer = score
        If score >= 121 Then
            target = 0
        ElseIf score > 60 Then
            target = score - 60
        End If
        If front <> target Then
            If front <> back Then holes(front).BackColor = System.Drawing.Color.Black
            front = front + 1
            If front > 60 Then front = IIf(target = 0, 0, 1)
            holes(front).BackColor = colour
        End If
        If front = target Then Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
    End Sub

    Private Sub cHole0_Click(sender As System.Object, e As System.EventArgs) Handles cHole0.Click
    End Sub

    Private Function OptionChecks() As MenuItem()
        Return New MenuItem() {mnuAutoScore, mnuAllowCompOverscore, mnuPlayercanbeMugginsed, mnuPegPoints}
    End Function

    ''' <summary>
    ''' Reads the saved options (key=value lines in options.ini, if present) into the menu checks
    ''' and the colours; without the file the designer's settings stand.
    ''' </summary>
    Public Sub GetOptions()
        Dim pair() As String
        BackgroundColour = Me.BackColor
        TextColour = lblMsg.ForeColor
        If Dir(OptionsFile) <> "" Then
            Dim sr As New System.IO.StreamReader(cur_dir + "\" + OptionsFile)
            While sr.Peek() >= 0
                pair = sr.ReadLine().Split("="c)
                Select Case pair(0)
                    Case "Level"
                        mnuLevelBeginner.Checked = (pair(1) = "Beginner")
                        mnuLevelExpert.Checked = Not mnuLevelBeginner.Checked
                    Case "Background Colour"
                        BackgroundColour = Color.FromArgb(CInt(pair(1)))
                    Case "Text Colour"
                        TextColour = Color.FromArgb(CInt(pair(1)))
                    Case Else
                        For Each item As MenuItem In OptionChecks()
                            If item.Text = pair(0) Then item.Checked = CBool(pair(1))
                        Next
                End Select
            End While
            sr.Close()
            Me.BackColor = BackgroundColour
            ChangeTextColour(Me, TextColour)
        End If
    End Sub
End Class
