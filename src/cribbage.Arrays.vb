Partial Public Class cribbage
    Inherits Form

    ''' <summary>
    ''' Visual Basic array sizes are upper bounds, so each array has one more slot than its number:
    ''' picPlayerHand holds seven, 0 through 6, and hole holds 61.
    ''' </summary>
    Public picPlayerHand(6) As PictureBox 'player's hand
    Public picComputersHand(6) As PictureBox
    Public picPlayersPlay(4) As PictureBox 'player's playing hand
    Public picComputersPlay(4) As PictureBox
    Public chole(60) As PictureBox
    Public hole(60) As PictureBox
    Dim cardvalue(13) As Integer
    Dim prevcardtxt(25, 13) As String
    Dim cCardValue(6) As Integer 'numeric value of the cards

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        ' The base form is disposed whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub
End Class
