' Holds shared Excel report helpers and the structures and enum they rely on. One helper fits a
' picture file into a block of cells, and another turns a sheet's horizontal page breaks into
' added breaks. A third reports output errors. Sheets are handled as late-bound Objects, so every
' Excel call resolves at run time under Option Strict Off. The Excel helpers hand each COM object
' they finish with to Sub_MRComObject, and the picture helper then calls Application.DoEvents
' before returning.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices

Partial Module mod共通関数

    'OSVERSIONINFO構造体
    Public Structure OSVERSIONINFO
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        ''' <summary>
        ''' Marshalled as a fixed inline array of 128 characters, so the structure's layout keeps a
        ''' constant size.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> _
        <VBFixedString(128)> _
            Public szCSDVersion() As Char
    End Structure

    Public Structure POINTAPI
        Dim X As Integer
        Dim Y As Integer
    End Structure

    'ダイアログBOXの初期化構造体
    Public Structure BROWSEINFO
        Dim hwndOwner As Integer
        Dim pidlRoot As Integer
        Dim pszDisplayName As String
        Dim lpszTitle As String
        Dim ulFlags As Integer
        Dim lpfn As Integer
        Dim lParam As String
        Dim iImage As Integer
    End Structure

    Public Structure Type_キーワード所有者別紙
        Dim 番号 As Integer
        Dim 当事者 As String
    End Structure
    Private Structure 乙表示用
        Dim 権利内容 As String
        Dim 住所 As String
        Dim 氏名 As String
    End Structure

    '(mod共通関数)

    Private Structure Typ所有者台帳
        Public str当事者番号 As String '当事者番号
        Public str持分 As String '持分
        Public str表示順 As String '表示順
    End Structure 'Typ所有者台帳 

    ''' <summary>
    ''' Values start at 1, so a zero value matches no member.
    ''' </summary>
    Friend Enum Int入力支援Type
        日付 = 1
        数字 = 2
        住所 = 3
        不動産番号 = 4
        文章 = 5

    End Enum

    Public Sub Sub_Excel画像挿入2(ByRef mySht As Object, ByRef intRow As Integer, ByRef intCol As Integer, ByRef intRowSpan As Integer, ByVal intColSpan As Integer, ByRef strPath As String, ByRef byt出力形式 As Byte)
        '--------------------------------------------------------------------------------
        '機能：エクセルシートの指定範囲に図形を挿入する
        '   （縦横比を保持して指定領域に収まるよう縮小し、中央に配置）
        '
        '引数：（IN)  mySht - エクセルシートオブジェクト
        '　　：（IN)  intRow - 挿入開始行
        '　　：（IN)  intCol - 挿入開始列
        '　　：（IN)  intRowSpan - 挿入可能高さ(行)
        '　　：（IN)  intColSpan - 挿入幅(列)
        '　　：（IN)  strPath - 挿入する画像のパス
        '
        '備考：
        '--------------------------------------------------------------------------------

        Dim objRange As Object
        Dim objPics As Object
        Dim objPic As Object
        Dim objShapes As Object
        Dim objShape As Object
        Dim dTop As Double
        Dim dLeft As Double
        Dim dHeight As Double
        Dim dWidth As Double
        Dim dImgWidth As Double
        Dim dImgHeight As Double
        Dim dRate As Double

        ' A missing image file ends the routine quietly, leaving the sheet unchanged.
        If Not File.Exists(strPath) Then
            Exit Sub
        End If

        ' Builds the target block from its top-left cell and spans: row 5 with a row span of 3
        ' covers rows 5 to 7.
        objRange = mySht.Range(mySht.Cells(intRow, intCol), mySht.Cells(intRow + (intRowSpan - 1), intCol + (intColSpan - 1)))
        ' Moving the top down 1 point and shrinking the height by 2 leaves a 1-point margin above
        ' and below the picture.
        dTop = objRange.Top + 1
        dLeft = objRange.Left
        dHeight = objRange.Height - 2
        dWidth = objRange.Width
        Call Sub_MRComObject(objRange)

        objPics = mySht.Pictures
        ' The inserted picture object is not used further; the picture is worked on through the
        ' Shapes collection instead.
        objPic = objPics.Insert(strPath)
        Call Sub_MRComObject(objPic)
        Call Sub_MRComObject(objPics)

        objShapes = mySht.Shapes
        ' Takes the last shape in the collection as the picture that was just inserted.
        objShape = objShapes(objShapes.Count)

        With objShape
            .Top = dTop
            .Left = dLeft

            dImgHeight = .Height
            dImgWidth = .Width
            ' With the aspect ratio locked, scaling the height also scales the width, so a single
            ' scale call resizes both.
            .LockAspectRatio = True  '画像の縦横比を保持する

            'サイズ変更（縦・横のうち領域に収まらない方に合わせる）
            If dHeight / dImgHeight > dWidth / dImgWidth Then
                '横長画像
                dRate = dWidth / dImgWidth
            Else
                '縦長画像
                dRate = dHeight / dImgHeight
            End If

            ' dRate is the smaller of the two fit ratios. Example: for a 200x100 area and a
            ' 400x100 image, the ratios are 0.5 for width and 1 for height, so dRate is 0.5 and
            ' the image becomes 200x50.
            .ScaleHeight(dRate, False)
            dImgHeight = .Height
            dImgWidth = .Width

            ' Splits the leftover space evenly: in the example above, the top moves down by
            ' (100-50)/2 = 25 and the left stays put.
            .IncrementTop((dHeight - dImgHeight) / 2)       '中央配置
            .IncrementLeft((dWidth - dImgWidth) / 2)        '中央配置
        End With

        Call Sub_MRComObject(objShape)
        Call Sub_MRComObject(objShapes)

        Application.DoEvents()

    End Sub

    'UPGRADE_WARNING: 配列 mySht への Object は既定のプロパティに解決されます。
    '    この型を変更するには、クリックしてください。
    Public Sub Sub_Excel改ページ調整(ByRef mySht As Object, ByVal intLastRow As Integer)
        '--------------------------------------------------------------------------------
        '機能：　最終ページで改ページが無いように調整する
        '　　　（最終行に改ページがかからない）場合は改ページを挿入する
        '
        '引数：（IN)  mySht - エクセルシートオブジェクト
        '　　：（IN)  intLastRow - 最終行
        '備考：
        '--------------------------------------------------------------------------------
        Dim intCnt As Integer
        Dim intPageBreakRow As Integer

        '改ページを全て削除
        'UPGRADE_WARNING: mySht.HPageBreaks に既定のプロパティが設定されています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
        If mySht.HPageBreaks.Count = 0 Then '既に改ページが無ければ何もしない
            Exit Sub
        End If
        ' After the reset, HPageBreaks reports only the breaks Excel places by itself, and the
        ' loop below walks those.
        Call mySht.ResetAllPageBreaks '改ページ調整を一度クリア

        'UPGRADE_WARNING: mySht.HPageBreaks に既定のプロパティが設定されています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
        For intCnt = 1 To mySht.HPageBreaks.Count

            ' The loop's upper bound is the break count read once at its start. On each pass, the
            ' last row's first cell is activated first.
            mySht.Range(mySht.Cells(intLastRow, 1), mySht.Cells(intLastRow, 1)).Activate() '最終ページの最初のセルをアクティブにする（選択範囲を定義）

            'UPGRADE_WARNING: mySht.HPageBreaks に既定のプロパティが設定されています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            intPageBreakRow = mySht.HPageBreaks(intCnt).Location.Row

            ' Breaks are visited in order, so the first break past intLastRow ends the walk.
            If intPageBreakRow > intLastRow Then '改ページが最終行より後ならループを抜ける
                Exit For
            End If

            ' Location.Row is the first row of the new page. Activating its first cell makes
            ' Selection.Row equal intPageBreakRow, and the Add below inserts a break at that row.
            mySht.Cells(intPageBreakRow, 1).Activate() '改ページの直下のセルをアクティブにする（選択範囲を定義）

            'UPGRADE_WARNING: mySht.HPageBreaks に既定のプロパティが設定されています。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
            mySht.HPageBreaks.Add(mySht.Range(mySht.Cells(mySht.Application.Selection.Row, 1), mySht.Cells(mySht.Application.Selection.Row, 1)))  '改ページを追加

        Next intCnt

    End Sub

    '--------------------------------------------------------------------------------
    '機能：　帳票出力時のエラーを表示する
    '
    '引数：（IN) ErrPos - エラー発生位置
    '　　：（IN) str書類名 - 書類名
    '　　：（IN) errObj - エラーオブジェクト
    '　　：（IN) strFileName - 出力ファイル名
    '備考：
    '--------------------------------------------------------------------------------
    Friend Sub Sub_出力エラー(ByVal ErrPos As String, ByVal str書類名 As String, ByVal errObj As ErrObject, ByVal strFileName As String)
        Dim WkBlr As Boolean
        Dim ErrMes As String
        ErrMes = ""
        WkBlr = False
        ' The branch is chosen from the global Err.Number, not from errObj.
        Select Case Err.Number
            Case 55 'ファイルが既に開かれています
                WkBlr = True
            Case 70 '書き込み権がありません。
                WkBlr = True
            Case -2147018887 '文書を正常に発行できませんでした。プリント キューの状態を確認してください。
                WkBlr = True
            Case Else
        End Select

        ' Codes 55 and 70 and the third listed code get a fixed message box that shows the
        ' document name and the code.
        If WkBlr = True Then
            ErrMes = str書類名 & "の出力に失敗しました（" & Err.Number.ToString & "）"
            ErrMes = ErrMes & vbCrLf & "作成済みのファイルが既に開いている可能性があります。"
            ErrMes = ErrMes & vbCrLf & "ファイルを閉じてから再度出力して下さい。"
            ' The file name line is added only when the name is not blank after trimming.
            If strFileName.Trim <> "" Then
                ErrMes = ErrMes & vbCrLf & "ファイル名：" & strFileName
            End If
            MsgBox(ErrMes, MsgBoxStyle.OkOnly, "処理エラー")
        Else
            ' Every other code goes to Sub_ErrMsg, together with the error position and errObj.
            Call Sub_ErrMsg(ErrPos, errObj)
        End If

    End Sub


End Module
