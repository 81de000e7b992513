' Shows the registration window, whose only code opens the address shown in lblWeb through the
' system's default handler.
Option Strict Off
Option Explicit On
Public Class FrmRegistration
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    Private Sub lblWeb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWeb.LinkClicked
        System.Diagnostics.Process.Start(lblWeb.Text)
    End Sub
End Class
