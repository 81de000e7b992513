Partial Class FrmEdit
    Inherits FrmEntry
#Region "Windows Form Designer generated code "
    Friend WithEvents LblNext As System.Windows.Forms.Label
    Friend WithEvents GrpService As System.Windows.Forms.GroupBox
    Friend WithEvents LblService As System.Windows.Forms.Label
    Friend WithEvents CmbMileage As System.Windows.Forms.ComboBox
    Friend WithEvents LblLogDate As System.Windows.Forms.Label
    Friend WithEvents DtpLogDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblCost As System.Windows.Forms.Label
    Friend WithEvents TxtCost As System.Windows.Forms.TextBox
    Friend WithEvents LblCenter As System.Windows.Forms.Label
    Friend WithEvents TxtCenter As System.Windows.Forms.TextBox
    Friend WithEvents CmdLog As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblNext = New System.Windows.Forms.Label
        Me.GrpService = New System.Windows.Forms.GroupBox
        Me.LblService = New System.Windows.Forms.Label
        Me.CmbMileage = New System.Windows.Forms.ComboBox
        Me.LblLogDate = New System.Windows.Forms.Label
        Me.DtpLogDate = New System.Windows.Forms.DateTimePicker
        Me.LblCost = New System.Windows.Forms.Label
        Me.TxtCost = New System.Windows.Forms.TextBox
        Me.LblCenter = New System.Windows.Forms.Label
        Me.TxtCenter = New System.Windows.Forms.TextBox
        Me.CmdLog = New System.Windows.Forms.Button
        Me.GrpService.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblNext
        '
        Me.LblNext.Location = New System.Drawing.Point(8, 220)
        Me.LblNext.Name = "LblNext"
        Me.LblNext.Size = New System.Drawing.Size(160, 20)
        '
        'GrpService
        '
        Me.GrpService.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblService, Me.CmbMileage, Me.LblLogDate, Me.DtpLogDate, Me.LblCost, Me.TxtCost, Me.LblCenter, Me.TxtCenter, Me.CmdLog})
        Me.GrpService.Location = New System.Drawing.Point(8, 248)
        Me.GrpService.Name = "GrpService"
        Me.GrpService.Size = New System.Drawing.Size(336, 168)
        Me.GrpService.TabIndex = 9
        Me.GrpService.TabStop = False
        Me.GrpService.Text = "Log Service"
        '
        'LblService
        '
        Me.LblService.Location = New System.Drawing.Point(8, 23)
        Me.LblService.Name = "LblService"
        Me.LblService.Size = New System.Drawing.Size(96, 20)
        Me.LblService.Text = "Service Miles:"
        '
        'CmbMileage
        '
        Me.CmbMileage.Location = New System.Drawing.Point(112, 20)
        Me.CmbMileage.Name = "CmbMileage"
        Me.CmbMileage.Size = New System.Drawing.Size(216, 21)
        Me.CmbMileage.TabIndex = 0
        '
        'LblLogDate
        '
        Me.LblLogDate.Location = New System.Drawing.Point(8, 51)
        Me.LblLogDate.Name = "LblLogDate"
        Me.LblLogDate.Size = New System.Drawing.Size(96, 20)
        Me.LblLogDate.Text = "Service Date:"
        '
        'DtpLogDate
        '
        Me.DtpLogDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpLogDate.Location = New System.Drawing.Point(112, 48)
        Me.DtpLogDate.Name = "DtpLogDate"
        Me.DtpLogDate.Size = New System.Drawing.Size(216, 20)
        Me.DtpLogDate.TabIndex = 1
        '
        'LblCost
        '
        Me.LblCost.Location = New System.Drawing.Point(8, 79)
        Me.LblCost.Name = "LblCost"
        Me.LblCost.Size = New System.Drawing.Size(96, 20)
        Me.LblCost.Text = "Cost:"
        '
        'TxtCost
        '
        Me.TxtCost.Location = New System.Drawing.Point(112, 76)
        Me.TxtCost.Name = "TxtCost"
        Me.TxtCost.Size = New System.Drawing.Size(216, 20)
        Me.TxtCost.TabIndex = 2
        '
        'LblCenter
        '
        Me.LblCenter.Location = New System.Drawing.Point(8, 107)
        Me.LblCenter.Name = "LblCenter"
        Me.LblCenter.Size = New System.Drawing.Size(96, 20)
        Me.LblCenter.Text = "Service Center:"
        '
        'TxtCenter
        '
        Me.TxtCenter.Location = New System.Drawing.Point(112, 104)
        Me.TxtCenter.Name = "TxtCenter"
        Me.TxtCenter.Size = New System.Drawing.Size(216, 20)
        Me.TxtCenter.TabIndex = 3
        '
        'CmdLog
        '
        Me.CmdLog.Location = New System.Drawing.Point(224, 136)
        Me.CmdLog.Name = "CmdLog"
        Me.CmdLog.Size = New System.Drawing.Size(104, 24)
        Me.CmdLog.TabIndex = 4
        Me.CmdLog.Text = "&Log Service"
        '
        'FrmEdit
        '
        Me.ClientSize = New System.Drawing.Size(352, 424)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblNext, Me.GrpService})
        Me.Name = "FrmEdit"
        Me.Text = "Edit an Auto"
        Me.GrpService.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
