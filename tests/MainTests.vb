''' <summary>
''' Each test opens a new main window in a fresh folder, then drives its task list, buttons and
''' menus. Forms it opens are found with Shown; outside programs are replaced by shell scripts in
''' the current folder, whose output files show how they were started. Program exit is checked in a
''' child process running ExitCheck.
''' </summary>
Public Class MainTests
    Private ReadOnly main As FrmMain

    Public Sub New()
        Fresh()
        main = New FrmMain()
        main.Show()
    End Sub

    <Fact>
    Public Sub TasksShowTheirPicturesDoubleClickActsAsNextRegisterOpens()
        ' The logo picture is first, 10 pixels wide.
        Assert.Equal(10, main.ImgLogo.Image.Width)
        For i = 4 To 0 Step -1
            main.LstOption.SelectedIndex = i
            ' Index i shows Pictures(i + 1), e.g. index 3 shows mileage at 14 pixels.
            Assert.Equal(11 + i, main.ImgLogo.Image.Width)
        Next
        ' OnDoubleClick is protected, so it is called by reflection; with index 0 selected it
        ' opens the add form, as Next does.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.LstOption, {EventArgs.Empty})
        Assert.NotNull(Shown(Of FrmEntry)())

        main.MnuRegister.PerformClick()
        Assert.NotNull(Shown(Of FrmRegistration)())
    End Sub

    <Theory, InlineData("exit"), InlineData("close")>
    Public Sub ExitAndClosingEndTheProgram(how As String)
        ' The test assembly is run again under mono with ExitCheck as its entry point, given the
        ' way to end the program.
        Dim child = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & GetType(ExitCheck).Assembly.Location & """ " & how) With {.UseShellExecute = False})
        Assert.True(child.WaitForExit(60000))
        ' Exit code 0 means the program ended itself before ExitCheck's own Exit(3) was reached.
        Assert.Equal(0, child.ExitCode)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionFromSettings()
        main.MnuHelpAbout.PerformClick()
        Assert.Equal("Version 2.5", Shown(Of FrmAbout)().lblVersion.Text)
    End Sub

    <Fact>
    Public Sub ContactHandsMailtoToHandler()
        ' The fake handler writes the address it receives to a file; putting the current folder
        ' first on PATH makes it the one found.
        Script("xdg-open", "echo ""$1"" > opened")
        Environment.SetEnvironmentVariable("PATH", CurDir() & ":" & Environment.GetEnvironmentVariable("PATH"))
        main.MnuHelpContact.PerformClick()
        Assert.Equal("mailto:support@vendor.example?subject=Trans-Roster Technical Support", File.ReadAllText("opened").TrimEnd())
        Assert.True(OpenEmail("support@vendor.example"))
        ' A handler that fails makes OpenEmail return False.
        Script("xdg-open", "exit 127")
        Assert.False(OpenEmail("support@vendor.example"))
    End Sub

    <Fact>
    Public Sub ReminderStartsFromProgramFolder()
        ' The fake reminder records the folder it was started in.
        Script("reminder.exe", "pwd > reminded")
        main.LstOption.SelectedIndex = 1
        main.CmdNext.PerformClick()
        ' The program does not wait for the reminder to finish, so the test polls for its output.
        WaitFor(Function() File.Exists("reminded") AndAlso File.ReadAllText("reminded") <> "")
        Assert.Equal(CurDir(), File.ReadAllText("reminded").TrimEnd())
    End Sub

    <Fact>
    Public Sub MileageScheduleOpensAt5000AndFollowsChoice()
        ' Index 3 is the mileage schedule, which first shows a maintenance notice.
        main.LstOption.SelectedIndex = 3
        Assert.Equal({"Maintenance Notice:"}, Answering(Sub() main.CmdNext.PerformClick()))
        ' Fresh wrote a schedule only into the site folder, so the local list is empty.
        Assert.Empty(Shown(Of FrmSchedule)().CmbMileage.Items)
        Shown(Of FrmSchedule)().Close()

        File.Copy(Path.Combine(Site, "schedule.xml"), "schedule.xml")
        Assert.Equal({"Maintenance Notice:"}, Answering(Sub() main.CmdNext.PerformClick()))
        Dim schedule = Shown(Of FrmSchedule)()
        Assert.Equal({"3000", "5000", "7500"}, schedule.CmbMileage.Items.Cast(Of String))
        ' 5000 is selected first and its page is read from the site's schedule folder.
        Assert.Equal("5000", schedule.CmbMileage.SelectedItem)
        Assert.Equal("file://" & Site & "/schedule/5000.asp" & vbCrLf & "Work due at 5000", schedule.WebMaintenance.Text)
        Assert.Equal("Scheduled Maintenance for 5000 Miles", schedule.Text)

        ' Choosing another mileage reloads the page and the caption.
        schedule.CmbMileage.SelectedIndex = 2
        Assert.Equal("file://" & Site & "/schedule/7500.asp" & vbCrLf & "Work due at 7500", schedule.WebMaintenance.Text)
        Assert.Equal("Scheduled Maintenance for 7500 Miles", schedule.Text)
    End Sub
End Class

''' <summary>
''' Started by ExitAndClosingEndTheProgram in a process of its own, since End would stop the test run:
''' exits with 0 only when File > Exit or closing the main window ends the program.
''' </summary>
Module ExitCheck
    Sub Main(args As String())
        Dim main As New FrmMain()
        main.Show()
        If args(0) = "exit" Then main.MnuFileExit.PerformClick() Else main.Close()
        ' Reached only when neither path ended the program, so exit code 3 marks a failure.
        Environment.Exit(3)
    End Sub
End Module
