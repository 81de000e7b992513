Partial Class FrmEntry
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtVin As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtYear As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtMake As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtModel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtMiles As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtAvgMiles As System.Windows.Forms.TextBox
    Friend WithEvents ChkCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtVin = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtYear = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtMake = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtModel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtMiles = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtAvgMiles = New System.Windows.Forms.TextBox
        Me.ChkCheck = New System.Windows.Forms.CheckBox
        Me.CmdSave = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.Text = "VIN:"
        '
        'TxtVin
        '
        Me.TxtVin.Location = New System.Drawing.Point(120, 16)
        Me.TxtVin.Name = "TxtVin"
        Me.TxtVin.Size = New System.Drawing.Size(224, 20)
        Me.TxtVin.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.Text = "Year:"
        '
        'TxtYear
        '
        Me.TxtYear.Location = New System.Drawing.Point(120, 44)
        Me.TxtYear.Name = "TxtYear"
        Me.TxtYear.Size = New System.Drawing.Size(224, 20)
        Me.TxtYear.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.Text = "Make:"
        '
        'TxtMake
        '
        Me.TxtMake.Location = New System.Drawing.Point(120, 72)
        Me.TxtMake.Name = "TxtMake"
        Me.TxtMake.Size = New System.Drawing.Size(224, 20)
        Me.TxtMake.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.Text = "Model:"
        '
        'TxtModel
        '
        Me.TxtModel.Location = New System.Drawing.Point(120, 100)
        Me.TxtModel.Name = "TxtModel"
        Me.TxtModel.Size = New System.Drawing.Size(224, 20)
        Me.TxtModel.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.Text = "Current Miles:"
        '
        'TxtMiles
        '
        Me.TxtMiles.Location = New System.Drawing.Point(120, 128)
        Me.TxtMiles.Name = "TxtMiles"
        Me.TxtMiles.Size = New System.Drawing.Size(224, 20)
        Me.TxtMiles.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 20)
        Me.Label6.Text = "Average Miles:"
        '
        'TxtAvgMiles
        '
        Me.TxtAvgMiles.Location = New System.Drawing.Point(120, 156)
        Me.TxtAvgMiles.Name = "TxtAvgMiles"
        Me.TxtAvgMiles.Size = New System.Drawing.Size(224, 20)
        Me.TxtAvgMiles.TabIndex = 5
        '
        'ChkCheck
        '
        Me.ChkCheck.Location = New System.Drawing.Point(120, 184)
        Me.ChkCheck.Name = "ChkCheck"
        Me.ChkCheck.Size = New System.Drawing.Size(224, 20)
        Me.ChkCheck.TabIndex = 6
        Me.ChkCheck.Text = "Check for service due"
        '
        'CmdSave
        '
        Me.CmdSave.Location = New System.Drawing.Point(176, 216)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(80, 24)
        Me.CmdSave.TabIndex = 7
        Me.CmdSave.Text = "&Save"
        '
        'CmdCancel
        '
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Location = New System.Drawing.Point(264, 216)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.CmdCancel.TabIndex = 8
        Me.CmdCancel.Text = "Cancel"
        '
        'FrmEntry
        '
        Me.AcceptButton = Me.CmdSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.CmdCancel
        Me.ClientSize = New System.Drawing.Size(352, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TxtVin, Me.Label2, Me.TxtYear, Me.Label3, Me.TxtMake, Me.Label4, Me.TxtModel, Me.Label5, Me.TxtMiles, Me.Label6, Me.TxtAvgMiles, Me.ChkCheck, Me.CmdSave, Me.CmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add a New Auto"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
