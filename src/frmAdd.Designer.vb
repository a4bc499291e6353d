Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblLink = New System.Windows.Forms.Label
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblDescription.Size = New System.Drawing.Size(64, 20)
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(80, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(192, 20)
        '
        'lblLink
        '
        Me.lblLink.Location = New System.Drawing.Point(8, 32)
        Me.lblLink.Size = New System.Drawing.Size(64, 20)
        Me.lblLink.Text = "Address"
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(80, 32)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Size = New System.Drawing.Size(192, 20)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(116, 60)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(196, 60)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "Cancel"
        '
        'frmAdd
        '
        Me.AcceptButton = Me.btnAdd
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(280, 90)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDescription, Me.txtDescription, Me.lblLink, Me.txtLink, Me.btnAdd, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add"
        Me.ResumeLayout(False)

    End Sub

End Class
