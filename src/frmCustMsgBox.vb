''' <summary>
''' Hides this dialog and logs its title and text when the player presses OK or Muggins, or when the
''' dialog loses focus; both buttons set btnOK.Tag to "OK", and Muggins also sets MugginsCalled.
''' </summary>
Public Class frmCustMsgBox
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        btnOK.Tag = "OK"
        Me.Hide()

        Dim s As Object = ""
        Dim ix As Object
        ' The four play-card tags and the starter tag are logged only when the first play card is
        ' visible.
        If cribbage.picPlayersPlay(0).Visible Then
            For ix = 0 To 3
                s = s & " " & cribbage.picPlayersPlay(ix).Tag
            Next
            s = s & " Starter " & cribbage.picStarter.Tag
        End If

        Dim msgstr As Object = msg.Text
        ' Swapping each line feed for a space keeps the length unchanged, so the loop bound stays
        ' valid and the log entry fits on one line.
        For ix = 1 To Len(msgstr) + 1
            If Mid(msgstr, ix, 1) = vbLf Then
                msgstr = Strings.Left(msgstr, ix - 1) & " " & Strings.Right(msgstr, Len(msgstr) - ix)
            End If
        Next
        writetolog(Me.Text & ". " & s & ". " & msgstr)
    End Sub
    Private Sub cmdMuggins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMuggins.Click
        MugginsCalled = True
        btnOK.Tag = "OK"
        Me.Hide()
        writetolog(Me.Text & ", " & msg.Text)
        writetolog("You called Muggins!")
    End Sub

    Private Sub frmCustMsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmCustMsgBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Losing focus counts as pressing OK.
        btnOK_Click("", e)
    End Sub
End Class
