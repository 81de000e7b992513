Public Class FrmSponsor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FrmSponsor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblSponsor.Text = "This Copy of the Trans-Roster" & vbNewLine & "Has been Brought to you by:"
        ' Resolved from the working directory. FromFile throws when the file is missing and locks
        ' it while the image lives, until OK disposes it.
        picLogo.Image = System.Drawing.Image.FromFile(System.IO.Directory.GetCurrentDirectory & "/img/logo.bmp")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        picLogo.Image.Dispose()
        Me.Close()
        Dim objForm As FrmMain = New FrmMain()
        objForm.Show()
    End Sub
End Class
