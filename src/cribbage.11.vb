Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    Private Const OptionsFile As String = "options.ini"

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
