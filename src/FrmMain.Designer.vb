Partial Class FrmMain
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents MnuHelpAbout As System.Windows.Forms.MenuItem
	Public WithEvents MnuHelpContact As System.Windows.Forms.MenuItem
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Public WithEvents MnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents LinkDorrovex As System.Windows.Forms.LinkLabel
	Public WithEvents LblChoose As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents LstOption As System.Windows.Forms.ListBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ImgLogo As System.Windows.Forms.PictureBox
	Public WithEvents CmdNext As System.Windows.Forms.Button
	Public WithEvents MnuFile As System.Windows.Forms.MenuItem
	Friend WithEvents LblLink As System.Windows.Forms.LinkLabel
	Public WithEvents MnuFileExit As System.Windows.Forms.MenuItem
#End Region
End Class
