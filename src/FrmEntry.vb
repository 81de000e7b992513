Option Strict Off
Option Explicit On
''' <summary>
''' Adds a new auto: the fields go into ModMain's values, the next service is found in the saved
''' schedule and the vehicle file is written. FrmEdit builds on this form.
''' </summary>
Public Class FrmEntry
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' Numbers go through Val, as ModMain reads them, so an empty field is 0.
    ''' </summary>
    Protected Sub ReadFields()
        StrVinNumber = TxtVin.Text
        IntYear = Val(TxtYear.Text)
        StrMake = TxtMake.Text
        StrModel = TxtModel.Text
        LngTotalMiles = Val(TxtMiles.Text)
        intAvgMiles = Val(TxtAvgMiles.Text)
        BoolCheck = ChkCheck.Checked
    End Sub

    Protected Sub ShowNextService()
        MsgBox("The next service is due at " & LngMiles & " miles.", MsgBoxStyle.Information, "Next Service")
    End Sub

    Protected Overridable Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ReadFields()
        DtmDate = Today
        OpenSchedule()
        SaveAuto()
        ShowNextService()
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub
End Class
