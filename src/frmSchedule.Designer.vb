Partial Class FrmSchedule
    Inherits System.Windows.Forms.Form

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

    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebMaintenance As AxSHDocVw.AxWebBrowser
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents CmbMileage As System.Windows.Forms.ComboBox
    Public WithEvents LblMileage As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmSchedule))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.WebMaintenance = New AxSHDocVw.AxWebBrowser
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbMileage = New System.Windows.Forms.ComboBox
        Me.LblMileage = New System.Windows.Forms.Label
        CType(Me.WebMaintenance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'WebMaintenance
        '
        Me.WebMaintenance.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebMaintenance.Enabled = True
        Me.WebMaintenance.Location = New System.Drawing.Point(8, 112)
        Me.WebMaintenance.OcxState = CType(resources.GetObject("WebMaintenance.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebMaintenance.Size = New System.Drawing.Size(720, 448)
        Me.WebMaintenance.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(284, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(176, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Miles"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbMileage
        '
        Me.CmbMileage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmbMileage.BackColor = System.Drawing.SystemColors.Window
        Me.CmbMileage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbMileage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMileage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMileage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbMileage.Location = New System.Drawing.Point(308, 72)
        Me.CmbMileage.Name = "CmbMileage"
        Me.CmbMileage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbMileage.Size = New System.Drawing.Size(128, 24)
        Me.CmbMileage.TabIndex = 8
        '
        'LblMileage
        '
        Me.LblMileage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMileage.BackColor = System.Drawing.Color.White
        Me.LblMileage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMileage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMileage.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMileage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMileage.Name = "LblMileage"
        Me.LblMileage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMileage.Size = New System.Drawing.Size(736, 40)
        Me.LblMileage.TabIndex = 9
        Me.LblMileage.Text = "Mileage Chart"
        Me.LblMileage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSchedule
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 565)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.CmbMileage, Me.LblMileage, Me.WebMaintenance})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSchedule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.WebMaintenance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
