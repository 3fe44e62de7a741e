' Declares the fields of a partial Windows Forms form class. The controls are twenty-four picture
' boxes, a button and a label. Private and public fields hold scores, counts, peg positions and
' flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cribbage
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses. The names
    ''' pair a rank with a letter: 3 through K with H, and 1 through K with S.
    ''' </summary>
    Friend WithEvents PictureBox3H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10H As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxJH As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxQH As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxKH As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10S As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxJS As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxQS As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxKS As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblMsgBox As System.Windows.Forms.Label

    ''' <summary>
    ''' Fields typed Object are late bound, so member access and arithmetic on them are resolved at
    ''' run time rather than checked at compile time.
    ''' </summary>
    Private score As Object
    Private ftscore As Object
    Private smscore As Object
    Private sqscore As Object
    Private OKFlag As String
    Private btnResponseOK As Object
    Private msgboxtxt As Object
    Private msgboxtitle As Object
    ''' <summary>
    ''' Visual Basic sets numeric fields to zero when the form instance is created, so these Integer
    ''' counters start at zero.
    ''' </summary>
    Private CribCount As Integer
    Private prevcardcount As Integer
    Private playcount As Integer
    Private playercount As Integer
    Private computercount As Integer
    Private pscore As Integer
    Private cscore As Integer
    Private TotalPlayerCount As Object
    Private totalcomputercount As Object
    Private CurrentPegPos As Integer
    Private lastPegPos As Integer
    ''' <summary>
    ''' Unlike most neighbouring fields, this one is Public, so code outside the class can read or
    ''' set it. The conceround field below is public as well.
    ''' </summary>
    Public onceround As Object
    Private cCurrentPegPos As Integer
    Private clastPegPos As Integer
    Public conceround As Object
    Private whoToPeg As Object
    Private GameOver As Object
    Private RegMsgShown As Object
    Private SpreadCards As Object
    Private ShowCardNo As Integer
    Private strDealer As Object
    Private cardseltop As Object
    Private cardnotseltop As Object

End Class
