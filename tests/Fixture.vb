<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new folder of its own: img/ with blank pictures of different widths, so that
''' each can be told apart, and a website folder whose address the settings hold.
''' </summary>
Module Fixture
    ''' <summary>
    ''' Registry key under HKLM where Settings writes the values the program reads at start.
    ''' </summary>
    Public Const Key As String = "Software\Dorrovex\TransRoster"
    ''' <summary>
    ''' Picture i is written 10 + i pixels wide, so a test can tell which one is shown from its
    ''' width alone.
    ''' </summary>
    Public ReadOnly Pictures As String() = {"logo", "addnew", "reminder", "edit", "mileage", "roadtrip"}
    Public Site As String

    Public Sub Fresh()
        ' Forms left from earlier tests are hidden so that Shown finds only the ones this test
        ' opens.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Hide()
        Next
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "img"))
        For i = 0 To Pictures.Length - 1
            Using bmp As New Drawing.Bitmap(10 + i, 1)
                bmp.Save(Path.Combine(dir, "img", Pictures(i) & ".bmp"), Drawing.Imaging.ImageFormat.Bmp)
            End Using
        Next
        ' The site folder plays the website: a schedule of 3000/5000/7500 plus one page per
        ' mileage whose text names that mileage.
        Site = Path.Combine(dir, "site")
        Directory.CreateDirectory(Path.Combine(Site, "schedule"))
        WriteSchedule(Path.Combine(Site, "schedule.xml"), 3000, 5000, 7500)
        For Each miles In {3000, 5000, 7500}
            File.WriteAllText(Path.Combine(Site, "schedule", miles & ".asp"), "Work due at " & miles)
        Next
        ' The program reads and writes relative paths such as schedule.xml and the log, so they
        ' land in this test's folder.
        Directory.SetCurrentDirectory(dir)
        Settings("2.5", "", "file://" & Site)
    End Sub

    Public Sub Settings(version As String, logo As String, website As String)
        modReg.fnSaveRegKey(modReg.enRegRoot.HKEY_LOCAL_MACHINE, Key, "Version", version)
        modReg.fnSaveRegKey(modReg.enRegRoot.HKEY_LOCAL_MACHINE, Key, "Logo", logo)
        modReg.fnSaveRegKey(modReg.enRegRoot.HKEY_LOCAL_MACHINE, Key, "Website", website)
        ' GetSettings reloads ModMain at once, so a test can change the settings after Fresh.
        ModMain.GetSettings()
    End Sub

    Public Sub WriteSchedule(file As String, ParamArray miles As Integer())
        IO.File.WriteAllText(file, "<schedule>" & String.Concat(miles.Select(Function(m) "<service miles=""" & m & """ />")) & "</schedule>")
    End Sub

    ''' <summary>Runs the action, closing each modal dialog it opens; returns their captions.</summary>
    Public Function Answering(action As Action) As List(Of String)
        ' The action blocks while a modal dialog runs its own message loop; the form timer still
        ' ticks inside that loop, every 50 ms, and closes each modal form it finds, recording the
        ' captions in order.
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                       captions.Add(dialog.Text)
                                       dialog.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposing stops the ticks, so dialogs opened later are left alone.
            timer.Dispose()
        End Try
        Return captions
    End Function

    ''' <summary>The newest visible form of the type.</summary>
    Public Function Shown(Of T As Form)() As T
        Application.DoEvents()
        ' DoEvents first lets pending Load and Show work finish; the exact type check keeps a
        ' FrmEdit from answering for FrmEntry, which it inherits.
        Return Application.OpenForms.OfType(Of T).LastOrDefault(Function(f) f.Visible AndAlso f.GetType() Is GetType(T))
    End Function

    ''' <summary>Writes an executable shell script into the current folder.</summary>
    Public Sub Script(name As String, body As String)
        File.WriteAllText(name, "#!/bin/sh" & vbLf & body & vbLf)
        ' The script only runs once it is executable; waiting for chmod avoids starting it too
        ' soon.
        Diagnostics.Process.Start("chmod", "+x " & name).WaitForExit()
    End Sub

    Public Sub WaitFor(condition As Func(Of Boolean))
        ' On timeout it returns without failing, leaving the following assertion to report it.
        Dim deadline = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
