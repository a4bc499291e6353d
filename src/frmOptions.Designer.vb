Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    Friend WithEvents lblOpacity As System.Windows.Forms.Label
    Friend WithEvents nudOpacity As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblOpacity = New System.Windows.Forms.Label
        Me.nudOpacity = New System.Windows.Forms.NumericUpDown
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.nudOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOpacity
        '
        Me.lblOpacity.Location = New System.Drawing.Point(8, 8)
        Me.lblOpacity.Size = New System.Drawing.Size(80, 20)
        Me.lblOpacity.Text = "Opacity (%)"
        '
        'nudOpacity
        '
        Me.nudOpacity.Location = New System.Drawing.Point(96, 8)
        Me.nudOpacity.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudOpacity.Name = "nudOpacity"
        Me.nudOpacity.Size = New System.Drawing.Size(64, 20)
        Me.nudOpacity.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 36)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(88, 36)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "Cancel"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(170, 66)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblOpacity, Me.nudOpacity, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.nudOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
