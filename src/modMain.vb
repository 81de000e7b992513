Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Permissions
Imports System.Xml

Module ModMain

    ''' <summary>
    ''' This is the ANSI entry point, so the String arguments are passed as ANSI text.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias _
       "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation _
       As String, ByVal lpFile As String, ByVal lpParameters As _
       String, ByVal lpDirectory As String, ByVal nShowCmd As _
       Integer) As Integer

    Private Const SW_SHOW As Integer = 5

    'Public declaration
    Public strFile, StrVer, StrLogFile, StrLogo, StrModel, StrFirstName, StrMaint, StrVinNumber, StrMake, StrWebSite, StrServiceCenter,
    StrCost, StrDownloadSchedSite, StrSchedPath, StrSchedText, StrAppName, strXmlPath, strWebPath As String

    Public DtmNewDate, DtmDate, DtmLogDate As DateTime

    Public LngNewMiles, LngTotalMiles, LngMiles As Long
    Public IntDays, IntCount, IntNewServiceMiles, IntYear, IntDateAdd, intAvgMiles, LngOldMiles, LngSchedMiles As Integer
    Public BoolCheck, BoolAd, BoolEval, BoolDue As Boolean

    Public IntCategory, IntImgCount, IntMilesTillNext, IntDiff, IntDifDays As Integer

    ''' <summary>
    ''' The schedule entries must be in ascending order. LngMiles ends on the first entry not below
    ''' LngTotalMiles; with entries 3000, 6000, 9000 and a total of 4500 it ends at 6000. Past the
    ''' last entry it ends on the last.
    ''' </summary>
    Public Sub OpenSchedule()

        ' The path is relative to the current directory, not to the program's folder. Without a
        ' saved schedule (offline first run) LngMiles stays as it is.
        strXmlPath = CurDir() & "/schedule.xml"
        If Not IO.File.Exists(strXmlPath) Then Exit Sub

        Dim xmlDoc As XmlDocument = New XmlDocument()
        xmlDoc.Load(strXmlPath)

        Dim i As Long
        Dim listNodes As XmlNodeList = xmlDoc.DocumentElement.ChildNodes

        i = 0
        Do

            Dim ListNode As XmlNode = xmlDoc.DocumentElement.ChildNodes(i)

            ' Only the first attribute is read. Val takes its leading digits, and a non-numeric
            ' value gives 0.
            LngMiles = CLng(Val(ListNode.Attributes(0).Value))

            i += 1

        Loop While LngMiles < LngTotalMiles And i < listNodes.Count

    End Sub
    ''' <summary>
    ''' This finds the first entry not below LngOldMiles, then moves to the entry after it. With
    ''' 3000, 6000, 9000 and an old value of 6000, LngMiles becomes 9000. It stays on the last entry
    ''' when there is none after it.
    ''' </summary>
    Public Sub ResetSchedule()

        strXmlPath = CurDir() & "/schedule.xml"
        If Not IO.File.Exists(strXmlPath) Then Exit Sub

        Dim xmlDoc As XmlDocument = New XmlDocument()
        xmlDoc.Load(strXmlPath)

        Dim i As Long
        Dim listNodes As XmlNodeList = xmlDoc.DocumentElement.ChildNodes

        Dim ListNode As XmlNode

        i = 0
        Do

            ListNode = xmlDoc.DocumentElement.ChildNodes(i)

            LngSchedMiles = CInt(Val(ListNode.Attributes(0).Value))

            i += 1

        Loop While LngSchedMiles < LngOldMiles And i < listNodes.Count

        ' i already points one past the matched entry.
        If i < listNodes.Count Then ListNode = xmlDoc.DocumentElement.ChildNodes(i)

        LngSchedMiles = CInt(Val(ListNode.Attributes(0).Value))

        LngMiles = LngSchedMiles

    End Sub
    Public Sub GetSettings()

        'retrieve registry settings inforamtion

        StrVer = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\TransRoster", "Version")
        StrLogo = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\TransRoster", "Logo")
        StrWebSite = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\TransRoster", "Website")
        BoolEval = False
        BoolAd = StrLogo <> ""
        strWebPath = StrWebSite & "/"
        ' The vehicle file and the service log sit beside schedule.xml.
        strFile = CurDir() & "/auto.dat"
        StrLogFile = CurDir() & "/service.log"

    End Sub
    ''' <summary>
    ''' Fields are read in the same order SaveAuto writes them. File number 1 is shared with
    ''' SaveAuto and WriteLog. Before any auto is saved the values stay as they are.
    ''' </summary>
    Public Sub GetAuto()

        If Not IO.File.Exists(strFile) Then Exit Sub
        FileOpen(1, strFile, OpenMode.Input, OpenAccess.Read)

        Try
            Input(1, StrVinNumber)
            Input(1, IntYear)
            Input(1, StrMake)
            Input(1, StrModel)
            Input(1, DtmDate)
            Input(1, LngTotalMiles)
            Input(1, LngMiles)
            Input(1, intAvgMiles)
            Input(1, BoolCheck)
        Finally
            FileClose(1)
        End Try

    End Sub
    ''' <summary>
    ''' Output mode replaces the whole file, one value per line.
    ''' </summary>
    Public Sub SaveAuto()

        'This is where you create/save the file...
        FileOpen(1, strFile, OpenMode.Output, OpenAccess.Write)

        'To write data to the file, you use the PRINT statement.  Writing
        'to a file is just like using Title.Print, except (obviously) the 
        'data is printed to a file instead of to the form. 
        'Text goes through WriteLine, which quotes it, so a comma in it is read back whole.
        WriteLine(1, StrVinNumber)
        Print(1, IntYear & vbCrLf)
        WriteLine(1, StrMake)
        WriteLine(1, StrModel)
        Print(1, DtmDate & vbCrLf)
        Print(1, LngTotalMiles & vbCrLf)
        Print(1, LngMiles & vbCrLf)
        Print(1, intAvgMiles & vbCrLf)
        Print(1, BoolCheck & vbCrLf)

        FileClose(1)

    End Sub
    ''' <summary>
    ''' Append mode keeps earlier entries. The columns are separated by "|".
    ''' </summary>
    Public Sub WriteLog()

        'This is where the log entry is appended to the file...
        FileOpen(1, StrLogFile, OpenMode.Append, OpenAccess.Write)

        Print(1, DtmLogDate & vbTab & "|" & LngTotalMiles & vbTab & vbTab & "|" & LngOldMiles & vbTab & vbTab & vbTab _
        & "|" & StrCost & vbTab & "|" & StrServiceCenter & vbCrLf)

        FileClose(1)

    End Sub
    Public Sub ShowWarnMessage()
        MsgBox("This Schedule does not necessarily reflect the schedule that is recommended by your manufacturer." _
               & vbCrLf & "Please refer to you owners manual for manufacturer recommendations.", MsgBoxStyle.Exclamation, "Maintenance Notice:")
    End Sub

    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByRef Subject As String = "", Optional ByRef Body As String = "") As Boolean

        Dim txtEmail As String, rtn_val As Integer

        txtEmail = EmailAddress

        ' A missing "mailto:" prefix is added, so a plain address can be passed in.
        If LCase(Left(txtEmail, 7)) <> "mailto:" Then txtEmail = "mailto:" & txtEmail

        If Subject <> "" Then txtEmail = txtEmail & "?subject=" & Subject

        If Body <> "" Then
            ' The body starts the query with "?" only when no subject was added: "x", "Hi", "B"
            ' gives "mailto:x?subject=Hi&body=B".
            txtEmail = txtEmail & IIf(Subject = "", "?", "&")
            txtEmail = txtEmail & "body=" & Body
        End If

        rtn_val = ShellExecute(0, "open", txtEmail, "", "", SW_SHOW)

        OpenEmail = rtn_val > 32

    End Function

    Public Sub AddXmlNode(ByRef inXmlNode As XmlNode, ByRef Cbo As ComboBox)

        Dim currCode As XmlNode, i As Long, inNodeList As XmlNodeList
        Dim outCode As String
        inNodeList = inXmlNode.ChildNodes

        For i = 0 To inNodeList.Count - 1        ' using parameters passed to loop through supplied xml subtree

            currCode = inXmlNode.ChildNodes(CInt(i))
            outCode = currCode.Attributes(0).Value
            Cbo.Items.Add(UCase(outCode))

        Next i

        Cbo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Fills Cbo from the copy of the schedule saved by the splash screen. If no download ever
    ''' succeeded (offline first run), the file is missing and the list stays empty.
    ''' </summary>
    Public Sub FillScheduleList(ByVal Cbo As ComboBox)

        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        If IO.File.Exists(CurDir() & "/schedule.xml") Then
            xmlDoc.Load(CurDir() & "/schedule.xml")
            Call AddXmlNode(xmlDoc.DocumentElement, Cbo)
        End If

    End Sub

End Module
