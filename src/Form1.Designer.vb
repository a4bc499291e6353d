Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents miAdd As System.Windows.Forms.MenuItem
    Friend WithEvents miExit As System.Windows.Forms.MenuItem
    Friend WithEvents miOptions As System.Windows.Forms.MenuItem
    Friend WithEvents miDelete As System.Windows.Forms.MenuItem
    Friend WithEvents DsXML As ApplicationSelector.dsXML
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cbLinks As System.Windows.Forms.ComboBox
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents miHelp As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.miAdd = New System.Windows.Forms.MenuItem
        Me.miDelete = New System.Windows.Forms.MenuItem
        Me.miOptions = New System.Windows.Forms.MenuItem
        Me.miHelp = New System.Windows.Forms.MenuItem
        Me.miExit = New System.Windows.Forms.MenuItem
        Me.DsXML = New ApplicationSelector.dsXML
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cbLinks = New System.Windows.Forms.ComboBox
        Me.btnGo = New System.Windows.Forms.Button
        CType(Me.DsXML, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miAdd, Me.miDelete, Me.miOptions, Me.miHelp, Me.miExit})
        '
        'miAdd
        '
        Me.miAdd.Index = 0
        Me.miAdd.Text = "Add"
        '
        'miDelete
        '
        Me.miDelete.Index = 1
        Me.miDelete.Text = "Delete"
        '
        'miOptions
        '
        Me.miOptions.Index = 2
        Me.miOptions.Text = "Options"
        '
        'miHelp
        '
        Me.miHelp.Index = 3
        Me.miHelp.Text = "Help"
        '
        'miExit
        '
        Me.miExit.Index = 4
        Me.miExit.Text = "Exit"
        '
        'DsXML
        '
        Me.DsXML.DataSetName = "dsXML"
        Me.DsXML.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsXML.Namespace = "http://tempuri.org/dsXML.xsd"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'cbLinks
        '
        Me.cbLinks.DataSource = Me.DsXML.links
        Me.cbLinks.DisplayMember = "description"
        Me.cbLinks.Location = New System.Drawing.Point(-2, -2)
        Me.cbLinks.Name = "cbLinks"
        Me.cbLinks.Size = New System.Drawing.Size(182, 20)
        Me.cbLinks.TabIndex = 4
        Me.cbLinks.ValueMember = "linkID"
        '
        'btnGo
        '
        Me.btnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGo.Location = New System.Drawing.Point(180, 0)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(32, 18)
        Me.btnGo.TabIndex = 5
        Me.btnGo.Text = "Go"
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(4, 11)
        Me.ClientSize = New System.Drawing.Size(212, 18)
        Me.ContextMenu = Me.ContextMenu1
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnGo, Me.cbLinks})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desktop Web Link Manager"
        Me.TopMost = True
        CType(Me.DsXML, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
