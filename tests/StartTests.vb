''' <summary>
''' Each test starts the splash in a fresh folder whose settings point at the fake website. The
''' splash reads the settings, copies the site's schedule into the program folder and, after its
''' timer, shows OK, which opens the sponsor form when a logo is set and otherwise the main window.
''' An unreachable site brings up an offline warning and leaves the earlier schedule as it was.
''' </summary>
Public Class StartTests
    Public Sub New()
        Fresh()
    End Sub

    ''' <summary>Shows the splash and waits until its timer shows OK.</summary>
    Private Function SplashWithOk() As FrmSplash
        Dim splash As New FrmSplash()
        splash.Show()
        Assert.False(splash.cmdOK.Visible)
        WaitFor(Function() splash.cmdOK.Visible)
        Assert.True(splash.cmdOK.Visible)
        Return splash
    End Function

    ''' <summary>
    ''' OuterXml of the root element leaves out the declaration, so two files compare by content
    ''' alone.
    ''' </summary>
    Private Function Schedule(file As String) As String
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.Load(file)
        Return xmlDoc.DocumentElement.OuterXml
    End Function

    <Fact>
    Public Sub SplashReadsSettingsCopiesScheduleAndOkOpensMain()
        Dim splash = SplashWithOk()
        Assert.Equal("2.5", ModMain.StrVer)
        Assert.Equal("file://" & Site, ModMain.StrWebSite)
        Assert.Equal(Schedule(Path.Combine(Site, "schedule.xml")), Schedule("schedule.xml"))

        splash.cmdOK.PerformClick()
        Assert.False(splash.Visible)
        Assert.NotNull(Shown(Of FrmMain)())
        ' With an empty logo setting the sponsor form is skipped.
        Assert.Null(Shown(Of FrmSponsor)())
    End Sub

    <Fact>
    Public Sub OfflineSplashWarnsAndKeepsEarlierSchedule()
        ' The "-missing" suffix names a folder that does not exist, so the site cannot be reached.
        Settings("2.5", "", "file://" & Site & "-missing")
        WriteSchedule("schedule.xml", 1000)
        Dim earlier = File.ReadAllText("schedule.xml")
        Dim captions = Answering(Sub() Call New FrmSplash().Show())
        Assert.Equal({"Trans-Roster Offline"}, captions)
        Assert.Equal(earlier, File.ReadAllText("schedule.xml"))
    End Sub

    <Fact>
    Public Sub WithLogoOkOpensSponsorThenMain()
        ' A non-empty logo puts the sponsor form between the splash and the main window.
        Settings("2.5", "logo.bmp", "file://" & Site)
        SplashWithOk().cmdOK.PerformClick()
        Dim sponsor = Shown(Of FrmSponsor)()
        Assert.NotNull(sponsor)
        Assert.Null(Shown(Of FrmMain)())

        sponsor.cmdOK.PerformClick()
        Assert.False(sponsor.Visible)
        Assert.NotNull(Shown(Of FrmMain)())
    End Sub
End Class
