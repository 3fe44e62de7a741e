<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustMsgBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustMsgBox))
        Me.cmdMuggins = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.msg = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdMuggins
        '
        Me.cmdMuggins.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.cmdMuggins.Location = New System.Drawing.Point(3, 90)
        Me.cmdMuggins.Name = "cmdMuggins"
        Me.cmdMuggins.Size = New System.Drawing.Size(74, 23)
        Me.cmdMuggins.TabIndex = 0
        Me.cmdMuggins.Text = "Muggins!"
        Me.cmdMuggins.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Location = New System.Drawing.Point(92, 90)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'msg
        '
        Me.msg.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.msg.Location = New System.Drawing.Point(3, 9)
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(235, 78)
        Me.msg.Text = "msg"
        Me.msg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmCustMsgBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 118)
        Me.Controls.Add(Me.msg)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cmdMuggins)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCustMsgBox"
        Me.Text = "frmCustMsgBox"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdMuggins As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents msg As System.Windows.Forms.Label
End Class
