' Generates random GUIDs in the main window. The generate button fills the text box from sixteen
' cryptographically random bytes, and the copy and clear buttons act on that text. The constructor
' loads the embedded icon and picture and attaches tooltips after InitializeComponent, because
' those steps need the designer's controls to exist. The menu starts the registry editor, opens
' the about dialog or closes the window, and Main runs the message loop on this form.
Option Strict On
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Security.Cryptography

Public Class frmMain
  Dim bmp As Bitmap

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

    icon = new System.Drawing.Icon(Me.GetType,"zguid.ico")
    CreateNewBitmap
    AssignToolTips
    
  End Sub

  ''' <summary>
  ''' Windows Forms and the clipboard calls need the UI thread to be a single-threaded apartment.
  ''' </summary>
  <STAThread()> _
  Shared Sub Main()
    Dim frmMainDialog As frmMain
    frmMainDialog = New frmMain
    Application.Run(frmMainDialog)
  End Sub

  Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click

    Dim Buff As Byte()
    Dim RndGuid As GUID
    Dim ProviderRandom As New RNGCryptoServiceProvider

    ' ReDim with 15 gives indices 0 to 15, the exact 16 bytes the Guid constructor accepts; any
    ' other length makes it throw.
    ReDim Buff(15)
    ProviderRandom.GetBytes(Buff)
    ProviderRandom.Dispose()
    RndGuid = New GUID(Buff)
    ' Formats as 32 hex digits in 8-4-4-4-12 hyphenated groups.
    txtMain.Text = RndGuid.ToString

  End Sub

  Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

    If txtMain.Text <> "" Then
      ' True keeps the text on the clipboard after the application exits.
      System.Windows.Forms.Clipboard.SetDataObject(txtMain.Text, True)
    End If

  End Sub

  Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

    If txtMain.Text <> "" Then
      txtMain.Text = ""
    End If

  End Sub

  Private Sub mnuLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLaunch.Click

    Try
      Shell("REGEDIT.EXE", AppWinStyle.NormalFocus)
    Catch
      ' The exception caught here also fills VB.Err, so its description becomes the message text.
      MessageBox.Show(VB.Err.Description, "Felmeddelande", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
    Me.Close()
  End Sub

  Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
    Dim AboutDialog As frmAbout

    AboutDialog = New frmAbout
    AboutDialog.ShowDialog()
    ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
    AboutDialog.Dispose()

  End Sub

  Sub CreateNewBitmap()

    bmp = New Bitmap(Me.GetType,"zguidMain.bmp")
    picMain.Image = bmp

  End Sub

  Sub AssignToolTips()

    tipGenerate.SetToolTip(btnGenerate, "Generate a new global unique identifier")
    tipCopy.SetToolTip(btnCopy, "Copy GUID to clipboard")
    tipClear.SetToolTip(btnClear, "Clear textbox")

  End Sub

End Class
