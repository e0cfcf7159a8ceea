' Reads and writes typed registry values through the managed Microsoft.Win32.Registry classes, and
' separately switches end-user-defined characters on or off through gdi32. Each public registry
' function maps an hKeyConstants value to a managed root key. It then creates the subkey (setters)
' or opens it read-only (getters), chooses what to do from a RegTypeConstants value and closes the
' key. Exceptions are never passed on: the functions fall back to False, the caller's default or
' Nothing. The "2" variants work with byte arrays and also report their outcome through the ByRef
' lngSize code.
Imports System.Runtime.InteropServices

Module modレジストリ操作
#Region "定数宣言"
    '----------------------レジストリ操作関連-----------------------

    '32Bitの戻り値
    Private Const ERROR_SUCCESS = 0
    Private Const ERROR_MORE_DATA = 234

    '第5引数の定数
    Private Const REG_OPTION_NON_VOLATILE = 0 '値が保存されることを指定

    ' レジストリキーを変更する時に使用
    Private Const KEY_QUERY_VALUE = &H1
    Private Const KEY_ENUMERATE_SUB_KEYS = &H8
    Private Const KEY_NOTIFY = &H10
    Private Const KEY_CREATE_SUB_KEY = &H4
    Private Const KEY_CREATE_LINK = &H20
    Private Const KEY_SET_VALUE = &H2

    ''' <summary>
    ''' The flags add up to 1 + 2 + 4 + 8 + &amp;H20 + &amp;H10 = &amp;H3F. Clearing bit
    ''' &amp;H100000 leaves that value unchanged, since no flag sets it.
    ''' </summary>
    Private Const KEY_ALL_ACCESS = (KEY_QUERY_VALUE + KEY_SET_VALUE + _
                                    KEY_CREATE_SUB_KEY + KEY_ENUMERATE_SUB_KEYS + _
                                    KEY_CREATE_LINK + KEY_NOTIFY) And (Not &H100000)
    ''' <summary>
    ''' 1 + 8 + &amp;H10 = &amp;H19.
    ''' </summary>
    Private Const KEY_READ = (KEY_QUERY_VALUE + KEY_ENUMERATE_SUB_KEYS + _
                                    KEY_NOTIFY) And (Not &H100000)
    ''' <summary>
    ''' 2 + 4 = 6.
    ''' </summary>
    Private Const KEY_WRITE = (KEY_SET_VALUE + KEY_CREATE_SUB_KEY) And (Not &H100000)

#End Region

#Region " 列挙体定義 "
#Region " hKeyConstants (enum) "
    ''' <summary>
    ''' Declared As Integer, so the &amp;H8000000x literals are negative Int32 values; the functions
    ''' compare them only against these same members.
    ''' </summary>
    Public Enum hKeyConstants As Integer
        HKEY_CLASSES_ROOT = &H80000000
        HKEY_CURRENT_USER = &H80000001
        HKEY_LOCAL_MACHINE = &H80000002
        HKEY_USERS = &H80000003
        HKEY_PERFORMANCE_DATA = &H80000004
        HKEY_CURRENT_CONFIG = &H80000005
        HKEY_DYN_DATA = &H80000006
    End Enum
#End Region
#Region " RegTypeConstants (enum) "
    Public Enum RegTypeConstants
        REG_SZ = 1
        REG_BINARY = 3
        REG_DWORD = 4
        ''' <summary>
        ''' Shares the value 4 with REG_DWORD, so a Case REG_DWORD branch handles both names.
        ''' </summary>
        REG_DWORD_LITTLE_ENDIAN = 4
    End Enum
#End Region
#End Region

#Region " エンタープライズ版大善・大愚挙用関数 "
    Private Declare Function EnableEUDC Lib "gdi32" Alias "EnableEUDC"(ByVal fEnableEUDC As Int32) As Int32
    '■■■********************************************************************
    '■■■
    '■■■  機能              : 大善・大愚用の関数
    '■■■  機能説明        : EnableEUDC関数にTrue=1　False=0を送る
    '■■■
    '■■■********************************************************************
    Public Function GaijiEnable(ByVal pStatus As Boolean) As Integer
        If pStatus Then
            Return EnableEUDC(1)
        Else
            Return EnableEUDC(0)
        End If
    End Function
#End Region

    Private Declare Function RegCreateKeyEx Lib "advapi32" Alias "RegCreateKeyExA" _
                               (ByVal hKey As Integer, _
                                ByVal lpSubKey As String, _
                                ByVal Reserved As Integer, _
                                ByVal lpClass As String, _
                                ByVal dwOptions As Integer, _
                                ByVal samDesired As Integer, _
                                ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, _
                                ByRef phkResult As Integer, _
                                ByRef lpdwDisposition As Integer) As Integer

    Private Declare Function RegSetValueEx Lib "advapi32" Alias "RegSetValueExA" _
                               (ByVal hKey As Integer, _
                                ByVal lpValueName As String, _
                                ByVal Reserved As Integer, _
                                ByVal dwType As Integer, _
                                ByRef szData As String, _
                                ByVal cbData As Integer) As Integer

    Private Declare Function RegOpenKeyEx Lib "advapi32" Alias "RegOpenKeyExA" _
                               (ByVal hKey As Integer, _
                                ByVal lpSubKey As String, _
                                ByVal ulOptions As Integer, _
                                ByVal samDesired As Integer, _
                                ByRef phkResult As Integer) As Integer

    <DllImport("advapi32.dll", EntryPoint:="RegQueryValueEx", CharSet:=CharSet.Unicode, SetLastError:=True)> _
    Private Function RegQueryValueEx(ByVal hKey As IntPtr, _
            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpValueName As String, _
                ByVal lpReserved As Integer, _
                ByRef lpType As Integer, _
                <MarshalAs(UnmanagedType.LPTStr)> _
                    ByVal lpData As String, _
                    ByRef lpcbData As Integer) As Integer
    End Function

    Private Declare Function RegCloseKey Lib "advapi32" Alias "RegCloseKey" _
                               (ByVal hKey As Integer) As Integer

    ''' <summary>
    ''' Field order follows the Win32 structure of the same name that RegCreateKeyEx takes by
    ''' reference.
    ''' </summary>
    Public Structure SECURITY_ATTRIBUTES 'RegCreateKeyEx関数で使用
        Public nLength As Integer
        Public lpSecurityDescriptor As Integer
        Public bInheritHandle As Integer
    End Structure

    ''' <summary>
    ''' Returns True only after a DWORD or string value is written. lnghInKey and lngType are ByRef
    ''' but are never changed.
    ''' </summary>
    Public Function RegSetValue(ByRef lnghInKey As hKeyConstants, _
                                ByVal strSubKey As String, _
                                ByVal strValName As String, _
                                ByRef lngType As RegTypeConstants, _
                                ByVal varValue As Object) As Boolean

        '-----------------------------------------------------------
        'レジストリ値設定
        'REG_SZ			4byte文字列
        'REG_BINARY		バイナリデータ
        'REG_DWORD		4byte数値データ
        '-----------------------------------------------------------

        Try

            RegSetValue = False

            Dim objSubKeyClasses As Microsoft.Win32.RegistryKey = Nothing

            ' CreateSubKey opens the subkey, or creates it if it is missing. If the hive matches
            ' no Case, the variable stays Nothing, the later calls on it throw, and the outer
            ' Catch returns False.
            Select Case lnghInKey

                Case hKeyConstants.HKEY_CLASSES_ROOT
                    objSubKeyClasses = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_CURRENT_USER
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_LOCAL_MACHINE
                    objSubKeyClasses = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_USERS
                    objSubKeyClasses = Microsoft.Win32.Registry.Users.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_PERFORMANCE_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.PerformanceData.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_CURRENT_CONFIG
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentConfig.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_DYN_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.DynData.CreateSubKey(strSubKey)

            End Select


            ' The inner Finally closes the key even when parsing or writing throws, and the
            ' exception still reaches the outer Catch.
            Try
            Select Case lngType
                ' Integer.Parse receives varValue converted to a string, so "12" or 12 both store
                ' 12. An Int32 passed to SetValue is written as REG_DWORD. Text that is not
                ' numeric throws FormatException, and the result is False.
                Case RegTypeConstants.REG_DWORD
                    '数値型（DWORD）
                    objSubKeyClasses.SetValue(strValName, Integer.Parse(varValue))
                    RegSetValue = True
                ' ToString gives a string, which SetValue writes as REG_SZ. Any other type,
                ' including REG_BINARY, matches no Case and returns False, but the subkey has
                ' already been created.
                Case RegTypeConstants.REG_SZ
                    '文字列型（SZ)
                    objSubKeyClasses.SetValue(strValName, varValue.ToString())
                    RegSetValue = True
            End Select
            Finally
                objSubKeyClasses.Close()
            End Try


        Catch ex As Exception
            RegSetValue = False

        End Try

    End Function

    ''' <summary>
    ''' Writes a byte array only when lngType is REG_BINARY. lngSize is a status code, not a length:
    ''' 2 after a successful write, 0 otherwise.
    ''' </summary>
    Public Function RegSetValue2(ByRef lnghInKey As hKeyConstants, _
                                 ByVal strSubKey As String, _
                                 ByVal strValName As String, _
                                 ByRef lngType As RegTypeConstants, _
                                 ByRef lngSize As Integer, _
                                 ByRef bytValue() As Byte) As Boolean

        '-----------------------------------------------------------
        'レジストリ値設定 (バイナリデータ)
        'REG_SZ			4byte文字列
        'REG_BINARY		バイナリデータ
        'REG_DWORD		4byte数値データ
        '-----------------------------------------------------------

        Try

            lngSize = 0
            RegSetValue2 = False

            Dim objSubKeyClasses As Microsoft.Win32.RegistryKey = Nothing

            Select Case lnghInKey

                Case hKeyConstants.HKEY_CLASSES_ROOT
                    objSubKeyClasses = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_CURRENT_USER
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_LOCAL_MACHINE
                    objSubKeyClasses = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_USERS
                    objSubKeyClasses = Microsoft.Win32.Registry.Users.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_PERFORMANCE_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.PerformanceData.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_CURRENT_CONFIG
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentConfig.CreateSubKey(strSubKey)
                Case hKeyConstants.HKEY_DYN_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.DynData.CreateSubKey(strSubKey)

            End Select

            ' A Byte() passed to SetValue is stored as REG_BINARY; any other lngType leaves the
            ' result False and lngSize 0.
            Select Case lngType

                Case RegTypeConstants.REG_BINARY
                    'バイナリデータの書き込み
                    objSubKeyClasses.SetValue(strValName, bytValue)
                    RegSetValue2 = True
                    lngSize = 2
            End Select
            objSubKeyClasses.Close()


        Catch ex As Exception
            lngSize = 0
            RegSetValue2 = False
        End Try
    End Function
    ''' <summary>
    ''' Returns varDefault when the subkey is missing or an exception occurs. Once the subkey opens,
    ''' the result comes from the stored value, even if that value is absent.
    ''' </summary>
    Public Function RegGetValue(ByRef lnghInKey As hKeyConstants, _
                                ByVal strSubKey As String, _
                                ByVal strValName As String, _
                                ByRef lngType As RegTypeConstants, _
                                ByVal varDefault As Object) As Object

        '-----------------------------------------------------------
        '値取り出し
        '-----------------------------------------------------------

        Try
            Dim intTmp As Integer
            Dim varTmp As Object
            Dim strTmp As String
            varTmp = Nothing

            ' Set first so the early Exit Function for a missing subkey returns the default.
            RegGetValue = varDefault

            'キーを開く（なし場合、何もしない）

            Dim objSubKeyClasses As Microsoft.Win32.RegistryKey = Nothing

            Select Case lnghInKey

                Case hKeyConstants.HKEY_CLASSES_ROOT
                    ' OpenSubKey with False opens read-only and returns Nothing when the subkey
                    ' does not exist, which the following check handles.
                    objSubKeyClasses = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_CURRENT_USER
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_LOCAL_MACHINE
                    objSubKeyClasses = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_USERS
                    objSubKeyClasses = Microsoft.Win32.Registry.Users.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_PERFORMANCE_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.PerformanceData.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_CURRENT_CONFIG
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_DYN_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.DynData.OpenSubKey(strSubKey, False)

            End Select


            If objSubKeyClasses Is Nothing Then
                Exit Function
            End If

            Try
            Select Case lngType
                ' CType on a missing value (Nothing) gives 0, not the default. A stored string
                ' such as "5" converts to 5. Text that does not convert throws, and the Catch
                ' returns the default.
                Case RegTypeConstants.REG_DWORD '数値型(DWORD)


                    intTmp = CType(objSubKeyClasses.GetValue(strValName), Integer)
                    varTmp = intTmp

                ' DirectCast needs an actual String, so a value stored as DWORD throws and the
                ' default is returned; a missing value gives Nothing.
                Case RegTypeConstants.REG_SZ '文字列型(SZ)
                    strTmp = DirectCast(objSubKeyClasses.GetValue(strValName), String)

                    varTmp = strTmp


            End Select
            Finally
                objSubKeyClasses.Close()
            End Try


            ' Overwrites the default even when varTmp is Nothing, for example when lngType is
            ' REG_BINARY or the value is missing.
            RegGetValue = varTmp

        Catch ex As Exception
            RegGetValue = varDefault
        End Try
    End Function

    ''' <summary>
    ''' Reads a REG_BINARY value. lngSize reports the outcome: 1 means the subkey is missing, 2
    ''' means a non-Nothing array was read, and 0 means the value was absent or an error occurred.
    ''' </summary>
    Public Function RegGetValue2(ByRef lnghInKey As hKeyConstants, _
                                 ByVal strSubKey As String, _
                                 ByVal strValName As String, _
                                 ByRef lngType As RegTypeConstants, _
                                 ByRef lngSize As Integer, _
                                 ByVal varDefault As Object) As Byte()
        '-----------------------------------------------------------
        '値取り出し
        '-----------------------------------------------------------

        Try
            Dim varTmp As Object
            Dim bytTmp() As Byte
            Dim bytRet() As Byte
            varTmp = Nothing
            bytTmp = Nothing
            bytRet = Nothing
            ' The default is used only if it is a Byte(). If varDefault is Nothing, GetType throws
            ' and the Catch returns Nothing with lngSize 0.
            If varDefault.GetType Is GetType(Byte()) Then
                bytRet = CType(varDefault, Byte())
            End If
            'キーを開く（なし場合、何もしない）

            Dim objSubKeyClasses As Microsoft.Win32.RegistryKey = Nothing

            Select Case lnghInKey

                Case hKeyConstants.HKEY_CLASSES_ROOT
                    objSubKeyClasses = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_CURRENT_USER
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_LOCAL_MACHINE
                    objSubKeyClasses = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_USERS
                    objSubKeyClasses = Microsoft.Win32.Registry.Users.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_PERFORMANCE_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.PerformanceData.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_CURRENT_CONFIG
                    objSubKeyClasses = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(strSubKey, False)
                Case hKeyConstants.HKEY_DYN_DATA
                    objSubKeyClasses = Microsoft.Win32.Registry.DynData.OpenSubKey(strSubKey, False)

            End Select

            ' Only this path returns the caller's default array.
            If objSubKeyClasses Is Nothing Then
                lngSize = 1
                RegGetValue2 = bytRet
                Exit Function
            End If

            Try
            Select Case lngType
                ' CType to Byte() throws for a value of another stored type, and the Catch returns
                ' Nothing.
                Case RegTypeConstants.REG_BINARY
                    'バイナリデータの読み込み
                    bytTmp = CType(objSubKeyClasses.GetValue(strValName), Byte())
            End Select
            Finally
                objSubKeyClasses.Close()
            End Try

            ' The default is discarded once the subkey has opened, so a missing value returns
            ' Nothing rather than the default.
            bytRet = bytTmp

            lngSize = 2

            If bytRet Is Nothing Then
                lngSize = 0
            End If

            RegGetValue2 = bytRet

        Catch ex As Exception
            RegGetValue2 = Nothing
            lngSize = 0
        End Try
    End Function

End Module
