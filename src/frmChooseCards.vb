''' <summary>
''' Game > Choose Hand: six lists of the 52 card codes, preset to the player's dealt cards. OK
''' puts the chosen six into cardtxt(1..6) and the player's hand.
''' </summary>
Public Class frmChooseCards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Six drop-down lists, indexes 0 to 5. List i edits cardtxt(i + 1) and shows its card in
    ''' picPlayerHand(i).
    ''' </summary>
    Friend cboCard(5) As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        Dim i As Integer
        Dim lbl As System.Windows.Forms.Label
        For i = 0 To 5
            lbl = New System.Windows.Forms.Label
            lbl.Location = New System.Drawing.Point(8, 11 + i * 26)
            lbl.Size = New System.Drawing.Size(50, 16)
            lbl.Text = "Card " & (i + 1)
            cboCard(i) = New System.Windows.Forms.ComboBox
            cboCard(i).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboCard(i).Location = New System.Drawing.Point(60, 8 + i * 26)
            cboCard(i).Size = New System.Drawing.Size(60, 21)
            ' Fills each list with the same 52 codes that displayCard matches: spades, hearts,
            ' clubs, then diamonds, with the ace written as "1".
            For Each suit As String In New String() {"S", "H", "C", "D"}
                For Each rank As String In New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "J", "Q", "K"}
                    cboCard(i).Items.Add(rank & suit)
                Next
            Next
            ' Starts each list on the card currently dealt to that hand slot, so OK with no
            ' changes keeps the dealt hand.
            cboCard(i).SelectedItem = cardtxt(i + 1)
            Me.Controls.Add(lbl)
            Me.Controls.Add(cboCard(i))
        Next
        btnOK = New System.Windows.Forms.Button
        btnOK.Location = New System.Drawing.Point(60, 166)
        btnOK.Size = New System.Drawing.Size(60, 23)
        btnOK.Text = "OK"
        Me.Controls.Add(btnOK)
        Me.ClientSize = New System.Drawing.Size(130, 196)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Choose Hand"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i, j As Integer
        Dim handtxt As String = "Hand chosen"
        ' Every check runs before anything is written, so a refused choice leaves cardtxt and the
        ' hand unchanged and the dialog open. Each list is compared only with the lists before it.
        ' Picking KD in the first and fourth lists is therefore reported once, when i reaches 3.
        For i = 0 To 5
            For j = 0 To i - 1
                If cboCard(j).Text = cboCard(i).Text Then
                    MsgBox(cboCard(i).Text & " is chosen twice", MsgBoxStyle.OkOnly, "Choose Hand")
                    Exit Sub
                End If
            Next
            ' cardtxt(7) through cardtxt(13) hold the computer's cards and the starter, which the
            ' player may not take.
            For j = 7 To 13
                If cardtxt(j) = cboCard(i).Text Then
                    MsgBox(cboCard(i).Text & " is already dealt to the computer or the starter", MsgBoxStyle.OkOnly, "Choose Hand")
                    Exit Sub
                End If
            Next
        Next
        ' Runs only once all six lists pass. The hand is written, shown and logged together,
        ' giving a log line such as "Hand chosen KD 2S 3S 4S 5S 6S".
        For i = 0 To 5
            cardtxt(i + 1) = cboCard(i).Text
            cribbage.displayCard(cribbage.picPlayerHand(i), cardtxt(i + 1))
            handtxt = handtxt & " " & cardtxt(i + 1)
        Next
        writetolog(handtxt)
        Me.Close()
    End Sub
End Class
