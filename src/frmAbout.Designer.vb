Partial Class frmAbout
    Inherits System.Windows.Forms.Form
  Friend WithEvents btnOk As System.Windows.Forms.Button
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents lnkContact As System.Windows.Forms.LinkLabel
  Friend WithEvents lblAboutOne As System.Windows.Forms.Label
  Friend WithEvents lblAboutTwo As System.Windows.Forms.Label
  Friend WithEvents lblAboutThree As System.Windows.Forms.Label

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides  Sub Dispose(Byval disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer = Nothing

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.btnOk = New System.Windows.Forms.Button
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.lblAboutThree = New System.Windows.Forms.Label
    Me.lblAboutTwo = New System.Windows.Forms.Label
    Me.lblAboutOne = New System.Windows.Forms.Label
    Me.lnkContact = New System.Windows.Forms.LinkLabel
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnOk
    '
    Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(58, Byte), CType(60, Byte))
    Me.btnOk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
    Me.btnOk.ForeColor = System.Drawing.Color.White
    Me.btnOk.Location = New System.Drawing.Point(312, 184)
    Me.btnOk.Name = "btnOk"
    Me.btnOk.Size = New System.Drawing.Size(88, 40)
    Me.btnOk.TabIndex = 3
    Me.btnOk.Text = "OK"
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAboutThree, Me.lblAboutTwo, Me.lblAboutOne})
    Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(58, Byte), CType(60, Byte))
    Me.Panel1.Location = New System.Drawing.Point(8, 8)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(392, 168)
    Me.Panel1.TabIndex = 4
    '
    'lblAboutThree
    '
    Me.lblAboutThree.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAboutThree.Location = New System.Drawing.Point(91, 80)
    Me.lblAboutThree.Name = "lblAboutThree"
    Me.lblAboutThree.Size = New System.Drawing.Size(209, 72)
    Me.lblAboutThree.TabIndex = 2
    Me.lblAboutThree.Text = "A program that lets you create secure and random GUIDs for use with the Windows " & _
    "registry"
    Me.lblAboutThree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblAboutTwo
    '
    Me.lblAboutTwo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAboutTwo.Location = New System.Drawing.Point(8, 56)
    Me.lblAboutTwo.Name = "lblAboutTwo"
    Me.lblAboutTwo.Size = New System.Drawing.Size(376, 16)
    Me.lblAboutTwo.TabIndex = 1
    Me.lblAboutTwo.Text = "Version 1.0"
    Me.lblAboutTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblAboutOne
    '
    Me.lblAboutOne.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAboutOne.Location = New System.Drawing.Point(8, 8)
    Me.lblAboutOne.Name = "lblAboutOne"
    Me.lblAboutOne.Size = New System.Drawing.Size(376, 40)
    Me.lblAboutOne.TabIndex = 0
    Me.lblAboutOne.Text = "zGuid"
    Me.lblAboutOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lnkContact
    '
    Me.lnkContact.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lnkContact.ForeColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(58, Byte), CType(60, Byte))
    Me.lnkContact.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
    Me.lnkContact.Location = New System.Drawing.Point(24, 200)
    Me.lnkContact.Name = "lnkContact"
    Me.lnkContact.Size = New System.Drawing.Size(224, 24)
    Me.lnkContact.TabIndex = 5
    Me.lnkContact.Text = "Contact me - Peter Lindholmen"
    '
    'frmAbout
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(410, 231)
    Me.ControlBox = False
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lnkContact, Me.Panel1, Me.btnOk})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmAbout"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "About..."
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
