' Runs the main menu window: the user picks an entry in LstOption, which swaps the picture beside
' it, then presses Next or double-clicks to open the matching form or program. Index positions 0
' to 4 link each picture to its action, so both Select Case blocks must keep the same order. Menu
' items and link labels open the about, registration and contact actions or web addresses. Closing
' this form ends the whole application.
Option Strict Off
Option Explicit On
Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private StrWebAddress As String
#End Region
    ''' <summary>
    ''' Dispatches on the selected list index. Each form is created new and shown modelessly, so
    ''' repeated clicks open extra copies.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
        Select Case LstOption.SelectedIndex
            Case 0
                Dim frm As New FrmEntry()
                frm.Show()
            Case 1
                ' Starts reminder.exe by relative name as a separate process with a focused normal
                ' window, and does not wait for it to finish.
                Call Shell("reminder.exe", AppWinStyle.NormalFocus)
            Case 2
                Dim frm As New FrmEdit()
                frm.Show()
            Case 3
                ' These shared values are assigned before FrmSchedule is constructed, so they
                ' already hold this option's figures when that form loads.
                LngMiles = 5000
                StrSchedText = "Auto Maintenance Schedule"
                Dim frm As New FrmSchedule()
                frm.Show()
            Case 4
        End Select
    End Sub

    ''' <summary>
    ''' End stops the process at once, so any other forms opened from this window close with it.
    ''' </summary>
    Private Sub FrmMain_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        End
    End Sub

    Private Sub FrmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LblLink.Text = StrWebSite
        ' Moving the index to 0 raises SelectedIndexChanged, which loads the first option's
        ' picture.
        LstOption.SelectedIndex = 0
        ' Runs after that handler, so the logo replaces its picture and is shown first. Picture
        ' paths are built from the current working directory, so the program must start in the
        ' folder that holds img.
        Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/logo.bmp")
    End Sub

    Private Sub LblLink_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        System.Diagnostics.Process.Start(LblLink.Text)
    End Sub

    Private Sub LstOption_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstOption.SelectedIndexChanged
        ' The picture replaced is disposed, which releases its file.
        Dim OldImage As Image = Me.ImgLogo.Image
        Select Case LstOption.SelectedIndex
            Case 0
                Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/addnew.bmp")
            Case 1
                Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/reminder.bmp")
            Case 2
                Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/edit.bmp")
            Case 3
                Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/mileage.bmp")
            Case 4
                Me.ImgLogo.Image = Image.FromFile(CurDir() + "/img/roadtrip.bmp")
        End Select
        ' If no case matched, for example an index of -1, the picture is unchanged and OldImage is
        ' the one still displayed, so the identity test keeps it from being disposed.
        If OldImage IsNot Nothing AndAlso OldImage IsNot Me.ImgLogo.Image Then OldImage.Dispose()
    End Sub

    Private Sub LstOption_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstOption.DoubleClick
        ' Double-clicking acts exactly as pressing Next for the selected item.
        CmdNext_Click(Me.CmdNext, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Opening this menu entry runs the exit action immediately.
    ''' </summary>
    Public Sub MnuFileExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuFileExit.Popup
        MnuFileExit_Click(eventSender, eventArgs)
    End Sub

    Public Sub MnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuFileExit.Click
        End
    End Sub

    Public Sub MnuHelpAbout_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuHelpAbout.Popup
        MnuHelpAbout_Click(eventSender, eventArgs)
    End Sub
    Public Sub MnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuHelpAbout.Click
        Dim frm As New FrmAbout()
        frm.Show()
    End Sub
    Public Sub MnuHelpContact_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuHelpContact.Popup
        MnuHelpContact_Click(eventSender, eventArgs)
    End Sub
    Public Sub MnuHelpContact_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuHelpContact.Click
        Dim Emailto As String
        Dim Subject As String
        Dim Message As String
        Emailto = "support@vendor.example"
        Subject = "Trans-Roster Technical Support"
        Message = ""
        Call OpenEmail(Emailto, Subject, Message)
    End Sub

    Private Sub LblLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblLink.LinkClicked
        ' Opens the text the label shows, which Load sets from StrWebSite.
        System.Diagnostics.Process.Start(LblLink.Text)
    End Sub
    Private Sub MnuFileDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(StrDownloadSchedSite)
    End Sub

    Private Sub LinkDorrovex_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDorrovex.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub

    Private Sub MnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRegister.Click
        Dim frm As New FrmRegistration()
        frm.Show()
    End Sub
End Class
