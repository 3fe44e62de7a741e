' Prepares the cribbage form for a new game and puts card pictures into picture boxes. The load
' handler sets layout positions and moves the working folder to the program's folder. It then
' gathers the hand, play and peg-hole controls into indexed arrays, hides the play area, and
' resets scores, pegs and menus so that play starts by cutting a card for the first crib.
' displayCard copies a card's picture from one of 52 preset picture boxes and tags the target with
' the card code, while showimage loads a bitmap file from the program's folder and recolours it.
' loadpicControlstoArray must fill the arrays before ClearPegs or any loop over the hand arrays
' runs, and the load handler keeps that order.
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the card's bitmap from disk and keeps only its red channel, so the result is a
    ''' red-tinted copy of the file's picture. Only ArgumentException is caught: it shows a message
    ''' naming the path and leaves the box's image as it was, while any other exception goes on to
    ''' the caller.
    ''' </summary>
    Public Sub showimage(ByRef imgcard As PictureBox, ByVal txtcard As String)

        ' The file name is the card code plus ".bmp" in cur_dir, and cur_dir is set in the load
        ' handler, so this method depends on that handler having run.
        Dim txtFullPath As String = cur_dir & "\" & txtcard & ".bmp"
        Dim objIn As Bitmap
        Dim colOld, colNew As Color
        Dim i, j As Integer

        Try
            objIn = New Bitmap(txtFullPath)
            ' The per-pixel GetPixel/SetPixel walk touches every pixel, so its cost grows with
            ' width times height of the image.
            For i = 0 To objIn.Width - 1
                For j = 0 To objIn.Height - 1
                    colOld = objIn.GetPixel(i, j)
                    ' Green and blue are dropped and alpha becomes fully opaque, for example a
                    ' pixel of (200, 150, 100) becomes (200, 0, 0).
                    colNew = Color.FromArgb(colOld.R, 0, 0)
                    objIn.SetPixel(i, j, colNew)
                Next j
            Next i
            ' The image is assigned only after the whole bitmap is recoloured, so the box never
            ' shows a partly changed picture.
            imgcard.Image = objIn
        Catch e As ArgumentException
            MessageBox.Show("There was an error." & _
              "Check the path to the image file. " + txtFullPath)
        End Try

    End Sub

    ''' <summary>
    ''' Card codes are a rank of 1 to 10, J, Q or K followed by a suit letter S, H, C or D, for
    ''' example "10H" takes the image of PictureBox10H.
    ''' </summary>
    Public Sub displayCard(ByRef imgcard As PictureBox, ByVal txtcard As String)
        ' Tag is set before the lookup, so a code that matches no case still records the code in
        ' Tag but leaves the box's image unchanged.
        imgcard.Tag = txtcard

        Select Case txtcard
            Case "1S"
                imgcard.Image = PictureBox1S.Image
            Case "2S"
                imgcard.Image = PictureBox2S.Image
            Case "3S"
                imgcard.Image = PictureBox3S.Image
            Case "4S"
                imgcard.Image = PictureBox4S.Image
            Case "5S"
                imgcard.Image = PictureBox5S.Image
            Case "6S"
                imgcard.Image = PictureBox6S.Image
            Case "7S"
                imgcard.Image = PictureBox7S.Image
            Case "8S"
                imgcard.Image = PictureBox8S.Image
            Case "9S"
                imgcard.Image = PictureBox9S.Image
            Case "10S"
                imgcard.Image = PictureBox10S.Image
            Case "JS"
                imgcard.Image = PictureBoxJS.Image
            Case "QS"
                imgcard.Image = PictureBoxQS.Image
            Case "KS"
                imgcard.Image = PictureBoxKS.Image
            Case "1H"
                imgcard.Image = PictureBox1H.Image
            Case "2H"
                imgcard.Image = PictureBox2H.Image
            Case "3H"
                imgcard.Image = PictureBox3H.Image
            Case "4H"
                imgcard.Image = PictureBox4H.Image
            Case "5H"
                imgcard.Image = PictureBox5H.Image
            Case "6H"
                imgcard.Image = PictureBox6H.Image
            Case "7H"
                imgcard.Image = PictureBox7H.Image
            Case "8H"
                imgcard.Image = PictureBox8H.Image
            Case "9H"
                imgcard.Image = PictureBox9H.Image
            Case "10H"
                imgcard.Image = PictureBox10H.Image
            Case "JH"
                imgcard.Image = PictureBoxJH.Image
            Case "QH"
                imgcard.Image = PictureBoxQH.Image
            Case "KH"
                imgcard.Image = PictureBoxKH.Image
            Case "1C"
                imgcard.Image = PictureBox1C.Image
            Case "2C"
                imgcard.Image = PictureBox2C.Image
            Case "3C"
                imgcard.Image = PictureBox3C.Image
            Case "4C"
                imgcard.Image = PictureBox4C.Image
            Case "5C"
                imgcard.Image = PictureBox5C.Image
            Case "6C"
                imgcard.Image = PictureBox6C.Image
            Case "7C"
                imgcard.Image = PictureBox7C.Image
            Case "8C"
                imgcard.Image = PictureBox8C.Image
            Case "9C"
                imgcard.Image = PictureBox9C.Image
            Case "10C"
                imgcard.Image = PictureBox10C.Image
            Case "JC"
                imgcard.Image = PictureBoxJC.Image
            Case "QC"
                imgcard.Image = PictureBoxQC.Image
            Case "KC"
                imgcard.Image = PictureBoxKC.Image
            Case "1D"
                imgcard.Image = PictureBox1D.Image
            Case "2D"
                imgcard.Image = PictureBox2D.Image
            Case "3D"
                imgcard.Image = PictureBox3D.Image
            Case "4D"
                imgcard.Image = PictureBox4D.Image
            Case "5D"
                imgcard.Image = PictureBox5D.Image
            Case "6D"
                imgcard.Image = PictureBox6D.Image
            Case "7D"
                imgcard.Image = PictureBox7D.Image
            Case "8D"
                imgcard.Image = PictureBox8D.Image
            Case "9D"
                imgcard.Image = PictureBox9D.Image
            Case "10D"
                imgcard.Image = PictureBox10D.Image
            Case "JD"
                imgcard.Image = PictureBoxJD.Image
            Case "QD"
                imgcard.Image = PictureBoxQD.Image
            Case "KD"
                imgcard.Image = PictureBoxKD.Image
        End Select

    End Sub

    ''' <summary>
    ''' The steps run in order: fix positions, set the folder, fill the control arrays, then reset
    ''' the visible state that uses those arrays.
    ''' </summary>
    Private Sub cribbage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim j As Integer

        ' "CutCard" is the first stage, matching the message that asks the player to pick a card
        ' for the first crib.
        OKFlag = "CutCard"
        ' A selected card sits at 144 and an unselected one at 159, so selecting raises a card by
        ' 15 pixels.
        cardseltop = 144
        cardnotseltop = 159
        computerlblDealerTop = 3
        computerpicCribTop = 20
        playerlblDealerTop = 3
        playerpicCribTop = 20

        ' cur_dir is the folder of the running assembly, not the folder the program was started
        ' from.
        cur_dir = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' The files are looked for in the current folder, so that is the program's folder.
        ChDir(cur_dir)

        ' This must come before the loops over picPlayerHand and before ClearPegs, which index the
        ' arrays it fills.
        Call loadpicControlstoArray()

        Dim i As Integer
        For i = 0 To 5
            picPlayerHand(i).Enabled = True
        Next i

        txtInput.Items.Clear()
        ' Str puts a leading space before non-negative numbers, so the list holds " 0" to " 29".
        For j = 0 To 29
            txtInput.Items.Add(Str(j))
        Next j
        ' disable duplicate dealt hands
        mnuDuplicate.Checked = False
        ' Takes the duplicate-play suffix off the title so that it agrees with the unchecked menu
        ' item.
        Me.Text = Replace(Me.Text, " - Duplicate Play", "")
        writetolog("New game started " & Now)
        mnuNewGame.Enabled = False
        mnuReplay.Enabled = False
        mnuChooseHand.Enabled = False
        RegMsgShown = False
        Call GetOptions()
        ShowCardNo = 0

        ' The value 51 is the one left in ShowCardNo when loading ends.
        ShowCardNo = 51
        picDeck.Visible = True

        prevcardcount = 1
        ' Pegs are cleared only after the hole arrays are filled, since ClearPegs colours each
        ' entry.
        ClearPegs()

        Timer1.Enabled = False


        ' All six hand boxes are hidden and moved to the unselected top, so no card appears
        ' selected when the deal begins.
        For j = 0 To 5
            picPlayerHand(j).Visible = False
            picPlayerHand(j).Top = cardnotseltop

            picComputersHand(j).Visible = False
        Next j
        ' Each side has four play slots, and clearing their Tag removes any card code left from an
        ' earlier game.
        For j = 0 To 3
            picPlayersPlay(j).Visible = False
            picPlayersPlay(j).Tag = ""

            picComputersPlay(j).Visible = False
            picComputersPlay(j).Tag = ""

        Next j
        ' This clears cardtxt(1) through cardtxt(13). cardtxt(0) is not touched.
        For j = 1 To 13
            cardtxt(j) = ""
        Next j

        btnDiscard.Visible = False
        picStarter.Visible = False
        picCrib.Visible = False
        btnLastCard.Visible = False
        ' The starter box is given the crib box's picture while both are hidden.
        picStarter.Image = picCrib.Image
        lblStarter.Visible = False
        lblDealer.Visible = False

        lblMsg.Visible = True
        lblMsg.Text = "Pick a card to decide who gets the first crib."
        txtInput.Text = ""
        txtpscore.Visible = False
        ' The shown score text and the numeric scores cscore and pscore are both reset to 0 so
        ' that they agree.
        txtpscore.Text = "0"
        txtcscore.Visible = False
        txtcscore.Text = "0"
        cscore = 0
        pscore = 0

        lblPscoreMsg.Text = ""
        lblCscoreMsg.Text = ""
        lblPlayerMsg.Text = ""

        lblCount.Visible = False
        txtPlayCount.Visible = False
        txtPlayCount.Text = "0"

        lblYou.Visible = False
        lblComputer.Visible = False
        lblScore.Visible = False
        btnHint.Visible = False

        lblDiscard.Visible = False

        If (Registered = False) Then
            ' ShowDialog is modal, so loading waits here until the registration message is closed.
            My.Forms.frmRegMsg.ShowDialog()
        Else
            mnuReg.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Takes both pegs off the board: the peg positions return to 0 and every hole to black.
    ''' </summary>
    Private Sub ClearPegs()
        Dim j As Integer
        ' The player's and computer's peg state are kept separately, each as a last position, a
        ' current position and a once-round flag.
        lastPegPos = 0
        CurrentPegPos = 0
        onceround = False
        ' holes for computer's scores
        clastPegPos = 0
        cCurrentPegPos = 0
        conceround = False

        ' move all the pegs to the background colour
        For j = 0 To 60
            ' Both sides have 61 holes, indices 0 to 60, matching the entries filled in
            ' loadpicControlstoArray.
            chole(j).BackColor = System.Drawing.Color.Black
            hole(j).BackColor = System.Drawing.Color.Black
        Next
    End Sub

    ''' <summary>
    ''' Maps the designer's numbered controls into arrays so that other code can loop by index: six
    ''' hand boxes and four play boxes per side, and 61 peg holes per side.
    ''' </summary>
    Public Sub loadpicControlstoArray()

        ' Hand and play controls are numbered from 1 but stored from index 0, so picPlayerHand1 is
        ' picPlayerHand(0).
        picPlayerHand(0) = picPlayerHand1
        picPlayerHand(1) = picPlayerHand2
        picPlayerHand(2) = picPlayerHand3
        picPlayerHand(3) = picPlayerHand4
        picPlayerHand(4) = picPlayerHand5
        picPlayerHand(5) = picPlayerHand6

        picComputersHand(0) = picComputersHand1
        picComputersHand(1) = picComputersHand2
        picComputersHand(2) = picComputersHand3
        picComputersHand(3) = picComputersHand4
        picComputersHand(4) = picComputersHand5
        picComputersHand(5) = picComputersHand6

        picPlayersPlay(0) = picPlayersPlay1
        picPlayersPlay(1) = picPlayersPlay2
        picPlayersPlay(2) = picPlayersPlay3
        picPlayersPlay(3) = picPlayersPlay4

        picComputersPlay(0) = picComputersPlay1
        picComputersPlay(1) = picComputersPlay2
        picComputersPlay(2) = picComputersPlay3
        picComputersPlay(3) = picComputersPlay4

        ' hole holds the player's pegs (pHole) and chole the computer's (cHole), and here the
        ' index equals the control's number.
        hole(0) = pHole0
        hole(1) = pHole1
        hole(2) = pHole2
        hole(3) = pHole3
        hole(4) = pHole4
        hole(5) = pHole5
        hole(6) = pHole6
        hole(7) = pHole7
        hole(8) = pHole8
        hole(9) = pHole9
        hole(10) = pHole10
        hole(11) = pHole11
        hole(12) = pHole12
        hole(13) = pHole13
        hole(14) = pHole14
        hole(15) = pHole15
        hole(16) = pHole16
        hole(17) = pHole17
        hole(18) = pHole18
        hole(19) = pHole19
        hole(20) = pHole20
        hole(21) = pHole21
        hole(22) = pHole22
        hole(23) = pHole23
        hole(24) = pHole24
        hole(25) = pHole25
        hole(26) = pHole26
        hole(27) = pHole27
        hole(28) = pHole28
        hole(29) = pHole29
        hole(30) = pHole30
        hole(31) = pHole31
        hole(32) = pHole32
        hole(33) = pHole33
        hole(34) = pHole34
        hole(35) = pHole35
        hole(36) = pHole36
        hole(37) = pHole37
        hole(38) = pHole38
        hole(39) = pHole39
        hole(40) = pHole40
        hole(41) = pHole41
        hole(42) = pHole42
        hole(43) = pHole43
        hole(44) = pHole44
        hole(45) = pHole45
        hole(46) = pHole46
        hole(47) = pHole47
        hole(48) = pHole48
        hole(49) = pHole49
        hole(50) = pHole50
        hole(51) = pHole51
        hole(52) = pHole52
        hole(53) = pHole53
        hole(54) = pHole54
        hole(55) = pHole55
        hole(56) = pHole56
        hole(57) = pHole57
        hole(58) = pHole58
        hole(59) = pHole59
        hole(60) = pHole60

        chole(0) = cHole0
        chole(1) = cHole1
        chole(2) = cHole2
        chole(3) = cHole3
        chole(4) = cHole4
        chole(5) = cHole5
        chole(6) = cHole6
        chole(7) = cHole7
        chole(8) = cHole8
        chole(9) = cHole9
        chole(10) = cHole10
        chole(11) = cHole11
        chole(12) = cHole12
        chole(13) = cHole13
        chole(14) = cHole14
        chole(15) = cHole15
        chole(16) = cHole16
        chole(17) = cHole17
        chole(18) = cHole18
        chole(19) = cHole19
        chole(20) = cHole20
        chole(21) = cHole21
        chole(22) = cHole22
        chole(23) = cHole23
        chole(24) = cHole24
        chole(25) = cHole25
        chole(26) = cHole26
        chole(27) = cHole27
        chole(28) = cHole28
        chole(29) = cHole29
        chole(30) = cHole30
        chole(31) = cHole31
        chole(32) = cHole32
        chole(33) = cHole33
        chole(34) = cHole34
        chole(35) = cHole35
        chole(36) = cHole36
        chole(37) = cHole37
        chole(38) = cHole38
        chole(39) = cHole39
        chole(40) = cHole40
        chole(41) = cHole41
        chole(42) = cHole42
        chole(43) = cHole43
        chole(44) = cHole44
        chole(45) = cHole45
        chole(46) = cHole46
        chole(47) = cHole47
        chole(48) = cHole48
        chole(49) = cHole49
        chole(50) = cHole50
        chole(51) = cHole51
        chole(52) = cHole52
        chole(53) = cHole53
        chole(54) = cHole54
        chole(55) = cHole55
        chole(56) = cHole56
        chole(57) = cHole57
        chole(58) = cHole58
        chole(59) = cHole59
        chole(60) = cHole60

    End Sub

    Private Sub lblPlayerMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPlayerMsg.Click

    End Sub

    Private Sub picPlayerHand1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPlayerHand1.Click
        ' The click on the first hand box passes index 0, the array position of picPlayerHand1.
        picPlayerHand_Click(0)
    End Sub
End Class
