Partial Class cribbage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cribbage))
        Me.picPlayerHand1 = New System.Windows.Forms.PictureBox
        Me.picPlayerHand2 = New System.Windows.Forms.PictureBox
        Me.picPlayerHand3 = New System.Windows.Forms.PictureBox
        Me.picPlayerHand4 = New System.Windows.Forms.PictureBox
        Me.picPlayerHand5 = New System.Windows.Forms.PictureBox
        Me.picPlayerHand6 = New System.Windows.Forms.PictureBox
        Me.picComputersHand1 = New System.Windows.Forms.PictureBox
        Me.picComputersHand2 = New System.Windows.Forms.PictureBox
        Me.picComputersHand3 = New System.Windows.Forms.PictureBox
        Me.picComputersHand4 = New System.Windows.Forms.PictureBox
        Me.picComputersHand5 = New System.Windows.Forms.PictureBox
        Me.picComputersHand6 = New System.Windows.Forms.PictureBox
        Me.picPlayersPlay1 = New System.Windows.Forms.PictureBox
        Me.picComputersPlay1 = New System.Windows.Forms.PictureBox
        Me.picComputersPlay2 = New System.Windows.Forms.PictureBox
        Me.picComputersPlay3 = New System.Windows.Forms.PictureBox
        Me.picComputersPlay4 = New System.Windows.Forms.PictureBox
        Me.picPlayersPlay2 = New System.Windows.Forms.PictureBox
        Me.picPlayersPlay3 = New System.Windows.Forms.PictureBox
        Me.shpCribBoard = New System.Windows.Forms.PictureBox
        Me.pHole1 = New System.Windows.Forms.PictureBox
        Me.pHole23 = New System.Windows.Forms.PictureBox
        Me.pHole22 = New System.Windows.Forms.PictureBox
        Me.pHole21 = New System.Windows.Forms.PictureBox
        Me.pHole20 = New System.Windows.Forms.PictureBox
        Me.pHole19 = New System.Windows.Forms.PictureBox
        Me.pHole18 = New System.Windows.Forms.PictureBox
        Me.pHole17 = New System.Windows.Forms.PictureBox
        Me.pHole16 = New System.Windows.Forms.PictureBox
        Me.pHole15 = New System.Windows.Forms.PictureBox
        Me.pHole14 = New System.Windows.Forms.PictureBox
        Me.pHole13 = New System.Windows.Forms.PictureBox
        Me.pHole12 = New System.Windows.Forms.PictureBox
        Me.pHole11 = New System.Windows.Forms.PictureBox
        Me.pHole10 = New System.Windows.Forms.PictureBox
        Me.pHole9 = New System.Windows.Forms.PictureBox
        Me.pHole8 = New System.Windows.Forms.PictureBox
        Me.pHole7 = New System.Windows.Forms.PictureBox
        Me.pHole6 = New System.Windows.Forms.PictureBox
        Me.pHole5 = New System.Windows.Forms.PictureBox
        Me.pHole4 = New System.Windows.Forms.PictureBox
        Me.pHole3 = New System.Windows.Forms.PictureBox
        Me.pHole2 = New System.Windows.Forms.PictureBox
        Me.pHole29 = New System.Windows.Forms.PictureBox
        Me.pHole28 = New System.Windows.Forms.PictureBox
        Me.pHole27 = New System.Windows.Forms.PictureBox
        Me.pHole30 = New System.Windows.Forms.PictureBox
        Me.pHole26 = New System.Windows.Forms.PictureBox
        Me.pHole25 = New System.Windows.Forms.PictureBox
        Me.pHole24 = New System.Windows.Forms.PictureBox
        Me.pHole54 = New System.Windows.Forms.PictureBox
        Me.pHole55 = New System.Windows.Forms.PictureBox
        Me.pHole56 = New System.Windows.Forms.PictureBox
        Me.pHole60 = New System.Windows.Forms.PictureBox
        Me.pHole57 = New System.Windows.Forms.PictureBox
        Me.pHole58 = New System.Windows.Forms.PictureBox
        Me.pHole59 = New System.Windows.Forms.PictureBox
        Me.pHole32 = New System.Windows.Forms.PictureBox
        Me.pHole33 = New System.Windows.Forms.PictureBox
        Me.pHole34 = New System.Windows.Forms.PictureBox
        Me.pHole35 = New System.Windows.Forms.PictureBox
        Me.pHole36 = New System.Windows.Forms.PictureBox
        Me.pHole37 = New System.Windows.Forms.PictureBox
        Me.pHole38 = New System.Windows.Forms.PictureBox
        Me.pHole39 = New System.Windows.Forms.PictureBox
        Me.pHole40 = New System.Windows.Forms.PictureBox
        Me.pHole41 = New System.Windows.Forms.PictureBox
        Me.pHole42 = New System.Windows.Forms.PictureBox
        Me.pHole43 = New System.Windows.Forms.PictureBox
        Me.pHole44 = New System.Windows.Forms.PictureBox
        Me.pHole45 = New System.Windows.Forms.PictureBox
        Me.pHole46 = New System.Windows.Forms.PictureBox
        Me.pHole47 = New System.Windows.Forms.PictureBox
        Me.pHole48 = New System.Windows.Forms.PictureBox
        Me.pHole49 = New System.Windows.Forms.PictureBox
        Me.pHole50 = New System.Windows.Forms.PictureBox
        Me.pHole51 = New System.Windows.Forms.PictureBox
        Me.pHole52 = New System.Windows.Forms.PictureBox
        Me.pHole53 = New System.Windows.Forms.PictureBox
        Me.pHole31 = New System.Windows.Forms.PictureBox
        Me.cHole24 = New System.Windows.Forms.PictureBox
        Me.cHole25 = New System.Windows.Forms.PictureBox
        Me.cHole26 = New System.Windows.Forms.PictureBox
        Me.cHole30 = New System.Windows.Forms.PictureBox
        Me.cHole27 = New System.Windows.Forms.PictureBox
        Me.cHole28 = New System.Windows.Forms.PictureBox
        Me.cHole29 = New System.Windows.Forms.PictureBox
        Me.cHole2 = New System.Windows.Forms.PictureBox
        Me.cHole3 = New System.Windows.Forms.PictureBox
        Me.cHole4 = New System.Windows.Forms.PictureBox
        Me.cHole5 = New System.Windows.Forms.PictureBox
        Me.cHole6 = New System.Windows.Forms.PictureBox
        Me.cHole7 = New System.Windows.Forms.PictureBox
        Me.cHole8 = New System.Windows.Forms.PictureBox
        Me.cHole9 = New System.Windows.Forms.PictureBox
        Me.cHole10 = New System.Windows.Forms.PictureBox
        Me.cHole11 = New System.Windows.Forms.PictureBox
        Me.cHole12 = New System.Windows.Forms.PictureBox
        Me.cHole13 = New System.Windows.Forms.PictureBox
        Me.cHole14 = New System.Windows.Forms.PictureBox
        Me.cHole15 = New System.Windows.Forms.PictureBox
        Me.cHole16 = New System.Windows.Forms.PictureBox
        Me.cHole17 = New System.Windows.Forms.PictureBox
        Me.cHole18 = New System.Windows.Forms.PictureBox
        Me.cHole19 = New System.Windows.Forms.PictureBox
        Me.cHole20 = New System.Windows.Forms.PictureBox
        Me.cHole21 = New System.Windows.Forms.PictureBox
        Me.cHole22 = New System.Windows.Forms.PictureBox
        Me.cHole23 = New System.Windows.Forms.PictureBox
        Me.cHole1 = New System.Windows.Forms.PictureBox
        Me.cHole54 = New System.Windows.Forms.PictureBox
        Me.cHole55 = New System.Windows.Forms.PictureBox
        Me.cHole56 = New System.Windows.Forms.PictureBox
        Me.cHole60 = New System.Windows.Forms.PictureBox
        Me.cHole57 = New System.Windows.Forms.PictureBox
        Me.cHole58 = New System.Windows.Forms.PictureBox
        Me.cHole59 = New System.Windows.Forms.PictureBox
        Me.cHole32 = New System.Windows.Forms.PictureBox
        Me.cHole33 = New System.Windows.Forms.PictureBox
        Me.cHole34 = New System.Windows.Forms.PictureBox
        Me.cHole35 = New System.Windows.Forms.PictureBox
        Me.cHole36 = New System.Windows.Forms.PictureBox
        Me.cHole37 = New System.Windows.Forms.PictureBox
        Me.cHole38 = New System.Windows.Forms.PictureBox
        Me.cHole39 = New System.Windows.Forms.PictureBox
        Me.cHole40 = New System.Windows.Forms.PictureBox
        Me.cHole41 = New System.Windows.Forms.PictureBox
        Me.cHole42 = New System.Windows.Forms.PictureBox
        Me.cHole43 = New System.Windows.Forms.PictureBox
        Me.cHole44 = New System.Windows.Forms.PictureBox
        Me.cHole45 = New System.Windows.Forms.PictureBox
        Me.cHole46 = New System.Windows.Forms.PictureBox
        Me.cHole47 = New System.Windows.Forms.PictureBox
        Me.cHole48 = New System.Windows.Forms.PictureBox
        Me.cHole49 = New System.Windows.Forms.PictureBox
        Me.cHole50 = New System.Windows.Forms.PictureBox
        Me.cHole51 = New System.Windows.Forms.PictureBox
        Me.cHole52 = New System.Windows.Forms.PictureBox
        Me.cHole53 = New System.Windows.Forms.PictureBox
        Me.cHole31 = New System.Windows.Forms.PictureBox
        Me.pHole0 = New System.Windows.Forms.PictureBox
        Me.cHole0 = New System.Windows.Forms.PictureBox
        Me.picPlayersPlay4 = New System.Windows.Forms.PictureBox
        Me.picStarter = New System.Windows.Forms.PictureBox
        Me.lblStarter = New System.Windows.Forms.Label
        Me.lblPlayerMsg = New System.Windows.Forms.Label
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lblCscoreMsg = New System.Windows.Forms.Label
        Me.lblYou = New System.Windows.Forms.Label
        Me.lblComputer = New System.Windows.Forms.Label
        Me.txtpscore = New System.Windows.Forms.Label
        Me.txtcscore = New System.Windows.Forms.Label
        Me.lblScore = New System.Windows.Forms.Label
        Me.lblDiscard = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.txtPlayCount = New System.Windows.Forms.Label
        Me.btnDiscard = New System.Windows.Forms.Button
        Me.btnHint = New System.Windows.Forms.Button
        Me.mnuCrib = New System.Windows.Forms.MainMenu
        Me.mnuGame = New System.Windows.Forms.MenuItem
        Me.mnuNewGame = New System.Windows.Forms.MenuItem
        Me.mnuDuplicate = New System.Windows.Forms.MenuItem
        Me.mnuViewLog = New System.Windows.Forms.MenuItem
        Me.mnuGameTally = New System.Windows.Forms.MenuItem
        Me.mnuReplay = New System.Windows.Forms.MenuItem
        Me.mnuChooseHand = New System.Windows.Forms.MenuItem
        Me.mnuLevel = New System.Windows.Forms.MenuItem
        Me.mnuLevelBeginner = New System.Windows.Forms.MenuItem
        Me.mnuLevelExpert = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuAutoScore = New System.Windows.Forms.MenuItem
        Me.mnuAllowCompOverscore = New System.Windows.Forms.MenuItem
        Me.mnuPlayercanbeMugginsed = New System.Windows.Forms.MenuItem
        Me.mnuPegPoints = New System.Windows.Forms.MenuItem
        Me.mnuEndGameScoring = New System.Windows.Forms.MenuItem
        Me.mnuBackgroundColour = New System.Windows.Forms.MenuItem
        Me.mnuChangeTextColour = New System.Windows.Forms.MenuItem
        Me.mnuReg = New System.Windows.Forms.MenuItem
        Me.mnuReg1 = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHowToPlay = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.lblDealer = New System.Windows.Forms.Label
        Me.picCrib = New System.Windows.Forms.PictureBox
        Me.picCardBlank = New System.Windows.Forms.PictureBox
        Me.lblPscoreMsg = New System.Windows.Forms.Label
        Me.btnLastCard = New System.Windows.Forms.Button
        Me.txtInput = New System.Windows.Forms.ComboBox
        Me.picDeck = New System.Windows.Forms.PictureBox
        Me.lblYourCard = New System.Windows.Forms.Label
        Me.lblComputersCard = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.mnuReg2 = New System.Windows.Forms.MenuItem
        Me.PictureBox1D = New System.Windows.Forms.PictureBox
        Me.PictureBox2D = New System.Windows.Forms.PictureBox
        Me.PictureBox3D = New System.Windows.Forms.PictureBox
        Me.PictureBox4D = New System.Windows.Forms.PictureBox
        Me.PictureBox5D = New System.Windows.Forms.PictureBox
        Me.PictureBox6D = New System.Windows.Forms.PictureBox
        Me.PictureBox7D = New System.Windows.Forms.PictureBox
        Me.PictureBox8D = New System.Windows.Forms.PictureBox
        Me.PictureBox9D = New System.Windows.Forms.PictureBox
        Me.PictureBox10D = New System.Windows.Forms.PictureBox
        Me.PictureBoxJD = New System.Windows.Forms.PictureBox
        Me.PictureBoxQD = New System.Windows.Forms.PictureBox
        Me.PictureBoxKD = New System.Windows.Forms.PictureBox
        Me.PictureBox1C = New System.Windows.Forms.PictureBox
        Me.PictureBox2C = New System.Windows.Forms.PictureBox
        Me.PictureBox3C = New System.Windows.Forms.PictureBox
        Me.PictureBox4C = New System.Windows.Forms.PictureBox
        Me.PictureBox5C = New System.Windows.Forms.PictureBox
        Me.PictureBox6C = New System.Windows.Forms.PictureBox
        Me.PictureBox7C = New System.Windows.Forms.PictureBox
        Me.PictureBox8C = New System.Windows.Forms.PictureBox
        Me.PictureBox9C = New System.Windows.Forms.PictureBox
        Me.PictureBox10C = New System.Windows.Forms.PictureBox
        Me.PictureBoxJC = New System.Windows.Forms.PictureBox
        Me.PictureBoxQC = New System.Windows.Forms.PictureBox
        Me.PictureBoxKC = New System.Windows.Forms.PictureBox
        Me.PictureBox1H = New System.Windows.Forms.PictureBox
        Me.PictureBox2H = New System.Windows.Forms.PictureBox
        Me.PictureBox3H = New System.Windows.Forms.PictureBox
        Me.PictureBox4H = New System.Windows.Forms.PictureBox
        Me.PictureBox5H = New System.Windows.Forms.PictureBox
        Me.PictureBox6H = New System.Windows.Forms.PictureBox
        Me.PictureBox7H = New System.Windows.Forms.PictureBox
        Me.PictureBox8H = New System.Windows.Forms.PictureBox
        Me.PictureBox9H = New System.Windows.Forms.PictureBox
        Me.PictureBox10H = New System.Windows.Forms.PictureBox
        Me.PictureBoxJH = New System.Windows.Forms.PictureBox
        Me.PictureBoxQH = New System.Windows.Forms.PictureBox
        Me.PictureBoxKH = New System.Windows.Forms.PictureBox
        Me.PictureBox1S = New System.Windows.Forms.PictureBox
        Me.PictureBox2S = New System.Windows.Forms.PictureBox
        Me.PictureBox3S = New System.Windows.Forms.PictureBox
        Me.PictureBox4S = New System.Windows.Forms.PictureBox
        Me.PictureBox5S = New System.Windows.Forms.PictureBox
        Me.PictureBox6S = New System.Windows.Forms.PictureBox
        Me.PictureBox7S = New System.Windows.Forms.PictureBox
        Me.PictureBox8S = New System.Windows.Forms.PictureBox
        Me.PictureBox9S = New System.Windows.Forms.PictureBox
        Me.PictureBox10S = New System.Windows.Forms.PictureBox
        Me.PictureBoxJS = New System.Windows.Forms.PictureBox
        Me.PictureBoxQS = New System.Windows.Forms.PictureBox
        Me.PictureBoxKS = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblMsgBox = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'picPlayerHand1
        '
        Me.picPlayerHand1.Location = New System.Drawing.Point(10, 159)
        Me.picPlayerHand1.Name = "picPlayerHand1"
        Me.picPlayerHand1.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayerHand2
        '
        Me.picPlayerHand2.Image = CType(resources.GetObject("picPlayerHand2.Image"), System.Drawing.Image)
        Me.picPlayerHand2.Location = New System.Drawing.Point(35, 159)
        Me.picPlayerHand2.Name = "picPlayerHand2"
        Me.picPlayerHand2.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayerHand3
        '
        Me.picPlayerHand3.Image = CType(resources.GetObject("picPlayerHand3.Image"), System.Drawing.Image)
        Me.picPlayerHand3.Location = New System.Drawing.Point(63, 159)
        Me.picPlayerHand3.Name = "picPlayerHand3"
        Me.picPlayerHand3.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayerHand4
        '
        Me.picPlayerHand4.Image = CType(resources.GetObject("picPlayerHand4.Image"), System.Drawing.Image)
        Me.picPlayerHand4.Location = New System.Drawing.Point(86, 159)
        Me.picPlayerHand4.Name = "picPlayerHand4"
        Me.picPlayerHand4.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayerHand5
        '
        Me.picPlayerHand5.Image = CType(resources.GetObject("picPlayerHand5.Image"), System.Drawing.Image)
        Me.picPlayerHand5.Location = New System.Drawing.Point(111, 159)
        Me.picPlayerHand5.Name = "picPlayerHand5"
        Me.picPlayerHand5.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayerHand6
        '
        Me.picPlayerHand6.Image = CType(resources.GetObject("picPlayerHand6.Image"), System.Drawing.Image)
        Me.picPlayerHand6.Location = New System.Drawing.Point(135, 159)
        Me.picPlayerHand6.Name = "picPlayerHand6"
        Me.picPlayerHand6.Size = New System.Drawing.Size(35, 48)
        Me.picPlayerHand6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand1
        '
        Me.picComputersHand1.Image = CType(resources.GetObject("picComputersHand1.Image"), System.Drawing.Image)
        Me.picComputersHand1.Location = New System.Drawing.Point(10, 3)
        Me.picComputersHand1.Name = "picComputersHand1"
        Me.picComputersHand1.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand2
        '
        Me.picComputersHand2.Image = CType(resources.GetObject("picComputersHand2.Image"), System.Drawing.Image)
        Me.picComputersHand2.Location = New System.Drawing.Point(32, 3)
        Me.picComputersHand2.Name = "picComputersHand2"
        Me.picComputersHand2.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand3
        '
        Me.picComputersHand3.Image = CType(resources.GetObject("picComputersHand3.Image"), System.Drawing.Image)
        Me.picComputersHand3.Location = New System.Drawing.Point(60, 3)
        Me.picComputersHand3.Name = "picComputersHand3"
        Me.picComputersHand3.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand4
        '
        Me.picComputersHand4.Image = CType(resources.GetObject("picComputersHand4.Image"), System.Drawing.Image)
        Me.picComputersHand4.Location = New System.Drawing.Point(86, 3)
        Me.picComputersHand4.Name = "picComputersHand4"
        Me.picComputersHand4.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand5
        '
        Me.picComputersHand5.Image = CType(resources.GetObject("picComputersHand5.Image"), System.Drawing.Image)
        Me.picComputersHand5.Location = New System.Drawing.Point(108, 3)
        Me.picComputersHand5.Name = "picComputersHand5"
        Me.picComputersHand5.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersHand6
        '
        Me.picComputersHand6.Image = CType(resources.GetObject("picComputersHand6.Image"), System.Drawing.Image)
        Me.picComputersHand6.Location = New System.Drawing.Point(136, 3)
        Me.picComputersHand6.Name = "picComputersHand6"
        Me.picComputersHand6.Size = New System.Drawing.Size(35, 11)
        Me.picComputersHand6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayersPlay1
        '
        Me.picPlayersPlay1.Image = CType(resources.GetObject("picPlayersPlay1.Image"), System.Drawing.Image)
        Me.picPlayersPlay1.Location = New System.Drawing.Point(12, 90)
        Me.picPlayersPlay1.Name = "picPlayersPlay1"
        Me.picPlayersPlay1.Size = New System.Drawing.Size(35, 48)
        Me.picPlayersPlay1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersPlay1
        '
        Me.picComputersPlay1.Image = CType(resources.GetObject("picComputersPlay1.Image"), System.Drawing.Image)
        Me.picComputersPlay1.Location = New System.Drawing.Point(12, 19)
        Me.picComputersPlay1.Name = "picComputersPlay1"
        Me.picComputersPlay1.Size = New System.Drawing.Size(35, 48)
        Me.picComputersPlay1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersPlay2
        '
        Me.picComputersPlay2.Image = CType(resources.GetObject("picComputersPlay2.Image"), System.Drawing.Image)
        Me.picComputersPlay2.Location = New System.Drawing.Point(53, 19)
        Me.picComputersPlay2.Name = "picComputersPlay2"
        Me.picComputersPlay2.Size = New System.Drawing.Size(35, 48)
        Me.picComputersPlay2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersPlay3
        '
        Me.picComputersPlay3.Image = CType(resources.GetObject("picComputersPlay3.Image"), System.Drawing.Image)
        Me.picComputersPlay3.Location = New System.Drawing.Point(94, 19)
        Me.picComputersPlay3.Name = "picComputersPlay3"
        Me.picComputersPlay3.Size = New System.Drawing.Size(35, 48)
        Me.picComputersPlay3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picComputersPlay4
        '
        Me.picComputersPlay4.Image = CType(resources.GetObject("picComputersPlay4.Image"), System.Drawing.Image)
        Me.picComputersPlay4.Location = New System.Drawing.Point(135, 19)
        Me.picComputersPlay4.Name = "picComputersPlay4"
        Me.picComputersPlay4.Size = New System.Drawing.Size(35, 48)
        Me.picComputersPlay4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayersPlay2
        '
        Me.picPlayersPlay2.Image = CType(resources.GetObject("picPlayersPlay2.Image"), System.Drawing.Image)
        Me.picPlayersPlay2.Location = New System.Drawing.Point(53, 90)
        Me.picPlayersPlay2.Name = "picPlayersPlay2"
        Me.picPlayersPlay2.Size = New System.Drawing.Size(35, 48)
        Me.picPlayersPlay2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picPlayersPlay3
        '
        Me.picPlayersPlay3.Image = CType(resources.GetObject("picPlayersPlay3.Image"), System.Drawing.Image)
        Me.picPlayersPlay3.Location = New System.Drawing.Point(94, 90)
        Me.picPlayersPlay3.Name = "picPlayersPlay3"
        Me.picPlayersPlay3.Size = New System.Drawing.Size(35, 48)
        Me.picPlayersPlay3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'shpCribBoard
        '
        Me.shpCribBoard.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpCribBoard.Location = New System.Drawing.Point(252, 3)
        Me.shpCribBoard.Name = "shpCribBoard"
        Me.shpCribBoard.Size = New System.Drawing.Size(65, 381)
        '
        'pHole1
        '
        Me.pHole1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole1.Location = New System.Drawing.Point(258, 371)
        Me.pHole1.Name = "pHole1"
        Me.pHole1.Size = New System.Drawing.Size(5, 5)
        '
        'pHole23
        '
        Me.pHole23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole23.Location = New System.Drawing.Point(258, 94)
        Me.pHole23.Name = "pHole23"
        Me.pHole23.Size = New System.Drawing.Size(5, 5)
        '
        'pHole22
        '
        Me.pHole22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole22.Location = New System.Drawing.Point(258, 105)
        Me.pHole22.Name = "pHole22"
        Me.pHole22.Size = New System.Drawing.Size(5, 5)
        '
        'pHole21
        '
        Me.pHole21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole21.Location = New System.Drawing.Point(258, 116)
        Me.pHole21.Name = "pHole21"
        Me.pHole21.Size = New System.Drawing.Size(5, 5)
        '
        'pHole20
        '
        Me.pHole20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole20.Location = New System.Drawing.Point(258, 134)
        Me.pHole20.Name = "pHole20"
        Me.pHole20.Size = New System.Drawing.Size(5, 5)
        '
        'pHole19
        '
        Me.pHole19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole19.Location = New System.Drawing.Point(258, 145)
        Me.pHole19.Name = "pHole19"
        Me.pHole19.Size = New System.Drawing.Size(5, 5)
        '
        'pHole18
        '
        Me.pHole18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole18.Location = New System.Drawing.Point(258, 156)
        Me.pHole18.Name = "pHole18"
        Me.pHole18.Size = New System.Drawing.Size(5, 5)
        '
        'pHole17
        '
        Me.pHole17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole17.Location = New System.Drawing.Point(258, 167)
        Me.pHole17.Name = "pHole17"
        Me.pHole17.Size = New System.Drawing.Size(5, 5)
        '
        'pHole16
        '
        Me.pHole16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole16.Location = New System.Drawing.Point(258, 178)
        Me.pHole16.Name = "pHole16"
        Me.pHole16.Size = New System.Drawing.Size(5, 5)
        '
        'pHole15
        '
        Me.pHole15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole15.Location = New System.Drawing.Point(258, 197)
        Me.pHole15.Name = "pHole15"
        Me.pHole15.Size = New System.Drawing.Size(5, 5)
        '
        'pHole14
        '
        Me.pHole14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole14.Location = New System.Drawing.Point(258, 208)
        Me.pHole14.Name = "pHole14"
        Me.pHole14.Size = New System.Drawing.Size(5, 5)
        '
        'pHole13
        '
        Me.pHole13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole13.Location = New System.Drawing.Point(258, 219)
        Me.pHole13.Name = "pHole13"
        Me.pHole13.Size = New System.Drawing.Size(5, 5)
        '
        'pHole12
        '
        Me.pHole12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole12.Location = New System.Drawing.Point(258, 230)
        Me.pHole12.Name = "pHole12"
        Me.pHole12.Size = New System.Drawing.Size(5, 5)
        '
        'pHole11
        '
        Me.pHole11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole11.Location = New System.Drawing.Point(258, 241)
        Me.pHole11.Name = "pHole11"
        Me.pHole11.Size = New System.Drawing.Size(5, 5)
        '
        'pHole10
        '
        Me.pHole10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole10.Location = New System.Drawing.Point(258, 262)
        Me.pHole10.Name = "pHole10"
        Me.pHole10.Size = New System.Drawing.Size(5, 5)
        '
        'pHole9
        '
        Me.pHole9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole9.Location = New System.Drawing.Point(258, 273)
        Me.pHole9.Name = "pHole9"
        Me.pHole9.Size = New System.Drawing.Size(5, 5)
        '
        'pHole8
        '
        Me.pHole8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole8.Location = New System.Drawing.Point(258, 284)
        Me.pHole8.Name = "pHole8"
        Me.pHole8.Size = New System.Drawing.Size(5, 5)
        '
        'pHole7
        '
        Me.pHole7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole7.Location = New System.Drawing.Point(258, 295)
        Me.pHole7.Name = "pHole7"
        Me.pHole7.Size = New System.Drawing.Size(5, 5)
        '
        'pHole6
        '
        Me.pHole6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole6.Location = New System.Drawing.Point(258, 306)
        Me.pHole6.Name = "pHole6"
        Me.pHole6.Size = New System.Drawing.Size(5, 5)
        '
        'pHole5
        '
        Me.pHole5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole5.Location = New System.Drawing.Point(258, 327)
        Me.pHole5.Name = "pHole5"
        Me.pHole5.Size = New System.Drawing.Size(5, 5)
        '
        'pHole4
        '
        Me.pHole4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole4.Location = New System.Drawing.Point(258, 338)
        Me.pHole4.Name = "pHole4"
        Me.pHole4.Size = New System.Drawing.Size(5, 5)
        '
        'pHole3
        '
        Me.pHole3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole3.Location = New System.Drawing.Point(258, 349)
        Me.pHole3.Name = "pHole3"
        Me.pHole3.Size = New System.Drawing.Size(5, 5)
        '
        'pHole2
        '
        Me.pHole2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole2.Location = New System.Drawing.Point(258, 360)
        Me.pHole2.Name = "pHole2"
        Me.pHole2.Size = New System.Drawing.Size(5, 5)
        '
        'pHole29
        '
        Me.pHole29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole29.Location = New System.Drawing.Point(258, 20)
        Me.pHole29.Name = "pHole29"
        Me.pHole29.Size = New System.Drawing.Size(5, 5)
        '
        'pHole28
        '
        Me.pHole28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole28.Location = New System.Drawing.Point(258, 31)
        Me.pHole28.Name = "pHole28"
        Me.pHole28.Size = New System.Drawing.Size(5, 5)
        '
        'pHole27
        '
        Me.pHole27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole27.Location = New System.Drawing.Point(258, 42)
        Me.pHole27.Name = "pHole27"
        Me.pHole27.Size = New System.Drawing.Size(5, 5)
        '
        'pHole30
        '
        Me.pHole30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole30.Location = New System.Drawing.Point(258, 9)
        Me.pHole30.Name = "pHole30"
        Me.pHole30.Size = New System.Drawing.Size(5, 5)
        '
        'pHole26
        '
        Me.pHole26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole26.Location = New System.Drawing.Point(258, 53)
        Me.pHole26.Name = "pHole26"
        Me.pHole26.Size = New System.Drawing.Size(5, 5)
        '
        'pHole25
        '
        Me.pHole25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole25.Location = New System.Drawing.Point(258, 72)
        Me.pHole25.Name = "pHole25"
        Me.pHole25.Size = New System.Drawing.Size(5, 5)
        '
        'pHole24
        '
        Me.pHole24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole24.Location = New System.Drawing.Point(258, 83)
        Me.pHole24.Name = "pHole24"
        Me.pHole24.Size = New System.Drawing.Size(5, 5)
        '
        'pHole54
        '
        Me.pHole54.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole54.Location = New System.Drawing.Point(269, 83)
        Me.pHole54.Name = "pHole54"
        Me.pHole54.Size = New System.Drawing.Size(5, 5)
        '
        'pHole55
        '
        Me.pHole55.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole55.Location = New System.Drawing.Point(269, 72)
        Me.pHole55.Name = "pHole55"
        Me.pHole55.Size = New System.Drawing.Size(5, 5)
        '
        'pHole56
        '
        Me.pHole56.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole56.Location = New System.Drawing.Point(269, 53)
        Me.pHole56.Name = "pHole56"
        Me.pHole56.Size = New System.Drawing.Size(5, 5)
        '
        'pHole60
        '
        Me.pHole60.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole60.Location = New System.Drawing.Point(269, 9)
        Me.pHole60.Name = "pHole60"
        Me.pHole60.Size = New System.Drawing.Size(5, 5)
        '
        'pHole57
        '
        Me.pHole57.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole57.Location = New System.Drawing.Point(269, 42)
        Me.pHole57.Name = "pHole57"
        Me.pHole57.Size = New System.Drawing.Size(5, 5)
        '
        'pHole58
        '
        Me.pHole58.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole58.Location = New System.Drawing.Point(269, 31)
        Me.pHole58.Name = "pHole58"
        Me.pHole58.Size = New System.Drawing.Size(5, 5)
        '
        'pHole59
        '
        Me.pHole59.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole59.Location = New System.Drawing.Point(269, 20)
        Me.pHole59.Name = "pHole59"
        Me.pHole59.Size = New System.Drawing.Size(5, 5)
        '
        'pHole32
        '
        Me.pHole32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole32.Location = New System.Drawing.Point(269, 360)
        Me.pHole32.Name = "pHole32"
        Me.pHole32.Size = New System.Drawing.Size(5, 5)
        '
        'pHole33
        '
        Me.pHole33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole33.Location = New System.Drawing.Point(269, 349)
        Me.pHole33.Name = "pHole33"
        Me.pHole33.Size = New System.Drawing.Size(5, 5)
        '
        'pHole34
        '
        Me.pHole34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole34.Location = New System.Drawing.Point(269, 338)
        Me.pHole34.Name = "pHole34"
        Me.pHole34.Size = New System.Drawing.Size(5, 5)
        '
        'pHole35
        '
        Me.pHole35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole35.Location = New System.Drawing.Point(269, 327)
        Me.pHole35.Name = "pHole35"
        Me.pHole35.Size = New System.Drawing.Size(5, 5)
        '
        'pHole36
        '
        Me.pHole36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole36.Location = New System.Drawing.Point(269, 306)
        Me.pHole36.Name = "pHole36"
        Me.pHole36.Size = New System.Drawing.Size(5, 5)
        '
        'pHole37
        '
        Me.pHole37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole37.Location = New System.Drawing.Point(269, 295)
        Me.pHole37.Name = "pHole37"
        Me.pHole37.Size = New System.Drawing.Size(5, 5)
        '
        'pHole38
        '
        Me.pHole38.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole38.Location = New System.Drawing.Point(269, 284)
        Me.pHole38.Name = "pHole38"
        Me.pHole38.Size = New System.Drawing.Size(5, 5)
        '
        'pHole39
        '
        Me.pHole39.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole39.Location = New System.Drawing.Point(269, 273)
        Me.pHole39.Name = "pHole39"
        Me.pHole39.Size = New System.Drawing.Size(5, 5)
        '
        'pHole40
        '
        Me.pHole40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole40.Location = New System.Drawing.Point(269, 262)
        Me.pHole40.Name = "pHole40"
        Me.pHole40.Size = New System.Drawing.Size(5, 5)
        '
        'pHole41
        '
        Me.pHole41.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole41.Location = New System.Drawing.Point(269, 241)
        Me.pHole41.Name = "pHole41"
        Me.pHole41.Size = New System.Drawing.Size(5, 5)
        '
        'pHole42
        '
        Me.pHole42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole42.Location = New System.Drawing.Point(269, 230)
        Me.pHole42.Name = "pHole42"
        Me.pHole42.Size = New System.Drawing.Size(5, 5)
        '
        'pHole43
        '
        Me.pHole43.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole43.Location = New System.Drawing.Point(269, 219)
        Me.pHole43.Name = "pHole43"
        Me.pHole43.Size = New System.Drawing.Size(5, 5)
        '
        'pHole44
        '
        Me.pHole44.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole44.Location = New System.Drawing.Point(269, 208)
        Me.pHole44.Name = "pHole44"
        Me.pHole44.Size = New System.Drawing.Size(5, 5)
        '
        'pHole45
        '
        Me.pHole45.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole45.Location = New System.Drawing.Point(269, 197)
        Me.pHole45.Name = "pHole45"
        Me.pHole45.Size = New System.Drawing.Size(5, 5)
        '
        'pHole46
        '
        Me.pHole46.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole46.Location = New System.Drawing.Point(269, 178)
        Me.pHole46.Name = "pHole46"
        Me.pHole46.Size = New System.Drawing.Size(5, 5)
        '
        'pHole47
        '
        Me.pHole47.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole47.Location = New System.Drawing.Point(269, 167)
        Me.pHole47.Name = "pHole47"
        Me.pHole47.Size = New System.Drawing.Size(5, 5)
        '
        'pHole48
        '
        Me.pHole48.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole48.Location = New System.Drawing.Point(269, 156)
        Me.pHole48.Name = "pHole48"
        Me.pHole48.Size = New System.Drawing.Size(5, 5)
        '
        'pHole49
        '
        Me.pHole49.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole49.Location = New System.Drawing.Point(269, 145)
        Me.pHole49.Name = "pHole49"
        Me.pHole49.Size = New System.Drawing.Size(5, 5)
        '
        'pHole50
        '
        Me.pHole50.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole50.Location = New System.Drawing.Point(269, 134)
        Me.pHole50.Name = "pHole50"
        Me.pHole50.Size = New System.Drawing.Size(5, 5)
        '
        'pHole51
        '
        Me.pHole51.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole51.Location = New System.Drawing.Point(269, 116)
        Me.pHole51.Name = "pHole51"
        Me.pHole51.Size = New System.Drawing.Size(5, 5)
        '
        'pHole52
        '
        Me.pHole52.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole52.Location = New System.Drawing.Point(269, 105)
        Me.pHole52.Name = "pHole52"
        Me.pHole52.Size = New System.Drawing.Size(5, 5)
        '
        'pHole53
        '
        Me.pHole53.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole53.Location = New System.Drawing.Point(269, 94)
        Me.pHole53.Name = "pHole53"
        Me.pHole53.Size = New System.Drawing.Size(5, 5)
        '
        'pHole31
        '
        Me.pHole31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole31.Location = New System.Drawing.Point(269, 371)
        Me.pHole31.Name = "pHole31"
        Me.pHole31.Size = New System.Drawing.Size(5, 5)
        '
        'cHole24
        '
        Me.cHole24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole24.Location = New System.Drawing.Point(303, 83)
        Me.cHole24.Name = "cHole24"
        Me.cHole24.Size = New System.Drawing.Size(5, 5)
        '
        'cHole25
        '
        Me.cHole25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole25.Location = New System.Drawing.Point(303, 72)
        Me.cHole25.Name = "cHole25"
        Me.cHole25.Size = New System.Drawing.Size(5, 5)
        '
        'cHole26
        '
        Me.cHole26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole26.Location = New System.Drawing.Point(303, 53)
        Me.cHole26.Name = "cHole26"
        Me.cHole26.Size = New System.Drawing.Size(5, 5)
        '
        'cHole30
        '
        Me.cHole30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole30.Location = New System.Drawing.Point(303, 9)
        Me.cHole30.Name = "cHole30"
        Me.cHole30.Size = New System.Drawing.Size(5, 5)
        '
        'cHole27
        '
        Me.cHole27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole27.Location = New System.Drawing.Point(303, 42)
        Me.cHole27.Name = "cHole27"
        Me.cHole27.Size = New System.Drawing.Size(5, 5)
        '
        'cHole28
        '
        Me.cHole28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole28.Location = New System.Drawing.Point(303, 31)
        Me.cHole28.Name = "cHole28"
        Me.cHole28.Size = New System.Drawing.Size(5, 5)
        '
        'cHole29
        '
        Me.cHole29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole29.Location = New System.Drawing.Point(303, 20)
        Me.cHole29.Name = "cHole29"
        Me.cHole29.Size = New System.Drawing.Size(5, 5)
        '
        'cHole2
        '
        Me.cHole2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole2.Location = New System.Drawing.Point(303, 360)
        Me.cHole2.Name = "cHole2"
        Me.cHole2.Size = New System.Drawing.Size(5, 5)
        '
        'cHole3
        '
        Me.cHole3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole3.Location = New System.Drawing.Point(303, 349)
        Me.cHole3.Name = "cHole3"
        Me.cHole3.Size = New System.Drawing.Size(5, 5)
        '
        'cHole4
        '
        Me.cHole4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole4.Location = New System.Drawing.Point(303, 338)
        Me.cHole4.Name = "cHole4"
        Me.cHole4.Size = New System.Drawing.Size(5, 5)
        '
        'cHole5
        '
        Me.cHole5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole5.Location = New System.Drawing.Point(303, 327)
        Me.cHole5.Name = "cHole5"
        Me.cHole5.Size = New System.Drawing.Size(5, 5)
        '
        'cHole6
        '
        Me.cHole6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole6.Location = New System.Drawing.Point(303, 306)
        Me.cHole6.Name = "cHole6"
        Me.cHole6.Size = New System.Drawing.Size(5, 5)
        '
        'cHole7
        '
        Me.cHole7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole7.Location = New System.Drawing.Point(303, 295)
        Me.cHole7.Name = "cHole7"
        Me.cHole7.Size = New System.Drawing.Size(5, 5)
        '
        'cHole8
        '
        Me.cHole8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole8.Location = New System.Drawing.Point(303, 284)
        Me.cHole8.Name = "cHole8"
        Me.cHole8.Size = New System.Drawing.Size(5, 5)
        '
        'cHole9
        '
        Me.cHole9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole9.Location = New System.Drawing.Point(303, 273)
        Me.cHole9.Name = "cHole9"
        Me.cHole9.Size = New System.Drawing.Size(5, 5)
        '
        'cHole10
        '
        Me.cHole10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole10.Location = New System.Drawing.Point(303, 262)
        Me.cHole10.Name = "cHole10"
        Me.cHole10.Size = New System.Drawing.Size(5, 5)
        '
        'cHole11
        '
        Me.cHole11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole11.Location = New System.Drawing.Point(303, 241)
        Me.cHole11.Name = "cHole11"
        Me.cHole11.Size = New System.Drawing.Size(5, 5)
        '
        'cHole12
        '
        Me.cHole12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole12.Location = New System.Drawing.Point(303, 230)
        Me.cHole12.Name = "cHole12"
        Me.cHole12.Size = New System.Drawing.Size(5, 5)
        '
        'cHole13
        '
        Me.cHole13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole13.Location = New System.Drawing.Point(303, 219)
        Me.cHole13.Name = "cHole13"
        Me.cHole13.Size = New System.Drawing.Size(5, 5)
        '
        'cHole14
        '
        Me.cHole14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole14.Location = New System.Drawing.Point(303, 208)
        Me.cHole14.Name = "cHole14"
        Me.cHole14.Size = New System.Drawing.Size(5, 5)
        '
        'cHole15
        '
        Me.cHole15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole15.Location = New System.Drawing.Point(303, 197)
        Me.cHole15.Name = "cHole15"
        Me.cHole15.Size = New System.Drawing.Size(5, 5)
        '
        'cHole16
        '
        Me.cHole16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole16.Location = New System.Drawing.Point(303, 178)
        Me.cHole16.Name = "cHole16"
        Me.cHole16.Size = New System.Drawing.Size(5, 5)
        '
        'cHole17
        '
        Me.cHole17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole17.Location = New System.Drawing.Point(303, 167)
        Me.cHole17.Name = "cHole17"
        Me.cHole17.Size = New System.Drawing.Size(5, 5)
        '
        'cHole18
        '
        Me.cHole18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole18.Location = New System.Drawing.Point(303, 156)
        Me.cHole18.Name = "cHole18"
        Me.cHole18.Size = New System.Drawing.Size(5, 5)
        '
        'cHole19
        '
        Me.cHole19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole19.Location = New System.Drawing.Point(303, 145)
        Me.cHole19.Name = "cHole19"
        Me.cHole19.Size = New System.Drawing.Size(5, 5)
        '
        'cHole20
        '
        Me.cHole20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole20.Location = New System.Drawing.Point(303, 134)
        Me.cHole20.Name = "cHole20"
        Me.cHole20.Size = New System.Drawing.Size(5, 5)
        '
        'cHole21
        '
        Me.cHole21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole21.Location = New System.Drawing.Point(303, 116)
        Me.cHole21.Name = "cHole21"
        Me.cHole21.Size = New System.Drawing.Size(5, 5)
        '
        'cHole22
        '
        Me.cHole22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole22.Location = New System.Drawing.Point(303, 105)
        Me.cHole22.Name = "cHole22"
        Me.cHole22.Size = New System.Drawing.Size(5, 5)
        '
        'cHole23
        '
        Me.cHole23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole23.Location = New System.Drawing.Point(303, 94)
        Me.cHole23.Name = "cHole23"
        Me.cHole23.Size = New System.Drawing.Size(5, 5)
        '
        'cHole1
        '
        Me.cHole1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole1.Location = New System.Drawing.Point(303, 371)
        Me.cHole1.Name = "cHole1"
        Me.cHole1.Size = New System.Drawing.Size(5, 5)
        '
        'cHole54
        '
        Me.cHole54.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole54.Location = New System.Drawing.Point(292, 83)
        Me.cHole54.Name = "cHole54"
        Me.cHole54.Size = New System.Drawing.Size(5, 5)
        '
        'cHole55
        '
        Me.cHole55.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole55.Location = New System.Drawing.Point(292, 72)
        Me.cHole55.Name = "cHole55"
        Me.cHole55.Size = New System.Drawing.Size(5, 5)
        '
        'cHole56
        '
        Me.cHole56.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole56.Location = New System.Drawing.Point(292, 53)
        Me.cHole56.Name = "cHole56"
        Me.cHole56.Size = New System.Drawing.Size(5, 5)
        '
        'cHole60
        '
        Me.cHole60.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole60.Location = New System.Drawing.Point(292, 9)
        Me.cHole60.Name = "cHole60"
        Me.cHole60.Size = New System.Drawing.Size(5, 5)
        '
        'cHole57
        '
        Me.cHole57.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole57.Location = New System.Drawing.Point(292, 42)
        Me.cHole57.Name = "cHole57"
        Me.cHole57.Size = New System.Drawing.Size(5, 5)
        '
        'cHole58
        '
        Me.cHole58.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole58.Location = New System.Drawing.Point(292, 31)
        Me.cHole58.Name = "cHole58"
        Me.cHole58.Size = New System.Drawing.Size(5, 5)
        '
        'cHole59
        '
        Me.cHole59.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole59.Location = New System.Drawing.Point(292, 20)
        Me.cHole59.Name = "cHole59"
        Me.cHole59.Size = New System.Drawing.Size(5, 5)
        '
        'cHole32
        '
        Me.cHole32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole32.Location = New System.Drawing.Point(292, 360)
        Me.cHole32.Name = "cHole32"
        Me.cHole32.Size = New System.Drawing.Size(5, 5)
        '
        'cHole33
        '
        Me.cHole33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole33.Location = New System.Drawing.Point(292, 349)
        Me.cHole33.Name = "cHole33"
        Me.cHole33.Size = New System.Drawing.Size(5, 5)
        '
        'cHole34
        '
        Me.cHole34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole34.Location = New System.Drawing.Point(292, 338)
        Me.cHole34.Name = "cHole34"
        Me.cHole34.Size = New System.Drawing.Size(5, 5)
        '
        'cHole35
        '
        Me.cHole35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole35.Location = New System.Drawing.Point(292, 327)
        Me.cHole35.Name = "cHole35"
        Me.cHole35.Size = New System.Drawing.Size(5, 5)
        '
        'cHole36
        '
        Me.cHole36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole36.Location = New System.Drawing.Point(292, 306)
        Me.cHole36.Name = "cHole36"
        Me.cHole36.Size = New System.Drawing.Size(5, 5)
        '
        'cHole37
        '
        Me.cHole37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole37.Location = New System.Drawing.Point(292, 295)
        Me.cHole37.Name = "cHole37"
        Me.cHole37.Size = New System.Drawing.Size(5, 5)
        '
        'cHole38
        '
        Me.cHole38.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole38.Location = New System.Drawing.Point(292, 284)
        Me.cHole38.Name = "cHole38"
        Me.cHole38.Size = New System.Drawing.Size(5, 5)
        '
        'cHole39
        '
        Me.cHole39.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole39.Location = New System.Drawing.Point(292, 273)
        Me.cHole39.Name = "cHole39"
        Me.cHole39.Size = New System.Drawing.Size(5, 5)
        '
        'cHole40
        '
        Me.cHole40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole40.Location = New System.Drawing.Point(292, 262)
        Me.cHole40.Name = "cHole40"
        Me.cHole40.Size = New System.Drawing.Size(5, 5)
        '
        'cHole41
        '
        Me.cHole41.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole41.Location = New System.Drawing.Point(292, 241)
        Me.cHole41.Name = "cHole41"
        Me.cHole41.Size = New System.Drawing.Size(5, 5)
        '
        'cHole42
        '
        Me.cHole42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole42.Location = New System.Drawing.Point(292, 230)
        Me.cHole42.Name = "cHole42"
        Me.cHole42.Size = New System.Drawing.Size(5, 5)
        '
        'cHole43
        '
        Me.cHole43.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole43.Location = New System.Drawing.Point(292, 219)
        Me.cHole43.Name = "cHole43"
        Me.cHole43.Size = New System.Drawing.Size(5, 5)
        '
        'cHole44
        '
        Me.cHole44.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole44.Location = New System.Drawing.Point(292, 208)
        Me.cHole44.Name = "cHole44"
        Me.cHole44.Size = New System.Drawing.Size(5, 5)
        '
        'cHole45
        '
        Me.cHole45.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole45.Location = New System.Drawing.Point(292, 197)
        Me.cHole45.Name = "cHole45"
        Me.cHole45.Size = New System.Drawing.Size(5, 5)
        '
        'cHole46
        '
        Me.cHole46.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole46.Location = New System.Drawing.Point(292, 178)
        Me.cHole46.Name = "cHole46"
        Me.cHole46.Size = New System.Drawing.Size(5, 5)
        '
        'cHole47
        '
        Me.cHole47.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole47.Location = New System.Drawing.Point(292, 167)
        Me.cHole47.Name = "cHole47"
        Me.cHole47.Size = New System.Drawing.Size(5, 5)
        '
        'cHole48
        '
        Me.cHole48.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole48.Location = New System.Drawing.Point(292, 156)
        Me.cHole48.Name = "cHole48"
        Me.cHole48.Size = New System.Drawing.Size(5, 5)
        '
        'cHole49
        '
        Me.cHole49.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole49.Location = New System.Drawing.Point(292, 145)
        Me.cHole49.Name = "cHole49"
        Me.cHole49.Size = New System.Drawing.Size(5, 5)
        '
        'cHole50
        '
        Me.cHole50.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole50.Location = New System.Drawing.Point(292, 134)
        Me.cHole50.Name = "cHole50"
        Me.cHole50.Size = New System.Drawing.Size(5, 5)
        '
        'cHole51
        '
        Me.cHole51.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole51.Location = New System.Drawing.Point(292, 116)
        Me.cHole51.Name = "cHole51"
        Me.cHole51.Size = New System.Drawing.Size(5, 5)
        '
        'cHole52
        '
        Me.cHole52.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole52.Location = New System.Drawing.Point(292, 105)
        Me.cHole52.Name = "cHole52"
        Me.cHole52.Size = New System.Drawing.Size(5, 5)
        '
        'cHole53
        '
        Me.cHole53.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole53.Location = New System.Drawing.Point(292, 94)
        Me.cHole53.Name = "cHole53"
        Me.cHole53.Size = New System.Drawing.Size(5, 5)
        '
        'cHole31
        '
        Me.cHole31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole31.Location = New System.Drawing.Point(292, 371)
        Me.cHole31.Name = "cHole31"
        Me.cHole31.Size = New System.Drawing.Size(5, 5)
        '
        'pHole0
        '
        Me.pHole0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHole0.Location = New System.Drawing.Point(280, 371)
        Me.pHole0.Name = "pHole0"
        Me.pHole0.Size = New System.Drawing.Size(5, 5)
        '
        'cHole0
        '
        Me.cHole0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cHole0.Location = New System.Drawing.Point(280, 9)
        Me.cHole0.Name = "cHole0"
        Me.cHole0.Size = New System.Drawing.Size(5, 5)
        '
        'picPlayersPlay4
        '
        Me.picPlayersPlay4.Image = CType(resources.GetObject("picPlayersPlay4.Image"), System.Drawing.Image)
        Me.picPlayersPlay4.Location = New System.Drawing.Point(135, 90)
        Me.picPlayersPlay4.Name = "picPlayersPlay4"
        Me.picPlayersPlay4.Size = New System.Drawing.Size(35, 48)
        Me.picPlayersPlay4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picStarter
        '
        Me.picStarter.Image = CType(resources.GetObject("picStarter.Image"), System.Drawing.Image)
        Me.picStarter.Location = New System.Drawing.Point(198, 90)
        Me.picStarter.Name = "picStarter"
        Me.picStarter.Size = New System.Drawing.Size(35, 48)
        Me.picStarter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblStarter
        '
        Me.lblStarter.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblStarter.ForeColor = System.Drawing.Color.White
        Me.lblStarter.Location = New System.Drawing.Point(198, 70)
        Me.lblStarter.Name = "lblStarter"
        Me.lblStarter.Size = New System.Drawing.Size(39, 13)
        Me.lblStarter.Text = "Starter"
        '
        'lblPlayerMsg
        '
        Me.lblPlayerMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPlayerMsg.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblPlayerMsg.ForeColor = System.Drawing.Color.White
        Me.lblPlayerMsg.Location = New System.Drawing.Point(0, 213)
        Me.lblPlayerMsg.Name = "lblPlayerMsg"
        Me.lblPlayerMsg.Size = New System.Drawing.Size(154, 16)
        Me.lblPlayerMsg.Text = "PlayerMsg"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblMsg.ForeColor = System.Drawing.Color.White
        Me.lblMsg.Location = New System.Drawing.Point(3, 213)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(154, 36)
        Me.lblMsg.Text = "Pick a card to decide who gets the first crib"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCscoreMsg
        '
        Me.lblCscoreMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCscoreMsg.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblCscoreMsg.ForeColor = System.Drawing.Color.White
        Me.lblCscoreMsg.Location = New System.Drawing.Point(0, 249)
        Me.lblCscoreMsg.Name = "lblCscoreMsg"
        Me.lblCscoreMsg.Size = New System.Drawing.Size(154, 16)
        Me.lblCscoreMsg.Text = "CscoreMsg"
        '
        'lblYou
        '
        Me.lblYou.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblYou.ForeColor = System.Drawing.Color.White
        Me.lblYou.Location = New System.Drawing.Point(159, 233)
        Me.lblYou.Name = "lblYou"
        Me.lblYou.Size = New System.Drawing.Size(27, 16)
        Me.lblYou.Text = "You"
        '
        'lblComputer
        '
        Me.lblComputer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblComputer.ForeColor = System.Drawing.Color.White
        Me.lblComputer.Location = New System.Drawing.Point(186, 233)
        Me.lblComputer.Name = "lblComputer"
        Me.lblComputer.Size = New System.Drawing.Size(53, 16)
        Me.lblComputer.Text = "Computer"
        '
        'txtpscore
        '
        Me.txtpscore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtpscore.ForeColor = System.Drawing.Color.White
        Me.txtpscore.Location = New System.Drawing.Point(165, 249)
        Me.txtpscore.Name = "txtpscore"
        Me.txtpscore.Size = New System.Drawing.Size(15, 16)
        Me.txtpscore.Text = "0"
        '
        'txtcscore
        '
        Me.txtcscore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtcscore.ForeColor = System.Drawing.Color.White
        Me.txtcscore.Location = New System.Drawing.Point(198, 249)
        Me.txtcscore.Name = "txtcscore"
        Me.txtcscore.Size = New System.Drawing.Size(15, 16)
        Me.txtcscore.Text = "0"
        '
        'lblScore
        '
        Me.lblScore.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblScore.ForeColor = System.Drawing.Color.White
        Me.lblScore.Location = New System.Drawing.Point(165, 265)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(44, 16)
        Me.lblScore.Text = "Score"
        '
        'lblDiscard
        '
        Me.lblDiscard.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiscard.ForeColor = System.Drawing.Color.White
        Me.lblDiscard.Location = New System.Drawing.Point(188, 155)
        Me.lblDiscard.Name = "lblDiscard"
        Me.lblDiscard.Size = New System.Drawing.Size(53, 27)
        Me.lblDiscard.Text = "Discard 5H 6S"
        Me.lblDiscard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(201, 213)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(32, 22)
        Me.btnOK.TabIndex = 162
        Me.btnOK.Text = "OK"
        Me.btnOK.Visible = False
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblCount.ForeColor = System.Drawing.Color.White
        Me.lblCount.Location = New System.Drawing.Point(-2, 71)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(42, 16)
        Me.lblCount.Text = "Count"
        '
        'txtPlayCount
        '
        Me.txtPlayCount.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtPlayCount.ForeColor = System.Drawing.Color.White
        Me.txtPlayCount.Location = New System.Drawing.Point(35, 71)
        Me.txtPlayCount.Name = "txtPlayCount"
        Me.txtPlayCount.Size = New System.Drawing.Size(15, 16)
        Me.txtPlayCount.Text = "0"
        '
        'btnDiscard
        '
        Me.btnDiscard.Location = New System.Drawing.Point(201, 213)
        Me.btnDiscard.Name = "btnDiscard"
        Me.btnDiscard.Size = New System.Drawing.Size(32, 22)
        Me.btnDiscard.TabIndex = 165
        Me.btnDiscard.Text = "OK"
        Me.btnDiscard.Visible = False
        '
        'btnHint
        '
        Me.btnHint.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnHint.Location = New System.Drawing.Point(201, 185)
        Me.btnHint.Name = "btnHint"
        Me.btnHint.Size = New System.Drawing.Size(32, 22)
        Me.btnHint.TabIndex = 166
        Me.btnHint.Text = "Hint"
        Me.btnHint.Visible = False
        '
        'mnuCrib
        '
        Me.mnuCrib.MenuItems.Add(Me.mnuGame)
        Me.mnuCrib.MenuItems.Add(Me.mnuOptions)
        Me.mnuCrib.MenuItems.Add(Me.mnuReg)
        Me.mnuCrib.MenuItems.Add(Me.mnuHelp)
        '
        'mnuGame
        '
        Me.mnuGame.MenuItems.Add(Me.mnuNewGame)
        Me.mnuGame.MenuItems.Add(Me.mnuDuplicate)
        Me.mnuGame.MenuItems.Add(Me.mnuViewLog)
        Me.mnuGame.MenuItems.Add(Me.mnuGameTally)
        Me.mnuGame.MenuItems.Add(Me.mnuReplay)
        Me.mnuGame.MenuItems.Add(Me.mnuChooseHand)
        Me.mnuGame.MenuItems.Add(Me.mnuLevel)
        Me.mnuGame.MenuItems.Add(Me.mnuExit)
        Me.mnuGame.Text = "Game"
        '
        'mnuNewGame
        '
        Me.mnuNewGame.Text = "New Game"
        '
        'mnuDuplicate
        '
        Me.mnuDuplicate.Text = "Duplicate"
        '
        'mnuViewLog
        '
        Me.mnuViewLog.Text = "View Log"
        '
        'mnuGameTally
        '
        Me.mnuGameTally.Text = "View Tally"
        '
        'mnuReplay
        '
        Me.mnuReplay.Text = "Replay Previous Hand"
        '
        'mnuChooseHand
        '
        Me.mnuChooseHand.Text = "Choose Hand"
        '
        'mnuLevel
        '
        Me.mnuLevel.MenuItems.Add(Me.mnuLevelBeginner)
        Me.mnuLevel.MenuItems.Add(Me.mnuLevelExpert)
        Me.mnuLevel.Text = "Level"
        '
        'mnuLevelBeginner
        '
        Me.mnuLevelBeginner.Text = "Beginner"
        '
        'mnuLevelExpert
        '
        Me.mnuLevelExpert.Checked = True
        Me.mnuLevelExpert.Text = "Expert"
        '
        'mnuExit
        '
        Me.mnuExit.Text = "E&xit"
        '
        'mnuOptions
        '
        Me.mnuOptions.MenuItems.Add(Me.mnuAutoScore)
        Me.mnuOptions.MenuItems.Add(Me.mnuAllowCompOverscore)
        Me.mnuOptions.MenuItems.Add(Me.mnuPlayercanbeMugginsed)
        Me.mnuOptions.MenuItems.Add(Me.mnuPegPoints)
        Me.mnuOptions.MenuItems.Add(Me.mnuEndGameScoring)
        Me.mnuOptions.MenuItems.Add(Me.mnuBackgroundColour)
        Me.mnuOptions.MenuItems.Add(Me.mnuChangeTextColour)
        Me.mnuOptions.Text = "Options"
        '
        'mnuAutoScore
        '
        Me.mnuAutoScore.Text = "Auto Score"
        '
        'mnuAllowCompOverscore
        '
        Me.mnuAllowCompOverscore.Text = "Computer can be Mugginsed"
        '
        'mnuPlayercanbeMugginsed
        '
        Me.mnuPlayercanbeMugginsed.Checked = True
        Me.mnuPlayercanbeMugginsed.Text = "Player can be Mugginsed"
        '
        'mnuPegPoints
        '
        Me.mnuPegPoints.Checked = True
        Me.mnuPegPoints.Text = "Peg Points Individually"
        '
        'mnuEndGameScoring
        '
        Me.mnuEndGameScoring.Text = "End of Game Scoring..."
        '
        'mnuBackgroundColour
        '
        Me.mnuBackgroundColour.Enabled = True
        Me.mnuBackgroundColour.Text = "Change Background Colour..."
        '
        'mnuChangeTextColour
        '
        Me.mnuChangeTextColour.Enabled = True
        Me.mnuChangeTextColour.Text = "Change Text Colour..."
        '
        'mnuReg
        '
        Me.mnuReg.MenuItems.Add(Me.mnuReg1)
        Me.mnuReg.Text = "Registration"
        '
        'mnuReg1
        '
        Me.mnuReg1.Text = "Register..."
        '
        'mnuHelp
        '
        Me.mnuHelp.MenuItems.Add(Me.mnuHowToPlay)
        Me.mnuHelp.MenuItems.Add(Me.mnuAbout)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHowToPlay
        '
        Me.mnuHowToPlay.Text = "How To Play"
        '
        'mnuAbout
        '
        Me.mnuAbout.Text = "About"
        '
        'lblDealer
        '
        Me.lblDealer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblDealer.ForeColor = System.Drawing.Color.White
        Me.lblDealer.Location = New System.Drawing.Point(149, 3)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(84, 13)
        Me.lblDealer.Text = "Computer's Crib"
        Me.lblDealer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picCrib
        '
        Me.picCrib.Image = CType(resources.GetObject("picCrib.Image"), System.Drawing.Image)
        Me.picCrib.Location = New System.Drawing.Point(198, 20)
        Me.picCrib.Name = "picCrib"
        Me.picCrib.Size = New System.Drawing.Size(35, 48)
        Me.picCrib.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picCardBlank
        '
        Me.picCardBlank.Location = New System.Drawing.Point(176, 90)
        Me.picCardBlank.Name = "picCardBlank"
        Me.picCardBlank.Size = New System.Drawing.Size(10, 11)
        Me.picCardBlank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblPscoreMsg
        '
        Me.lblPscoreMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPscoreMsg.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblPscoreMsg.ForeColor = System.Drawing.Color.White
        Me.lblPscoreMsg.Location = New System.Drawing.Point(0, 233)
        Me.lblPscoreMsg.Name = "lblPscoreMsg"
        Me.lblPscoreMsg.Size = New System.Drawing.Size(154, 16)
        Me.lblPscoreMsg.Text = "PscoreMsg"
        Me.lblPscoreMsg.Visible = False
        '
        'btnLastCard
        '
        Me.btnLastCard.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnLastCard.Location = New System.Drawing.Point(201, 213)
        Me.btnLastCard.Name = "btnLastCard"
        Me.btnLastCard.Size = New System.Drawing.Size(32, 22)
        Me.btnLastCard.TabIndex = 174
        Me.btnLastCard.Text = "OK"
        Me.btnLastCard.Visible = False
        '
        'txtInput
        '
        Me.txtInput.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtInput.Location = New System.Drawing.Point(159, 213)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(33, 20)
        Me.txtInput.TabIndex = 175
        Me.txtInput.Visible = False
        '
        'picDeck
        '
        Me.picDeck.Image = CType(resources.GetObject("picDeck.Image"), System.Drawing.Image)
        Me.picDeck.Location = New System.Drawing.Point(8, 20)
        Me.picDeck.Name = "picDeck"
        Me.picDeck.Size = New System.Drawing.Size(217, 48)
        Me.picDeck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblYourCard
        '
        Me.lblYourCard.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblYourCard.ForeColor = System.Drawing.Color.White
        Me.lblYourCard.Location = New System.Drawing.Point(82, 71)
        Me.lblYourCard.Name = "lblYourCard"
        Me.lblYourCard.Size = New System.Drawing.Size(68, 16)
        Me.lblYourCard.Text = "Your Card"
        Me.lblYourCard.Visible = False
        '
        'lblComputersCard
        '
        Me.lblComputersCard.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblComputersCard.ForeColor = System.Drawing.Color.White
        Me.lblComputersCard.Location = New System.Drawing.Point(135, 71)
        Me.lblComputersCard.Name = "lblComputersCard"
        Me.lblComputersCard.Size = New System.Drawing.Size(61, 12)
        Me.lblComputersCard.Text = "Computer's"
        Me.lblComputersCard.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'mnuReg2
        '
        Me.mnuReg2.Text = "Reg2"
        '
        'PictureBox1D
        '
        Me.PictureBox1D.Image = CType(resources.GetObject("PictureBox1D.Image"), System.Drawing.Image)
        Me.PictureBox1D.Location = New System.Drawing.Point(465, 240)
        Me.PictureBox1D.Name = "PictureBox1D"
        Me.PictureBox1D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox1D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1D.Tag = "1D"
        '
        'PictureBox2D
        '
        Me.PictureBox2D.Image = CType(resources.GetObject("PictureBox2D.Image"), System.Drawing.Image)
        Me.PictureBox2D.Location = New System.Drawing.Point(465, 213)
        Me.PictureBox2D.Name = "PictureBox2D"
        Me.PictureBox2D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox2D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2D.Tag = "2D"
        '
        'PictureBox3D
        '
        Me.PictureBox3D.Image = CType(resources.GetObject("PictureBox3D.Image"), System.Drawing.Image)
        Me.PictureBox3D.Location = New System.Drawing.Point(465, 194)
        Me.PictureBox3D.Name = "PictureBox3D"
        Me.PictureBox3D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox3D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3D.Tag = "3D"
        '
        'PictureBox4D
        '
        Me.PictureBox4D.Image = CType(resources.GetObject("PictureBox4D.Image"), System.Drawing.Image)
        Me.PictureBox4D.Location = New System.Drawing.Point(465, 176)
        Me.PictureBox4D.Name = "PictureBox4D"
        Me.PictureBox4D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox4D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4D.Tag = "4D"
        '
        'PictureBox5D
        '
        Me.PictureBox5D.Image = CType(resources.GetObject("PictureBox5D.Image"), System.Drawing.Image)
        Me.PictureBox5D.Location = New System.Drawing.Point(465, 157)
        Me.PictureBox5D.Name = "PictureBox5D"
        Me.PictureBox5D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox5D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5D.Tag = "5D"
        '
        'PictureBox6D
        '
        Me.PictureBox6D.Image = CType(resources.GetObject("PictureBox6D.Image"), System.Drawing.Image)
        Me.PictureBox6D.Location = New System.Drawing.Point(465, 138)
        Me.PictureBox6D.Name = "PictureBox6D"
        Me.PictureBox6D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox6D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6D.Tag = "6D"
        '
        'PictureBox7D
        '
        Me.PictureBox7D.Image = CType(resources.GetObject("PictureBox7D.Image"), System.Drawing.Image)
        Me.PictureBox7D.Location = New System.Drawing.Point(465, 121)
        Me.PictureBox7D.Name = "PictureBox7D"
        Me.PictureBox7D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox7D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7D.Tag = "7D"
        '
        'PictureBox8D
        '
        Me.PictureBox8D.Image = CType(resources.GetObject("PictureBox8D.Image"), System.Drawing.Image)
        Me.PictureBox8D.Location = New System.Drawing.Point(465, 101)
        Me.PictureBox8D.Name = "PictureBox8D"
        Me.PictureBox8D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox8D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8D.Tag = "8D"
        '
        'PictureBox9D
        '
        Me.PictureBox9D.Image = CType(resources.GetObject("PictureBox9D.Image"), System.Drawing.Image)
        Me.PictureBox9D.Location = New System.Drawing.Point(465, 83)
        Me.PictureBox9D.Name = "PictureBox9D"
        Me.PictureBox9D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox9D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9D.Tag = "9D"
        '
        'PictureBox10D
        '
        Me.PictureBox10D.Image = CType(resources.GetObject("PictureBox10D.Image"), System.Drawing.Image)
        Me.PictureBox10D.Location = New System.Drawing.Point(465, 65)
        Me.PictureBox10D.Name = "PictureBox10D"
        Me.PictureBox10D.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox10D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10D.Tag = "10D"
        '
        'PictureBoxJD
        '
        Me.PictureBoxJD.Image = CType(resources.GetObject("PictureBoxJD.Image"), System.Drawing.Image)
        Me.PictureBoxJD.Location = New System.Drawing.Point(465, 45)
        Me.PictureBoxJD.Name = "PictureBoxJD"
        Me.PictureBoxJD.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxJD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxJD.Tag = "JD"
        '
        'PictureBoxQD
        '
        Me.PictureBoxQD.Image = CType(resources.GetObject("PictureBoxQD.Image"), System.Drawing.Image)
        Me.PictureBoxQD.Location = New System.Drawing.Point(465, 29)
        Me.PictureBoxQD.Name = "PictureBoxQD"
        Me.PictureBoxQD.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxQD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxQD.Tag = "QD"
        '
        'PictureBoxKD
        '
        Me.PictureBoxKD.Image = CType(resources.GetObject("PictureBoxKD.Image"), System.Drawing.Image)
        Me.PictureBoxKD.Location = New System.Drawing.Point(465, 8)
        Me.PictureBoxKD.Name = "PictureBoxKD"
        Me.PictureBoxKD.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxKD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKD.Tag = "KD"
        '
        'PictureBox1C
        '
        Me.PictureBox1C.Image = CType(resources.GetObject("PictureBox1C.Image"), System.Drawing.Image)
        Me.PictureBox1C.Location = New System.Drawing.Point(424, 240)
        Me.PictureBox1C.Name = "PictureBox1C"
        Me.PictureBox1C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox1C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1C.Tag = "1C"
        '
        'PictureBox2C
        '
        Me.PictureBox2C.Image = CType(resources.GetObject("PictureBox2C.Image"), System.Drawing.Image)
        Me.PictureBox2C.Location = New System.Drawing.Point(424, 213)
        Me.PictureBox2C.Name = "PictureBox2C"
        Me.PictureBox2C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox2C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2C.Tag = "2C"
        '
        'PictureBox3C
        '
        Me.PictureBox3C.Image = CType(resources.GetObject("PictureBox3C.Image"), System.Drawing.Image)
        Me.PictureBox3C.Location = New System.Drawing.Point(424, 194)
        Me.PictureBox3C.Name = "PictureBox3C"
        Me.PictureBox3C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox3C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3C.Tag = "3C"
        '
        'PictureBox4C
        '
        Me.PictureBox4C.Image = CType(resources.GetObject("PictureBox4C.Image"), System.Drawing.Image)
        Me.PictureBox4C.Location = New System.Drawing.Point(424, 176)
        Me.PictureBox4C.Name = "PictureBox4C"
        Me.PictureBox4C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox4C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4C.Tag = "4C"
        '
        'PictureBox5C
        '
        Me.PictureBox5C.Image = CType(resources.GetObject("PictureBox5C.Image"), System.Drawing.Image)
        Me.PictureBox5C.Location = New System.Drawing.Point(424, 156)
        Me.PictureBox5C.Name = "PictureBox5C"
        Me.PictureBox5C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox5C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5C.Tag = "5C"
        '
        'PictureBox6C
        '
        Me.PictureBox6C.Image = CType(resources.GetObject("PictureBox6C.Image"), System.Drawing.Image)
        Me.PictureBox6C.Location = New System.Drawing.Point(424, 138)
        Me.PictureBox6C.Name = "PictureBox6C"
        Me.PictureBox6C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox6C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6C.Tag = "6C"
        '
        'PictureBox7C
        '
        Me.PictureBox7C.Image = CType(resources.GetObject("PictureBox7C.Image"), System.Drawing.Image)
        Me.PictureBox7C.Location = New System.Drawing.Point(424, 121)
        Me.PictureBox7C.Name = "PictureBox7C"
        Me.PictureBox7C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox7C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7C.Tag = "7C"
        '
        'PictureBox8C
        '
        Me.PictureBox8C.Image = CType(resources.GetObject("PictureBox8C.Image"), System.Drawing.Image)
        Me.PictureBox8C.Location = New System.Drawing.Point(424, 101)
        Me.PictureBox8C.Name = "PictureBox8C"
        Me.PictureBox8C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox8C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8C.Tag = "8C"
        '
        'PictureBox9C
        '
        Me.PictureBox9C.Image = CType(resources.GetObject("PictureBox9C.Image"), System.Drawing.Image)
        Me.PictureBox9C.Location = New System.Drawing.Point(424, 83)
        Me.PictureBox9C.Name = "PictureBox9C"
        Me.PictureBox9C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox9C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9C.Tag = "9C"
        '
        'PictureBox10C
        '
        Me.PictureBox10C.Image = CType(resources.GetObject("PictureBox10C.Image"), System.Drawing.Image)
        Me.PictureBox10C.Location = New System.Drawing.Point(424, 65)
        Me.PictureBox10C.Name = "PictureBox10C"
        Me.PictureBox10C.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox10C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10C.Tag = "10C"
        '
        'PictureBoxJC
        '
        Me.PictureBoxJC.Image = CType(resources.GetObject("PictureBoxJC.Image"), System.Drawing.Image)
        Me.PictureBoxJC.Location = New System.Drawing.Point(424, 45)
        Me.PictureBoxJC.Name = "PictureBoxJC"
        Me.PictureBoxJC.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxJC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxJC.Tag = "JC"
        '
        'PictureBoxQC
        '
        Me.PictureBoxQC.Image = CType(resources.GetObject("PictureBoxQC.Image"), System.Drawing.Image)
        Me.PictureBoxQC.Location = New System.Drawing.Point(424, 29)
        Me.PictureBoxQC.Name = "PictureBoxQC"
        Me.PictureBoxQC.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxQC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxQC.Tag = "QC"
        '
        'PictureBoxKC
        '
        Me.PictureBoxKC.Image = CType(resources.GetObject("PictureBoxKC.Image"), System.Drawing.Image)
        Me.PictureBoxKC.Location = New System.Drawing.Point(424, 8)
        Me.PictureBoxKC.Name = "PictureBoxKC"
        Me.PictureBoxKC.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxKC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKC.Tag = "KC"
        '
        'PictureBox1H
        '
        Me.PictureBox1H.Image = CType(resources.GetObject("PictureBox1H.Image"), System.Drawing.Image)
        Me.PictureBox1H.Location = New System.Drawing.Point(383, 240)
        Me.PictureBox1H.Name = "PictureBox1H"
        Me.PictureBox1H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox1H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1H.Tag = "1H"
        '
        'PictureBox2H
        '
        Me.PictureBox2H.Image = CType(resources.GetObject("PictureBox2H.Image"), System.Drawing.Image)
        Me.PictureBox2H.Location = New System.Drawing.Point(383, 213)
        Me.PictureBox2H.Name = "PictureBox2H"
        Me.PictureBox2H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox2H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2H.Tag = "2H"
        '
        'PictureBox3H
        '
        Me.PictureBox3H.Image = CType(resources.GetObject("PictureBox3H.Image"), System.Drawing.Image)
        Me.PictureBox3H.Location = New System.Drawing.Point(383, 194)
        Me.PictureBox3H.Name = "PictureBox3H"
        Me.PictureBox3H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox3H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3H.Tag = "3H"
        '
        'PictureBox4H
        '
        Me.PictureBox4H.Image = CType(resources.GetObject("PictureBox4H.Image"), System.Drawing.Image)
        Me.PictureBox4H.Location = New System.Drawing.Point(383, 176)
        Me.PictureBox4H.Name = "PictureBox4H"
        Me.PictureBox4H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox4H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4H.Tag = "4H"
        '
        'PictureBox5H
        '
        Me.PictureBox5H.Image = CType(resources.GetObject("PictureBox5H.Image"), System.Drawing.Image)
        Me.PictureBox5H.Location = New System.Drawing.Point(383, 156)
        Me.PictureBox5H.Name = "PictureBox5H"
        Me.PictureBox5H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox5H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5H.Tag = "5H"
        '
        'PictureBox6H
        '
        Me.PictureBox6H.Image = CType(resources.GetObject("PictureBox6H.Image"), System.Drawing.Image)
        Me.PictureBox6H.Location = New System.Drawing.Point(383, 138)
        Me.PictureBox6H.Name = "PictureBox6H"
        Me.PictureBox6H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox6H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6H.Tag = "6H"
        '
        'PictureBox7H
        '
        Me.PictureBox7H.Image = CType(resources.GetObject("PictureBox7H.Image"), System.Drawing.Image)
        Me.PictureBox7H.Location = New System.Drawing.Point(383, 121)
        Me.PictureBox7H.Name = "PictureBox7H"
        Me.PictureBox7H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox7H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7H.Tag = "7H"
        '
        'PictureBox8H
        '
        Me.PictureBox8H.Image = CType(resources.GetObject("PictureBox8H.Image"), System.Drawing.Image)
        Me.PictureBox8H.Location = New System.Drawing.Point(383, 101)
        Me.PictureBox8H.Name = "PictureBox8H"
        Me.PictureBox8H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox8H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8H.Tag = "8H"
        '
        'PictureBox9H
        '
        Me.PictureBox9H.Image = CType(resources.GetObject("PictureBox9H.Image"), System.Drawing.Image)
        Me.PictureBox9H.Location = New System.Drawing.Point(383, 83)
        Me.PictureBox9H.Name = "PictureBox9H"
        Me.PictureBox9H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox9H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9H.Tag = "9H"
        '
        'PictureBox10H
        '
        Me.PictureBox10H.Image = CType(resources.GetObject("PictureBox10H.Image"), System.Drawing.Image)
        Me.PictureBox10H.Location = New System.Drawing.Point(383, 65)
        Me.PictureBox10H.Name = "PictureBox10H"
        Me.PictureBox10H.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox10H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10H.Tag = "10H"
        '
        'PictureBoxJH
        '
        Me.PictureBoxJH.Image = CType(resources.GetObject("PictureBoxJH.Image"), System.Drawing.Image)
        Me.PictureBoxJH.Location = New System.Drawing.Point(383, 45)
        Me.PictureBoxJH.Name = "PictureBoxJH"
        Me.PictureBoxJH.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxJH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxJH.Tag = "JH"
        '
        'PictureBoxQH
        '
        Me.PictureBoxQH.Image = CType(resources.GetObject("PictureBoxQH.Image"), System.Drawing.Image)
        Me.PictureBoxQH.Location = New System.Drawing.Point(383, 29)
        Me.PictureBoxQH.Name = "PictureBoxQH"
        Me.PictureBoxQH.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxQH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxQH.Tag = "QH"
        '
        'PictureBoxKH
        '
        Me.PictureBoxKH.Image = CType(resources.GetObject("PictureBoxKH.Image"), System.Drawing.Image)
        Me.PictureBoxKH.Location = New System.Drawing.Point(383, 8)
        Me.PictureBoxKH.Name = "PictureBoxKH"
        Me.PictureBoxKH.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxKH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKH.Tag = "KH"
        '
        'PictureBox1S
        '
        Me.PictureBox1S.Image = CType(resources.GetObject("PictureBox1S.Image"), System.Drawing.Image)
        Me.PictureBox1S.Location = New System.Drawing.Point(342, 239)
        Me.PictureBox1S.Name = "PictureBox1S"
        Me.PictureBox1S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox1S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1S.Tag = "1S"
        '
        'PictureBox2S
        '
        Me.PictureBox2S.Image = CType(resources.GetObject("PictureBox2S.Image"), System.Drawing.Image)
        Me.PictureBox2S.Location = New System.Drawing.Point(342, 213)
        Me.PictureBox2S.Name = "PictureBox2S"
        Me.PictureBox2S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox2S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2S.Tag = "2S"
        '
        'PictureBox3S
        '
        Me.PictureBox3S.Image = CType(resources.GetObject("PictureBox3S.Image"), System.Drawing.Image)
        Me.PictureBox3S.Location = New System.Drawing.Point(342, 194)
        Me.PictureBox3S.Name = "PictureBox3S"
        Me.PictureBox3S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox3S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3S.Tag = "3S"
        '
        'PictureBox4S
        '
        Me.PictureBox4S.Image = CType(resources.GetObject("PictureBox4S.Image"), System.Drawing.Image)
        Me.PictureBox4S.Location = New System.Drawing.Point(342, 176)
        Me.PictureBox4S.Name = "PictureBox4S"
        Me.PictureBox4S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox4S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4S.Tag = "4S"
        '
        'PictureBox5S
        '
        Me.PictureBox5S.Image = CType(resources.GetObject("PictureBox5S.Image"), System.Drawing.Image)
        Me.PictureBox5S.Location = New System.Drawing.Point(342, 156)
        Me.PictureBox5S.Name = "PictureBox5S"
        Me.PictureBox5S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox5S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5S.Tag = "5S"
        '
        'PictureBox6S
        '
        Me.PictureBox6S.Image = CType(resources.GetObject("PictureBox6S.Image"), System.Drawing.Image)
        Me.PictureBox6S.Location = New System.Drawing.Point(342, 138)
        Me.PictureBox6S.Name = "PictureBox6S"
        Me.PictureBox6S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox6S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6S.Tag = "6S"
        '
        'PictureBox7S
        '
        Me.PictureBox7S.Image = CType(resources.GetObject("PictureBox7S.Image"), System.Drawing.Image)
        Me.PictureBox7S.Location = New System.Drawing.Point(342, 121)
        Me.PictureBox7S.Name = "PictureBox7S"
        Me.PictureBox7S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox7S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7S.Tag = "7S"
        '
        'PictureBox8S
        '
        Me.PictureBox8S.Image = CType(resources.GetObject("PictureBox8S.Image"), System.Drawing.Image)
        Me.PictureBox8S.Location = New System.Drawing.Point(342, 101)
        Me.PictureBox8S.Name = "PictureBox8S"
        Me.PictureBox8S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox8S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8S.Tag = "8S"
        '
        'PictureBox9S
        '
        Me.PictureBox9S.Image = CType(resources.GetObject("PictureBox9S.Image"), System.Drawing.Image)
        Me.PictureBox9S.Location = New System.Drawing.Point(342, 83)
        Me.PictureBox9S.Name = "PictureBox9S"
        Me.PictureBox9S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox9S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9S.Tag = "9S"
        '
        'PictureBox10S
        '
        Me.PictureBox10S.Image = CType(resources.GetObject("PictureBox10S.Image"), System.Drawing.Image)
        Me.PictureBox10S.Location = New System.Drawing.Point(342, 65)
        Me.PictureBox10S.Name = "PictureBox10S"
        Me.PictureBox10S.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox10S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10S.Tag = "10S"
        '
        'PictureBoxJS
        '
        Me.PictureBoxJS.Image = CType(resources.GetObject("PictureBoxJS.Image"), System.Drawing.Image)
        Me.PictureBoxJS.Location = New System.Drawing.Point(342, 45)
        Me.PictureBoxJS.Name = "PictureBoxJS"
        Me.PictureBoxJS.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxJS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxJS.Tag = "JS"
        '
        'PictureBoxQS
        '
        Me.PictureBoxQS.Image = CType(resources.GetObject("PictureBoxQS.Image"), System.Drawing.Image)
        Me.PictureBoxQS.Location = New System.Drawing.Point(342, 29)
        Me.PictureBoxQS.Name = "PictureBoxQS"
        Me.PictureBoxQS.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxQS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxQS.Tag = "QS"
        '
        'PictureBoxKS
        '
        Me.PictureBoxKS.Image = CType(resources.GetObject("PictureBoxKS.Image"), System.Drawing.Image)
        Me.PictureBoxKS.Location = New System.Drawing.Point(342, 8)
        Me.PictureBoxKS.Name = "PictureBoxKS"
        Me.PictureBoxKS.Size = New System.Drawing.Size(35, 48)
        Me.PictureBoxKS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxKS.Tag = "KS"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(201, 58)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 18)
        Me.Button1.TabIndex = 336
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'lblMsgBox
        '
        Me.lblMsgBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblMsgBox.ForeColor = System.Drawing.Color.White
        Me.lblMsgBox.Location = New System.Drawing.Point(0, 143)
        Me.lblMsgBox.Name = "lblMsgBox"
        Me.lblMsgBox.Size = New System.Drawing.Size(179, 18)
        Me.lblMsgBox.Text = "lblMsgBox"
        Me.lblMsgBox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMsgBox.Visible = False
        '
        'cribbage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 390)
        Me.Controls.Add(Me.lblMsgBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1D)
        Me.Controls.Add(Me.PictureBox2D)
        Me.Controls.Add(Me.PictureBox3D)
        Me.Controls.Add(Me.PictureBox4D)
        Me.Controls.Add(Me.PictureBox5D)
        Me.Controls.Add(Me.PictureBox6D)
        Me.Controls.Add(Me.PictureBox7D)
        Me.Controls.Add(Me.PictureBox8D)
        Me.Controls.Add(Me.PictureBox9D)
        Me.Controls.Add(Me.PictureBox10D)
        Me.Controls.Add(Me.PictureBoxJD)
        Me.Controls.Add(Me.PictureBoxQD)
        Me.Controls.Add(Me.PictureBoxKD)
        Me.Controls.Add(Me.PictureBox1C)
        Me.Controls.Add(Me.PictureBox2C)
        Me.Controls.Add(Me.PictureBox3C)
        Me.Controls.Add(Me.PictureBox4C)
        Me.Controls.Add(Me.PictureBox5C)
        Me.Controls.Add(Me.PictureBox6C)
        Me.Controls.Add(Me.PictureBox7C)
        Me.Controls.Add(Me.PictureBox8C)
        Me.Controls.Add(Me.PictureBox9C)
        Me.Controls.Add(Me.PictureBox10C)
        Me.Controls.Add(Me.PictureBoxJC)
        Me.Controls.Add(Me.PictureBoxQC)
        Me.Controls.Add(Me.PictureBoxKC)
        Me.Controls.Add(Me.PictureBox1H)
        Me.Controls.Add(Me.PictureBox2H)
        Me.Controls.Add(Me.PictureBox3H)
        Me.Controls.Add(Me.PictureBox4H)
        Me.Controls.Add(Me.PictureBox5H)
        Me.Controls.Add(Me.PictureBox6H)
        Me.Controls.Add(Me.PictureBox7H)
        Me.Controls.Add(Me.PictureBox8H)
        Me.Controls.Add(Me.PictureBox9H)
        Me.Controls.Add(Me.PictureBox10H)
        Me.Controls.Add(Me.PictureBoxJH)
        Me.Controls.Add(Me.PictureBoxQH)
        Me.Controls.Add(Me.PictureBoxKH)
        Me.Controls.Add(Me.PictureBox1S)
        Me.Controls.Add(Me.PictureBox2S)
        Me.Controls.Add(Me.PictureBox3S)
        Me.Controls.Add(Me.PictureBox4S)
        Me.Controls.Add(Me.PictureBox5S)
        Me.Controls.Add(Me.PictureBox6S)
        Me.Controls.Add(Me.PictureBox7S)
        Me.Controls.Add(Me.PictureBox8S)
        Me.Controls.Add(Me.PictureBox9S)
        Me.Controls.Add(Me.PictureBox10S)
        Me.Controls.Add(Me.PictureBoxJS)
        Me.Controls.Add(Me.PictureBoxQS)
        Me.Controls.Add(Me.PictureBoxKS)
        Me.Controls.Add(Me.lblComputersCard)
        Me.Controls.Add(Me.lblYourCard)
        Me.Controls.Add(Me.picDeck)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.btnLastCard)
        Me.Controls.Add(Me.lblPscoreMsg)
        Me.Controls.Add(Me.picCardBlank)
        Me.Controls.Add(Me.picCrib)
        Me.Controls.Add(Me.lblDealer)
        Me.Controls.Add(Me.btnHint)
        Me.Controls.Add(Me.btnDiscard)
        Me.Controls.Add(Me.txtPlayCount)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDiscard)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.txtcscore)
        Me.Controls.Add(Me.txtpscore)
        Me.Controls.Add(Me.lblComputer)
        Me.Controls.Add(Me.lblYou)
        Me.Controls.Add(Me.lblCscoreMsg)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lblPlayerMsg)
        Me.Controls.Add(Me.lblStarter)
        Me.Controls.Add(Me.picStarter)
        Me.Controls.Add(Me.picPlayersPlay4)
        Me.Controls.Add(Me.cHole0)
        Me.Controls.Add(Me.pHole0)
        Me.Controls.Add(Me.cHole24)
        Me.Controls.Add(Me.cHole25)
        Me.Controls.Add(Me.cHole26)
        Me.Controls.Add(Me.cHole30)
        Me.Controls.Add(Me.cHole27)
        Me.Controls.Add(Me.cHole28)
        Me.Controls.Add(Me.cHole29)
        Me.Controls.Add(Me.cHole2)
        Me.Controls.Add(Me.cHole3)
        Me.Controls.Add(Me.cHole4)
        Me.Controls.Add(Me.cHole5)
        Me.Controls.Add(Me.cHole6)
        Me.Controls.Add(Me.cHole7)
        Me.Controls.Add(Me.cHole8)
        Me.Controls.Add(Me.cHole9)
        Me.Controls.Add(Me.cHole10)
        Me.Controls.Add(Me.cHole11)
        Me.Controls.Add(Me.cHole12)
        Me.Controls.Add(Me.cHole13)
        Me.Controls.Add(Me.cHole14)
        Me.Controls.Add(Me.cHole15)
        Me.Controls.Add(Me.cHole16)
        Me.Controls.Add(Me.cHole17)
        Me.Controls.Add(Me.cHole18)
        Me.Controls.Add(Me.cHole19)
        Me.Controls.Add(Me.cHole20)
        Me.Controls.Add(Me.cHole21)
        Me.Controls.Add(Me.cHole22)
        Me.Controls.Add(Me.cHole23)
        Me.Controls.Add(Me.cHole1)
        Me.Controls.Add(Me.cHole54)
        Me.Controls.Add(Me.cHole55)
        Me.Controls.Add(Me.cHole56)
        Me.Controls.Add(Me.cHole60)
        Me.Controls.Add(Me.cHole57)
        Me.Controls.Add(Me.cHole58)
        Me.Controls.Add(Me.cHole59)
        Me.Controls.Add(Me.cHole32)
        Me.Controls.Add(Me.cHole33)
        Me.Controls.Add(Me.cHole34)
        Me.Controls.Add(Me.cHole35)
        Me.Controls.Add(Me.cHole36)
        Me.Controls.Add(Me.cHole37)
        Me.Controls.Add(Me.cHole38)
        Me.Controls.Add(Me.cHole39)
        Me.Controls.Add(Me.cHole40)
        Me.Controls.Add(Me.cHole41)
        Me.Controls.Add(Me.cHole42)
        Me.Controls.Add(Me.cHole43)
        Me.Controls.Add(Me.cHole44)
        Me.Controls.Add(Me.cHole45)
        Me.Controls.Add(Me.cHole46)
        Me.Controls.Add(Me.cHole47)
        Me.Controls.Add(Me.cHole48)
        Me.Controls.Add(Me.cHole49)
        Me.Controls.Add(Me.cHole50)
        Me.Controls.Add(Me.cHole51)
        Me.Controls.Add(Me.cHole52)
        Me.Controls.Add(Me.cHole53)
        Me.Controls.Add(Me.cHole31)
        Me.Controls.Add(Me.pHole54)
        Me.Controls.Add(Me.pHole55)
        Me.Controls.Add(Me.pHole56)
        Me.Controls.Add(Me.pHole60)
        Me.Controls.Add(Me.pHole57)
        Me.Controls.Add(Me.pHole58)
        Me.Controls.Add(Me.pHole59)
        Me.Controls.Add(Me.pHole32)
        Me.Controls.Add(Me.pHole33)
        Me.Controls.Add(Me.pHole34)
        Me.Controls.Add(Me.pHole35)
        Me.Controls.Add(Me.pHole36)
        Me.Controls.Add(Me.pHole37)
        Me.Controls.Add(Me.pHole38)
        Me.Controls.Add(Me.pHole39)
        Me.Controls.Add(Me.pHole40)
        Me.Controls.Add(Me.pHole41)
        Me.Controls.Add(Me.pHole42)
        Me.Controls.Add(Me.pHole43)
        Me.Controls.Add(Me.pHole44)
        Me.Controls.Add(Me.pHole45)
        Me.Controls.Add(Me.pHole46)
        Me.Controls.Add(Me.pHole47)
        Me.Controls.Add(Me.pHole48)
        Me.Controls.Add(Me.pHole49)
        Me.Controls.Add(Me.pHole50)
        Me.Controls.Add(Me.pHole51)
        Me.Controls.Add(Me.pHole52)
        Me.Controls.Add(Me.pHole53)
        Me.Controls.Add(Me.pHole31)
        Me.Controls.Add(Me.pHole24)
        Me.Controls.Add(Me.pHole25)
        Me.Controls.Add(Me.pHole26)
        Me.Controls.Add(Me.pHole30)
        Me.Controls.Add(Me.pHole27)
        Me.Controls.Add(Me.pHole28)
        Me.Controls.Add(Me.pHole29)
        Me.Controls.Add(Me.pHole2)
        Me.Controls.Add(Me.pHole3)
        Me.Controls.Add(Me.pHole4)
        Me.Controls.Add(Me.pHole5)
        Me.Controls.Add(Me.pHole6)
        Me.Controls.Add(Me.pHole7)
        Me.Controls.Add(Me.pHole8)
        Me.Controls.Add(Me.pHole9)
        Me.Controls.Add(Me.pHole10)
        Me.Controls.Add(Me.pHole11)
        Me.Controls.Add(Me.pHole12)
        Me.Controls.Add(Me.pHole13)
        Me.Controls.Add(Me.pHole14)
        Me.Controls.Add(Me.pHole15)
        Me.Controls.Add(Me.pHole16)
        Me.Controls.Add(Me.pHole17)
        Me.Controls.Add(Me.pHole18)
        Me.Controls.Add(Me.pHole19)
        Me.Controls.Add(Me.pHole20)
        Me.Controls.Add(Me.pHole21)
        Me.Controls.Add(Me.pHole22)
        Me.Controls.Add(Me.pHole23)
        Me.Controls.Add(Me.pHole1)
        Me.Controls.Add(Me.shpCribBoard)
        Me.Controls.Add(Me.picPlayersPlay3)
        Me.Controls.Add(Me.picPlayersPlay2)
        Me.Controls.Add(Me.picComputersPlay4)
        Me.Controls.Add(Me.picComputersPlay3)
        Me.Controls.Add(Me.picComputersPlay2)
        Me.Controls.Add(Me.picComputersPlay1)
        Me.Controls.Add(Me.picPlayersPlay1)
        Me.Controls.Add(Me.picComputersHand6)
        Me.Controls.Add(Me.picComputersHand5)
        Me.Controls.Add(Me.picComputersHand4)
        Me.Controls.Add(Me.picComputersHand3)
        Me.Controls.Add(Me.picComputersHand2)
        Me.Controls.Add(Me.picComputersHand1)
        Me.Controls.Add(Me.picPlayerHand6)
        Me.Controls.Add(Me.picPlayerHand5)
        Me.Controls.Add(Me.picPlayerHand4)
        Me.Controls.Add(Me.picPlayerHand3)
        Me.Controls.Add(Me.picPlayerHand2)
        Me.Controls.Add(Me.picPlayerHand1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuCrib
        Me.Name = "cribbage"
        Me.Text = "Elnerix's Cribbage"
        Me.ResumeLayout(False)

    End Sub
End Class
