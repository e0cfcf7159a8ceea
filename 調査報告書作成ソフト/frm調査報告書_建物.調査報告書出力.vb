' Builds the building survey report by copying an Excel template into a folder per qualified
' person and report number, then filling its single worksheet section by section through the
' Sub_出力処理 methods. Depending on the flags, the finished workbook is left open in Excel, printed
' and deleted, or exported to PDF through a second Excel instance and deleted. Excel is driven
' through late-bound COM objects. The two Catch blocks close the wait form, release Excel through
' Sub_OfficeClose and restore the cursor.
Imports ZendaNex
Imports System.Text

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

#Region "Excel出力処理"
    ''' <summary>
    ''' flgPrint is tested before flgPDF, so when both are True only the print path runs. When
    ''' neither is set, the .xlsx is saved and left open for the user.
    ''' </summary>
    Private Sub Sub_調査報告書出力(Optional ByVal flgPDF As Boolean = False, Optional ByVal flgPrint As Boolean = False)
        ' These are late-bound Objects that start as Nothing, so the Catch blocks can pass along
        ' whatever has been created up to the point of failure.
        Dim objExcel = Nothing
        Dim objBook = Nothing
        Dim objSheet = Nothing
        Dim sb_sql As New StringBuilder

        Dim SavePath As String
        Dim SaveFileName As String = ""
        Dim SavePDFName As String = ""
        Dim kugiriPath As String
        Dim SimouCharge As String = ""
        ' WB処理 becomes True only once frmWait is shown, so the Catch blocks close the wait form
        ' only if it was actually opened.
        Dim WB処理 As Boolean
        WB処理 = False

        Try

            If objExcel Is Nothing Then
                objExcel = CreateObject("Excel.Application")
                ' With alerts off, Excel's own prompts cannot block Open, Save or Close while the
                ' form waits on COM calls.
                objExcel.DisplayAlerts = False
            End If

            ' The qualified person's name read here becomes a folder segment in both paths below.
            ' If no row matches, SimouCharge stays empty and that segment is dropped.
            sb_sql.Length = 0
            sb_sql.AppendLine("SELECT 資格者氏名 FROM 土地家屋調査士台帳 ")
            sb_sql.AppendLine("WHERE ID = " & G_選択土地家屋調査士)
            Using dtI資格者 As DataTable = Fun_GetTableDataMDB(sb_sql.ToString)
                If Not dtI資格者 Is Nothing AndAlso dtI資格者.Rows.Count > 0 Then
                    SimouCharge = dtI資格者.Rows(0)("資格者氏名").ToString
                End If
            End Using
            '出力先パスの設定取得
            Dim FID報告書保存 As String = ""
            Fun_設定値取得("報告書保存先", FID報告書保存)
            ' An empty setting falls back to a 調査報告書 folder beside the executable.
            If FID報告書保存 = "" Then
                FID報告書保存 = My.Application.Info.DirectoryPath & "\調査報告書"
            End If

            kugiriPath = G_SVPath & "\調査報告書\" _
                            & SimouCharge & "\" & G_報告書番号
            If Not System.IO.Directory.Exists(kugiriPath) Then   '指定フォルダが存在しない場合は作成
                System.IO.Directory.CreateDirectory(kugiriPath)
            End If

            ' For example, ID 3 with name X and report number R gives <保存先>\03X\R, because
            ' ToString("00") zero-pads the ID to two digits.
            SavePath = FID報告書保存 & "\" & G_選択土地家屋調査士.ToString("00") & SimouCharge & "\" & G_報告書番号
            ' The save folder is published in P_画像保存先パス so other members can store images next to
            ' the report.
            P_画像保存先パス = SavePath
            If Not System.IO.Directory.Exists(SavePath) Then   '指定フォルダが存在しない場合は作成
                System.IO.Directory.CreateDirectory(SavePath)
            End If


            Dim OriginalPath = G_SVPath & "\原紙\調査報告書改定様式_普通建物.xlsx"

            'Book作成
            If flgPrint = True Then
                SaveFileName = SavePath & "\調査報告書_建物_印刷用.xlsx"
            Else
                ' Each mode uses its own file name, so the temporary print copy and the PDF
                ' intermediate never overwrite the normal .xlsx.
                If flgPDF = True Then
                    SaveFileName = SavePath & "\調査報告書_建物_PDF用.xlsx"
                    SavePDFName = SavePath & "\調査報告書_建物.pdf"
                Else
                    SaveFileName = SavePath & "\調査報告書_建物.xlsx"
                End If
            End If

            If flgPrint = True Then
                ' SimouCharge is reused as scratch once the paths are built. Dir returns "" when
                ' nothing matches. The print copy is temporary, so it is deleted without asking.
                SimouCharge = Dir(SaveFileName)
                If SimouCharge <> "" Then
                    System.IO.File.Delete(SaveFileName)
                End If
            ElseIf flgPDF = True Then
                SimouCharge = Dir(SavePDFName)
                If SimouCharge <> "" Then
                    ' The summed styles give Yes/No/Cancel buttons. Yes opens the existing PDF,
                    ' Cancel stops, and No falls through to overwrite the report.
                    Dim dr = MsgBox("前回作成した調査報告書が存在します。" & vbCr _
                        & "この調査報告書を開きますか？" & vbCr & vbCr _
                        & "は　い：出力済の調査報告書を開きます。" & vbCr _
                        & "いいえ：上書きして新しい調査報告書を作成します。", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + vbQuestion)
                    If dr = MsgBoxResult.Yes Then
                        Call Sub_OfficeClose(objExcel, objBook, objSheet)
                        Process.Start(SavePDFName)
                        Exit Sub
                    ElseIf dr = MsgBoxResult.Cancel Then
                        Call Sub_OfficeClose(objExcel, objBook, objSheet)
                        Exit Sub
                    End If
                End If
            Else
                SimouCharge = Dir(SaveFileName)
                If SimouCharge <> "" Then
                    Dim dr = MsgBox("前回作成した調査報告書が存在します。" & vbCr _
                        & "この調査報告書を開きますか？" & vbCr & vbCr _
                        & "は　い：出力済の調査報告書を開きます。" & vbCr _
                        & "いいえ：上書きして新しい調査報告書を作成します。", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + vbQuestion)
                    If dr = MsgBoxResult.Yes Then
                        ' Yes reopens the saved workbook in a visible Excel and leaves it to the
                        ' user. Only the book reference is dropped here; Excel itself is not
                        ' closed.
                        objBook = objExcel.Workbooks.Open(Filename:=SaveFileName)
                        objExcel.Visible = True
                        objExcel.ActiveWindow.Activate()
                        fncWinFront(objBook.Application.Caption)
                        objBook = Nothing
                        Exit Sub
                    ElseIf dr = MsgBoxResult.Cancel Then
                        Call Sub_OfficeClose(objExcel, objBook, objSheet)
                        Exit Sub
                    End If
                End If
            End If

            ' If the target file is open elsewhere, the copy fails with an IOException, which the
            ' first Catch reports as a likely open file.
            FileCopy(OriginalPath, SaveFileName)

            'マウスポインタをビジー状態にする
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            frmWait.Show()
            WB処理 = True


            '出力中の表示(小)
            Dim lngCnt As Integer = 0
            ' The progress count comes from column 2 of the last row of the 現地の状況 grid. Val yields
            ' 0 for text that is not numeric, and lngCnt stays 0 when the grid has no rows.
            With spr報告書07_現地の状況.Sheets(0)
                If .RowCount > 0 Then
                    lngCnt = Val(.GetText(.RowCount - 1, 2))
                End If
            End With


            With frmWait
                .Text = "書類出力中"
                ' For example, lngCnt = 5 gives a maximum of 17. This method itself adds nine
                ' steps.
                .ProgressBar1.Maximum = 12 + lngCnt
                .ProgressBar1.Value = 0
                .lblMsg.Text = "書類の出力を行っています・・・"
                .Enabled = True
                System.Windows.Forms.Application.DoEvents()
            End With

            frmWait.Refresh()

            '章省略の設定
            SimouCharge = ""
            ' P_章省略 is True only when the setting is exactly "1"; an empty or missing value turns
            ' it off.
            Call Fun_設定値取得("章省略", SimouCharge)
            If SimouCharge = "1" Then
                P_章省略 = True
            Else
                P_章省略 = False
            End If


            'Book作成
            objBook = objExcel.Workbooks.Open(Filename:=SaveFileName)

            ' Manual calculation (-4135) and disabled events speed up the many cell writes. Both
            ' are restored at the With block below before any save.
            objExcel.ScreenUpdating = False
            objExcel.Calculation = -4135
            objExcel.EnableEvents = False

            ' Every section writer receives this same worksheet and runs in report chapter order.
            objSheet = objBook.Worksheets("普通建物")
            objSheet.Activate()

            'Sheet作成
            '----  表紙  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理0(objSheet)

            '----  Ⅰ　登記の目的  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理01_登記の目的(objSheet)

            '----  Ⅱ　調査した建物  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理02_調査した建物(objSheet)

            '----  Ⅲ　所有権登記名義人等  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理03_所有権登記名義人等(objSheet)

            '----  Ⅳ　登記原因  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理04_登記原因(objSheet)

            '----  Ⅴ　資料  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理05_資料(objSheet)

            '----  Ⅵ　資料分析  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理06_資料_分析(objSheet)

            '----  Ⅶ　現地の状況  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理07_現地の状況(objSheet)

            '----  Ⅷ　補足  ----
            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()
            Call Sub_出力処理08_補足(objSheet)

            '---- 別添1　調査図  ----
            Call Sub_出力処理09_調査図(objSheet)

            frmWait.ProgressBar1.Value += 1
            Application.DoEvents()

            ' The clipboard is cleared after all section writers have run.
            My.Computer.Clipboard.Clear()


            ' Page breaks are adjusted only after every section has been written, using 189 offset
            ' by P_追加行数.
            Call Sub_Excel改ページ調整(objSheet, 189 + P_追加行数)

            With objExcel
                .EnableEvents = True
                ' -4105 switches back to automatic calculation, so formulas are recalculated
                ' before the book is saved or exported.
                .Calculation = -4105
                .ScreenUpdating = True
            End With

            If flgPrint = True Then
                objBook.Save()
                frmWait.Close()
                objExcel.Visible = True
                objExcel.ActiveWindow.Activate()
                fncWinFront(objBook.Application.Caption)
                ' Excel is made visible only long enough to bring its window to the front, then
                ' hidden again before the dialog opens.
                objExcel.Visible = False
                Dim dr As Boolean
                ' PrintOut runs only if built-in dialog 9 returns True. Either way, the book is
                ' closed, Excel quits and the temporary .xlsx is deleted.
                dr = objExcel.Dialogs(9).Show
                If dr = True Then
                    objSheet.PrintOut()
                End If
                objBook.Close()
                objExcel.Quit()

                'エクセルファイルの削除
                If System.IO.File.Exists(SaveFileName) Then
                    System.IO.File.Delete(SaveFileName)
                End If
            ElseIf flgPDF = True Then
                ' The filled book is saved and closed in the first instance, then reopened in a
                ' fresh Excel instance just for the export.
                objBook.Save()
                objBook.Close()
                Dim objExcel_PDF As Object
                Dim objBooks_PDF As Object
                Dim objBook_PDF As Object
                Dim objSheet_PDF As Object
                Dim flgPDF出力済 As Boolean = False
                objExcel_PDF = CreateObject("Excel.Application")
                objExcel_PDF.DisplayAlerts = False
                objBooks_PDF = objExcel_PDF.Workbooks
                objBook_PDF = objBooks_PDF.Open(SaveFileName)
                objSheet_PDF = objBook_PDF.Sheets
                Try
                    ' Type 0 is PDF and Quality 0 is standard. IgnorePrintAreas:=False keeps the
                    ' print areas and page breaks set above.
                    objBook_PDF.ExportAsFixedFormat(Type:=0, Filename:=SavePDFName, Quality:=0, _
                            IncludeDocProperties:=True, IgnorePrintAreas:=False, OpenAfterPublish:=False)
                    ' This flag is set only after the export returns, so the PDF is opened only
                    ' when it was actually written.
                    flgPDF出力済 = True

                    objBook_PDF.Save()

                    If Not objSheet_PDF Is Nothing Then
                        Try
                        Finally
                            Sub_MRComObject(objSheet_PDF)
                        End Try
                    End If

                    If Not objBook_PDF Is Nothing Then
                        Try
                            objBook_PDF.Close()
                        Finally
                            Sub_MRComObject(objBook_PDF)
                        End Try
                    End If

                    If Not objBooks_PDF Is Nothing Then
                        Try
                        Finally
                            Sub_MRComObject(objBooks_PDF)
                        End Try
                    End If
                Catch ex As Exception
                    ' The error is reported here and not rethrown, so the outer Catch is not
                    ' reached and the intermediate .xlsx is still deleted below.
                    Call Sub_出力エラー("PDF出力", "調査報告書", Err, SavePDFName)

                Finally
                    Call Sub_OfficeClose(objExcel_PDF, objBook_PDF, objSheet_PDF)
                    ' The first instance's book was already closed after the save above, so that
                    ' instance is quit and released here.
                    If Not objExcel Is Nothing Then
                        Try
                            objExcel.Quit()
                        Finally
                            Sub_MRComObject(objExcel)
                        End Try
                    End If
                End Try
                'エクセルファイルの削除
                System.IO.File.Delete(SaveFileName)

                'PDFファイルを開く
                If flgPDF出力済 Then
                    Dim Pro As System.Diagnostics.Process = Process.Start(SavePDFName)
                End If
            Else
                ' In the default path the workbook is shown with B2 selected and saved. The
                ' references are then dropped instead of closed, leaving Excel open for the user.
                objBook.Application.Visible = True
                objBook.Windows(1).Visible = True
                objSheet.Range("B2").Select()
                objSheet.Range("B2").Activate()
                objBook.Save()
                objBook.Activate()
                fncWinFront(objBook.Application.Caption)
                objBook = Nothing
                objExcel = Nothing
            End If

            frmWait.Close()
            Me.Activate()

            'マウスポインタをビジー状態から元に戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default
            objSheet = Nothing
            objBook = Nothing
        Catch ex As System.IO.IOException
            ' An IOException usually means the copy, save or delete hit a file that is locked by
            ' an open window.
            If WB処理 = True Then
                frmWait.Close()
            End If
            Me.Enabled = True
            Me.Activate()

            Call Sub_OfficeClose(objExcel, objBook, objSheet)

            'マウスポインタをビジー状態から元に戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default

            ' Only the PDF path removes its intermediate .xlsx after a failure; the other modes
            ' keep the file named in the message.
            If flgPDF = True Then
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf _
                    & "作成済みのファイルが既に開かれている可能性があります" & vbCrLf _
                    & "ファイルを閉じてから再度出力して下さい" & vbCrLf & vbCrLf _
                    & "ファイル：" & SavePDFName, vbInformation)

                'エクセルファイルの削除
                If System.IO.File.Exists(SaveFileName) Then
                    System.IO.File.Delete(SaveFileName)
                End If
            Else
                MsgBox("調査報告書の出力に失敗しました" & vbCrLf _
                    & "作成済みのファイルが既に開かれている可能性があります" & vbCrLf _
                    & "ファイルを閉じてから再度出力して下さい" & vbCrLf & vbCrLf _
                    & "ファイル：" & SaveFileName, vbInformation)
            End If
        Catch ex As Exception
            ' Any other failure is reported through Sub_ErrMsg after the same cleanup.
            If WB処理 = True Then
                frmWait.Close()
            End If
            Me.Enabled = True
            Me.Activate()

            Call Sub_OfficeClose(objExcel, objBook, objSheet)

            'マウスポインタをビジー状態から元に戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default

            Call Sub_ErrMsg("調査報告書出力", Err)
        End Try
    End Sub
#End Region

End Class
