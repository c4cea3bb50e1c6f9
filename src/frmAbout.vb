' Shows an about dialog with an icon taken from an embedded resource, a contact link that opens
' the system mail handler, and an OK button that closes it.
Option Strict On
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmAbout

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()
    ' The icon comes from a resource embedded in the assembly and is looked up relative to this
    ' type's namespace, so a missing resource throws during construction.
    icon = new System.Drawing.Icon(Me.GetType,"zguid.ico")

    'Add any initialization after the InitializeComponent() call
  End Sub

  Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Makes the 16 characters starting at index 13 of the label text (indices 13 to 28) the
    ' clickable link part.
    lnkContact.Links.Add(13, 16, "mailto:peter.lindholmen@mail.example")

  End Sub

  Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
    Me.Close()
  End Sub

  Private Sub lnkContact_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContact.LinkClicked

    lnkContact.LinkVisited = True
    ' Passing the mail link to the shell hands it to whatever program is registered for that link
    ' scheme.
    System.Diagnostics.Process.Start("mailto:peter.lindholmen@mail.example")

  End Sub
End Class
