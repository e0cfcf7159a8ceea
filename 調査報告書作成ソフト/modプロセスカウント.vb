' Counts how many loaded-module file paths across all running processes contain a given name.
' Fun_プロセス数取得 gets the process IDs from EnumProcesses and passes each one to subプロセス名リスト作成. That
' routine opens the process, enumerates its modules and appends each module's full path to a
' string array that is shared ByRef and grows as it goes. The array always ends with one empty
' slot, which the counting loop skips. A match is a case-sensitive substring match.
Imports System.Runtime.InteropServices

Module modプロセスカウント

    ' 関数宣言____________________________________________________


    Declare Function OpenProcess Lib "kernel32" ( _
         ByVal dwDesiredAccess As Integer, _
         ByVal bInheritHandle As Integer, _
         ByVal dwProcessId As Integer) As Integer

    Declare Function EnumProcesses Lib "Psapi.dll" ( _
        ByRef lpidProcess As Integer, _
        ByVal cb As Integer, _
        ByRef cbNeeded As Integer) As Integer

    Declare Function EnumProcessModules Lib "Psapi.dll" ( _
        ByVal hProcess As Integer, _
        ByRef lphModule As Integer, _
        ByVal cb As Integer, _
        ByRef lpcbNeeded As Integer) As Integer

    Declare Function GetModuleBaseName Lib "Psapi.dll" Alias _
        "GetModuleBaseNameA" ( _
            ByVal hProcess As Integer, _
            ByVal hModule As Integer, _
            <MarshalAs(UnmanagedType.AnsiBStr)> _
        ByRef lpBaseName As String, _
            ByVal nSize As Integer) As Integer

    Declare Function GetModuleFileNameEx Lib "Psapi.dll" Alias _
        "GetModuleFileNameExA" ( _
            ByVal hProcess As Integer, _
            ByVal hModule As Integer, _
            ByRef lpFilename As Byte, _
            ByVal nSize As Integer) As Integer

    Declare Function CloseHandle Lib "kernel32" ( _
        ByVal hObject As Integer) As Integer


    ' 定数宣言____________________________________________________

    '   OpenProcessの第１引数
    Public Const PROCESS_TERMINATE = &H1
    Public Const PROCESS_CREATE_THREAD = &H2
    Public Const PROCESS_VM_OPERATION = &H8
    Public Const PROCESS_VM_READ = &H10
    Public Const PROCESS_VM_WRITE = &H20
    Public Const PROCESS_DUP_HANDLE = &H40
    Public Const PROCESS_CREATE_PROCESS = &H80
    Public Const PROCESS_SET_QUOTA = &H100
    Public Const PROCESS_SET_INFORMATION = &H200
    Public Const PROCESS_QUERY_INFORMATION = &H400

    ' Function_____________________________________________________

    Function Fun_プロセス数取得(ByVal strプロセス名 As String) As Short

        ' メモリー上の実行プロセスで「strプロセス名」の数をカウント

        Dim i As Integer
        Dim lngプロセス数 As Integer
        Dim カウンタ As Short
        Dim lngシステムプロセス数 As Integer
        Dim lngRet As Integer
        ' The upper bound is PROCESS_QUERY_INFORMATION - 1 (&H400 - 1 = 1023), so the buffer holds
        ' 1024 process IDs and EnumProcesses is told it has 1024 * 4 = 4096 bytes.
        Dim arrプロセスID(PROCESS_QUERY_INFORMATION - 1) As Integer
        Dim arrプロセス名リスト() As String

        ' The list starts with one empty slot because the sub writes at the current upper bound
        ' and then extends it, so after n paths the array has n + 1 slots.
        ReDim arrプロセス名リスト(0)

        ' Passing element 0 ByRef hands the API the start of the array, which it fills in place;
        ' lngシステムプロセス数 receives the bytes written, not a count.
        lngRet = EnumProcesses(arrプロセスID(0), (UBound(arrプロセスID) + 1) * 4, lngシステムプロセス数)
        ' Bytes are divided by the 4-byte size of an ID, e.g. 480 bytes gives 120 processes.
        lngプロセス数 = lngシステムプロセス数 / 4

        For i = 0 To lngプロセス数 - 1

            ' プロセス名リスト作成

            subプロセス名リスト作成(arrプロセスID(i), arrプロセス名リスト)
        Next

        カウンタ = 0

        ' Stops at UBound - 1 so the trailing empty slot is not tested.
        For i = 0 To UBound(arrプロセス名リスト) - 1

            ' vbBinaryCompare makes the test case-sensitive, and any path containing the name
            ' counts, e.g. "EXCEL.EXE" matches "C:\Office\EXCEL.EXE".
            If InStr(1, arrプロセス名リスト(i), strプロセス名, vbBinaryCompare) > 0 Then

                ' 指定したプロセス名に一致したらカウンタをインクリメント

                カウンタ = カウンタ + 1
            End If

            ' Lets the UI process messages between entries, since the list can be long.
            System.Windows.Forms.Application.DoEvents()

        Next

        ' カウンタに入ってる数を返す

        Fun_プロセス数取得 = カウンタ

    End Function

    ''' <summary>
    ''' Appends the full path of every module in the given process to the shared list; a process
    ''' that cannot be opened adds nothing.
    ''' </summary>
    Private Sub subプロセス名リスト作成(ByVal lngProcessID As Integer, _
                                                    ByRef strプロセス名リスト() As String)

        ' プロセス名リスト作成

        Dim i As Integer, hProc As Integer
        Dim lngプロセス数 As Integer, lngシステムプロセス数 As Integer
        Dim lngプロセスカウンタ As Integer, lngファイル名バイト数 As Integer
        ' Reused here for module handles rather than process IDs, again with room for 1024
        ' entries.
        Dim arrプロセスID(PROCESS_QUERY_INFORMATION - 1) As Integer
        ' 256-byte ANSI path buffer; only 255 is passed as its size.
        Dim arrファイル名(255) As Byte

        ' Module enumeration needs both query and VM-read rights; if access is refused, hProc is 0
        ' and the list is left unchanged.
        hProc = OpenProcess( _
                    PROCESS_QUERY_INFORMATION _
                    Or PROCESS_VM_READ, _
                    0, _
                    lngProcessID)

        If hProc <> 0 Then
            If EnumProcessModules(hProc, arrプロセスID(0), _
                                                        (UBound(arrプロセスID) + 1) * 4, lngシステムプロセス数) Then

                '実行ファイル名取得

                lngプロセス数 = Math.Min(lngシステムプロセス数, (UBound(arrプロセスID) + 1) * 4) / 4
                ' Writing starts at the empty last slot left by the previous call.
                lngプロセスカウンタ = UBound(strプロセス名リスト)
                For i = 0 To lngプロセス数 - 1
                    ' The return value is the number of bytes copied without the terminator; a
                    ' failed call returns 0 and stores an empty string.
                    lngファイル名バイト数 = GetModuleFileNameEx( _
                                                    hProc, _
                                                    arrプロセスID(i), _
                                                    arrファイル名(0), _
                                                    UBound(arrファイル名))
                    ' The bytes are decoded as Shift_JIS (code page 932) to match the ANSI entry
                    ' point, taking only the byte count the call returned.
                    strプロセス名リスト(lngプロセスカウンタ) = System.Text.Encoding.GetEncoding(932).GetString(arrファイル名, 0, lngファイル名バイト数)
                    lngプロセスカウンタ = lngプロセスカウンタ + 1
                    ' Adds a new empty slot after each stored path, keeping the trailing-blank
                    ' rule.
                    ReDim Preserve strプロセス名リスト(lngプロセスカウンタ)

                Next i

            End If
        End If

        ' Runs even when hProc is 0.
        CloseHandle(hProc)

    End Sub
End Module
