''' <summary>
''' Each test starts in a fresh folder with a local schedule of 3000, 6000 and 9000 miles, drives
''' the add and edit forms through their buttons, then reads the saved vehicle back with GetAuto.
''' The vehicle values are shared module state, so a test clears or sets them before reloading to
''' show that GetAuto, not a leftover value, filled them. Answering closes the next-service message
''' box and returns its caption, which also proves that exactly one dialog appeared.
''' </summary>
Public Class AutoTests
    Public Sub New()
        Fresh()
        WriteSchedule("schedule.xml", 3000, 6000, 9000)
    End Sub

    Private Sub SaveFixtureAuto()
        StrVinNumber = "1HGCM82633A004352" : IntYear = 2003 : StrMake = "Honda" : StrModel = "Accord"
        ' LngMiles is set directly to 6000, with no OpenSchedule call, so the edit form shows the
        ' stored next service as it is.
        DtmDate = #3/1/2026# : LngTotalMiles = 4500 : LngMiles = 6000 : intAvgMiles = 1200 : BoolCheck = True
        SaveAuto()
    End Sub

    <Fact>
    Public Sub AddNewAutoSavesNextService()
        Dim entry As New FrmEntry()
        entry.Show()
        entry.TxtVin.Text = "1HGCM82633A004352"
        entry.TxtYear.Text = "2003"
        entry.TxtMake.Text = "Honda"
        entry.TxtModel.Text = "Accord, EX"
        entry.TxtMiles.Text = "4500"
        ' An empty average goes through Val and is saved as 0, as the check below expects.
        entry.TxtAvgMiles.Text = ""
        entry.ChkCheck.Checked = True
        Assert.Equal({"Next Service"}, Answering(Sub() entry.CmdSave.PerformClick()))
        Assert.False(entry.Visible)

        ' intAvgMiles is set to -1 so that the 0 it is compared with can only come from the file.
        StrVinNumber = Nothing : IntYear = 0 : StrMake = Nothing : StrModel = Nothing : DtmDate = Nothing
        LngTotalMiles = 0 : LngMiles = 0 : intAvgMiles = -1 : BoolCheck = False
        GetAuto()
        ' 4500 total miles against 3000/6000/9000 gives 6000, the first entry at or above the
        ' total; the comma in the model checks that the text survives saving and loading whole.
        Assert.Equal(New Object() {"1HGCM82633A004352", 2003, "Honda", "Accord, EX", 4500L, 6000L, 0, True},
                     {StrVinNumber, IntYear, StrMake, StrModel, LngTotalMiles, LngMiles, intAvgMiles, BoolCheck})
        Assert.Equal(Today, DtmDate)
    End Sub

    <Fact>
    Public Sub EditAutoSavesFieldsAndLogsService()
        SaveFixtureAuto()
        Dim edit As New FrmEdit()
        edit.Show()
        Assert.Equal("Accord", edit.TxtModel.Text)
        Assert.Equal("Next service: 6000 miles", edit.LblNext.Text)
        edit.TxtModel.Text = "Civic"
        edit.CmdSave.PerformClick()
        GetAuto()
        Assert.Equal("Civic", StrModel)

        ' Index 1 of the schedule list is 6000, which is logged as the mileage just serviced.
        edit.CmbMileage.SelectedIndex = 1
        edit.DtpLogDate.Value = #12/1/2026#
        edit.TxtCost.Text = "49.95"
        edit.TxtCenter.Text = "Main St Garage"
        Assert.Equal({"Next Service"}, Answering(Sub() edit.CmdLog.PerformClick()))
        Dim line = Split(File.ReadAllText(StrLogFile), vbCrLf)(0)
        ' Fields are split on "|" with tabs and spaces trimmed: log date, total miles, serviced
        ' mileage, cost, center.
        Assert.Equal({CStr(#12/1/2026#), "4500", "6000", "49.95", "Main St Garage"}, Split(line, "|").Select(Function(c) Trim(c.Replace(vbTab, ""))))
        ' The single line shows that the earlier Save wrote no log entry.
        Assert.Single(File.ReadAllLines(StrLogFile))
        GetAuto()
        ' Logging 6000 moves the next service to the entry after it, 9000; the model edit survives
        ' because logging saves the current values.
        Assert.Equal(9000, LngMiles)
        Assert.Equal("Civic", StrModel)
    End Sub

    <Fact>
    Public Sub OfflineFirstRunEditsAddsAndLogsWithoutSchedule()
        ' With no local schedule the mileage list stays empty, yet adding and logging still work.
        File.Delete("schedule.xml")
        Dim edit As New FrmEdit()
        edit.Show()
        Assert.Empty(edit.CmbMileage.Items)
        Dim entry As New FrmEntry()
        entry.Show()
        entry.TxtModel.Text = "Accord"
        ' Presetting 0 lets the last check show that neither saving nor logging changed the next
        ' service without a schedule.
        LngMiles = 0
        Assert.Equal({"Next Service"}, Answering(Sub() entry.CmdSave.PerformClick()))
        edit = New FrmEdit()
        edit.Show()
        Assert.Equal("Accord", edit.TxtModel.Text)
        Assert.Equal({"Next Service"}, Answering(Sub() edit.CmdLog.PerformClick()))
        Assert.Equal(0, LngMiles)
    End Sub

    <Fact>
    Public Sub ScheduleRulesAtAndBetweenEntries()
        ' OpenSchedule picks the first entry at or above the total miles, or the last entry once
        ' every entry is passed, e.g. 10000 gives 9000.
        For Each c In {(4500, 6000), (6000, 6000), (1, 3000), (10000, 9000)}
            LngTotalMiles = c.Item1
            OpenSchedule()
            Assert.Equal(c.Item2, LngMiles)
        Next
        ' ResetSchedule finds the first entry at or above the old miles, then takes the one after
        ' it, stopping at the last: 4500 finds 6000 and gives 9000, 0 finds 3000 and gives 6000.
        For Each c In {(6000, 9000), (4500, 9000), (0, 6000), (9000, 9000), (10000, 9000)}
            LngOldMiles = c.Item1
            ResetSchedule()
            Assert.Equal(c.Item2, LngMiles)
        Next
    End Sub

    <Fact>
    Public Sub ServiceMileageCompletesTypedTextAndLeavesDeletion()
        ' This schedule replaces the constructor's, so 30000 is the only entry that begins with
        ' "3".
        WriteSchedule("schedule.xml", 15000, 30000, 45000)
        SaveFixtureAuto()
        Dim edit As New FrmEdit()
        edit.Show()
        edit.CmbMileage.Text = "3"
        edit.CmbMileage.Text = "30"
        Assert.Equal("30000", edit.CmbMileage.Text)
        ' The typed "30" stays before the cursor and the completed "000" is selected, so more
        ' typing replaces it.
        Assert.Equal(2, edit.CmbMileage.SelectionStart)
        Assert.Equal(3, edit.CmbMileage.SelectionLength)
        ' Shortening the text counts as deleting and is not completed back to 30000.
        edit.CmbMileage.Text = "3"
        Assert.Equal("3", edit.CmbMileage.Text)
    End Sub
End Class
