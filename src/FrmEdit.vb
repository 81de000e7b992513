Option Strict Off
Option Explicit On
''' <summary>
''' Edits the saved auto and logs a service: logging moves the next service to the schedule entry
''' after the one just done.
''' </summary>
Public Class FrmEdit
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    Private Sub FrmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetAuto()
        TxtVin.Text = StrVinNumber
        TxtYear.Text = IntYear
        TxtMake.Text = StrMake
        TxtModel.Text = StrModel
        TxtMiles.Text = LngTotalMiles
        TxtAvgMiles.Text = intAvgMiles
        ChkCheck.Checked = BoolCheck
        LblNext.Text = "Next service: " & LngMiles & " miles"
        Call FillScheduleList(Me.CmbMileage)
    End Sub

    ''' <summary>
    ''' The date and the next service stay as they were read.
    ''' </summary>
    Protected Overrides Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReadFields()
        SaveAuto()
    End Sub

    Private Sub CmbMileage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMileage.TextChanged
        ComboAutoComplete(CmbMileage)
    End Sub

    Private Sub CmdLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLog.Click
        LngOldMiles = Val(CmbMileage.Text)
        DtmLogDate = DtpLogDate.Value.Date
        StrCost = TxtCost.Text
        StrServiceCenter = TxtCenter.Text
        WriteLog()
        ResetSchedule()
        SaveAuto()
        ShowNextService()
        Me.Close()
    End Sub
End Class
