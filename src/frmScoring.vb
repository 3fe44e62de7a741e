' Lets the user set the stake values used for scoring and keeps them between runs in scoring.ini.
' On load, the form fills the currency list and copies each recognised key=value line from the
' file into the matching control. OK writes all seven control values back to cur_dir\scoring.ini
' and closes the form. Cancel closes without saving. The two preset buttons only fill the
' controls, so their values last only after OK.
Option Strict Off
Option Explicit On
Public Class frmScoring

    Private Sub btnUKDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUKDefault.Click
        ' With Option Strict Off, the integers assigned to Text are implicitly converted to
        ' strings.
        txtEachPoint.Text = 1
        txtWinGamePoints.Text = 0
        txtSkunkPoints.Text = 0
        txtSkunkGames.Text = 1
        txtDoubleSkunkPoints.Text = 0
        txtDoubleSkunkGames.Text = 2
        cboCurrency.Text = "penny"
    End Sub

    ''' <summary>
    ''' This preset pays 50 for a game win, 50 for a skunk and 100 for a double skunk, with no extra
    ''' games counted. The UK preset instead counts one extra game for a skunk and two for a double
    ''' skunk, with no bonus points.
    ''' </summary>
    Private Sub btnUSDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUSDefault.Click
        txtEachPoint.Text = 1
        txtWinGamePoints.Text = 50
        txtSkunkPoints.Text = 50
        txtSkunkGames.Text = 0
        txtDoubleSkunkPoints.Text = 100
        txtDoubleSkunkGames.Text = 0
        cboCurrency.Text = "cent"
    End Sub

    Private Sub frmScoring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As Object
        Dim filename As String

        cboCurrency.Items.Add("cent")
        cboCurrency.Items.Add("penny")
        cboCurrency.Items.Add("rouble")
        cboCurrency.Items.Add("schilling")
        cboCurrency.Items.Add("euro")
        cboCurrency.Items.Add("pound")
        cboCurrency.Items.Add("dollar")

        ' The file is read only when Dir finds scoring.ini; otherwise the controls stay blank
        ' until a preset or user input fills them.
        If Dir("scoring.ini") = "scoring.ini" Then
            filename = cur_dir + "\scoring.ini"


            Dim objReader As New System.IO.StreamReader(filename)

            ' Lines that match none of the prefixes are ignored, and keys missing from the file
            ' leave their controls unchanged.
            Do While objReader.Peek() >= 0
                obj = objReader.ReadLine()
                If Strings.Left(obj, Len("txtEachPoint=")) = "txtEachPoint=" Then
                    ' Mid returns the text after the prefix. For "txtEachPoint=5", the prefix
                    ' length is 13, so the substring starts at 14 with length 14-13=1, giving "5".
                    txtEachPoint.Text = Mid(obj, Len("txtEachPoint=") + 1, Len(obj) - Len("txtEachPoint="))
                ElseIf Strings.Left(obj, Len("cboCurrency=")) = "cboCurrency=" Then
                    cboCurrency.Text = Mid(obj, Len("cboCurrency=") + 1, Len(obj) - Len("cboCurrency="))
                ElseIf Strings.Left(obj, Len("txtSkunkPoints=")) = "txtSkunkPoints=" Then
                    txtSkunkPoints.Text = Mid(obj, Len("txtSkunkPoints=") + 1, Len(obj) - Len("txtSkunkPoints="))
                ElseIf Strings.Left(obj, Len("txtSkunkGames=")) = "txtSkunkGames=" Then
                    txtSkunkGames.Text = Mid(obj, Len("txtSkunkGames=") + 1, Len(obj) - Len("txtSkunkGames="))
                ElseIf Strings.Left(obj, Len("txtDoubleSkunkPoints=")) = "txtDoubleSkunkPoints=" Then
                    txtDoubleSkunkPoints.Text = Mid(obj, Len("txtDoubleSkunkPoints=") + 1, Len(obj) - Len("txtDoubleSkunkPoints="))
                ElseIf Strings.Left(obj, Len("txtDoubleSkunkGames=")) = "txtDoubleSkunkGames=" Then
                    txtDoubleSkunkGames.Text = Mid(obj, Len("txtDoubleSkunkGames=") + 1, Len(obj) - Len("txtDoubleSkunkGames="))
                ElseIf Strings.Left(obj, Len("txtWinGamePoints=")) = "txtWinGamePoints=" Then
                    txtWinGamePoints.Text = Mid(obj, Len("txtWinGamePoints=") + 1, Len(obj) - Len("txtWinGamePoints="))
                End If
            Loop
            objReader.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim objWriter As System.IO.StreamWriter
        Dim filename As String

        filename = cur_dir + "\scoring.ini"

        ' Passing False overwrites any existing file, so it ends up with exactly these seven
        ' lines.
        objWriter = New System.IO.StreamWriter(filename, False)
        objWriter.WriteLine("txtEachPoint=" + txtEachPoint.Text)
        objWriter.WriteLine("cboCurrency=" + cboCurrency.Text)
        objWriter.WriteLine("txtSkunkPoints=" + txtSkunkPoints.Text)
        objWriter.WriteLine("txtSkunkGames=" + txtSkunkGames.Text)
        objWriter.WriteLine("txtDoubleSkunkPoints=" + txtDoubleSkunkPoints.Text)
        objWriter.WriteLine("txtDoubleSkunkGames=" + txtDoubleSkunkGames.Text)
        objWriter.WriteLine("txtWinGamePoints=" + txtWinGamePoints.Text)
        objWriter.Flush()
        objWriter.Close()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing here discards any edits, since only btnOK_Click writes the file.
        Me.Close()
    End Sub
End Class
