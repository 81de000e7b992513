Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Module modReg


#Region "Get/Create registry keys"

    Public Enum enRegRoot As Integer

        HKEY_CURRENT_USER = &H80000001

        HKEY_LOCAL_MACHINE = &H80000002

    End Enum

    ''' <summary>
    ''' Names are compared in lower case, so the test ignores case. The search stops at the first
    ''' match, and a key with no subkeys returns False without reading any names.
    ''' </summary>
    Private Function fnSubKeyExist(ByVal regKey As RegistryKey, ByVal strSubKey As String) As Boolean

        '   Purpose:        Checks for subkey existence by comparing the items in the GetSubKeyNames
        '                   array with the the string strSubKey passed to the procedure.
        '   Parameters:     regKey -- [IN] registry key of the parent key
        '                   strSubKey -- [IN] the name of the subkey for which we are testing
        '   Returns:        TRUE if subkey is in the list, FALSE otherwise

        Dim i As Integer
        Dim blnFound As Boolean

        blnFound = False
        i = 0

        ' The loop ends on a match or once every subkey index has been checked.
        Do Until (blnFound Or i = regKey.SubKeyCount)
            If regKey.GetSubKeyNames(i).ToLower = strSubKey.ToLower Then
                blnFound = True
            End If

            i += 1
        Loop

        Return blnFound

    End Function

    ''' <summary>
    ''' Works like fnSubKeyExist, but over value names; a key with no values returns False.
    ''' </summary>
    Private Function fnValueExist(ByVal regKey As RegistryKey, ByVal strValueName As String) As Boolean

        '   Purpose:        Checks for value existence by comparing the items in the GetValueNames
        '                   array with the the string strValueName passed to the procedure.
        '   Parameters:     regKey - [IN] registry key of the parent key
        '                   strValueName - [IN] the name of the value for which we are testing
        '   Returns:        TRUE if value is in the list, FALSE otherwise

        Dim i As Integer
        Dim blnFound As Boolean

        blnFound = False
        i = 0
        Do Until (blnFound Or i = regKey.ValueCount)
            If regKey.GetValueNames(i).ToLower = strValueName.ToLower Then
                blnFound = True
            End If

            i += 1
        Loop

        Return blnFound

    End Function

    ''' <summary>
    ''' Each level is opened read-only, so the key returned can be read but not written.
    ''' </summary>
    Private Function fnGetSubKey(ByVal regKey As RegistryKey, ByVal strKey As String) As RegistryKey

        '   Purpose:        This function is called recursively to traverse a strKey path
        '                   and retrieve a requested subkey.
        '   Parameters:     regKey - [IN] a registry key
        '                   strKey - [IN] the key to be retrieved
        '   Returns:        A subkey specified in the strKey parameter
        '   Notes:          strKey must have backslashes if there is a subkey beyond the returned key.

        Dim regSubKey As RegistryKey

        If InStr(strKey, "\") > 0 Then
            ' The path is split at the first backslash: "A\B\C" opens "A", then recurses with
            ' "B\C".
            regSubKey = regKey.OpenSubKey(Left(strKey, InStr(strKey, "\") - 1))
            regSubKey = fnGetSubKey(regSubKey, Mid(strKey, InStr(strKey, "\") + 1))
        Else
            '   Base Case: strKey does not contain a backslash
            regSubKey = regKey.OpenSubKey(strKey)
        End If

        Return regSubKey

    End Function

    ''' <summary>
    ''' Each level is either reopened writable or created, so SetValue can be called on the key
    ''' returned.
    ''' </summary>
    Private Function fnGetAddSubKey(ByVal regKey As RegistryKey, ByVal strKey As String) As RegistryKey

        '   Purpose:        This function is called recursively to traverse an strKey path
        '                   and retrieve a requested subkey.  If the key doesn't exist, it is created.
        '   Parameters:     regKey - [IN] a registry key
        '                   strKey - [IN] the key to be retrieved and/or created
        '   Returns:        A subkey specified in the strKey parameter
        '   Notes:          strKey must have backslashes if there is a subkey beyond the returned key.
        '                   This procedure will continue to drill down into the strKey string,
        '                   creating keys as it goes.

        Dim regSubKey As RegistryKey

        If InStr(strKey, "\") > 0 Then
            If fnSubKeyExist(regKey, Left(strKey, InStr(strKey, "\") - 1)) Then
                '   Key exists, open it for writing
                regSubKey = regKey.OpenSubKey(Left(strKey, InStr(strKey, "\") - 1), True)
                regSubKey = fnGetAddSubKey(regSubKey, Mid(strKey, InStr(strKey, "\") + 1))
            Else
                ' A missing level is created; CreateSubKey returns it writable, so the walk can go
                ' deeper.
                regSubKey = regKey.CreateSubKey(Left(strKey, InStr(strKey, "\") - 1))
                regSubKey = fnGetAddSubKey(regSubKey, Mid(strKey, InStr(strKey, "\") + 1))
            End If
        Else
            '   Base Case: strKey does not contain a backslash
            regSubKey = regKey.OpenSubKey(strKey)
            ' An existing key is reopened with write access; otherwise it is created.
            If fnSubKeyExist(regKey, strKey) Then
                '   Key exists, open it for writing
                regSubKey = regKey.OpenSubKey(strKey, True)
            Else
                '   Key doesn't exist, create it
                regSubKey = regKey.CreateSubKey(strKey)
            End If
        End If

        Return regSubKey

    End Function


#End Region


#Region "Get Registry Key"

    ''' <summary>
    ''' The key path must already exist, since it is opened without creating anything.
    ''' </summary>
    Public Function fnGetRegKey(ByVal enRoot As enRegRoot, ByVal strKey As String, ByVal strItem As String) As String

        '   Purpose:        Returns the value of the specified item from the specified key
        '   Parameters:     enRoot -- [IN] key root
        '                   strKey -- [IN] key
        '                   strItem -- [IN] item contained in key
        '   Returns:        Value of key item

        Dim regKey As RegistryKey
        Dim strResult As String

        Select Case enRoot

            Case enRegRoot.HKEY_CURRENT_USER
                regKey = fnGetSubKey(Registry.CurrentUser, strKey)

            Case enRegRoot.HKEY_LOCAL_MACHINE
                regKey = fnGetSubKey(Registry.LocalMachine, strKey)

        End Select

        ' GetValue returns Nothing when strItem is not present in the key.
        strResult = CStr(regKey.GetValue(strItem))

        Return strResult

    End Function

#End Region


#Region "Save Registry Key"

    ''' <summary>
    ''' Any missing keys along strKey are created first. The value is always stored as a string.
    ''' </summary>
    Public Function fnSaveRegKey(ByVal enRoot As enRegRoot, ByVal strKey As String, ByVal strItem As String, ByVal strVal As String)

        '   Purpose:        Saves the specified value to the specified item in the given key
        '   Parameters:     enRoot -- [IN] key root
        '                   strKey -- [IN] key
        '                   strItem -- [IN] item contained in key
        '                   strVal -- [IN] value to be saved
        '   Returns:        n/a

        Dim regKey As RegistryKey

        Select Case enRoot

            Case enRegRoot.HKEY_CURRENT_USER
                regKey = fnGetAddSubKey(Registry.CurrentUser, strKey)

            Case enRegRoot.HKEY_LOCAL_MACHINE
                regKey = fnGetAddSubKey(Registry.LocalMachine, strKey)

        End Select

        regKey.SetValue(strItem, strVal)

    End Function

#End Region

End Module
