''' <summary>
''' Shows scheduled maintenance for a chosen mileage. On load the form is filled from ModMain
''' values, and each new selection retitles the form and loads that mileage's page.
''' </summary>
Public Class FrmSchedule
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FrmSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblMileage.Text = ModMain.StrSchedText
        ModMain.ShowWarnMessage()
        Me.Text = "Scheduled Maintenance for " & ModMain.LngMiles & " Miles"
        Call FillScheduleList(Me.CmbMileage)
        CmbMileage.Text = ModMain.LngMiles
    End Sub

    Private Sub CmbMileage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMileage.SelectedIndexChanged
        ' The address comes from the combo's text, so the entry must match a page name under the
        ' schedule path.
        WebMaintenance.Navigate(ModMain.strWebPath & "schedule/" & CmbMileage.Text & ".asp")
        Me.Text = "Scheduled Maintenance for " & CmbMileage.Text & " Miles"
    End Sub
End Class
