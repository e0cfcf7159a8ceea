' Builds a sectional-building survey report in Excel by copying a template workbook into a folder
' for the selected surveyor and report number, then filling its "区分建物" sheet with a fixed sequence
' of section writers while a progress bar advances on frmWait. Two flags pick the result. Print
' mode prints through a temporary workbook and deletes it. PDF mode saves the workbook, exports it
' from a second Excel instance, deletes the workbook and opens the PDF. The default leaves the
' saved workbook open in a visible Excel. If earlier output exists, a Yes/No/Cancel prompt decides
' whether to reopen it, overwrite it or stop. IO failures and other failures are caught
' separately, and both release the Excel objects.
Imports GrapeCity.Win.Editors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.IO

Partial Public Class frm調査報告書_区分建物
    Inherits System.Windows.Forms.Form

    '章省略
    '調査報告書保存先パス

    Private Sub Sub_調査報告書出力(Optional ByVal flgPDF As Boolean = False, Optional ByVal flgPrint As Boolean = False)

        ' These three COM references are declared outside the Try so that every exit path,
        ' including both Catch blocks, can hand them to Sub_OfficeClose.
        Dim objExcel As Object = Nothing
        Dim objBook As Object = Nothing
        Dim objWS調査報告書 As Object = Nothing

        Dim strSQL As New System.Text.StringBuilder
        Dim strFilePath調査報告書 As String = ""
        Dim strFilePathPDF As String = ""
        Dim strFolderPath調査報告書 As String
        Dim strDTFld As String = ""

        Dim strWork As String = ""
        Dim TukisyoObj As System.Diagnostics.Process

        ' Set only after frmWait has been shown, so the Catch blocks close the wait form only when
        ' it is actually open.
        Dim flgStart As Boolean = False

        Try
            If objExcel Is Nothing Then
                ' Excel is started before the existing-file prompt, so the Yes and Cancel branches
                ' below must shut this instance down themselves before leaving.
                objExcel = CreateObject("Excel.Application")
            End If

            strSQL.Length = 0
            strSQL.AppendLine("SELECT 資格者氏名 FROM 土地家屋調査士台帳 ")
            ' The surveyor name read here becomes part of the output folder path; if no row is
            ' found, strDTFld stays empty and the path simply lacks the name.
            strSQL.AppendLine("WHERE ID = " & G_選択土地家屋調査士)

            Using tbl = Fun_GetTableDataMDB(strSQL.ToString)
                If tbl IsNot Nothing AndAlso tbl.Rows.Count > 0 Then
                    strDTFld = tbl.Rows(0)("資格者氏名").ToString
                End If
            End Using

            '報告書出力先設定値取得
            Dim RepoPath As String = ""
            Fun_設定値取得("報告書保存先", RepoPath)
            ' An unset save-location setting falls back to a "調査報告書" folder under the application
            ' directory.
            If RepoPath = "" Then
                RepoPath = My.Application.Info.DirectoryPath & "\調査報告書"
            End If

            ' This server-side folder is only created; the variable is overwritten on the next
            ' assignment, so output goes to the folder under RepoPath.
            strFolderPath調査報告書 = G_SVPath & "\調査報告書\" & strDTFld & "\" & G_報告書番号
            If Not Directory.Exists(strFolderPath調査報告書) Then Directory.CreateDirectory(strFolderPath調査報告書)

            ' The ID is zero-padded to two digits before the name, so for example ID 3 with name X
            ' gives the folder segment "03X".
            strFolderPath調査報告書 = RepoPath & "\" & G_選択土地家屋調査士.ToString("00") & strDTFld & "\" & G_報告書番号
            P_画像保存先パス = strFolderPath調査報告書
            If Not Directory.Exists(strFolderPath調査報告書) Then Directory.CreateDirectory(strFolderPath調査報告書)

            Dim strFilePath原紙調査報告書 As String = G_SVPath & "\原紙\調査報告書改定様式_区分建物.xlsx"

            ' Print takes precedence over PDF when both flags are True; each mode writes to its
            ' own workbook file name, so the modes do not overwrite each other's files.
            If flgPrint Then
                strFilePath調査報告書 = strFolderPath調査報告書 & "\調査報告書_区分建物_印刷用.xlsx"
            Else
                If flgPDF Then
                    strFilePath調査報告書 = strFolderPath調査報告書 & "\調査報告書_区分建物_PDF用.xlsx"
                    strFilePathPDF = strFolderPath調査報告書 & "\調査報告書_区分建物.pdf"
                Else
                    strFilePath調査報告書 = strFolderPath調査報告書 & "\調査報告書_区分建物.xlsx"
                End If
            End If

            If flgPrint Then
                ' A leftover print workbook is only temporary, so it is deleted without asking.
                strWork = Dir(strFilePath調査報告書)
                If Not strWork = "" Then File.Delete(strFilePath調査報告書)
            Else
                If flgPDF Then
                    ' PDF mode checks for the PDF, not the workbook. Yes opens the existing PDF
                    ' with its associated program, Cancel stops, and No falls through to
                    ' regenerate and overwrite it.
                    strWork = Dir(strFilePathPDF)
                    If Not strWork = "" Then

                        Select Case MsgBox("前回作成した調査報告書が存在します。" & vbCr & "この調査報告書を開きますか？" & vbCr & vbCr & "は　い：出力済の調査報告書を開きます。" & vbCr & "いいえ：上書きして新しい調査報告書を作成します。", vbYesNoCancel + vbQuestion)

                            Case vbYes
                                TukisyoObj = System.Diagnostics.Process.Start(strFilePathPDF)
                                Call Sub_OfficeClose(objExcel, objBook, objWS調査報告書)
                                Exit Sub

                            Case vbCancel
                                Call Sub_OfficeClose(objExcel, objBook, objWS調査報告書)
                                Exit Sub

                        End Select
                    End If
                Else
                    strWork = Dir(strFilePath調査報告書)
                    If Not strWork = "" Then

                        Select Case MsgBox("前回作成した調査報告書が存在します。" & vbCr & "この調査報告書を開きますか？" & vbCr & vbCr & "は　い：出力済の調査報告書を開きます。" & vbCr & "いいえ：上書きして新しい調査報告書を作成します。", vbYesNoCancel + vbQuestion)

                            Case vbYes
                                ' Yes reuses the Excel instance started above and leaves the
                                ' workbook open and visible; the reference is dropped rather than
                                ' closed so the user keeps the window.
                                objBook = objExcel.Workbooks.Open(Filename:=strFilePath調査報告書)

                                objExcel.Visible = True
                                objExcel.ActiveWindow.Activate()
                                Call fncWinFront(objBook.Application.Caption) 'Excelを前面に表示
                                objBook = Nothing
                                Exit Sub

                            Case vbCancel
                                Call Sub_OfficeClose(objExcel, objBook, objWS調査報告書)
                                Exit Sub

                        End Select
                    End If
                End If
            End If

            ' FileCopy overwrites any existing target; if that file is open elsewhere, the
            ' resulting IOException reaches the first Catch block, which shows the "file may be
            ' open" message.
            FileCopy(strFilePath原紙調査報告書, strFilePath調査報告書)

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            frmWait.Show()
            flgStart = True

            ' Extra progress steps are added from the grids. Two grids contribute the number in
            ' column 0 of their last row, and the situation grid contributes column 2 of its last
            ' row. Val turns non-numeric text into 0. The owner grid adds one step per six rows,
            ' rounded, so 11 rows give (11 + 1) \ 6 = 2.
            Dim lngMax報告書行数 As Integer = 0
            With spr報告書02_建物敷地.Sheets(0)
                If .RowCount > 0 Then
                    lngMax報告書行数 = lngMax報告書行数 + CInt(Val(.GetText(.RowCount - 1, 0)))
                End If
            End With

            With spr報告書02_専有部分.Sheets(0)
                If .RowCount > 0 Then
                    lngMax報告書行数 = lngMax報告書行数 + CInt(Val(.GetText(.RowCount - 1, 0)))
                End If
            End With

            With spr報告書03_登記名義人等.Sheets(0)
                If .RowCount > 0 Then
                    lngMax報告書行数 = lngMax報告書行数 + (.RowCount + 1) \ 6
                End If
            End With

            With spr報告書07_現地の状況.Sheets(0)
                If .RowCount > 0 Then
                    lngMax報告書行数 = lngMax報告書行数 + CInt(Val(.GetText(.RowCount - 1, 2)))
                End If
            End With

            '総ページ数を取得する為　プログレスバーを表示
            With frmWait
                .Text = "書類出力中"
                ' 27 fixed steps plus the grid-derived ones; this method itself advances the bar
                ' twelve times, once after each section writer.
                .ProgressBar1.Maximum = 27 + lngMax報告書行数
                .ProgressBar1.Value = 0
                .lblMsg.Text = "書類の出力を行っています・・・"
                .Enabled = True
                Application.DoEvents()
            End With

            '調査報告書出力
            frmWait.Refresh()

            Dim flgWrite As Boolean

            strWork = ""
            Call Fun_設定値取得("章省略", strWork)
            ' Only the exact setting value "1" turns chapter omission on; an empty or any other
            ' value turns it off.
            If strWork = "1" Then
                P_章省略 = True
            Else
                P_章省略 = False
            End If

            objBook = objExcel.Workbooks.Open(Filename:=strFilePath調査報告書)

            With objBook

                With objExcel
                    .ScreenUpdating = False

                    ' Manual calculation, no screen updates and no events while the sheet is
                    ' written; the matching restore to automatic calculation happens after the
                    ' page-break step.
                    .Calculation = -4135
                    .EnableEvents = False
                End With

                '-------------------------------------------
                '区分建物()
                '-------------------------------------------
                objWS調査報告書 = objBook.Worksheets("区分建物")
                objWS調査報告書.Activate()

                Sub_出力処理0(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理01_登記の目的(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Dim flgData形態 As Boolean = False
                ' Each of the three part-2 writers returns whether it wrote anything; only when
                ' all three return False is the part-2 title removed.
                flgData形態 = Fun_出力処理02_一棟の建物の形態(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Dim flgData敷地 As Boolean = False
                flgData敷地 = Fun_出力処理02_建物敷地(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Dim flgData専有 As Boolean = False
                flgData専有 = Fun_出力処理02_専有部分(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()
                If flgData形態 = False AndAlso flgData敷地 = False AndAlso flgData専有 = False Then
                    Sub_出力処理02_タイトル削除(objWS調査報告書)
                End If

                Sub_出力処理03_所有権登記名義人等(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理04_登記原因(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理05_資料(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理06_登記原因(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理07_現地の状況(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理08_補足(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                Sub_出力処理09_調査図(objWS調査報告書)
                frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
                Application.DoEvents()

                'クリップボードをクリア
                My.Computer.Clipboard.Clear()

                '改ページ設定
                Call Sub_Excel改ページ調整(objWS調査報告書, 199 + P_追加行数)

                With objExcel
                    .EnableEvents = True

                    .Calculation = -4105
                    .ScreenUpdating = True
                End With

            End With

            If flgPrint Then
                ' The workbook is saved before printing; whether the sheet is printed depends on
                ' the result of the Excel dialog shown next.
                objBook.Save()

                frmWait.Close()

                objExcel.Visible = True
                objExcel.ActiveWindow.Activate()
                Call fncWinFront(objBook.Application.Caption) 'Excelを前面に表示

                ' Excel is briefly made visible only to bring it to the front, then hidden again
                ' before the dialog opens.
                objExcel.Visible = False

                flgWrite = objExcel.Dialogs(9).Show()
                If flgWrite Then
                    objWS調査報告書.PrintOut()
                End If

                objBook.Close()
                objExcel.Quit()

                ' After printing, the workbook is closed, Excel is quit and the temporary print
                ' workbook is deleted, so print mode leaves no file behind.
                If File.Exists(strFilePath調査報告書) Then File.Delete(strFilePath調査報告書)

            Else
                If flgPDF Then
                    ' The filled workbook is saved and closed in the first instance, then reopened
                    ' in a second instance with alerts turned off, and the export runs there.
                    objBook.Save()
                    objBook.Close()

                    Dim xlApp As Object
                    Dim xlBook As Object
                    Dim xlBooks As Object
                    Dim xlSheet As Object

                    xlApp = CreateObject("Excel.Application")
                    xlApp.DisplayAlerts = False
                    xlBooks = xlApp.Workbooks
                    xlBook = xlBooks.Open(strFilePath調査報告書)
                    xlSheet = xlBook.Sheets
                    Dim flgExportOK As Boolean = True

                    Try
                        xlBook.ExportAsFixedFormat(Type:=0, Filename:=strFilePathPDF, Quality:=0, IncludeDocProperties:=True, IgnorePrintAreas:=False, OpenAfterPublish:=False)
                        xlBook.Save()

                        If xlSheet IsNot Nothing Then
                            Try
                            Finally
                                Sub_MRComObject(xlSheet)
                            End Try
                        End If
                        If xlBook IsNot Nothing Then
                            Try
                                xlBook.Close()
                            Finally
                                Sub_MRComObject(xlBook)
                            End Try
                        End If
                        If xlBooks IsNot Nothing Then
                            Try
                            Finally
                                Sub_MRComObject(xlBooks)
                            End Try
                        End If

                    Catch ex As Exception
                        ' The error is only reported here. Execution continues to the deletion
                        ' below, and the PDF is not opened.
                        flgExportOK = False
                        Call Sub_出力エラー("PDF出力", "調査報告書", Err, strFilePathPDF)
                    Finally
                        ' Runs whether or not the export succeeded: the second instance's objects
                        ' are closed, and the first instance is quit and its COM object released.
                        Call Sub_OfficeClose(xlApp, xlBook, xlSheet)
                        If objExcel IsNot Nothing Then
                            Try
                                objExcel.Quit()
                            Finally
                                Sub_MRComObject(objExcel)
                            End Try
                        End If
                    End Try

                    ' The intermediate PDF workbook is deleted on success and on failure; the PDF
                    ' is opened only when the export did not throw.
                    File.Delete(strFilePath調査報告書)

                    If flgExportOK Then TukisyoObj = System.Diagnostics.Process.Start(strFilePathPDF)

                Else

                    ' Default mode makes Excel and the workbook window visible, puts the selection
                    ' at B2, saves, and then only drops the references, so the workbook stays open
                    ' for the user.
                    objBook.Application.Visible = True
                    objBook.Windows(1).Visible = True


                    objWS調査報告書.Range("B2").Select()
                    objWS調査報告書.Range("B2").Activate()

                    objBook.Save()
                    objBook.Activate()
                    Call fncWinFront(objBook.Application.Caption) 'Excelを前面に表示

                    objBook = Nothing
                    objExcel = Nothing
                End If
            End If

            frmWait.Close()
            Me.Activate()
            Windows.Forms.Cursor.Current = Cursors.Default


            objWS調査報告書 = Nothing
            objBook = Nothing

        Catch ex_io As System.IO.IOException

            ' Reached mostly when a target file is locked. The cleanup closes the wait form if it
            ' was shown, re-enables and activates this form, and releases Excel before showing the
            ' message.
            If flgStart = True Then frmWait.Close()


            Me.Enabled = True
            Me.Activate()

            Call Sub_OfficeClose(objExcel, objBook, objWS調査報告書)
            Windows.Forms.Cursor.Current = Cursors.Default

            ' In PDF mode the message names the PDF path, and any leftover intermediate workbook
            ' is deleted; in the other modes the workbook path is shown.
            If flgPDF Then
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf _
                    & "作成済みのファイルが既に開かれている可能性があります" & vbCrLf _
                      & "ファイルを閉じてから再度出力して下さい" & vbCrLf _
                    & vbCrLf _
                    & "ファイル：" & strFilePathPDF _
                    , vbInformation)

                If File.Exists(strFilePath調査報告書) Then File.Delete(strFilePath調査報告書)
            Else
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf _
                    & "作成済みのファイルが既に開かれている可能性があります" & vbCrLf _
                      & "ファイルを閉じてから再度出力して下さい" & vbCrLf _
                    & vbCrLf _
                    & "ファイル：" & strFilePath調査報告書 _
                    , vbInformation)
            End If

        Catch ex As Exception
            ' Any other failure gets the same cleanup, followed by a generic error report through
            ' Sub_ErrMsg.
            If flgStart = True Then frmWait.Close()

            Me.Enabled = True
            Me.Activate()

            Call Sub_OfficeClose(objExcel, objBook, objWS調査報告書)
            Windows.Forms.Cursor.Current = Cursors.Default

            Call Sub_ErrMsg("調査報告書出力", Err)
        End Try
    End Sub

End Class
