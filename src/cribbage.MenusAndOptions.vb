Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' options.ini holds one key=value line per setting. SaveOptions rewrites it whole and
    ''' GetOptions reads it back.
    ''' </summary>
    Private Const OptionsFile As String = "options.ini"

    ''' <summary>
    ''' Each handler passes the zero-based position, one less than the number in the control's name,
    ''' which matches the picPlayerHand(0 to 5) array that btnDiscard_Click scans.
    ''' </summary>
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
        ' Nothing is cut here. The cut happens in btnOK_Click when OK is clicked while OKFlag is
        ' "CutCard", and that branch also checks the 4 to 48 range.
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
        ' "P" moves the player's pegs in red. Any other value moves the computer's pegs in blue,
        ' each with its own hole array and peg positions.
        If whoToPeg = "P" Then
            MovePeg(hole, CurrentPegPos, lastPegPos, pscore, System.Drawing.Color.Red)
        Else
            MovePeg(chole, cCurrentPegPos, clastPegPos, cscore, System.Drawing.Color.Blue)
        End If
    End Sub

    ''' <summary>
    ''' front is ByRef, so the caller's CurrentPegPos or cCurrentPegPos advances one hole per tick.
    ''' back is only compared against. For example, score 75 gives target 15, and a front peg at 58
    ''' goes to 59, 60, wraps to 1 and climbs to 15. Score 121 gives target 0, and a peg at 60 wraps
    ''' straight to hole 0.
    ''' </summary>
    Private Sub MovePeg(ByVal holes() As PictureBox, ByRef front As Integer, ByVal back As Integer, ByVal score As Integer, ByVal colour As Color)
        ' Over 60 the board is travelled a second time, and 121 finishes in hole 0.
        Dim target As Integer = score
        If score >= 121 Then
            target = 0
        ElseIf score > 60 Then
            target = score - 60
        End If
        If front <> target Then
            ' The hole being left is cleared to black unless the back peg also sits there, so the
            ' back peg stays lit when the front peg moves off it.
            If front <> back Then holes(front).BackColor = System.Drawing.Color.Black
            front = front + 1
            ' Passing hole 60 wraps to hole 1 on the second lap, or to hole 0 when the peg is
            ' finishing at 121.
            If front > 60 Then front = IIf(target = 0, 0, 1)
            holes(front).BackColor = colour
        End If
        ' This check also runs when no step was taken, so a tick with the peg already on its
        ' target just stops the timer.
        If front = target Then Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
    End Sub

    Private Sub cHole0_Click(sender As System.Object, e As System.EventArgs) Handles cHole0.Click
    End Sub

    Private Sub mnuNewGame_Click(sender As System.Object, e As System.EventArgs) Handles mnuNewGame.Click
        ' As at a game's end, GameOver stops the old hand's code that waits for OK.
        GameOver = True
        ' btnResponseOK set to True lets a loop waiting for OK fall through, and cribbage_Load
        ' then restarts the form as SeeIFGameOver does after a game.
        btnResponseOK = True
        cribbage_Load(sender, e)
    End Sub

    Private Sub mnuReplay_Click(sender As System.Object, e As System.EventArgs) Handles mnuReplay.Click
        ' The check mark is on before DealCards runs and stays on after it returns.
        mnuReplay.Checked = True
        DealCards()
    End Sub

    Private Sub mnuViewLog_Click(sender As System.Object, e As System.EventArgs) Handles mnuViewLog.Click
        ' The whole log file under cur_dir is read at once and shown in a modeless text window.
        ShowText("View Log", System.IO.File.ReadAllText(cur_dir + "\" + LogFile))
    End Sub

    Private Sub mnuGameTally_Click(sender As System.Object, e As System.EventArgs) Handles mnuGameTally.Click
        ' The counts start at zero, so with no crbgames.crb the tally reads 0 games each and a
        ' balance of 0.
        Dim pair() As String
        Dim pgames, cgames, pennies As Double
        If Dir("crbgames.crb") <> "" Then
            Dim sr As New System.IO.StreamReader(cur_dir + "\crbgames.crb")
            While sr.Peek() >= 0
                ' Splitting on "=" gives the key and the value. Val skips the leading space that
                ' Str writes before non-negative numbers.
                pair = sr.ReadLine().Split("="c)
                Select Case pair(0)
                    Case "pgames"
                        pgames = Val(pair(1))
                    Case "cgames"
                        cgames = Val(pair(1))
                    Case "ppennies"
                        pennies = Val(pair(1))
                End Select
            End While
            sr.Close()
        End If
        ' The balance is shown in raw points. Unlike the game-over dialog, it is not multiplied by
        ' the stake per point.
        ShowText("View Tally", "You have won " & pgames & " games." & vbCrLf & "Computer has won " & cgames & " games." & vbCrLf & "Balance: " & pennies & " points (positive: you are up).")
    End Sub

    ''' <summary>
    ''' Shows text in a scrollable read-only window.
    ''' </summary>
    Private Sub ShowText(ByVal title As String, ByVal text As String)
        ' A new form is built on each call and shown with Show rather than ShowDialog, so the game
        ' window stays usable while it is open.
        Dim frm As New Form
        Dim txt As New TextBox
        txt.Multiline = True
        txt.ReadOnly = True
        txt.ScrollBars = ScrollBars.Vertical
        txt.Dock = DockStyle.Fill
        txt.Text = text
        frm.Controls.Add(txt)
        frm.Text = title
        frm.ClientSize = New Size(400, 300)
        frm.Show()
    End Sub

    Private Sub mnuLevel_Click(sender As System.Object, e As System.EventArgs) Handles mnuLevelBeginner.Click, mnuLevelExpert.Click
        ' Exactly one level stays checked, whichever item was clicked, and the choice is saved at
        ' once.
        mnuLevelBeginner.Checked = sender Is mnuLevelBeginner
        mnuLevelExpert.Checked = sender Is mnuLevelExpert
        SaveOptions()
    End Sub

    Private Sub mnuOption_Click(sender As System.Object, e As System.EventArgs) Handles mnuAutoScore.Click, mnuAllowCompOverscore.Click, mnuPlayercanbeMugginsed.Click, mnuPegPoints.Click
        ' sender is typed Object, so Checked is reached through late binding. Each toggle is
        ' written to options.ini straight away.
        sender.Checked = Not sender.Checked
        SaveOptions()
    End Sub

    Private Sub mnuEndGameScoring_Click(sender As System.Object, e As System.EventArgs) Handles mnuEndGameScoring.Click
        frmScoring.ShowDialog()
    End Sub

    Private Sub mnuBackgroundColour_Click(sender As System.Object, e As System.EventArgs) Handles mnuBackgroundColour.Click
        ' Only OK applies and saves the colour. Cancel leaves BackgroundColour and the file
        ' unchanged.
        ColorDialog1 = New ColorDialog
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            BackgroundColour = ColorDialog1.Color
            ChangeBackgroundColour()
            SaveOptions()
        End If
    End Sub

    Private Sub mnuChangeTextColour_Click(sender As System.Object, e As System.EventArgs) Handles mnuChangeTextColour.Click
        ColorDialog1 = New ColorDialog
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            TextColour = ColorDialog1.Color
            ChangeTextColour(Me, TextColour)
            SaveOptions()
        End If
    End Sub

    Private Sub mnuReg_Click(sender As System.Object, e As System.EventArgs) Handles mnuReg.Click, mnuReg1.Click
        frmRegMsg.ShowDialog()
    End Sub

    Private Sub mnuHowToPlay_Click(sender As System.Object, e As System.EventArgs) Handles mnuHowToPlay.Click
        MsgBox("Click the deck and enter a position from 4 to 48 to cut: the lower card gets the first crib." & vbCrLf & _
            "Click two cards and OK to discard them to the crib (Hint suggests two)." & vbCrLf & _
            "Click a card to play it; the count may not pass 31. Click OK after a go or 31." & vbCrLf & _
            "After the play, enter the points in your hand and crib; Muggins! claims points the computer overstates." & vbCrLf & _
            "The first to 121 wins.", MsgBoxStyle.OkOnly, "How To Play")
    End Sub

    Private Sub mnuAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuAbout.Click
        MsgBox(Me.Text & vbCrLf & "Version " & My.Application.Info.Version.ToString(), MsgBoxStyle.OkOnly, "About")
    End Sub

    Private Sub mnuExit_Click(sender As System.Object, e As System.EventArgs) Handles mnuExit.Click
        ' End stops the program even inside a loop that waits for OK.
        End
    End Sub

    Private Function OptionChecks() As MenuItem()
        ' GetOptions and SaveOptions share this list, and each item's Text serves as its key in
        ' options.ini. Changing a menu caption therefore leaves an older saved value for it
        ' unmatched.
        Return New MenuItem() {mnuAutoScore, mnuAllowCompOverscore, mnuPlayercanbeMugginsed, mnuPegPoints}
    End Function

    ''' <summary>
    ''' Reads the saved options (key=value lines in options.ini, if present) into the menu checks
    ''' and the colours; without the file the designer's settings stand.
    ''' </summary>
    Public Sub GetOptions()
        Dim pair() As String
        ' The designer's colours are taken first, so they stand for any colour key the file lacks.
        BackgroundColour = Me.BackColor
        TextColour = lblMsg.ForeColor
        If Dir(OptionsFile) <> "" Then
            Dim sr As New System.IO.StreamReader(cur_dir + "\" + OptionsFile)
            While sr.Peek() >= 0
                pair = sr.ReadLine().Split("="c)
                ' Each line needs an "=" followed by a value that CInt or CBool can read. For
                ' Level, any value other than "Beginner" checks Expert.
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
                            ' Values are read back from the "True" or "False" text that
                            ' SaveOptions writes with item.Checked.
                            If item.Text = pair(0) Then item.Checked = CBool(pair(1))
                        Next
                End Select
            End While
            sr.Close()
            ' The colours are applied only when the file was read. Without it the form keeps its
            ' designer colours.
            ChangeBackgroundColour()
            ChangeTextColour(Me, TextColour)
        End If
    End Sub

    ''' <summary>
    ''' The board and the controls that carry the designer's board colour take BackgroundColour.
    ''' </summary>
    Private Sub ChangeBackgroundColour()
        ' The form itself and these labels and the board shape take the new colour together.
        For Each ctl As Control In New Control() {Me, lblMsg, lblPlayerMsg, lblPscoreMsg, lblCscoreMsg, shpCribBoard}
            ctl.BackColor = BackgroundColour
        Next
    End Sub

    Private Sub SaveOptions()
        Dim sw As New System.IO.StreamWriter(cur_dir + "\" + OptionsFile, False)
        ' The file is overwritten in full on every change, with the level, each option check, then
        ' both colours as ARGB integers that Color.FromArgb turns back into colours.
        sw.WriteLine("Level=" & IIf(mnuLevelBeginner.Checked, "Beginner", "Expert"))
        For Each item As MenuItem In OptionChecks()
            sw.WriteLine(item.Text & "=" & item.Checked)
        Next
        sw.WriteLine("Background Colour=" & BackgroundColour.ToArgb())
        sw.WriteLine("Text Colour=" & TextColour.ToArgb())
        sw.Close()
    End Sub
End Class
