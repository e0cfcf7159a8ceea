''' <summary>
''' Registers the photos for one chapter and row of a survey report. Chosen image files are copied
''' into a per-report folder, each image gets a row in 調査報告書画像情報 keyed by ID, report number,
''' chapter, row number and 表示順, and 180×120 thumbnails are shown in ListView1. Load builds the
''' folder path, adapts the fields to the kind and chapter, then Sub_画像情報読込 fills the list;
''' selecting an item loads its row into the edit fields and cmd登録 writes them back. A list position
''' plus one is used as 表示順, so list order, ImageList indexes and 表示順 must stay in step. P_UpdateFlg
''' tracks unsaved edits for the closing prompt.
''' </summary>
Public Class frm画像登録
    ''' <summary>
    ''' The caller must set these before the form loads: Load builds the folder path from them and
    ''' every query is scoped by them. G_種類 together with G_章 picks which fields are shown.
    ''' </summary>
    Public G_種類 As String
    Public G_報告書番号 As String
    Public G_章 As Integer
    Public G_行番号 As Integer
    ''' <summary>
    ''' Read only when G_種類 is 土地 and G_章 is 7, where it is appended to the window caption.
    ''' </summary>
    Public G_点名 As String
    ''' <summary>
    ''' Folder holding every image file of this report chapter and any .gex file beside it; built
    ''' once in Load as base\two-digit ID plus name\report number\chapter.
    ''' </summary>
    Private P_保存先パス As String
    Private P_前回日付 As String
    ''' <summary>
    ''' Set to True by every edit-field change handler and cleared after a selection's row is loaded
    ''' or registered; FormClosing offers to register when it is True.
    ''' </summary>
    Private P_UpdateFlg As Boolean
    Private cms As New ContextMenuStrip

    Private Sub cmd閉じる_Click(sender As Object, e As EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prompts only when an item is selected and has unsaved changes. Cancel keeps the form open,
    ''' Yes registers the selected item before closing, and No closes and drops the edits.
    ''' </summary>
    Private Sub frm画像登録_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If ListView1.SelectedItems.Count > 0 Then
            If P_UpdateFlg Then
                Dim result As Integer = MsgBox("ファイル " & ListView1.Items(ListView1.SelectedItems(0).Index).Text & " の情報が変更されています。登録しますか？", _
                                               MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                If result = vbCancel Then
                    e.Cancel = True
                    Exit Sub
                ElseIf result = vbYes Then
                    ' The FormClosingEventArgs is passed on as plain EventArgs, which cmd登録_Click
                    ' accepts because it only reads the current selection and fields.
                    cmd登録_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub frm画像登録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        Dim dt, WorkStr, Str As String
        Dim lngCnt As Integer
        Dim strNAME As String = ""
        Dim dt土地家屋調査士台帳 As DataTable

        lngCnt = 0

        ' Looks up the qualified person's name for the selected ID; when no row comes back,
        ' strNAME stays empty and the folder segment is just the two-digit ID.
        WorkStr = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & G_選択土地家屋調査士 & ""
        dt土地家屋調査士台帳 = Fun_GetTableDataMDB(WorkStr)
        Try
            'データが取得できた場合のみ処理を行う
            If dt土地家屋調査士台帳 IsNot Nothing AndAlso dt土地家屋調査士台帳.Rows.Count > 0 Then
                strNAME = dt土地家屋調査士台帳.Rows(0)("資格者氏名").ToString
            End If
        Finally
            If dt土地家屋調査士台帳 IsNot Nothing Then
                'オブジェクト削除
                dt土地家屋調査士台帳.Dispose()
            End If
        End Try

        Str = ""
        dt = "報告書保存先"
        ' Fun_設定値取得 fills Str by reference with the configured base folder; an empty result falls
        ' back to a 調査報告書 folder beside the executable.
        Call Fun_設定値取得(dt, Str)
        If Str = "" Then
            Str = My.Application.Info.DirectoryPath & "\" & "調査報告書"
        End If
        ' Example: base C:\R, ID 5, name X, report number A-1, chapter 7 gives C:\R\05X\A-1\7.
        ' Format "00" pads to at least two digits, so ID 123 stays 123.
        P_保存先パス = Str & "\" & G_選択土地家屋調査士.ToString("00") & strNAME & "\" & G_報告書番号
        P_保存先パス = P_保存先パス & "\" & G_章.ToString

        ' CreateDirectory also creates any missing parent folders, so the whole tree for a new
        ' report is made on first open.
        If System.IO.Directory.Exists(P_保存先パス) = False Then
            System.IO.Directory.CreateDirectory(P_保存先パス)
        End If

        ' Each kind and chapter pair decides which fields are hidden and which item list fills the
        ' title combo. Any pair not listed keeps every field visible, the designer caption and an
        ' empty title list.
        If G_種類 = "土地" Then
            Select Case G_章
                Case 7
                    Me.Text = "07 現地の状況　点名：" & G_点名
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    ' Fun_項目リスト取得 returns the list as one tab-separated string, which
                    ' Sub_コンボボックス設定 splits into items.
                    WorkStr = Fun_項目リスト取得("【土地】画像タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
                Case 9
                    Me.Text = "09 筆界位置の計測"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    WorkStr = Fun_項目リスト取得("【土地】画像タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
                Case 11
                    ' Land chapter 11 keeps only the date and notes fields, so the title combo is
                    ' hidden and not filled.
                    Me.Text = "11 画像情報"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    lblタイトル.Visible = False
                    cmbタイトル.Visible = False
                Case 12
                    ' Land chapter 12 keeps only the survey map number and the title; the date,
                    ' bulk date button, notes and text helper are hidden.
                    Me.Text = "12 調査図（現地案内図等）"
                    lbl撮影年月日.Visible = False
                    imd撮影年月日.Visible = False
                    cmd一括設定.Visible = False
                    lbl備考.Visible = False
                    txt備考.Visible = False
                    cmd文章入力.Visible = False
                    WorkStr = Fun_項目リスト取得("調査図タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
            End Select
        ElseIf G_種類 = "建物" Then
            Select Case G_章
                Case 7
                    Me.Text = "07 現地の状況"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    WorkStr = Fun_項目リスト取得("【建物】画像タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
                Case 9
                    ' Building chapter 9 hides every field except the survey map number, yet still
                    ' fills the hidden title combo; the same layout follows for 区分建物 chapter 9.
                    Me.Text = "09 調査図（現地案内図等）"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    lblタイトル.Visible = False
                    cmbタイトル.Visible = False
                    lbl撮影年月日.Visible = False
                    imd撮影年月日.Visible = False
                    cmd一括設定.Visible = False
                    lbl備考.Visible = False
                    txt備考.Visible = False
                    cmd文章入力.Visible = False
                    WorkStr = Fun_項目リスト取得("調査図タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
            End Select
        ElseIf G_種類 = "区分建物" Then
            Select Case G_章
                Case 7
                    Me.Text = "07 現地の状況"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    WorkStr = Fun_項目リスト取得("【区分】画像タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
                Case 9
                    Me.Text = "09 調査図（現地案内図等）"
                    lbl調査図番号.Visible = False
                    txt調査図番号.Visible = False
                    lblタイトル.Visible = False
                    cmbタイトル.Visible = False
                    lbl撮影年月日.Visible = False
                    imd撮影年月日.Visible = False
                    cmd一括設定.Visible = False
                    lbl備考.Visible = False
                    txt備考.Visible = False
                    cmd文章入力.Visible = False
                    WorkStr = Fun_項目リスト取得("調査図タイトル")
                    Sub_コンボボックス設定(cmbタイトル, WorkStr)
            End Select
        End If

        ' Loading selects the first item, and filling the fields fires the change handlers that
        ' set P_UpdateFlg, so the flag is cleared last to make a freshly opened form count as
        ' unchanged.
        Sub_画像情報読込()
        P_UpdateFlg = False
    End Sub

    ''' <summary>
    ''' Replaces the combo's items with the tab-separated parts of strTemp. An empty string still
    ''' gives one empty item, because Split returns one element for it.
    ''' </summary>
    Private Sub Sub_コンボボックス設定(ByRef cmbTarget As ComboBox, ByVal strTemp As String)
        Dim strArray() As String

        cmbTarget.Items.Clear()

        strArray = strTemp.Split(vbTab)
        cmbTarget.Items.AddRange(strArray)
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 and ImageList1 from the rows for this report chapter and row, in 表示順
    ''' order. A row whose file is not in the folder is skipped, and each listed item takes the loop
    ''' index of its row as its image index.
    ''' </summary>
    Private Sub Sub_画像情報読込()
        Dim TblWork As DataTable
        Dim strFilename As String
        Dim lngCnt As Integer
        Dim MaxCnt As Integer
        Dim image, thumbnail As Image
        Dim thumbnailwidth, thumbnailheight As Integer

        ' Single quotes in the report number are doubled so that it can stand inside the SQL
        ' string literal.
        Dim saSql() As String = { _
            "SELECT * FROM 調査報告書画像情報 WHERE ID = ", _
            G_選択土地家屋調査士, _
            " AND 報告書番号 = '", _
            Replace(G_報告書番号, "'", "''"), _
            "' AND 章 = ", _
            G_章.ToString, _
            " AND 行番号 = ", _
            G_行番号.ToString, _
            " ORDER BY 表示順"}
        Dim strSql As String = String.Concat(saSql)

        ' Both lists are cleared first because this also runs again after the external editor
        ' closes, and without it every thumbnail would appear twice.
        ImageList1.Images.Clear()
        ListView1.Items.Clear()
        TblWork = Fun_GetTableDataMDB(strSql)
        Try
            'データが取得できた場合のみ処理を行う
            If TblWork IsNot Nothing AndAlso TblWork.Rows.Count > 0 Then
                For lngCnt = 0 To TblWork.Rows.Count - 1
                    strFilename = TblWork.Rows(lngCnt)("ファイル名").ToString
                    If System.IO.File.Exists(P_保存先パス & "\" & strFilename) Then
                        thumbnailwidth = 180
                        thumbnailheight = 120
                        ImageList1.ImageSize = New Size(thumbnailwidth, thumbnailheight)
                        ListView1.LargeImageList = ImageList1

                        ' The source image is disposed right after the thumbnail is made, which
                        ' releases the lock Image.FromFile holds on the file. The thumbnail stays
                        ' alive: ImageList1 may draw from it later (it does on Mono).
                        image = Image.FromFile((P_保存先パス & "\" & strFilename).Replace("\"c, System.IO.Path.DirectorySeparatorChar))
                        thumbnail = Fun_サムネイル作成(image, thumbnailwidth, thumbnailheight)
                        ImageList1.Images.Add(thumbnail)
                        ' The item text is the bare file name; every other handler finds the file
                        ' and its .gex through this text joined to P_保存先パス.
                        ListView1.Items.Add(strFilename, lngCnt)

                        'オブジェクト破棄
                        image.Dispose()
                    End If
                Next
            End If

        Finally
            If TblWork IsNot Nothing Then
                'オブジェクト削除
                TblWork.Dispose()
            End If
        End Try

        ' Selecting the first item fires ListView1_SelectedIndexChanged, which enables the
        ' controls and loads that row; an empty list disables and clears everything instead.
        If ListView1.Items.Count > 0 Then
            ListView1.SelectedItems.Clear()
            ListView1.Items(0).Selected = True
        Else
            cmd画像編集.Enabled = False
            cmd画像編集.ForeColor = Color.LightGray
            txt調査図番号.Text = ""
            cmbタイトル.Text = ""
            imd撮影年月日.Number = 0
            cmd一括設定.Enabled = False
            cmd一括設定.ForeColor = Color.LightGray
            txt備考.Text = ""
            txt調査図番号.Enabled = False
            cmbタイトル.Enabled = False
            imd撮影年月日.Enabled = False
            txt備考.Enabled = False
            cmd文章入力.Enabled = False
            cmd文章入力.ForeColor = Color.LightGray
            cmd削除.Enabled = False
            cmd削除.ForeColor = Color.LightGray
            cmd登録.Enabled = False
            cmd登録.ForeColor = Color.LightGray
        End If

    End Sub

    ''' <summary>
    ''' Draws the image scaled to fit inside w×h with its aspect ratio kept, centred on white.
    ''' Example: 4000×3000 into 180×120 gives rate1 0.045 and rate2 0.04, so rate 0.04 and a 160×120
    ''' picture drawn at x 10, y 0. The caller owns the returned bitmap and still has to dispose the
    ''' source image.
    ''' </summary>
    Private Function Fun_サムネイル作成(ByVal image As Image, ByVal w As Integer, ByVal h As Integer) As Image
        Dim thumbnail As New Bitmap(w, h)
        Dim g As Graphics = Graphics.FromImage(thumbnail)

        ' The white fill shows as the margin wherever the scaled image does not cover the
        ' thumbnail.
        g.FillRectangle(New System.Drawing.SolidBrush(Color.White), 0, 0, w, h)

        Dim rate1 As Double = CDbl(w) / CDbl(image.Width)
        Dim rate2 As Double = CDbl(h) / CDbl(image.Height)
        Dim rate As Double = Math.Min(rate1, rate2)
        Dim drawWidth As Integer = CInt(image.Width * rate)
        Dim drawHeight As Integer = CInt(image.Height * rate)

        ' Integer division splits the leftover space evenly; an odd leftover puts the extra pixel
        ' on the right or bottom.
        g.DrawImage(image, (w - drawWidth) \ 2, (h - drawHeight) \ 2, drawWidth, drawHeight)

        g.Dispose()
        Fun_サムネイル作成 = thumbnail
    End Function

    ''' <summary>
    ''' Copies each chosen file into the report folder and refreshes its thumbnail. A file that is
    ''' new to the list is appended and gets a table row at the next 表示順, dated by its creation
    ''' time.
    ''' </summary>
    Private Sub cmd画像選択_Click(sender As Object, e As EventArgs) Handles cmd画像選択.Click
        Dim Flg_FileOK As Boolean = False
        Dim Flg_UpdateConf As Boolean = False
        Dim Msgresult As Integer
        Dim DispCnt As Integer
        Dim i, rowCnt As Integer
        Dim WorkStr, strFilename, strFullpath, strFiletime As String
        Dim jpCalendar As System.Globalization.CultureInfo
        Dim fileTime As Date
        Dim strKakikomiCnt As String
        Dim image, thumbnail As Image
        Dim thumbnailwidth, thumbnailheight As Integer
        Dim Flg_Update As Boolean
        Dim Flg_FileExists As Boolean = False

        Dim dlg As New OpenFileDialog()

        ' DispCnt is the zero-based position of the next appended item; its row uses 表示順 DispCnt +
        ' 1. Example: three listed images make the next new file 表示順 4.
        DispCnt = ListView1.Items.Count

        '「読み取り専用ファイルとして開く」チェックボックスを表示しない
        dlg.ShowReadOnly = False
        'ファイルの種類を指定する
        dlg.Filter = "画像ファイル|*.png;*.jpg;*.jpeg;*.bmp;*.gif;*.tif;*.tiff"
        'ダイアログボックスのタイトルを指定する
        dlg.Title = "画像選択"
        dlg.FileName = ""
        'はじめに表示されるフォルダ
        '前回選択時のフォルダが設定されている場合はそのフォルダを指定する
        If G_画像選択パス <> "" Then
            dlg.InitialDirectory = G_画像選択パス
        Else
            dlg.InitialDirectory = My.Application.Info.DirectoryPath
        End If
        '複数選択を可能にする
        dlg.Multiselect = True

        'ダイアログボックスを表示し、結果を捕捉する
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'フルパスを格納
            For Each strFullpath In dlg.FileNames
                If System.IO.File.Exists(strFullpath) Then
                    strFilename = System.IO.Path.GetFileName(strFullpath)

                    ' Uses the source file's creation time, not its write time, formatted with the
                    ' Japanese calendar as era name, two-digit era year, month and day. This text
                    ' is what gets stored as 撮影年月日.
                    fileTime = System.IO.File.GetCreationTime(strFullpath)
                    jpCalendar = New System.Globalization.CultureInfo("ja-JP", True)
                    jpCalendar.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
                    strFiletime = fileTime.ToString("ggyy年MM月dd日", jpCalendar)

                    Flg_FileOK = True

                    ' The overwrite question is asked only for the first name clash in a
                    ' selection, and that answer, kept in Flg_Update, applies to every later clash
                    ' in the same batch.
                    If System.IO.File.Exists(P_保存先パス & "\" & strFilename) Then
                        Flg_FileExists = True
                        If Flg_UpdateConf = False Then
                            Msgresult = MsgBox("この報告書には同じ名前のファイルが取込済です。" & Chr(13) & "これらのファイルを上書きすると、" & _
                                                    "画像加工した内容が" & Chr(13) & "失われます。ファイルを上書きしますか？" & Chr(13) & Chr(13) & _
                                                    "は　い：同じ名前のファイルを上書きする" & Chr(13) & "いいえ：上書きは行わずスキップする", _
                                                    MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                            If Msgresult = MsgBoxResult.No Then
                                Flg_Update = False
                            Else
                                Flg_Update = True
                            End If
                            Flg_UpdateConf = True
                        End If
                        ' Answering No skips the file completely, with no copy, no thumbnail and
                        ' no table change.
                        If Flg_Update = False Then
                            Flg_FileOK = False
                        End If
                    End If

                    If Flg_FileOK Then
                        ' The old image and its .gex are removed first because File.Copy without
                        ' the overwrite flag throws when the target exists. Dropping the .gex
                        ' discards the edits the prompt above warns about. A photo chosen from this
                        ' folder itself is already in place, so it is neither deleted nor copied.
                        Dim Flg_SameFile As Boolean = String.Equals(System.IO.Path.GetFullPath(strFullpath), System.IO.Path.GetFullPath((P_保存先パス & "\" & strFilename).Replace("\"c, System.IO.Path.DirectorySeparatorChar)), StringComparison.OrdinalIgnoreCase)
                        If System.IO.File.Exists(P_保存先パス & "\" & strFilename) And Not Flg_SameFile Then System.IO.File.Delete(P_保存先パス & "\" & strFilename)
                        If System.IO.File.Exists(P_保存先パス & "\" & strFilename & ".gex") Then System.IO.File.Delete(P_保存先パス & "\" & strFilename & ".gex")
                        If Not Flg_SameFile Then System.IO.File.Copy(strFullpath, P_保存先パス & "\" & strFilename)

                        thumbnailwidth = 180
                        thumbnailheight = 120
                        ImageList1.ImageSize = New Size(thumbnailwidth, thumbnailheight)
                        ListView1.LargeImageList = ImageList1

                        ' Image.FromFile keeps the file locked until the image is disposed, so
                        ' the source image is disposed once the thumbnail is drawn. Otherwise a
                        ' later overwrite or the external editor could not write the file.
                        image = Image.FromFile((P_保存先パス & "\" & strFilename).Replace("\"c, System.IO.Path.DirectorySeparatorChar))
                        thumbnail = Fun_サムネイル作成(image, thumbnailwidth, thumbnailheight)

                        ' Flg_FileExists now means the name is already listed. A listed file only
                        ' has its thumbnail replaced at the same index, and its table row, with
                        ' its title, date and notes, is left untouched.
                        Flg_FileExists = False
                        For i = 0 To ListView1.Items.Count - 1
                            ' Names are compared without regard to case, matching the case-blind
                            ' same-file test above.
                            If ListView1.Items(i).Text.ToLower = strFilename.ToLower Then
                                'ファイル名が一致したThumbnail
                                ImageList1.Images.Item(i) = thumbnail
                                Flg_FileExists = True
                            End If
                        Next
                        ' Only a name not yet listed is appended. UPDATE is tried first so that a
                        ' row already holding this 表示順 is reused; INSERT runs only when no row was
                        ' changed.
                        If Flg_FileExists = False Then
                            ImageList1.Images.Add(thumbnail)
                            ' The image index DispCnt is the slot of the thumbnail just added,
                            ' since appended items and thumbnails grow in step.
                            ListView1.Items.Add(strFilename, DispCnt)

                            '次に表示する画像項目の情報をテーブルに書込む
                            WorkStr = "UPDATE 調査報告書画像情報 SET " & _
                                        "ファイル名 = '" & strFilename.Replace("'", "''") & "', " & _
                                        "撮影年月日 = '" & strFiletime & "' " & _
                                        "WHERE ID = " & G_選択土地家屋調査士 & " AND " & _
                                        "報告書番号 = '" & Replace(G_報告書番号, "'", "''") & "' AND " & _
                                        "章 = " & G_章.ToString & " AND " & _
                                        "行番号 = " & G_行番号.ToString & " AND " & _
                                        "表示順 = " & (DispCnt + 1).ToString
                            ' The return value of Fun_ExcuteNonQuery is taken as the number of
                            ' rows changed, and zero switches to INSERT.
                            rowCnt = Fun_ExcuteNonQuery(WorkStr)
                            'レコード登録の場合
                            If rowCnt = 0 Then
                                ' A new row starts with an empty title and empty notes and takes
                                ' the creation-time date from above.
                                WorkStr = "INSERT INTO 調査報告書画像情報 " & _
                                            "(ID, 報告書番号, 章, 行番号, 表示順, " & _
                                            "ファイル名, タイトル, 撮影年月日, 備考) " & _
                                            "VALUES (" & _
                                            G_選択土地家屋調査士 & ", " & _
                                            "'" & Replace(G_報告書番号, "'", "''") & "', " & _
                                            G_章.ToString & ", " & _
                                            G_行番号.ToString & ", " & _
                                            CInt(DispCnt + 1).ToString & ", " & _
                                            "'" & strFilename.Replace("'", "''") & "', " & _
                                            "'', '" & strFiletime & "', '')"
                                rowCnt = Fun_ExcuteNonQuery(WorkStr)
                            End If

                            ' Advanced only for appended files, so replaced thumbnails do not
                            ' shift the 表示順 of later new files.
                            DispCnt += 1
                        End If

                        'オブジェクト破棄
                        image.Dispose()
                    End If
                End If
            Next
        End If

        ' After the batch the first item is selected again, which reloads its fields and sets the
        ' buttons.
        If ListView1.Items.Count > 0 Then
            ListView1.SelectedItems.Clear()
            ListView1.Items(0).Selected = True
        Else
            cmd画像編集.Enabled = False
            cmd画像編集.ForeColor = Color.LightGray
            txt調査図番号.Text = ""
            cmbタイトル.Text = ""
            imd撮影年月日.Number = 0
            cmd一括設定.Enabled = False
            cmd一括設定.ForeColor = Color.LightGray
            txt備考.Text = ""
            txt調査図番号.Enabled = False
            cmbタイトル.Enabled = False
            imd撮影年月日.Enabled = False
            txt備考.Enabled = False
            cmd文章入力.Enabled = False
            cmd文章入力.ForeColor = Color.LightGray
            cmd削除.Enabled = False
            cmd削除.ForeColor = Color.LightGray
            cmd登録.Enabled = False
            cmd登録.ForeColor = Color.LightGray
        End If

    End Sub

    ''' <summary>
    ''' Double-click is a shortcut for the edit button, with the same selection check and editor
    ''' launch.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Call cmd画像編集_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Also fires when the selection is cleared, with zero selected items, which disables and
    ''' empties the edit fields. Otherwise it loads the row whose 表示順 is the selected position plus
    ''' one.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Dim index As Integer
        Dim strSql As String
        Dim strTarget As String = ""
        Dim strTitle As String = ""
        Dim strSatsueiDate As String = ""
        Dim strBiko As String = ""
        Dim dt As DataTable
        Dim kno As Integer
        Dim saSql() As String

        If ListView1.SelectedItems.Count = 0 Then
            cmd画像編集.Enabled = False
            cmd画像編集.ForeColor = Color.LightGray
            txt調査図番号.Text = ""
            cmbタイトル.Text = ""
            imd撮影年月日.Number = 0
            cmd一括設定.Enabled = False
            cmd一括設定.ForeColor = Color.LightGray
            txt備考.Text = ""
            txt調査図番号.Enabled = False
            cmbタイトル.Enabled = False
            imd撮影年月日.Enabled = False
            txt備考.Enabled = False
            cmd文章入力.Enabled = False
            cmd文章入力.ForeColor = Color.LightGray
            cmd削除.Enabled = False
            cmd削除.ForeColor = Color.LightGray
            cmd登録.Enabled = False
            cmd登録.ForeColor = Color.LightGray
        Else
            cmd画像編集.Enabled = True
            cmd画像編集.ForeColor = SystemColors.ControlText
            txt調査図番号.Enabled = True
            cmbタイトル.Enabled = True
            imd撮影年月日.Enabled = True
            cmd一括設定.Enabled = True
            cmd一括設定.ForeColor = SystemColors.ControlText
            txt備考.Enabled = True
            cmd文章入力.Enabled = True
            cmd文章入力.ForeColor = SystemColors.ControlText
            cmd削除.Enabled = True
            cmd削除.ForeColor = SystemColors.ControlText
            cmd登録.Enabled = True
            cmd登録.ForeColor = SystemColors.ControlText

            index = ListView1.SelectedItems(0).Index

            saSql = New String() { _
                "SELECT * FROM 調査報告書画像情報 WHERE ID = ", _
                G_選択土地家屋調査士, _
                " AND 報告書番号 = '", _
                Replace(G_報告書番号, "'", "''"), _
                "' AND 章 = ", _
                G_章.ToString, _
                " AND 行番号 = ", _
                G_行番号.ToString, _
                " AND 表示順 = ", _
                (index + 1).ToString}
            strSql = String.Concat(saSql)
            dt = Fun_GetTableDataMDB(strSql)
            Try
                'データが取得できた場合のみ処理を行う
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    strTarget = dt.Rows(0)("調査図番号").ToString
                    strTitle = dt.Rows(0)("タイトル").ToString
                    strSatsueiDate = dt.Rows(0)("撮影年月日").ToString
                    strBiko = dt.Rows(0)("備考").ToString
                End If
            Finally
                If dt IsNot Nothing Then
                    'オブジェクト削除
                    dt.Dispose()
                End If
            End Try

            txt調査図番号.Text = strTarget
            cmbタイトル.Text = strTitle
            ' The stored text is parsed back with CDate, whether it holds the era-format text
            ' written by cmd画像選択 or the control text written by cmd登録.
            imd撮影年月日.Value = CDate(strSatsueiDate)
            txt備考.Text = strBiko

            ' Writing the fields fires their change handlers, so the flag is cleared last to mark
            ' the loaded values as unchanged.
            P_UpdateFlg = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit fields to the row of the selected item, found by 表示順 = position + 1, and
    ''' inserts a full row with the file name when none matched.
    ''' </summary>
    Private Sub cmd登録_Click(sender As Object, e As EventArgs) Handles cmd登録.Click
        Dim lngCnt, rowCnt, index As Integer
        Dim strSQL, strMSG As String
        Dim Flg_Update As Boolean = False
        Dim strTarget As String
        Dim strTitle As String
        Dim strSatsueiDate As String
        Dim strBiko As String
        Dim strFilename As String
        Dim i, kno As Integer
        Dim saSql() As String

        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        strTarget = txt調査図番号.Text
        strTitle = cmbタイトル.Text
        ' The date is taken as the control's display text and stored as text, which is the form
        ' ListView1_SelectedIndexChanged later parses with CDate.
        strSatsueiDate = imd撮影年月日.Text
        strBiko = txt備考.Text
        index = ListView1.SelectedItems(0).Index
        strFilename = ListView1.Items.Item(index).Text

        saSql = New String() { _
                "UPDATE 調査報告書画像情報 SET " & _
                "調査図番号 = '", _
                strTarget.Replace("'", "''"), _
                "', タイトル = '", _
                strTitle.Replace("'", "''"), _
                "', 撮影年月日 = '", _
                strSatsueiDate, _
                "', 備考 = '", _
                strBiko.Replace("'", "''"), _
                "' WHERE ID = ", _
                G_選択土地家屋調査士, _
                " AND 報告書番号 = '", _
                Replace(G_報告書番号, "'", "''"), _
                "' AND 章 = ", _
                G_章.ToString, _
                " AND 行番号 = ", _
                G_行番号.ToString, _
                " AND 表示順 = ", _
                (index + 1).ToString}
        strSQL = String.Concat(saSql)
        rowCnt = Fun_ExcuteNonQuery(strSQL)
        'レコード登録の場合
        If rowCnt = 0 Then
            saSql = New String() { _
                    "INSERT INTO 調査報告書画像情報 " & _
                    "(ID, 報告書番号, 章, 行番号, 表示順, " & _
                    "ファイル名, 調査図番号, タイトル, 撮影年月日, 備考) " & _
                    "VALUES (", _
                    G_選択土地家屋調査士, _
                    ", '", _
                    Replace(G_報告書番号, "'", "''"), _
                    "', ", _
                    G_章.ToString, _
                    ", ", _
                    G_行番号.ToString, _
                    ", ", _
                    (index + 1).ToString, _
                    ", '", _
                    strFilename.Replace("'", "''"), _
                    "', '", _
                    strTarget.Replace("'", "''"), _
                    "', '", _
                    strTitle.Replace("'", "''"), _
                    "', '", _
                    strSatsueiDate, _
                    "', '", _
                    strBiko.Replace("'", "''"), _
                    "')"}
            strSQL = String.Concat(saSql)
            rowCnt = Fun_ExcuteNonQuery(strSQL)
        End If

        MsgBox("登録しました", MsgBoxStyle.Information)

        ' Cleared so that closing right after registering does not ask again.
        P_UpdateFlg = False
    End Sub

    ''' <summary>
    ''' Deletes the selected image's row, closes the gap in 表示順, and removes the item and its
    ''' thumbnail. Example: with 表示順 1 to 4, deleting position 1 deletes row 2, rows 3 and 4 become
    ''' 2 and 3, and list items 1 and 2 get image indexes 1 and 2.
    ''' </summary>
    Private Sub cmd削除_Click(sender As Object, e As EventArgs) Handles cmd削除.Click
        Dim index, rowCnt As Integer
        Dim PList As New List(Of String)
        Dim strFileName, strMsg As String
        Dim i, kno As Integer
        Dim saSql() As String

        '選択されている場合のみ削除処理を行う
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        If MsgBox("この画像を削除しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        index = ListView1.SelectedItems(0).Index
        strFileName = ListView1.Items(index).Text

        PList.Clear()
        saSql = New String() { _
            "DELETE FROM 調査報告書画像情報 WHERE ID = ", _
            G_選択土地家屋調査士, _
            " AND 報告書番号 = '", _
            Replace(G_報告書番号, "'", "''"), _
            "' AND 章 = ", _
            G_章.ToString, _
            " AND 行番号 = ", _
            G_行番号.ToString, _
            " AND 表示順 = ", _
            (index + 1).ToString}
        PList.Add(String.Concat(saSql))
        saSql = New String() { _
            "UPDATE 調査報告書画像情報 SET 表示順 = 表示順 - 1 WHERE ID = ", _
            G_選択土地家屋調査士, _
            " AND 報告書番号 = '", _
            Replace(G_報告書番号, "'", "''"), _
            "' AND 章 = ", _
            G_章.ToString, _
            " AND 行番号 = ", _
            G_行番号.ToString, _
            " AND 表示順 > ", _
            (index + 1).ToString}
        PList.Add(String.Concat(saSql))

        ' The DELETE must run before the shift. In the reverse order the row after it would first
        ' take the deleted number and then be deleted as well.
        rowCnt = Fun_ExcuteNonQuery(PList)
        ListView1.Items(index).Remove()
        ' Removing a thumbnail moves every later image down one slot, so each remaining item from
        ' index on is pointed back at its own position.
        ImageList1.Images.RemoveAt(index)
        '削除した画像以降の画像インデックスを詰める
        For i = index To ListView1.Items.Count - 1
            ListView1.Items(i).ImageIndex = i
        Next

        ' Only the .gex beside the image is deleted and the image file stays in the folder, so
        ' adding the same name again meets the overwrite question.
        If System.IO.File.Exists(P_保存先パス & "\" & strFileName & ".gex") Then System.IO.File.Delete(P_保存先パス & "\" & strFileName & ".gex")

        If ListView1.Items.Count > 0 Then
            ' Selecting the first remaining item reloads its fields through
            ' ListView1_SelectedIndexChanged.
            ListView1.Items(0).Selected = True
        Else
            cmd画像編集.Enabled = False
            cmd画像編集.ForeColor = Color.LightGray
            txt調査図番号.Text = ""
            cmbタイトル.Text = ""
            imd撮影年月日.Number = 0
            cmd一括設定.Enabled = False
            cmd一括設定.ForeColor = Color.LightGray
            txt備考.Text = ""
            txt調査図番号.Enabled = False
            cmbタイトル.Enabled = False
            imd撮影年月日.Enabled = False
            txt備考.Enabled = False
            cmd文章入力.Enabled = False
            cmd文章入力.ForeColor = Color.LightGray
            cmd削除.Enabled = False
            cmd削除.ForeColor = Color.LightGray
            cmd登録.Enabled = False
            cmd登録.ForeColor = Color.LightGray
        End If

    End Sub

    ''' <summary>
    ''' Replaces the control's own drop-down with the frm入力補助日付 dialog, starting from the current
    ''' text. The result comes back in G_貼付文字列 and is applied only when it is not empty and
    ''' G_FlgCancel is not set.
    ''' </summary>
    Private Sub imd撮影年月日_DropDownOpening(sender As Object, e As GrapeCity.Win.Editors.DropDownOpeningEventArgs) Handles imd撮影年月日.DropDownOpening
        Dim buf As String
        e.Cancel = True
        frm入力補助日付.G_選択日 = imd撮影年月日.Text
        frm入力補助日付.Disp_Type = 1
        ' The helper is placed before it opens and its position is handled again after it closes,
        ' both keyed by this control's name.
        Call Sub_入力補助画面座標設定(Me, frm入力補助日付, imd撮影年月日.Name)
        frm入力補助日付.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助日付, imd撮影年月日.Name)
        ' Disposing the default instance makes the next use create a fresh dialog.
        frm入力補助日付.Dispose()
        buf = G_貼付文字列
        If buf <> "" Then
            If G_FlgCancel Then Exit Sub
            imd撮影年月日.Text = buf
        End If
    End Sub

    Private Sub cmd一括設定_Click(sender As Object, e As EventArgs) Handles cmd一括設定.Click
        ' Opens the bulk date dialog modally, then disposes the default instance so that the next
        ' click gets a fresh one.
        frm撮影年月日一括設定.ShowDialog()
        frm撮影年月日一括設定.Dispose()
    End Sub

    ''' <summary>
    ''' Each of these handlers only marks the selection as changed. Changes made in code also fire
    ''' them, which is why loading a selection clears the flag at the end.
    ''' </summary>
    Private Sub txt調査図番号_TextChanged(sender As Object, e As EventArgs) Handles txt調査図番号.TextChanged
        P_UpdateFlg = True
    End Sub

    Private Sub cmbタイトル_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbタイトル.SelectedIndexChanged
        P_UpdateFlg = True
    End Sub

    Private Sub cmbタイトル_TextChanged(sender As Object, e As EventArgs) Handles cmbタイトル.TextChanged
        P_UpdateFlg = True
    End Sub

    Private Sub txt備考_TextChanged(sender As Object, e As EventArgs) Handles txt備考.TextChanged
        P_UpdateFlg = True
    End Sub

    Private Sub imd撮影年月日_ValueChanged(sender As Object, e As EventArgs) Handles imd撮影年月日.ValueChanged
        P_UpdateFlg = True
    End Sub

    ''' <summary>
    ''' Opens the text helper for the notes with the current text and item 画像情報備考, then puts the
    ''' returned text into the notes and marks the selection as changed.
    ''' </summary>
    Private Sub cmd文章入力_Click(sender As Object, e As EventArgs) Handles cmd文章入力.Click
        Dim strKOMOKU As String = ""
        Dim strKOMOKUNAME As String = ""
        Dim strOLDTEXT As String = ""
        Dim strNEWTEXT As String = ""

        strKOMOKU = "画像情報備考"
        strKOMOKUNAME = "画像情報備考"

        strOLDTEXT = txt備考.Text

        If strKOMOKU = "" Then Exit Sub

        With frm入力補助報告書文章
            .G_種類 = G_種類
            .G_章 = G_章
            .G_項目 = strKOMOKU
            frm入力補助報告書文章.txt内容.Text = strOLDTEXT
        End With

        Call Sub_入力支援座標設定(Int入力支援Type.文章)
        Call Sub_入力補助画面座標設定(Me, frm入力補助報告書文章, cmd文章入力.Name)
        '入力補助 画面呼び出し
        frm入力補助報告書文章.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助報告書文章, cmd文章入力.Name)

        frm入力補助報告書文章.Dispose()

        ' Cancelling the helper leaves the notes as they were.
        If G_FlgCancel Then Exit Sub
        '貼付データがある場合のみ処理する
        If G_貼付文字列 <> "" Then
            If G_FlgCancel Then Exit Sub
            strNEWTEXT = G_貼付文字列
        End If

        ' When the helper returns an empty string without cancelling, strNEWTEXT stays empty and
        ' the notes are cleared.
        txt備考.Text = strNEWTEXT
        P_UpdateFlg = True

    End Sub

    ''' <summary>
    ''' Runs the external image editor from the application folder on the selected file, waits for
    ''' it to close, then reloads every thumbnail so that the edits show.
    ''' </summary>
    Private Sub cmd画像編集_Click(sender As Object, e As EventArgs) Handles cmd画像編集.Click
        Dim prcs As System.Diagnostics.Process
        Dim strSelectFile As String

        If ListView1.SelectedItems.Count = 0 Then Exit Sub

        ' The editor must sit beside this application; without it only a warning is shown.
        If FsoFileExists(My.Application.Info.DirectoryPath & "\ImgEdition.exe") = False Then
            Call MsgBox("画像編集プログラムが存在しません", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            strSelectFile = ListView1.Items(ListView1.SelectedItems(0).Index).Text
            ' The path is wrapped in double quotes so that spaces in the folder or file name reach
            ' the editor as a single argument.
            prcs = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\ImgEdition.exe", _
                    """" & P_保存先パス & "\" & strSelectFile & """")
            ' Blocks this form until the editor exits, so the reload below reads the saved file.
            prcs.WaitForExit()

            ' The reload rebuilds the list and selects the first item, replacing the fields with
            ' that item's stored values and clearing P_UpdateFlg.
            Call Sub_画像情報読込()

        Catch ex As System.Exception

        End Try
    End Sub
End Class
