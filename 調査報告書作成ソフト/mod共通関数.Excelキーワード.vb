' Reads, finds and overwrites Excel cell contents through late-bound COM objects, so every member
' takes the workbook or sheet as Object. Sub_Excelキーワード抽出 collects tokens written as 『…』 from
' every sheet into a keyword array that starts at index 1. The two replacement routines take such
' a keyword array and a value array with matching indexes, and write each value over the cell that
' holds its keyword. Element 0 of both arrays is never read.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Module mod共通関数


    ''' <summary>
    ''' Returns the cell's value as text, or an empty string when the sheet is Nothing or the cell
    ''' is empty. The Finally blocks release the cell and the Cells range even when reading throws.
    ''' </summary>
    Function Get_ExcelCell(ByVal objExcelBookSheet As Object, ByVal Row As Integer, ByVal Col As Integer) As String

        Dim objExcelCell As Object = Nothing
        Dim objExcelBookRange = Nothing
        Dim strレコード As String = ""


        If IsNothing(objExcelBookSheet) = False Then
            Try
                objExcelBookRange = objExcelBookSheet.Cells
                Try
                    objExcelCell = objExcelBookRange(Row, Col)
                    strレコード = objExcelCell.value
                    If IsNothing(strレコード) Then strレコード = ""
                Finally
                    If IsNothing(objExcelCell) = False Then
                        ' A second release runs when the first call still leaves the reference
                        ' count above zero.
                        If System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcelCell) > 0 Then
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcelCell)
                        End If
                        objExcelCell = Nothing
                    End If
                End Try
            Finally
                If IsNothing(objExcelBookRange) = False Then
                    If System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcelBookRange) > 0 Then
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcelBookRange)
                    End If
                    objExcelBookRange = Nothing
                End If
            End Try
        End If
        Return strレコード
    End Function

    Sub GetSheetRange(ByVal objExcelBookSheet As Object, ByVal RangeString As String, ByRef objExcelBookRange As Object)

        ' The range comes back through the ByRef argument and belongs to the caller, who passes it
        ' to ReleaseSheetRange when finished.
        objExcelBookRange = objExcelBookSheet.Range(RangeString)

    End Sub

    Sub ReleaseSheetRange(ByRef objExcelBookRange As Object)

        ' A Nothing range is ignored, so this can be called on a range that was never obtained.
        If IsNothing(objExcelBookRange) Then Exit Sub
        Sub_MRComObject(objExcelBookRange)

    End Sub

    'Sheet全て置換
    Sub Sub_Excelキーワード置換(ByRef objExcelDoc As Object, ByRef strキーワード() As String, ByRef str内容() As String)

        Dim I1 As Integer
        Dim row As Integer
        Dim col As Integer
        Dim obj検索 As Object = Nothing

        ' Sheet indexes start at 1, and the keyword loop also starts at 1 because element 0 holds
        ' no keyword.
        For I1 = 1 To objExcelDoc.Sheets.Count

            With objExcelDoc.Sheets(I1)

                For i2 = 1 To UBound(strキーワード)

                    ' Only the first match after A1 is handled, so each keyword is replaced in at
                    ' most one cell per sheet. The same search runs again below to read the row
                    ' and the column.
                    obj検索 = .Cells.Find(What:=strキーワード(i2), After:=.Cells(1, 1), LookIn:=-4123, LookAt:=2, searchorder:=1, SearchDirection:=1, MatchCase:=False)
                    If obj検索 Is Nothing Then
                    Else
                        row = .Cells.Find(What:=strキーワード(i2), After:=.Cells(1, 1), LookIn:=-4123, LookAt:=2, searchorder:=1, SearchDirection:=1, MatchCase:=False).Row
                        col = .Cells.Find(What:=strキーワード(i2), After:=.Cells(1, 1), LookIn:=-4123, LookAt:=2, searchorder:=1, SearchDirection:=1, MatchCase:=False).Column
                        ' The whole cell value is overwritten, not just the keyword part. For
                        ' example, a cell reading 『氏名』様 ends up holding only str内容(i2).
                        .Cells(row, col) = str内容(i2)

                    End If
                Next
            End With
        Next
    End Sub

    'Sheet全て置換2
    Sub Sub_Excelキーワード置換2(ByVal objExcelDoc As Object, ByVal strキーワード() As String, ByVal str内容() As String)

        Dim I1 As Integer
        Dim row As Integer
        Dim col As Integer
        Dim obj検索 As Object = Nothing
        Dim objExcelBookSheets As Object
        Dim objExcelBookSheet As Object

        ' The sheet collection and each sheet are held in variables so that they can be released
        ' after use.
        objExcelBookSheets = objExcelDoc.Sheets
        For j = 1 To objExcelBookSheets.count

            objExcelBookSheet = objExcelBookSheets(j)

            'Sheet全てを置換

            With objExcelBookSheet

                For I1 = 1 To UBound(strキーワード)

                    obj検索 = Nothing

                    ' The search starts again from A1 after each write and stops only when no cell
                    ' matches, so every cell containing the keyword is replaced. A value that
                    ' itself contains its keyword would go on matching, so values must not contain
                    ' their keywords.
                    Do

                        obj検索 = .Cells.Find(What:=strキーワード(I1), After:=.Cells(1, 1), LookIn:=-4123, LookAt:=2, searchorder:=1, SearchDirection:=1, MatchCase:=False)

                        If IsNothing(obj検索) = False Then
                            row = obj検索.Row
                            col = obj検索.Column
                            .Cells(row, col) = str内容(I1)
                        End If

                    Loop While IsNothing(obj検索) = False

                Next

            End With

            '解放
            Sub_MRComObject(objExcelBookSheet)

        Next
        Sub_MRComObject(objExcelBookSheets)

    End Sub


    '**********************************************
    '機能：キーワード取得(検索列）
    '返値：キーワード配列
    '**********************************************

    Sub Sub_Excelキーワード抽出(ByRef objExcelDoc As Object, ByRef strキーワード() As String)

        Dim moji As String
        Dim str抽出 As String
        Dim col As Integer
        Dim I1 As Integer
        Dim b As Boolean
        Dim obj検索 As Object = Nothing
        Dim obj最初 As Object

        ' Clears the output array. Slot 0 stays empty and tokens are appended from index 1, which
        ' matches the loops in the replacement routines.
        ReDim strキーワード(0)

        For I1 = 1 To objExcelDoc.Sheets.Count

            With objExcelDoc.Sheets(I1)

                col = .Columns.Count

                'Excel検索
                obj検索 = .Cells.Find(What:="『*』", After:=.Cells(1, 1), LookIn:=-4123, LookAt:=2, searchorder:=1, SearchDirection:=1, MatchCase:=False)
                ' The pattern 『*』 matches cells that contain a 『 followed later by a 』. Nothing
                ' means the sheet has no such cell.
                If obj検索 Is Nothing Then
                Else

                    ' The first hit is kept because FindNext wraps around the sheet. The loop
                    ' stops when it returns to this address.
                    obj最初 = obj検索

                    Do

                        moji = obj検索.Text

                        ' For example, the text 『氏名』様『住所』 yields 『氏名』, and after cutting past the
                        ' first 』 it yields 『住所』. Text that has a 『 but no 』 ends the scan by
                        ' emptying moji.
                        Do While InStr(moji, "『") <> 0

                            If InStr(moji, "』") > 0 Then

                                b = False

                                str抽出 = Mid(moji, InStr(moji, "『"))
                                str抽出 = Left(str抽出, InStr(str抽出, "』"))

                                For i2 = 1 To UBound(strキーワード)

                                    If strキーワード(i2) = str抽出 Then

                                        b = True
                                        Exit For

                                    End If

                                Next

                                ' These two tokens are never added to the array, even when they
                                ' are found.
                                If str抽出 = "『別紙番号』" Or str抽出 = "『隣接地所有者別紙先』" Then b = True

                                If b = False Then
                                    ' The array grows by one for each new token. Tokens that are
                                    ' already listed were caught by the loop above.
                                    ReDim Preserve strキーワード(UBound(strキーワード) + 1)
                                    strキーワード(UBound(strキーワード)) = str抽出
                                End If

                                moji = Mid(moji, InStr(moji, "』") + 1)
                            Else
                                moji = ""
                            End If

                        Loop

                        'Excel検索
                        obj検索 = .Cells.FindNext(After:=.Cells(obj検索.Row, obj検索.Column))
                        ' FindNext can return Nothing, and the address check below would fail on
                        ' that, so the loop ends here first.
                        If obj検索 Is Nothing Then Exit Do

                    Loop While obj検索.Address <> obj最初.Address
                End If
            End With
        Next

    End Sub

End Module
