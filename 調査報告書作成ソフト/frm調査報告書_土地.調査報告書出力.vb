' Builds the land survey report as an Excel workbook and keeps the land tab's application numbers
' in step with the survey-plot tab. The tab-change handler copies application numbers from every
' second row of spr報告書01 into spr報告書04, but only while spr報告書04 holds none. Sub_調査報告書出力 copies the
' Excel template into a folder per surveyor and report, and opens it through late-bound COM. It
' then runs the section writers Sub_出力処理0 to Sub_出力処理7 in order on the single 土地 sheet, adjusts
' page breaks, and then prints, exports a PDF, or leaves the workbook open. Two string helpers
' split a decimal string at its first point.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread.Model

Imports ZendaNex

Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

#Region "イベント処理"

    ''' <summary>
    ''' Fills spr報告書04 with application numbers only when it has none yet and spr報告書01 has at least
    ''' one, so numbers the user already entered are never overwritten.
    ''' </summary>
    Private Sub tab報告書_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tab報告書.SelectedIndexChanged

        ' The flag is reused with two meanings: first it stays True only if every 申請番号 cell in
        ' spr報告書04 is blank, then it is reset and set True if spr報告書01 has any number.
        Dim flgShinsei As Boolean = True

        Dim i, j As Integer
        Dim k As Integer
        Dim pCnt0 As Integer
        Dim pCnt1 As Integer

        '----------------------------------------
        '各申請番号のカウント
        '----------------------------------------
        With spr報告書04.Sheets(0)
            For i = 0 To .RowCount - 1
                If .Cells(i, COL_04_申請番号).Text <> "" Then
                    flgShinsei = False
                End If
            Next
        End With

        If flgShinsei = False Then
            Exit Sub
        End If
        '----------------------------------------

        flgShinsei = False

        With spr報告書01.Sheets(0)
            ' spr報告書01 keeps each entry on a pair of rows, and only the even row of each pair
            ' carries the application number.
            For i = 0 To .RowCount - 2 Step 2
                If .Cells(i, COL_01_申請番号).Text <> "" Then
                    flgShinsei = True
                End If
            Next
        End With

        If flgShinsei = False Then
            Exit Sub
        End If

        ' Each pair of rows in spr報告書01 maps to one row in spr報告書04; for example, 10 rows give
        ' pCnt0 = 5.
        pCnt0 = spr報告書01.Sheets(0).RowCount / 2
        pCnt1 = spr報告書04.Sheets(0).RowCount

        '土地tabの行数が地積測量tabの行数より少ない場合行を追加
        If pCnt1 < pCnt0 Then
            With spr報告書04.Sheets(0)
                ' RowCount is raised before the loop so the copy targets already exist.
                .RowCount = pCnt0
                ' Each added row first takes row 0's content and layout, then Sub_行クリア04 clears
                ' it; the argument is j + 1, one more than the zero-based row index.
                For j = pCnt1 To pCnt0 - 1
                    '行コピー
                    .CopyRange(0, 0, j, 0, 1, .ColumnCount, False)
                    '不要行クリア
                    Call Sub_行クリア04(j + 1)
                Next
            End With
        End If

        ' Row k of spr報告書04 receives the number from row k * 2 of spr報告書01; for example, k = 2
        ' reads row 4.
        For k = 0 To pCnt0 - 1
            spr報告書04.Sheets(0).Cells(k, COL_04_申請番号).Text = spr報告書01.Sheets(0).Cells(k * 2, COL_01_申請番号).Text
        Next

    End Sub
#End Region

#Region "ユーザー定義関数"
    ''' <summary>
    ''' Returns the text before the first point, or the whole string when there is none: "123.45"
    ''' gives "123", "123" gives "123", ".5" gives "".
    ''' </summary>
    Private Function Fun_整数部分(ByVal str数値 As String) As String
        If InStr(str数値, ".") > 0 Then
            Fun_整数部分 = str数値.Substring(0, str数値.IndexOf("."))
        Else
            Fun_整数部分 = str数値
        End If
    End Function
    ''' <summary>
    ''' Returns the text after the first point, or an empty string when there is none: "123.45"
    ''' gives "45", "123" gives "".
    ''' </summary>
    Private Function Fun_小数部分(ByVal str数値 As String) As String
        If InStr(str数値, ".") > 0 Then
            Fun_小数部分 = str数値.Substring(str数値.IndexOf(".") + 1)
        Else
            Fun_小数部分 = ""
        End If
    End Function

#End Region

#Region "Excel処理"
    Private Sub cmd出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd出力.Click

        ' Both flags are False, so the button produces the plain workbook and leaves it open in
        ' Excel.
        Sub_調査報告書出力(False, False)

    End Sub

    ''' <summary>
    ''' Runs in one of three modes chosen by the flags: flgPrint prints a temporary workbook, flgPDF
    ''' exports a PDF and deletes the intermediate workbook, and neither saves the workbook and
    ''' shows it. flgPrint is checked first, so it wins when both flags are True. The shared catch
    ''' blocks close the wait form, the Office objects and the COM references.
    ''' </summary>
    Private Sub Sub_調査報告書出力(Optional ByVal flgPDF As Boolean = False, Optional ByVal flgPrint As Boolean = False)

        Dim strTANTOUSHA As String

        Dim sqlTantousha As String
        Dim strFormPath As String
        Dim strFilePath As String = ""
        Dim strSavePath As String
        Dim strSaveFolder As String = ""

        Dim dlgResult As Short
        Dim flgDialog As Boolean

        Dim appExcel As Object = Nothing
        Dim wbkBook As Object = Nothing
        Dim wbkFile As Object = Nothing
        Dim shtSheet01 As Object = Nothing

        Dim flgPrint2 As Boolean = False

        strTANTOUSHA = ""

        Try

            'エクセル起動
            If appExcel Is Nothing Then
                appExcel = VB.CreateObject("Excel.Application")
            End If

            'Workbooks取得
            If wbkBook Is Nothing Then
                wbkBook = appExcel.Workbooks
            End If

            ' Looks up the selected surveyor by ID only to get the name used in the output folder.
            sqlTantousha = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & G_選択土地家屋調査士 & ""

            Using dtTantousha As DataTable = Fun_GetTableDataMDB(sqlTantousha)
                ' With no matching row the name stays empty, and the folder name is the padded ID
                ' alone.
                If dtTantousha IsNot Nothing AndAlso dtTantousha.Rows.Count > 0 Then
                    strTANTOUSHA = dtTantousha.Rows(0)("資格者氏名").ToString
                End If
            End Using

            strSavePath = ""
            Call Fun_設定値取得("報告書保存先", strSavePath)

            If strSavePath = "" Then
                strSavePath = My.Application.Info.DirectoryPath & "\調査報告書"
            End If
            ' The folder is save path \ ID padded to two digits plus surveyor name \ report
            ' number; for example, ID 3 gives a segment starting with "03".
            P_画像保存先パス = strSavePath & "\" & G_選択土地家屋調査士.ToString("00") & strTANTOUSHA & "\" & G_報告書番号
            If Not System.IO.Directory.Exists(P_画像保存先パス) Then
                System.IO.Directory.CreateDirectory(P_画像保存先パス)
            End If
            ' The template is read from the 原紙 folder under G_SVPath and is never modified; it is
            ' copied to strFilePath below.
            strFormPath = G_SVPath & "\原紙\" & "調査報告書改定様式_土地.xlsx"

            '出力ファイルとフォルダ保存先
            If flgPrint Then
                ' The print workbook is temporary and deleted after printing, so an older copy is
                ' removed without asking.
                strFilePath = P_画像保存先パス & "\" & "調査報告書_土地_印刷用.xlsx"
            Else
                If flgPDF Then
                    strFilePath = P_画像保存先パス & "\" & "調査報告書_土地_PDF用.xlsx"
                    ' strSaveFolder holds the full path of the PDF file, not a folder.
                    strSaveFolder = P_画像保存先パス & "\" & "調査報告書_土地.pdf"
                Else
                    strFilePath = P_画像保存先パス & "\" & "調査報告書_土地.xlsx"
                End If
            End If

            '保存場所にファイルが既に存在するか確認 
            If flgPrint Then
                If Dir(strFilePath) <> "" Then
                    System.IO.File.Delete(strFilePath)
                End If
            Else
                If flgPDF Then
                    If Dir(strSaveFolder) <> "" Then
                        dlgResult = MsgBox("前回作成した調査報告書が存在します。" & vbCr _
                                           & "この調査報告書を開きますか？" & vbCr & vbCr _
                                           & "は　い：出力済の調査報告書を開きます。" & vbCr _
                                           & "いいえ：上書きして新しい調査報告書を作成します。",
                                           MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

                        ' Yes opens the existing output and skips regeneration. No falls through
                        ' and rebuilds it. Cancel returns without output.
                        If dlgResult <> MsgBoxResult.No Then
                            appExcel.Quit()
                            Call Sub_MRComObject(wbkBook)
                            Call Sub_MRComObject(appExcel)
                        End If
                        If dlgResult = MsgBoxResult.Yes Then
                            Dim p As Process
                            p = Process.Start(strSaveFolder)
                            Exit Sub
                        ElseIf dlgResult = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                Else
                    ' Yes reopens the existing workbook in this Excel instance and leaves it with
                    ' the user. No falls through and regenerates it. Cancel quits Excel.
                    If Dir(strFilePath) <> "" Then
                        dlgResult = MsgBox("前回作成した調査報告書が存在します。" & vbCr _
                                           & "この調査報告書を開きますか？" & vbCr & vbCr _
                                           & "は　い：出力済の調査報告書を開きます。" & vbCr _
                                           & "いいえ：上書きして新しい調査報告書を作成します。",
                                           MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

                        If dlgResult = MsgBoxResult.Yes Then

                            wbkFile = wbkBook.Open(Filename:=strFilePath)

                            appExcel.Visible = True
                            appExcel.ActiveWindow.Activate()
                            'ウィンドウを前面に移動
                            fncWinFront(appExcel.Caption)

                            wbkFile = Nothing
                            Exit Sub
                        ElseIf dlgResult = MsgBoxResult.Cancel Then
                            appExcel.Quit()
                            Call Sub_MRComObject(wbkBook)
                            Call Sub_MRComObject(appExcel)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' FileCopy overwrites the target. If that file is open in Excel, the IOException
            ' handler below tells the user to close it.
            FileCopy(strFormPath, strFilePath)

            Cursor.Current = Cursors.WaitCursor

            frmWait.Show()

            ' Marks that the wait form is now shown, so the catch blocks close it only in that
            ' case.
            flgPrint2 = True

            With frmWait
                .Text = "書類出力中"
                ' Nine steps: one for each of the eight sections plus one final step before
                ' page-break adjustment.
                .ProgressBar1.Maximum = 9
                .ProgressBar1.Value = 0
                .lblMsg.Text = "書類の出力を行っています・・・"
                .Enabled = True
                System.Windows.Forms.Application.DoEvents()

            End With

            strSavePath = ""
            Call Fun_設定値取得("章省略", strSavePath)

            ' The 章省略 setting reuses strSavePath as a buffer; only the exact value "1" turns P_章省略
            ' on.
            If strSavePath = "1" Then
                P_章省略 = True
            Else
                P_章省略 = False
            End If
            '雛型ファイルを開く
            wbkFile = wbkBook.Open(Filename:=strFilePath)

            With appExcel
                .ScreenUpdating = False
                ' Manual calculation, with screen updating and events off, keeps Excel from
                ' recalculating and redrawing during the writes. The settings are restored after
                ' the sections.
                .Calculation = -4135
                .EnableEvents = False
            End With

            ' All section writers below write into this one worksheet, in this fixed order.
            shtSheet01 = wbkFile.Worksheets("土地")
            shtSheet01.Activate()

            '-----------------------------------------------------
            '１．調査対象土地
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理0(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '２．登記記録
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理1(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '３．地積測量図の転写
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理2(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '４．現況図
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理3(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '５．地番の位置関係
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理4(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '６．対象土地の辿り図
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理5(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '７．隣接土地の辿り図
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理6(shtSheet01)
            '-----------------------------------------------------

            '-----------------------------------------------------
            '８．土地の地積測量図の作成
            '-----------------------------------------------------
            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()
            Call Sub_出力処理7(shtSheet01)
            '-----------------------------------------------------

            frmWait.ProgressBar1.Value = frmWait.ProgressBar1.Value + 1
            System.Windows.Forms.Application.DoEvents()

            '印刷範囲指定（改ページ処理）
            My.Computer.Clipboard.Clear()
            ' The clipboard is cleared first. The last row passed is the base row count of 202
            ' plus P_追加行数.
            Call Sub_Excel改ページ調整(shtSheet01, 202 + P_追加行数)

            With appExcel
                .EnableEvents = True
                ' Calculation goes back to automatic before saving, so saved values are current.
                .Calculation = -4105
                .ScreenUpdating = True
            End With

            If flgPrint Then
                '上書き保存
                wbkFile.Save()
                frmWait.Close()

                appExcel.Visible = True

                appExcel.ActiveWindow.Activate()
                'ウィンドウを前面に移動
                fncWinFront(wbkFile.Application.Caption)

                ' Excel is made visible only long enough to bring its window to the front, then
                ' hidden again before the built-in dialog is shown.
                appExcel.Visible = False

                ' The sheet is printed only when the dialog returns True.
                flgDialog = appExcel.Dialogs(9).Show()

                If flgDialog Then
                    '印刷実行
                    shtSheet01.PrintOut()
                End If

                '閉じる
                wbkFile.Close()
                appExcel.Quit()

                Call Sub_MRComObject(shtSheet01)
                Call Sub_MRComObject(wbkFile)
                Call Sub_MRComObject(wbkBook)
                Call Sub_MRComObject(appExcel)

                ' The print workbook is deleted once printed, so no print copy remains in the
                ' report folder.
                If System.IO.File.Exists(strFilePath) Then
                    System.IO.File.Delete(strFilePath)
                End If

            ElseIf flgPDF Then
                '上書き保存
                wbkFile.Save()

                '閉じる
                wbkFile.Close()
                appExcel.Quit()

                Call Sub_MRComObject(shtSheet01)
                Call Sub_MRComObject(wbkFile)
                Call Sub_MRComObject(wbkBook)
                Call Sub_MRComObject(appExcel)

                ' Any earlier PDF is removed first, so a PDF found after the export belongs to
                ' this run.
                If System.IO.File.Exists(strSaveFolder) Then
                    System.IO.File.Delete(strSaveFolder)
                End If

                Dim oExcelApp As Object
                Dim oExcelBook As Object
                Dim oSheet As Object

                ' A separate Excel instance with alerts off opens the saved workbook for
                ' ExportAsFixedFormat.
                oExcelApp = CreateObject("Excel.Application")
                oExcelApp.DisplayAlerts = False

                oExcelBook = oExcelApp.Workbooks
                oSheet = oExcelBook.Open(strFilePath)

                Try
                    ' Type 0 selects PDF output. IgnorePrintAreas False keeps the print areas and
                    ' page breaks set by Sub_Excel改ページ調整.
                    oSheet.ExportAsFixedFormat(Type:=0, Filename:=strSaveFolder, Quality:=0, IncludeDocProperties:=True,
                                               IgnorePrintAreas:=False, OpenAfterPublish:=False)

                    oSheet.Close()
                    oExcelApp.Quit()
                Catch ex As Exception
                    Call Sub_出力エラー("PDF出力", "調査報告書", Err, strSaveFolder)
                    ' On export failure the error is reported and the workbook is closed without
                    ' saving, so the intermediate file is left unchanged before it is deleted
                    ' below.
                    oSheet.Close(SaveChanges:=False)
                    oExcelApp.Quit()
                Finally
                    'オブジェクトを開放する
                    Call Sub_MRComObject(oSheet)
                    Call Sub_MRComObject(oExcelBook)
                    Call Sub_MRComObject(oExcelApp)
                End Try

                ' The intermediate PDF workbook is always removed, whether or not the export
                ' worked.
                If System.IO.File.Exists(strFilePath) Then
                    System.IO.File.Delete(strFilePath)
                End If

                ' The PDF opens in the default viewer only if the export actually created it.
                If System.IO.File.Exists(strSaveFolder) Then
                    Dim p As Process
                    p = Process.Start(strSaveFolder)
                End If

            Else

                ' The plain workbook stays open and visible in Excel for editing, with the cursor
                ' placed at B2 before saving.
                wbkFile.Application.Visible = True
                wbkFile.Windows(1).Visible = True
                shtSheet01.Range("B2").Select()
                shtSheet01.Range("B2").Activate()

                wbkFile.Save()
                wbkFile.Activate()
                'ウィンドウを前面に移動
                fncWinFront(wbkFile.Application.Caption)
            End If
            ' The COM references are released in every mode, but in plain mode Excel itself keeps
            ' running with the workbook open.
            Call Sub_MRComObject(shtSheet01)
            Call Sub_MRComObject(wbkFile)
            Call Sub_MRComObject(wbkBook)
            Call Sub_MRComObject(appExcel)

            frmWait.Close()

            Me.Activate()
            Cursor.Current = Cursors.Default

            Exit Sub

        Catch ex As System.IO.IOException

            ' An IOException most often comes from FileCopy or Save hitting a file that is already
            ' open, which is what the message tells the user.
            If flgPrint2 Then
                frmWait.Close()
            End If

            Call Sub_OfficeClose(appExcel, wbkFile, shtSheet01)

            Me.Enabled = True
            Me.Activate()

            Call Sub_MRComObject(shtSheet01)
            Call Sub_MRComObject(wbkFile)
            Call Sub_MRComObject(wbkBook)
            Call Sub_MRComObject(appExcel)

            Cursor.Current = Cursors.Default
            ' In PDF mode the message names the PDF path, and the intermediate workbook is deleted
            ' so the next run starts clean.
            If flgPDF Then
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf &
                       "作成済みのファイルが既に開かれている可能性があります" & vbCrLf &
                       "ファイルを閉じてから再度出力して下さい" & vbCrLf & vbCrLf &
                       "ファイル：" & strSaveFolder,
                        MsgBoxStyle.Information)

                If System.IO.File.Exists(strFilePath) Then
                    System.IO.File.Delete(strFilePath)
                End If
            Else
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf &
                       "作成済みのファイルが既に開かれている可能性があります" & vbCrLf &
                       "ファイルを閉じてから再度出力して下さい" & vbCrLf & vbCrLf &
                       "ファイル：" & strFilePath,
                        MsgBoxStyle.Information)

            End If
        Catch ex As Exception
            If flgPrint2 Then
                frmWait.Close()
            End If

            Call Sub_OfficeClose(appExcel, wbkFile, shtSheet01)

            Me.Enabled = True
            Me.Activate()

            Call Sub_MRComObject(shtSheet01)
            Call Sub_MRComObject(wbkFile)
            Call Sub_MRComObject(wbkBook)
            Call Sub_MRComObject(appExcel)

            Cursor.Current = Cursors.Default
            ' Other errors get the same cleanup, followed by the shared error message with the Err
            ' object.
            Call Sub_ErrMsg("調査報告書出力", Err)
        End Try
    End Sub

#End Region


End Class
