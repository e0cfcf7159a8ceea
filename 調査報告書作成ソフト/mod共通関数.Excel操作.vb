' Shared helpers for two jobs: splitting a property location into the prefix of a unit's house
' number plus the lines of its site-right locations, and driving Excel or Word through late-bound
' COM objects. Option Strict Off is what lets calls such as objExcelBooks.Open and objApp.Quit
' bind late on Object. The Excel helpers run in order: Excel_Init creates the application and its
' Workbooks, Excel_FileOpen opens a book, GetExcelBookSheet picks a sheet, and ExcelFileSaveClose,
' ReleaseExcelSheet and Excel_Quit hand each object to Sub_MRComObject. State lives in the ByRef
' Object variables the caller owns and passes to every step. Fun_CheckOfficeFileOpened reports a
' locked output file beforehand, and ExcelDisp shows a finished one.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Runtime.InteropServices

Partial Module mod共通関数

    ''' <summary>
    ''' Cuts the joined location down to the town part for the house-number prefix, then splits the
    ''' site-right lot list into pairs of lines. Both output arrays are rebuilt from index 0, which
    ''' stays empty; entries start at index 1 and the two arrays always share one bound.
    ''' </summary>
    Friend Sub Sub_所在転記時_家屋番号敷地権住所取得(ByVal str所在1 As String, ByVal str所在2 As String, ByRef str専有家屋番号 As String, ByRef ary敷地権所在1 As String(), ByRef ary敷地権所在2 As String())
        Dim lngCnt_fori As Integer
        Dim str区切文字 As String
        Dim str地域名 As String
        Dim str所在 As String
        Dim str地域名_大和高田市 As Boolean
        Dim str地域名_岡崎市 As Boolean
        Dim str地域名_伊勢崎市 As Boolean
        Dim str地域名_阿波市 As Boolean
        Dim str地域名_沼津市 As Boolean
        Dim str地域名_太田市 As Boolean
        Dim str地域名_横浜市鶴見区 As Boolean
        Dim str地域名_小野市 As Boolean
        Dim str地域名_四日市市 As Boolean

        Dim lngPos_banchi_S As Integer
        Dim lngPos_ku_S As Integer

        Dim str1文字 As String

        Dim str1, str2 As String '※ 豊川一丁目１０番 かつ 豊川一丁目 の場合

        ' The default "、" is kept when none of the three marks appears; only one separator is used
        ' for the whole string.
        str区切文字 = "、"
        str専有家屋番号 = ""

        ReDim ary敷地権所在1(0)
        ReDim ary敷地権所在2(0)
        str所在 = VB.Trim(str所在1) & VB.Trim(str所在2)

        If str所在 = "" Then Exit Sub

        ' Checked in order, so "、" wins over "・", which wins over the half-width "･".
        If VB.InStr(str所在, "、") > 0 Then
            str区切文字 = "、"
        ElseIf VB.InStr(str所在, "・") > 0 Then
            str区切文字 = "・"
        ElseIf VB.InStr(str所在, "･") > 0 Then
            str区切文字 = "･"
        End If

        ' Town names beginning with 市場 would stop the later backward search for 市 or 区 inside the
        ' town name, so these known places get a fixed start position instead.
        str地域名_横浜市鶴見区 = VB.InStr(str所在, "横浜市鶴見区市場上町") > 0 Or _
                        VB.InStr(str所在, "横浜市鶴見区市場下町") > 0 Or _
                        VB.InStr(str所在, "横浜市鶴見区市場西中町") > 0 Or _
                        VB.InStr(str所在, "横浜市鶴見区市場東中町") > 0 Or _
                        VB.InStr(str所在, "横浜市鶴見区市場富士見町") > 0 Or _
                        VB.InStr(str所在, "横浜市鶴見区市場大和町") > 0

        If str地域名_横浜市鶴見区 = True Then
            ' Adding 6, the length of 横浜市鶴見区, lands just after 区; the scan below then finds that 区
            ' and keeps the same position.
            lngPos_ku_S = VB.InStr(str所在, "横浜市鶴見区") + 6
        Else
            'str所在から地域名まで読込み
            str地域名_大和高田市 = VB.InStr(str所在, "大和高田市市場中町") > 0
            str地域名_岡崎市 = VB.InStr(str所在, "岡崎市市場町") > 0
            str地域名_伊勢崎市 = VB.InStr(str所在, "伊勢崎市市場町") > 0
            str地域名_阿波市 = VB.InStr(str所在, "阿波市市場町") > 0
            str地域名_沼津市 = VB.InStr(str所在, "沼津市市場町") > 0
            str地域名_小野市 = VB.InStr(str所在, "小野市市場町") > 0
            str地域名_四日市市 = VB.InStr(str所在, "四日市市市場町") > 0
            str地域名_太田市 = VB.InStr(str所在, "太田市市場町") > 0

            If str地域名_大和高田市 = True Then
                ' Adding 5, the length of 大和高田市, lands on the 市 of 市場中町; the scan below stops on
                ' the city's own 市, so the cut begins at 市場中町.
                lngPos_ku_S = VB.InStr(str所在, "大和高田市市場中町") + 5
            ElseIf str地域名_岡崎市 = True Then
                ' Same pattern for each place below: the offset is the city name's length, so the
                ' cut begins at its 市場町.
                lngPos_ku_S = VB.InStr(str所在, "岡崎市市場町") + 3
            ElseIf str地域名_伊勢崎市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "伊勢崎市市場町") + 4
            ElseIf str地域名_阿波市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "阿波市市場町") + 3
            ElseIf str地域名_沼津市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "沼津市市場町") + 3
            ElseIf str地域名_小野市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "小野市市場町") + 3
            ElseIf str地域名_四日市市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "四日市市市場町") + 4
            ElseIf str地域名_太田市 = True Then
                lngPos_ku_S = VB.InStr(str所在, "太田市市場町") + 3
            Else
                ' General case: find 番地 and walk left over full-width digits to where the lot
                ' number begins.
                lngPos_ku_S = VB.InStr(str所在, "番地")
                If lngPos_ku_S > 0 Then
                    For lngCnt_fori = lngPos_ku_S - 1 To 1 Step -1
                        str1文字 = VB.Mid(str所在, lngCnt_fori, 1)
                        If VB.InStr("１２３４５６７８９０", str1文字) = 0 Then
                            ' If the digits follow 市場 or 市場町, the start moves back onto that 市, so
                            ' the 市/区 search below begins before it and the town keeps its 市場.
                            If lngCnt_fori > 1 AndAlso VB.Mid(str所在, lngCnt_fori - 1, 2) = "市場" Then
                                lngPos_ku_S = lngCnt_fori - 1
                            ElseIf lngCnt_fori > 2 AndAlso VB.Mid(str所在, lngCnt_fori - 2, 3) = "市場町" Then
                                lngPos_ku_S = lngCnt_fori - 2
                            Else
                                ' Otherwise the start is the first digit of the lot number.
                                lngPos_ku_S = lngCnt_fori + 1
                            End If
                            Exit For
                        End If
                    Next lngCnt_fori
                Else
                    ' With no 番地, the 市/区 search runs back from the end of the whole string.
                    lngPos_ku_S = VB.Len(str所在)
                End If
            End If
        End If
        ' Walks left to the nearest 市 or 区 and starts just after it; if neither is found the start
        ' stays as set above. E.g. "東京都新宿区西新宿二丁目８番地": 番地 at 14, digits from 13, 区 at 6, so the cut
        ' is "西新宿二丁目８番地".
        For lngCnt_fori = lngPos_ku_S - 1 To 1 Step -1
            str1文字 = VB.Mid(str所在, lngCnt_fori, 1)

            Select Case str1文字
                Case "市", "区"
                    lngPos_ku_S = lngCnt_fori + 1
                    Exit For
            End Select
        Next lngCnt_fori

        str所在 = VB.Mid(str所在, lngPos_ku_S)

        ' Rewrites each 番地 as 番, one per pass, until none remain.
        Do Until VB.InStr(str所在, "番地") = 0
            str所在 = VB.Left(str所在, (VB.InStr(str所在, "番地") - 1)) & "番" & VB.Mid(str所在, VB.InStr(str所在, "番地") + 2)
        Loop


        ' Only the first entry becomes the prefix: "西新宿二丁目８番、９番" gives "西新宿二丁目８番の".
        If VB.InStr(str所在, str区切文字) > 0 Then
            str地域名 = VB.Left(str所在, (VB.InStr(str所在, str区切文字) - 1))
        Else
            str地域名 = str所在
        End If

        str専有家屋番号 = str地域名 & "の"

        ' Reused as the remaining site-right list; if neither field holds a number before 番地 it
        ' stays empty and no entries are added.
        str地域名 = ""

        str1 = VB.Trim(str所在1)
        str2 = VB.Trim(str所在2)
        ' Looks for 番地 in the first field, then the second; text up to the last non-digit before
        ' the number is the fixed prefix, and the number onward is the list to split.
        lngPos_banchi_S = VB.InStr(str1, "番地")
        If lngPos_banchi_S > 0 Then
            For lngCnt_fori = lngPos_banchi_S - 1 To 1 Step -1
                str1文字 = VB.Mid(str1, lngCnt_fori, 1)
                If VB.InStr("１２３４５６７８９０", str1文字) = 0 Then
                    ' When the number is in the first field, the whole second field joins the list
                    ' and str2 is cleared, so entries are built on str1 alone.
                    str地域名 = VB.Mid(str1, lngCnt_fori + 1) & str2
                    str1 = VB.Left(str1, lngCnt_fori)
                    str2 = ""
                    Exit For
                End If
            Next lngCnt_fori
        Else
            lngPos_banchi_S = VB.InStr(str2, "番地")
            If lngPos_banchi_S > 0 Then
                For lngCnt_fori = lngPos_banchi_S - 1 To 1 Step -1
                    str1文字 = VB.Mid(str2, lngCnt_fori, 1)
                    If VB.InStr("１２３４５６７８９０", str1文字) = 0 Then
                        ' Here str1 is kept whole and str2 keeps only its text before the number,
                        ' so entries become str1 on line one and str2 plus the lot on line two.
                        str地域名 = VB.Mid(str2, lngCnt_fori + 1)
                        str2 = VB.Left(str2, lngCnt_fori)
                        Exit For
                    End If
                Next lngCnt_fori
            End If
        End If

        Do Until VB.InStr(str地域名, "番地") = 0
            str地域名 = VB.Left(str地域名, (VB.InStr(str地域名, "番地") - 1)) & "番" & VB.Mid(str地域名, VB.InStr(str地域名, "番地") + 2)
        Loop

        ' Takes one separator-delimited entry per pass, adding a slot to each array so both stay
        ' in step.
        Do Until str地域名 = ""
            If VB.InStr(str地域名, str区切文字) > 0 Then
                str1文字 = VB.Left(str地域名, (VB.InStr(str地域名, str区切文字) - 1))
                str地域名 = VB.Mid(str地域名, VB.InStr(str地域名, str区切文字) + 1)
            Else
                str1文字 = str地域名
                str地域名 = ""
            End If

            ReDim Preserve ary敷地権所在1(UBound(ary敷地権所在1) + 1)
            ReDim Preserve ary敷地権所在2(UBound(ary敷地権所在2) + 1)

            ' An entry whose first character passes IsNumeric is a further lot under the current
            ' prefix.
            If VB.IsNumeric(VB.Left(str1文字, 1)) Then
                If str2 <> "" Then
                    ary敷地権所在1(UBound(ary敷地権所在1)) = str1
                    ary敷地権所在2(UBound(ary敷地権所在2)) = str2 & str1文字
                Else
                    ' With no second-line prefix, the lot is joined onto line one unless the join
                    ' exceeds 30 characters; e.g. a 28-character str1 plus "１２番" makes 31, so the
                    ' lot goes to line two.
                    If Len(str1 & str1文字) > 30 Then
                        ary敷地権所在1(UBound(ary敷地権所在1)) = str1
                        ary敷地権所在2(UBound(ary敷地権所在2)) = str1文字
                    Else
                        ary敷地権所在1(UBound(ary敷地権所在1)) = str1 & str1文字
                        ary敷地権所在2(UBound(ary敷地権所在2)) = ""
                    End If
                End If
            Else
                ' An entry starting with a non-digit names another town: the rest of the list is
                ' rejoined so the town and its number can be split at the first 番, and that town
                ' becomes the prefix for this entry only; later digit entries use str1 again.
                If str地域名 = "" Then
                    str所在 = str1文字
                Else
                    str所在 = str1文字 & str区切文字 & str地域名
                End If
                lngPos_banchi_S = VB.InStr(str所在, "番")
                If lngPos_banchi_S > 0 Then
                    For lngCnt_fori = lngPos_banchi_S - 1 To 1 Step -1
                        str1文字 = VB.Mid(str所在, lngCnt_fori, 1)
                        If VB.InStr("１２３４５６７８９０", str1文字) = 0 Then
                            str地域名 = VB.Mid(str所在, lngCnt_fori + 1)
                            str所在 = VB.Left(str所在, lngCnt_fori)
                            ' Once cleared, str2 stays empty, so this and later entries use the
                            ' 30-character rule instead of a second-line prefix.
                            str2 = ""
                            Exit For
                        End If
                    Next lngCnt_fori
                End If
                ' Takes the first lot off the remainder as the number for this town.
                If VB.InStr(str地域名, str区切文字) > 0 Then
                    str1文字 = VB.Left(str地域名, (VB.InStr(str地域名, str区切文字) - 1))
                    str地域名 = VB.Mid(str地域名, VB.InStr(str地域名, str区切文字) + 1)
                Else
                    str1文字 = str地域名
                    str地域名 = ""
                End If
                If str2 <> "" Then
                    ary敷地権所在1(UBound(ary敷地権所在1)) = str所在
                    ary敷地権所在2(UBound(ary敷地権所在2)) = str2 & str1文字
                Else
                    If Len(str所在 & str1文字) > 30 Then
                        ary敷地権所在1(UBound(ary敷地権所在1)) = str所在
                        ary敷地権所在2(UBound(ary敷地権所在2)) = str1文字
                    Else
                        ary敷地権所在1(UBound(ary敷地権所在1)) = str所在 & str1文字
                        ary敷地権所在2(UBound(ary敷地権所在2)) = ""
                    End If
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and opening it read/write raises an IOException,
    ''' which is how a lock held by Word, Excel or another PC shows; a missing file returns False.
    ''' int処理タイプ 0 reports a failed creation, 1 reports the open file and brings its window forward,
    ''' other values only return the result.
    ''' </summary>
    Friend Function Fun_CheckOfficeFileOpened(ByVal strFileName As String, ByVal str書類名 As String, Optional ByVal int処理タイプ As Integer = 0) As Boolean
        Dim fs As System.IO.FileStream = Nothing
        Dim msg As String
        Dim processes As System.Diagnostics.Process()
        Dim value1 As String
        Dim val_process As System.Diagnostics.Process
        Dim ex As Exception

        Fun_CheckOfficeFileOpened = False

        If System.IO.File.Exists(strFileName) = False Then
            Exit Function
        End If

        Try
            ' Only IOException is caught; any other exception from the constructor goes to the
            ' caller.
            fs = New System.IO.FileStream(strFileName, System.IO.FileMode.Open)
        Catch ex1 As System.IO.IOException
            Fun_CheckOfficeFileOpened = True
        End Try

        ' The stream is closed at once so the check itself does not hold the file.
        If Not IsNothing(fs) Then
            fs.Close()
            fs.Dispose()
        End If

        If Fun_CheckOfficeFileOpened Then
            Select Case int処理タイプ
                Case 0
                    msg = str書類名
                    msg = msg & "作成に失敗しました。" & vbNewLine
                    msg = msg & "作成済みの書類が開いている可能性があります。" & vbNewLine
                    msg = msg & "ネットワーク版をお使いの方は他のＰＣも確認して下さい。" & vbNewLine
                    MsgBox(msg, MsgBoxStyle.Exclamation, "2in1不動産")
                Case 1
                    msg = "作成済みのファイルが既に開かれています。"
                    MsgBox(msg, MsgBoxStyle.Exclamation, "2in1不動産")

                    Try
                        ' Activates the first Word or Excel process whose main window title
                        ' contains str書類名; errors while listing processes are ignored, leaving
                        ' just the message.
                        processes = System.Diagnostics.Process.GetProcesses()
                        value1 = String.Empty
                        For Each val_process In processes
                            If val_process.ProcessName = "WINWORD" Or val_process.ProcessName = "EXCEL" Then
                                If InStr(val_process.MainWindowTitle, str書類名) > 0 Then
                                    VB.AppActivate(val_process.MainWindowTitle)
                                    Exit For
                                End If
                            End If
                        Next
                    Catch ex
                    End Try

            End Select
        End If

    End Function

    ''' <summary>
    ''' Releases child before parent: sheet, then the document closed without saving, then the
    ''' application after Quit. An exception part-way skips the remaining steps without any report.
    ''' </summary>
    Friend Sub Sub_OfficeClose(ByRef objApp As Object, ByRef objDoc As Object, ByRef objSheet As Object)
        Try

            If objSheet IsNot Nothing Then
                Sub_MRComObject(objSheet)
            End If

            If objDoc IsNot Nothing Then
                objDoc.Close(False)
                Sub_MRComObject(objDoc)
            End If

            If objApp IsNot Nothing Then
                objApp.Quit()
                Sub_MRComObject(objApp)
            End If

            ' Forces a garbage collection after the references are handed to Sub_MRComObject.
            GC.Collect()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file through Process.Start, normally in the program associated with its extension;
    ''' Nothing or an empty name does nothing.
    ''' </summary>
    Friend Sub ExcelDisp(ByVal strFileName As String)
        If IsNothing(strFileName) Then
            Exit Sub
        End If
        If strFileName.Length = 0 Then
            Exit Sub
        End If

        System.Diagnostics.Process.Start(strFileName)
    End Sub
    ''' <summary>
    ''' Opens FileName_ through the given Workbooks and returns the book, its Application and that
    ''' application's caption. DocCaption stays "" when objExcelBooks is Nothing or a step fails; on
    ''' failure the object already obtained goes to Sub_MRComObject.
    ''' </summary>
    Friend Sub Excel_FileOpen(ByVal objExcelBooks As Object, ByRef objExcelBook As Object, ByRef objExcelBookApp As Object, ByRef DocCaption As String, ByVal FileName_ As String)
        DocCaption = ""
        If Not (objExcelBooks Is Nothing) Then
            objExcelBook = Nothing
            Try
                objExcelBook = objExcelBooks.Open(FileName:=FileName_)
                Try
                    objExcelBookApp = objExcelBook.Application
                    DocCaption = objExcelBookApp.Caption
                Catch ex As Exception
                    If Not IsNothing(objExcelBookApp) Then
                        Sub_MRComObject(objExcelBookApp)
                    End If
                End Try
            Catch ex As Exception
                If Not IsNothing(objExcelBook) Then
                    Sub_MRComObject(objExcelBook)
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Creates Excel by late-bound CreateObject and fetches its Workbooks only while objExcelApp is
    ''' Nothing; a repeat call with a live application leaves both arguments as they are.
    ''' </summary>
    Friend Sub Excel_Init(ByRef objExcelApp As Object, ByRef objExcelBooks As Object)
        If objExcelApp Is Nothing Then
            objExcelBooks = Nothing
            Try
                objExcelApp = VB.CreateObject("Excel.Application")
                Try
                    objExcelBooks = objExcelApp.Workbooks
                Catch ex As Exception
                    If Not IsNothing(objExcelBooks) Then
                        Sub_MRComObject(objExcelBooks)
                    End If
                End Try
            Catch ex As Exception
                If Not IsNothing(objExcelApp) Then
                    Sub_MRComObject(objExcelApp)
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Quits Excel, then releases Workbooks before the application; either argument may be Nothing.
    ''' </summary>
    Friend Sub Excel_Quit(ByRef objExcelApp As Object, ByRef objExcelBooks As Object)
        If Not (objExcelApp Is Nothing) Then
            objExcelApp.Quit()
        End If
        If Not IsNothing(objExcelBooks) Then
            Sub_MRComObject(objExcelBooks)
        End If
        If Not IsNothing(objExcelApp) Then
            Sub_MRComObject(objExcelApp)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing without a workbook. SaveMode 1 saves first; save and close errors are ignored
    ''' so the release steps still run, child first: sheet, sheets, application, workbook.
    ''' </summary>
    Friend Sub ExcelFileSaveClose(ByRef objExcelBookSheet As Object, ByRef objExcelBookSheets As Object, ByRef objExcelBookApp As Object, ByRef objExcelBook As Object, Optional ByVal SaveMode As Integer = 0)
        If Not (objExcelBook Is Nothing) Then
            If SaveMode = 1 Then
                Try
                    objExcelBook.Save()
                Catch ex As Exception
                End Try
            End If
            Try
                objExcelBook.Close()
            Catch ex As Exception

            End Try
            If Not IsNothing(objExcelBookSheet) Then
                Sub_MRComObject(objExcelBookSheet)
            End If
            If Not IsNothing(objExcelBookSheets) Then
                Sub_MRComObject(objExcelBookSheets)
            End If
            If Not IsNothing(objExcelBookApp) Then
                Sub_MRComObject(objExcelBookApp)
            End If
            If Not IsNothing(objExcelBook) Then
                Sub_MRComObject(objExcelBook)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reuses objExcelBookSheets if the caller already holds it, else takes the book's Sheets. A
    ''' name picks that sheet; the default empty name picks sheet 1, Excel collections being
    ''' 1-based. A missing sheet or empty collection gives Nothing for the sheet; failing to read
    ''' Sheets gives Nothing for the collection.
    ''' </summary>
    Friend Sub GetExcelBookSheet(ByVal objExcelBook As Object, ByRef objExcelBookSheets As Object, ByRef objExcelBookSheet As Object, Optional ByVal SheetName As String = "")
        Try
            If IsNothing(objExcelBookSheets) Then objExcelBookSheets = objExcelBook.Sheets
            Try
                If SheetName.Length > 0 Then
                    If objExcelBookSheets.Count > 0 Then
                        objExcelBookSheet = objExcelBookSheets(SheetName)
                    Else
                        objExcelBookSheet = Nothing
                    End If
                Else
                    If objExcelBookSheets.Count > 0 Then
                        objExcelBookSheet = objExcelBookSheets(1)
                    Else
                        objExcelBookSheet = Nothing
                    End If
                End If
            Catch ex As Exception
                objExcelBookSheet = Nothing
            End Try
        Catch ex As Exception
            objExcelBookSheets = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Hands the sheet to Sub_MRComObject only when one is held.
    ''' </summary>
    Friend Sub ReleaseExcelSheet(ByRef objExcelBookSheet As Object)
        If Not IsNothing(objExcelBookSheet) Then
            Sub_MRComObject(objExcelBookSheet)
        End If
    End Sub
End Module
