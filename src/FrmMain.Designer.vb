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
	Friend WithEvents MnuRegister As System.Windows.Forms.MenuItem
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.MnuFile = New System.Windows.Forms.MenuItem
		Me.MnuFileExit = New System.Windows.Forms.MenuItem
		Me.MnuHelp = New System.Windows.Forms.MenuItem
		Me.MnuHelpAbout = New System.Windows.Forms.MenuItem
		Me.MnuHelpContact = New System.Windows.Forms.MenuItem
		Me.MnuRegister = New System.Windows.Forms.MenuItem
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.LblChoose = New System.Windows.Forms.Label
		Me.LstOption = New System.Windows.Forms.ListBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.ImgLogo = New System.Windows.Forms.PictureBox
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.LblLink = New System.Windows.Forms.LinkLabel
		Me.LinkDorrovex = New System.Windows.Forms.LinkLabel
		Me.CmdNext = New System.Windows.Forms.Button
		Me.Frame1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuFile, Me.MnuHelp, Me.MnuRegister})
		Me.MnuFile.Index = 0
		Me.MnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuFileExit})
		Me.MnuFile.Text = "&File"
		Me.MnuFileExit.Index = 0
		Me.MnuFileExit.Text = "E&xit"
		Me.MnuHelp.Index = 1
		Me.MnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuHelpAbout, Me.MnuHelpContact})
		Me.MnuHelp.Text = "&Help"
		Me.MnuHelpAbout.Index = 0
		Me.MnuHelpAbout.Text = "&About"
		Me.MnuHelpContact.Index = 1
		Me.MnuHelpContact.Text = "&Contact"
		Me.MnuRegister.Index = 2
		Me.MnuRegister.Text = "&Register"
		'
		'Frame1
		'
		Me.Frame1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblChoose, Me.LstOption})
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(216, 208)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Tasks"
		'
		'LblChoose
		'
		Me.LblChoose.Location = New System.Drawing.Point(8, 20)
		Me.LblChoose.Name = "LblChoose"
		Me.LblChoose.Size = New System.Drawing.Size(200, 32)
		Me.LblChoose.Text = "Choose a task, then click Next."
		'
		'LstOption
		'
		Me.LstOption.Items.AddRange(New Object() {"Add a New Auto", "Reminder", "Edit an Auto", "Mileage Schedule", "Road Trip"})
		Me.LstOption.Location = New System.Drawing.Point(8, 56)
		Me.LstOption.Name = "LstOption"
		Me.LstOption.Size = New System.Drawing.Size(200, 140)
		Me.LstOption.TabIndex = 0
		Me.ToolTip1.SetToolTip(Me.LstOption, "Double-click a task to start it.")
		'
		'Panel1
		'
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me.ImgLogo)
		Me.Panel1.Location = New System.Drawing.Point(232, 14)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(200, 202)
		'
		'ImgLogo
		'
		Me.ImgLogo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ImgLogo.Name = "ImgLogo"
		Me.ImgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.ImgLogo.TabStop = False
		'
		'Panel2
		'
		Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblLink, Me.LinkDorrovex})
		Me.Panel2.Location = New System.Drawing.Point(8, 224)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(320, 40)
		'
		'LblLink
		'
		Me.LblLink.Location = New System.Drawing.Point(0, 0)
		Me.LblLink.Name = "LblLink"
		Me.LblLink.Size = New System.Drawing.Size(320, 18)
		Me.LblLink.TabIndex = 2
		Me.LblLink.TabStop = True
		'
		'LinkDorrovex
		'
		Me.LinkDorrovex.Location = New System.Drawing.Point(0, 20)
		Me.LinkDorrovex.Name = "LinkDorrovex"
		Me.LinkDorrovex.Size = New System.Drawing.Size(320, 18)
		Me.LinkDorrovex.TabIndex = 3
		Me.LinkDorrovex.TabStop = True
		Me.LinkDorrovex.Text = "www.vendor.example"
		'
		'CmdNext
		'
		Me.CmdNext.Location = New System.Drawing.Point(344, 232)
		Me.CmdNext.Name = "CmdNext"
		Me.CmdNext.Size = New System.Drawing.Size(88, 24)
		Me.CmdNext.TabIndex = 1
		Me.CmdNext.Text = "&Next >"
		'
		'FrmMain
		'
		Me.AcceptButton = Me.CmdNext
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(440, 272)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Frame1, Me.Panel1, Me.Panel2, Me.CmdNext})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "FrmMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Trans-Roster"
		Me.Frame1.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
