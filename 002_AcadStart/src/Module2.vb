Imports Microsoft.VisualBasic.Compatibility.VB6

Module Module2

#Region " Registry Constants"
    Public Const REG_SZ As Integer = 1
    Public Const REG_DWORD As Integer = 4
    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const HKEY_USERS As Integer = &H80000003
    Public Const ERROR_NONE As Short = 0
    Public Const ERROR_BADDB As Short = 1
    Public Const ERROR_BADKEY As Short = 2
    Public Const ERROR_CANTOPEN As Short = 3
    Public Const ERROR_CANTREAD As Short = 4
    Public Const ERROR_CANTWRITE As Short = 5
    Public Const ERROR_OUTOFMEMORY As Short = 6
    Public Const ERROR_INVALID_PARAMETER As Short = 7
    Public Const ERROR_ACCESS_DENIED As Short = 8
    Public Const ERROR_INVALID_PARAMETERS As Short = 87
    Public Const ERROR_NO_MORE_ITEMS As Short = 259
    Public Const ERROR_MORE_DATA As Short = 234
    Public Const KEY_ALL_ACCESS As Short = 63
    Public Const KEY_QUERY_VALUE As Short = 1
    Public Const KEY_ENUMERATE_SUB_KEYS As Short = 8
    Public Const REG_OPTION_NON_VOLATILE As Short = 0
#End Region

#Region " Registry Structures"
    Public Structure FILETIME 'FILETIME used with Windows API registry functions
        Dim dwLowDateTime As Integer
        Dim dwHighDateTime As Integer
    End Structure
#End Region

#Region " Registry Declarations"
    'Close Registry Key
    Public Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hkey As Integer) As Integer

    'Create/Open Registry Key
    Public Declare Function RegCreateKeyEx Lib "advapi32.dll" Alias _
        "RegCreateKeyExA" (ByVal hkey As Integer, _
        ByVal lpSubKey As String, ByVal Reserved As Integer, _
        ByVal lpClass As String, ByVal dwOptions As Integer, _
        ByVal samDesired As Integer, ByVal lpSecurityAttributes As Integer, _
        ByRef phkResult As Integer, ByRef lpdwDisposition As Integer) As Integer

    'Open Registry Key
    Public Declare Function RegOpenKeyEx Lib "advapi32.dll" Alias "RegOpenKeyExA" (ByVal hkey As Integer, _
        ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, _
        ByRef phkResult As Integer) As Integer

    'Read Regisry Key
    Public Declare Function RegQueryValueExString Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hkey As Integer, _
        ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, _
        ByVal lpData As String, ByRef lpcbData As Integer) As Integer

    ''' <summary>
    ''' Three aliases of the same ANSI entry point differ only in how lpData is passed: as a string
    ''' buffer, as an Integer by reference, or as a plain 0 used as a null pointer when only the
    ''' type and size are wanted.
    ''' </summary>
    Public Declare Function RegQueryValueExLong Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hkey As Integer, _
        ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, _
        ByRef lpData As Integer, ByRef lpcbData As Integer) As Integer

    Public Declare Function RegQueryValueExNULL Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hkey As Integer, _
        ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, _
        ByVal lpData As Integer, ByRef lpcbData As Integer) As Integer

    'Write/Create Regisry Key
    Public Declare Function RegSetValueExString Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hkey As Integer, _
        ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, _
        ByVal lpValue As String, ByVal cbData As Integer) As Integer

    Public Declare Function RegSetValueExLong Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hkey As Integer, _
        ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, _
        ByRef lpValue As Integer, ByVal cbData As Integer) As Integer

    'Enum Regisry Subkey
    Public Declare Function RegEnumKey Lib "advapi32.dll" Alias "RegEnumKeyA" (ByVal hkey As Integer, _
        ByVal iSubKey As Integer, ByVal szBuffer As String, ByVal cbBuf As Integer) As Integer

    Public Declare Function RegEnumKeyEx Lib "advapi32.dll" Alias "RegEnumKeyExA" (ByVal hkey As Integer, _
        ByVal dwIndex As Integer, ByVal lpName As String, ByRef lpcbName As Integer, _
        ByVal lpReserved As Integer, ByVal lpClass As String, ByRef lpcbClass As Integer, _
        ByRef lpftLastWriteTime As FILETIME) As Integer
#End Region

#Region " Registry Functions"
    Public Function SetValueEx(ByVal hkey As Integer, ByRef sValueName As String, ByRef lType As Integer, _
    ByRef vValue As Object) As Integer
        Dim lValue As Integer
        Dim sValue As String

        Select Case lType
            Case REG_SZ
                ' The terminator is counted in the length passed, so "abc" is written as 4
                ' characters.
                sValue = vValue & Chr(0)
                SetValueEx = RegSetValueExString(hkey, sValueName, 0, lType, sValue, Len(sValue))
            ' Any other lType writes nothing and returns 0, which callers read as success.
            Case REG_DWORD
                lValue = vValue
                SetValueEx = RegSetValueExLong(hkey, sValueName, 0, lType, lValue, 4)
        End Select

    End Function

    Public Function QueryValueEx(ByVal lhKey As Integer, ByVal szValueName As String, ByRef vValue As Object) As Integer
        Dim lResult As Integer
        Dim lValueType As Integer
        Dim sValue As String
        Dim lValue As Integer
        Dim lDataBufSize As Integer

        ' Any runtime error, including the one raised below, jumps to L1 and returns whatever
        ' lResult holds at that moment.
        On Error GoTo L1

        'Get the value type and the size of its data
        lResult = RegQueryValueExNULL(lhKey, szValueName, 0, lValueType, 0, lDataBufSize)
        If lResult <> ERROR_NONE Then
            ' Reached when the value is missing or unreadable; the API's error code, not 5,
            ' becomes the return value. A missing value or key gives 2, the number ERROR_BADKEY
            ' holds here.
            Error 5
        End If

        Select Case lValueType


            Case REG_SZ

                ' The first query filled in lDataBufSize, so the buffer is exactly as large as the
                ' stored data, terminator included.
                sValue = New String(vbNullChar, lDataBufSize)
                lResult = RegQueryValueExString(lhKey, szValueName, 0, lValueType, sValue, lDataBufSize)

                If lResult = ERROR_NONE Then

                    'You have to remove the terminating NULL by truncating the data from the lenght 
                    'of the returned string minus the terminating NULL itself. A concise way of doing
                    'this is to just use the Left function to strip off the NULL and all characters to
                    'the right of it.

                    vValue = Left(sValue, InStr(sValue & vbNullChar, vbNullChar) - 1)

                Else
                    vValue = Nothing
                End If


            Case REG_DWORD
                lResult = RegQueryValueExLong(lhKey, szValueName, 0, lValueType, lValue, lDataBufSize)
                If lResult = ERROR_NONE Then
                    vValue = lValue
                End If

            ' Any type other than REG_SZ or REG_DWORD returns -1 and leaves vValue untouched.
            Case Else
                'unsupported data type
                lResult = -1
        End Select

L0:
        QueryValueEx = lResult
        Exit Function
L1:
        Resume L0
    End Function

    Public Function EnumKey(ByVal hkey As Integer, ByVal lSubKey As Integer, _
        ByRef rsSubKey As String) As Integer
        ' Static, so one 1024-character buffer is shared by every call; the name ends at the first
        ' null.
        Static sBuffer As New FixedLengthString(1024)
        Dim lResult As Integer
        Dim iNull As Short

        lResult = RegEnumKey(hkey, lSubKey, sBuffer.Value, 1024)
        If lResult = ERROR_NONE Then
            iNull = InStr(sBuffer.Value, Chr(0))
            If iNull Then
                rsSubKey = Left(sBuffer.Value, iNull - 1)

            Else
                rsSubKey = sBuffer.Value
            End If
        Else
            rsSubKey = ""
        End If
        EnumKey = lResult
    End Function

    Public Function Cad_GetRegistryValue(ByVal hkey As Integer, ByVal Path As String, _
                                     ByVal KeyName As String, ByRef RetValue As String, _
                                     ByVal defValue As String, ByRef errVal As Integer) As Boolean
        'This function reads a value from the registry
        Dim ret As Boolean
        Dim lResult As Integer
        Dim RegKey As Integer

        ret = False

        errVal = ERROR_NONE
        ' -1 marks "no handle yet", so the close at the end only runs after an open or create
        ' succeeded.
        RegKey = -1

        'open the key
        lResult = RegOpenKeyEx(hkey, Path, 0, KEY_QUERY_VALUE, RegKey)

        'if opened, then try to read the specified value
        If (lResult = ERROR_NONE) Then
            lResult = QueryValueEx(RegKey, KeyName, RetValue)

            If (lResult = ERROR_NONE) Then
                'Read opertation succeed
                ret = True
            ElseIf (lResult = ERROR_BADKEY) Then
                'Key does not exists
                ret = True
                ' A missing value counts as success with an empty result unless a non-empty
                ' default is given below.
                RetValue = ""
            End If
        ElseIf (lResult = ERROR_BADKEY) Then
            'Key does not exists
            ret = True
            RetValue = ""
        End If

        'if read operation failed, then...
        If (lResult <> ERROR_NONE And defValue <> "") Then
            'if the specified key does not exists, then create it and set the specified
            'default value
            If RegKey >= 0 Then
                lResult = RegCloseKey(RegKey)
                RegKey = -1
            End If
            lResult = RegCreateKeyEx(hkey, Path, 0, REG_SZ, _
                            REG_OPTION_NON_VOLATILE, KEY_ALL_ACCESS, 0, RegKey, 0)
            If (lResult = ERROR_NONE) Then
                'key created: set the default value...
                lResult = SetValueEx(RegKey, KeyName, REG_SZ, defValue)
                If (lResult = ERROR_NONE) Then
                    ret = True
                    RetValue = defValue
                Else
                    ' errVal is only filled on the create and write paths; a failed read with no
                    ' default leaves it at ERROR_NONE.
                    errVal = lResult
                End If
            Else
                'create key failed
                errVal = lResult
            End If
        End If

        'close the registry key
        If RegKey >= 0 Then
            lResult = RegCloseKey(RegKey)
        End If

        Cad_GetRegistryValue = ret
    End Function

    Public Function Cad_SetRegistryValue(ByVal hkey As Integer, ByVal Path As String, _
                                     ByVal KeyName As String, ByVal newValue As String, _
                                     ByVal Create As Boolean, ByRef errVal As Integer) As Boolean
        'This function stores a value to the registry
        'If creat = False ==> does not create the specified key if it does not exists
        Dim ret As Boolean
        Dim lResult As Integer
        Dim RegKey As Integer

        ret = False
        errVal = ERROR_NONE
        ' -1 marks "no handle yet", so only an opened or created key is closed.
        RegKey = -1

        'open the key if it exystes
        lResult = RegOpenKeyEx(hkey, Path, 0, KEY_ALL_ACCESS, RegKey)

        'If the specified key exists, then set the value for that key
        If (lResult = ERROR_NONE) Then
            lResult = SetValueEx(RegKey, KeyName, REG_SZ, newValue)
            If (lResult = ERROR_NONE) Then
                ret = True
            End If
        End If

        ' A failed open or a failed write both fall through to creating the key. With Create False
        ' the function returns False and errVal stays ERROR_NONE.
        If lResult <> ERROR_NONE And Create = True Then
            'the open operation failed

            'if the specified key does not exists, then create it and set the specified
            'Value
            If RegKey >= 0 Then
                lResult = RegCloseKey(RegKey)
                RegKey = -1
            End If
            lResult = RegCreateKeyEx(hkey, Path, 0, REG_SZ, _
                            REG_OPTION_NON_VOLATILE, KEY_ALL_ACCESS, 0, RegKey, 0)
            If (lResult = ERROR_NONE) Then
                'key created: set value
                lResult = SetValueEx(RegKey, KeyName, REG_SZ, newValue)
                If (lResult = ERROR_NONE) Then
                    ret = True
                Else
                    errVal = lResult
                End If
            Else
                'create key failed
                errVal = lResult
            End If
        End If

        'close the registry key
        If RegKey >= 0 Then
            lResult = RegCloseKey(RegKey)
        End If

        Cad_SetRegistryValue = ret
    End Function

    Public Function Cad_GetRegistrySubkeys(ByVal hkey As Integer, ByVal Path As String, _
                                           ByRef retKeys() As String, ByRef errVal As Integer) As Boolean
        'This function builds a list of the specified path registry subkeys
        Dim ret As Boolean
        Dim lResult As Integer
        Dim RegKey As Integer
        Dim subVal As String
        Dim endkey As Boolean
        Dim idx As Integer

        ret = False
        errVal = ERROR_NONE
        RegKey = -1

        ' Slot 0 is always an empty placeholder; subkey names start at index 1. Two subkeys give
        ' UBound 2 with names in retKeys(1) and retKeys(2).
        ReDim retKeys(0)

        'open the key if it exystes
        lResult = RegOpenKeyEx(hkey, Path, 0, KEY_ENUMERATE_SUB_KEYS, RegKey)

        'If the specified key exists, then enumerate its subkeys
        If (lResult = ERROR_NONE) Then
            endkey = False
            idx = 0
            ' Enumeration stops at the first non-zero result, normally ERROR_NO_MORE_ITEMS after
            ' the last index.
            While Not endkey
                lResult = EnumKey(RegKey, idx, subVal)

                If lResult = ERROR_NONE Then
                    ReDim Preserve retKeys(UBound(retKeys) + 1)
                    retKeys(UBound(retKeys)) = subVal
                    idx = idx + 1
                    ' The result is True only if at least one subkey was found; an empty key and a
                    ' failed open both give False, and errVal is never changed.
                    ret = True
                Else
                    endkey = True
                End If
            End While

        End If


        'close the registry key
        If RegKey >= 0 Then
            lResult = RegCloseKey(RegKey)
        End If

        Cad_GetRegistrySubkeys = ret
    End Function

#End Region

End Module
