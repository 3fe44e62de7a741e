''' <summary>
''' The notice shown while this copy is unregistered: at start and once past 70 points.
''' </summary>
Public Class frmRegMsg
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblRegMsg As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    ''' <summary>
    ''' Lays the notice out above a centred OK button in a fixed-size dialog.
    ''' </summary>
    Public Sub New()
        Me.lblRegMsg = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblRegMsg.Location = New System.Drawing.Point(8, 8)
        Me.lblRegMsg.Size = New System.Drawing.Size(224, 60)
        Me.lblRegMsg.Text = "This copy is unregistered."
        Me.lblRegMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.Location = New System.Drawing.Point(85, 72)
        Me.btnOK.Size = New System.Drawing.Size(70, 23)
        Me.btnOK.Text = "OK"
        Me.ClientSize = New System.Drawing.Size(240, 104)
        Me.Controls.Add(Me.lblRegMsg)
        Me.Controls.Add(Me.btnOK)
        ' Enter presses OK, so the notice can be dismissed from the keyboard.
        Me.AcceptButton = Me.btnOK
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
    End Sub

    ''' <summary>
    ''' OK only closes the dialog. When cribbage_Load opened it with ShowDialog, closing it lets the
    ''' rest of startup run.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
