<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoring
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtEachPoint = New System.Windows.Forms.TextBox
		Me.txtWinGamePoints = New System.Windows.Forms.TextBox
		Me.txtSkunkPoints = New System.Windows.Forms.TextBox
		Me.txtSkunkGames = New System.Windows.Forms.TextBox
		Me.txtDoubleSkunkPoints = New System.Windows.Forms.TextBox
		Me.txtDoubleSkunkGames = New System.Windows.Forms.TextBox
		Me.cboCurrency = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.btnOK = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.btnUKDefault = New System.Windows.Forms.Button
		Me.btnUSDefault = New System.Windows.Forms.Button
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label1.Location = New System.Drawing.Point(-9, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(155, 16)
		Me.Label1.Text = "For each point won by, score:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label2.Location = New System.Drawing.Point(7, 30)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(138, 16)
		Me.Label2.Text = "For winning a game score:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label3.Location = New System.Drawing.Point(15, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(130, 16)
		Me.Label3.Text = "For a skunk (lurch) score:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label4.Location = New System.Drawing.Point(-29, 136)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(175, 16)
		Me.Label4.Text = "For a double skunk score:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtEachPoint
		'
		Me.txtEachPoint.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtEachPoint.Location = New System.Drawing.Point(151, 4)
		Me.txtEachPoint.Name = "txtEachPoint"
		Me.txtEachPoint.Size = New System.Drawing.Size(30, 19)
		Me.txtEachPoint.TabIndex = 4
		Me.txtEachPoint.Text = "1"
		'
		'txtWinGamePoints
		'
		Me.txtWinGamePoints.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtWinGamePoints.Location = New System.Drawing.Point(151, 30)
		Me.txtWinGamePoints.Name = "txtWinGamePoints"
		Me.txtWinGamePoints.Size = New System.Drawing.Size(30, 19)
		Me.txtWinGamePoints.TabIndex = 5
		Me.txtWinGamePoints.Text = "0"
		'
		'txtSkunkPoints
		'
		Me.txtSkunkPoints.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtSkunkPoints.Location = New System.Drawing.Point(151, 64)
		Me.txtSkunkPoints.Name = "txtSkunkPoints"
		Me.txtSkunkPoints.Size = New System.Drawing.Size(30, 19)
		Me.txtSkunkPoints.TabIndex = 6
		Me.txtSkunkPoints.Text = "0"
		'
		'txtSkunkGames
		'
		Me.txtSkunkGames.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtSkunkGames.Location = New System.Drawing.Point(151, 90)
		Me.txtSkunkGames.Name = "txtSkunkGames"
		Me.txtSkunkGames.Size = New System.Drawing.Size(30, 19)
		Me.txtSkunkGames.TabIndex = 7
		Me.txtSkunkGames.Text = "1"
		'
		'txtDoubleSkunkPoints
		'
		Me.txtDoubleSkunkPoints.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtDoubleSkunkPoints.Location = New System.Drawing.Point(151, 134)
		Me.txtDoubleSkunkPoints.Name = "txtDoubleSkunkPoints"
		Me.txtDoubleSkunkPoints.Size = New System.Drawing.Size(30, 19)
		Me.txtDoubleSkunkPoints.TabIndex = 8
		Me.txtDoubleSkunkPoints.Text = "0"
		'
		'txtDoubleSkunkGames
		'
		Me.txtDoubleSkunkGames.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.txtDoubleSkunkGames.Location = New System.Drawing.Point(151, 159)
		Me.txtDoubleSkunkGames.Name = "txtDoubleSkunkGames"
		Me.txtDoubleSkunkGames.Size = New System.Drawing.Size(30, 19)
		Me.txtDoubleSkunkGames.TabIndex = 9
		Me.txtDoubleSkunkGames.Text = "2"
		'
		'cboCurrency
		'
		Me.cboCurrency.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.cboCurrency.Location = New System.Drawing.Point(187, 4)
		Me.cboCurrency.Name = "cboCurrency"
		Me.cboCurrency.Size = New System.Drawing.Size(53, 20)
		Me.cboCurrency.TabIndex = 10
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label5.Location = New System.Drawing.Point(187, 30)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(44, 16)
		Me.Label5.Text = "points"
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label6.Location = New System.Drawing.Point(187, 67)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(44, 16)
		Me.Label6.Text = "points"
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label7.Location = New System.Drawing.Point(187, 137)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(44, 16)
		Me.Label7.Text = "points"
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label8.Location = New System.Drawing.Point(187, 93)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(50, 16)
		Me.Label8.Text = "games"
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label9.Location = New System.Drawing.Point(184, 162)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(50, 16)
		Me.Label9.Text = "games"
		'
		'btnOK
		'
		Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.btnOK.Location = New System.Drawing.Point(150, 186)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(31, 23)
		Me.btnOK.TabIndex = 16
		Me.btnOK.Text = "OK"
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.btnCancel.Location = New System.Drawing.Point(187, 186)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(47, 23)
		Me.btnCancel.TabIndex = 17
		Me.btnCancel.Text = "Cancel"
		'
		'btnUKDefault
		'
		Me.btnUKDefault.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.btnUKDefault.Location = New System.Drawing.Point(2, 162)
		Me.btnUKDefault.Name = "btnUKDefault"
		Me.btnUKDefault.Size = New System.Drawing.Size(141, 23)
		Me.btnUKDefault.TabIndex = 18
		Me.btnUKDefault.Text = "UK Default Options"
		'
		'btnUSDefault
		'
		Me.btnUSDefault.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.btnUSDefault.Location = New System.Drawing.Point(2, 186)
		Me.btnUSDefault.Name = "btnUSDefault"
		Me.btnUSDefault.Size = New System.Drawing.Size(141, 23)
		Me.btnUSDefault.TabIndex = 19
		Me.btnUSDefault.Text = "US Default Options"
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label10.Location = New System.Drawing.Point(2, 212)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(235, 28)
		Me.Label10.Text = "A skunk (or a lurch) occurs when the winning margin is more than 30 points"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label11.Location = New System.Drawing.Point(1, 240)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(236, 35)
		Me.Label11.Text = "A double skunk occurs when the winning margin is more than 60 points"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmScoring
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.ClientSize = New System.Drawing.Size(240, 280)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.btnUSDefault)
		Me.Controls.Add(Me.btnUKDefault)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.cboCurrency)
		Me.Controls.Add(Me.txtDoubleSkunkGames)
		Me.Controls.Add(Me.txtDoubleSkunkPoints)
		Me.Controls.Add(Me.txtSkunkGames)
		Me.Controls.Add(Me.txtSkunkPoints)
		Me.Controls.Add(Me.txtWinGamePoints)
		Me.Controls.Add(Me.txtEachPoint)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Name = "frmScoring"
		Me.Text = "End of Game Scoring"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtEachPoint As System.Windows.Forms.TextBox
	Friend WithEvents txtWinGamePoints As System.Windows.Forms.TextBox
	Friend WithEvents txtSkunkPoints As System.Windows.Forms.TextBox
	Friend WithEvents txtSkunkGames As System.Windows.Forms.TextBox
	Friend WithEvents txtDoubleSkunkPoints As System.Windows.Forms.TextBox
	Friend WithEvents txtDoubleSkunkGames As System.Windows.Forms.TextBox
	Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents btnOK As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnUKDefault As System.Windows.Forms.Button
	Friend WithEvents btnUSDefault As System.Windows.Forms.Button
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
#End Region 
End Class
