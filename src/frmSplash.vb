''' <summary>
''' A draggable splash screen that also serves as the application's entry point. On load it reads
''' settings, then tries to fetch schedule.xml from the web path and save a local copy. After that
''' it shows itself with a timer running. A logo click or the first timer tick reveals OK, which
''' hides the splash and opens the sponsor form or the main form, depending on BoolAd.
''' </summary>
Public Class FrmSplash
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New FrmSplash) 'Show the form
    End Sub

    ''' <summary>
    ''' x and y hold the cursor's offset from the form's corner, captured at mouse-down.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Private MsDown As Boolean
    Private Sub PicLogo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseDown
        Call GetXY()
        MsDown = True
    End Sub

    Private Sub PicLogo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseMove
        If MsDown = True Then
            Call MoveForm()
        End If
    End Sub

    Private Sub PicLogo_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseUp
        MsDown = False
    End Sub

    Private Sub GetXY()
        x = MousePosition.X - Me.DesktopLocation.X
        'x is location of cursor within control when clicked
        y = MousePosition.Y - Me.DesktopLocation.Y
    End Sub

    Private Sub MoveForm()
        ' If the form is at 100 and the cursor at 130, x is 30, and a cursor at 200 places the
        ' form at 170.
        Me.SetBounds(MousePosition.X - x, MousePosition.Y - y, Me.Width, Me.Height)
    End Sub

    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Hiding rather than closing keeps this form, the one passed to Application.Run, alive
        ' along with the message loop.
        Me.Hide()
        If BoolAd Then
            Dim objSponsor As New FrmSponsor()
            objSponsor.Show()
        Else
            Dim objForm As FrmMain = New FrmMain()
            objForm.Show()
        End If
    End Sub
    Private Sub FrmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ModMain.GetSettings()
        Dim xmlDoc As New System.Xml.XmlDocument
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(ModMain.strWebPath & "schedule.xml")
            xmlDoc.Save(CurDir() & "/schedule.xml")
        Catch
            MsgBox("Trans-Roster is Currently Working offline." & vbCrLf & "Specific Maintenance information is unavailable offline." & vbCrLf & "Be sure to establish a connection to the internet to get full use of this application.", MsgBoxStyle.Exclamation, "Trans-Roster Offline")
        End Try
        Me.Visible = True
        Timer1.Enabled = True

        cmdOK.Select()
    End Sub

    Private Sub PicLogo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picLogo.Click
        cmdOK.Visible = True
        Timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' The first tick acts as a logo click and then disables the timer, so it fires only once.
        PicLogo_Click(picLogo, New System.EventArgs())
        Timer1.Enabled = False
    End Sub
End Class
