<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGameOver
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameOver))
        Me.btnYes = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.lblSkunk = New System.Windows.Forms.Label
        Me.lblWinningMargin = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPlayersPennies = New System.Windows.Forms.Label
        Me.lblComputersGames = New System.Windows.Forms.Label
        Me.lblPlayersGames = New System.Windows.Forms.Label
        Me.lblWhoseWon = New System.Windows.Forms.Label
        Me.lblBother = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'btnYes
        '
        Me.btnYes.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnYes.Location = New System.Drawing.Point(57, 212)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(43, 23)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Text = "Yes"
        '
        'btnNo
        '
        Me.btnNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnNo.Location = New System.Drawing.Point(117, 212)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(43, 23)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        '
        'lblSkunk
        '
        Me.lblSkunk.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblSkunk.Location = New System.Drawing.Point(-8, 113)
        Me.lblSkunk.Name = "lblSkunk"
        Me.lblSkunk.Size = New System.Drawing.Size(232, 30)
        Me.lblSkunk.Text = "You skunked the computer and so get an extra game"
        Me.lblSkunk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWinningMargin
        '
        Me.lblWinningMargin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblWinningMargin.Location = New System.Drawing.Point(86, 43)
        Me.lblWinningMargin.Name = "lblWinningMargin"
        Me.lblWinningMargin.Size = New System.Drawing.Size(138, 16)
        Me.lblWinningMargin.Text = "by 20 points"
        Me.lblWinningMargin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(-8, 193)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 16)
        Me.Label1.Text = "Would you care to play again?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlayersPennies
        '
        Me.lblPlayersPennies.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblPlayersPennies.Location = New System.Drawing.Point(-5, 153)
        Me.lblPlayersPennies.Name = "lblPlayersPennies"
        Me.lblPlayersPennies.Size = New System.Drawing.Size(229, 31)
        Me.lblPlayersPennies.Text = "If playing a penny a point, you would be 50p up."
        Me.lblPlayersPennies.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblComputersGames
        '
        Me.lblComputersGames.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblComputersGames.Location = New System.Drawing.Point(86, 85)
        Me.lblComputersGames.Name = "lblComputersGames"
        Me.lblComputersGames.Size = New System.Drawing.Size(117, 16)
        Me.lblComputersGames.Text = "I've won 1 game"
        Me.lblComputersGames.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPlayersGames
        '
        Me.lblPlayersGames.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblPlayersGames.Location = New System.Drawing.Point(86, 69)
        Me.lblPlayersGames.Name = "lblPlayersGames"
        Me.lblPlayersGames.Size = New System.Drawing.Size(117, 16)
        Me.lblPlayersGames.Text = "You've won 1 game"
        Me.lblPlayersGames.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWhoseWon
        '
        Me.lblWhoseWon.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblWhoseWon.Location = New System.Drawing.Point(86, 27)
        Me.lblWhoseWon.Name = "lblWhoseWon"
        Me.lblWhoseWon.Size = New System.Drawing.Size(138, 16)
        Me.lblWhoseWon.Text = "you've won"
        Me.lblWhoseWon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBother
        '
        Me.lblBother.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblBother.Location = New System.Drawing.Point(86, 11)
        Me.lblBother.Name = "lblBother"
        Me.lblBother.Size = New System.Drawing.Size(138, 16)
        Me.lblBother.Text = "Congratulations!"
        Me.lblBother.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(77, 89)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'frmGameOver
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 240)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblBother)
        Me.Controls.Add(Me.lblWhoseWon)
        Me.Controls.Add(Me.lblPlayersGames)
        Me.Controls.Add(Me.lblComputersGames)
        Me.Controls.Add(Me.lblPlayersPennies)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblWinningMargin)
        Me.Controls.Add(Me.lblSkunk)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGameOver"
        Me.Text = "Game Over"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents lblSkunk As System.Windows.Forms.Label
    Friend WithEvents lblWinningMargin As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayersPennies As System.Windows.Forms.Label
    Friend WithEvents lblComputersGames As System.Windows.Forms.Label
    Friend WithEvents lblPlayersGames As System.Windows.Forms.Label
    Friend WithEvents lblWhoseWon As System.Windows.Forms.Label
    Friend WithEvents lblBother As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
