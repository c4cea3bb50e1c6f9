Partial Class frmMain
  Inherits System.Windows.Forms.Form
  Friend WithEvents btnClear As System.Windows.Forms.Button
  Friend WithEvents btnCopy As System.Windows.Forms.Button
  Friend WithEvents txtMain As System.Windows.Forms.TextBox
  Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
  Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
  Friend WithEvents btnGenerate As System.Windows.Forms.Button
  Friend WithEvents mnuLaunch As System.Windows.Forms.MenuItem
  Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
  Friend WithEvents tipGenerate As System.Windows.Forms.ToolTip
  Friend WithEvents picMain As System.Windows.Forms.PictureBox
  Friend WithEvents tipCopy As System.Windows.Forms.ToolTip
  Friend WithEvents tipClear As System.Windows.Forms.ToolTip
  Friend WithEvents mnuExit As System.Windows.Forms.MenuItem

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(Byval disposing As Boolean)
    If disposing Then
      If Not (components Is  Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub


  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer = nothing 

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.picMain = New System.Windows.Forms.PictureBox
    Me.btnGenerate = New System.Windows.Forms.Button
    Me.btnCopy = New System.Windows.Forms.Button
    Me.btnClear = New System.Windows.Forms.Button
    Me.txtMain = New System.Windows.Forms.TextBox
    Me.MainMenu1 = New System.Windows.Forms.MainMenu
    Me.MenuItem1 = New System.Windows.Forms.MenuItem
    Me.mnuLaunch = New System.Windows.Forms.MenuItem
    Me.mnuExit = New System.Windows.Forms.MenuItem
    Me.MenuItem2 = New System.Windows.Forms.MenuItem
    Me.mnuAbout = New System.Windows.Forms.MenuItem
    Me.tipGenerate = New System.Windows.Forms.ToolTip(Me.components)
    Me.tipCopy = New System.Windows.Forms.ToolTip(Me.components)
    Me.tipClear = New System.Windows.Forms.ToolTip(Me.components)
    Me.SuspendLayout()
    '
    'picMain
    '
    Me.picMain.Name = "picMain"
    Me.picMain.Size = New System.Drawing.Size(500, 300)
    Me.picMain.TabIndex = 0
    Me.picMain.TabStop = False
    '
    'btnGenerate
    '
    Me.btnGenerate.BackColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(60, Byte), CType(58, Byte))
    Me.btnGenerate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnGenerate.ForeColor = System.Drawing.Color.White
    Me.btnGenerate.Location = New System.Drawing.Point(384, 232)
    Me.btnGenerate.Name = "btnGenerate"
    Me.btnGenerate.Size = New System.Drawing.Size(96, 40)
    Me.btnGenerate.TabIndex = 1
    Me.btnGenerate.Text = "GENERATE"
    '
    'btnCopy
    '
    Me.btnCopy.BackColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(60, Byte), CType(58, Byte))
    Me.btnCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCopy.ForeColor = System.Drawing.Color.White
    Me.btnCopy.Location = New System.Drawing.Point(256, 232)
    Me.btnCopy.Name = "btnCopy"
    Me.btnCopy.Size = New System.Drawing.Size(96, 40)
    Me.btnCopy.TabIndex = 2
    Me.btnCopy.Text = "COPY"
    '
    'btnClear
    '
    Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(60, Byte), CType(58, Byte))
    Me.btnClear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnClear.ForeColor = System.Drawing.Color.White
    Me.btnClear.Location = New System.Drawing.Point(128, 232)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(96, 40)
    Me.btnClear.TabIndex = 3
    Me.btnClear.Text = "CLEAR"
    '
    'txtMain
    '
    Me.txtMain.BackColor = System.Drawing.Color.White
    Me.txtMain.Location = New System.Drawing.Point(8, 192)
    Me.txtMain.Name = "txtMain"
    Me.txtMain.ReadOnly = True
    Me.txtMain.Size = New System.Drawing.Size(480, 20)
    Me.txtMain.TabIndex = 4
    Me.txtMain.Text = ""
    '
    'MainMenu1
    '
    Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
    '
    'MenuItem1
    '
    Me.MenuItem1.Index = 0
    Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLaunch, Me.mnuExit})
    Me.MenuItem1.Text = "File"
    '
    'mnuLaunch
    '
    Me.mnuLaunch.Index = 0
    Me.mnuLaunch.Text = "Launch Regedit"
    '
    'mnuExit
    '
    Me.mnuExit.Index = 1
    Me.mnuExit.Text = "Exit"
    '
    'MenuItem2
    '
    Me.MenuItem2.Index = 1
    Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
    Me.MenuItem2.Text = "Help"
    '
    'mnuAbout
    '
    Me.mnuAbout.Index = 0
    Me.mnuAbout.Text = "About..."
    '
    'frmMain
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(496, 301)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtMain, Me.btnClear, Me.btnCopy, Me.btnGenerate, Me.picMain})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.Menu = Me.MainMenu1
    Me.Name = "frmMain"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "zGuid"
    Me.ResumeLayout(False)

  End Sub
End Class
