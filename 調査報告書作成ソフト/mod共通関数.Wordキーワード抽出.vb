' Collects each distinct 『…』 bracketed string from a Word document's body, current-page header and
' current-page footer into the caller's array. It also offers a helper that overwrites part of a
' field's code with full-width spaces, and one that shows a Japanese message for an error number.
' The extraction runs one wildcard Find three times, switching the pane's SeekView between passes
' and restoring the main document at the end. Results from earlier passes suppress duplicates in
' later ones.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module mod共通関数

    ''' <summary>
    ''' Wordのすべてのキーワードをstrキーワードに代入
    ''' </summary>
    Public Sub Sub_Wordキーワード抽出(ByRef objWordDoc As Object, ByRef strキーワード() As String)
        Dim sp As Object
        Dim myRange As Object
        Dim wTxt As String
        Dim lpcntr As Integer
        Dim ComparisionFlg As Boolean
        Dim DuplicateFlg As Boolean

        ' Index 0 stays empty and keywords start at index 1, so a document with no matches returns
        ' an array whose upper bound is 0.
        ReDim strキーワード(0)
        sp = objWordDoc.Application.Selection
        sp.HomeKey(Unit:=6) 'ドキュメントの先頭へ
        myRange = objWordDoc.Application.Selection.Find
        With myRange
            Call .ClearFormatting
            ' With MatchWildcards on, * matches any run of characters, so each stored hit includes
            ' the 『 and 』 brackets.
            .Text = "『*』"
            .Forward = True
            .Format = False
            .MatchCase = False
            .MatchWholeWord = False
            .MatchByte = False
            .MatchAllWordForms = False
            .MatchSoundsLike = False
            .MatchFuzzy = False
            .MatchWildcards = True
            ComparisionFlg = True
            ' Each Execute moves the selection to the next hit, and the first failed search ends
            ' the loop. Example: a body containing 『A』, 『B』, 『A』 yields ("", "『A』", "『B』").
            Do While ComparisionFlg = True
                Call .Execute
                ComparisionFlg = .Found
                DuplicateFlg = False
                If ComparisionFlg Then
                    wTxt = objWordDoc.Application.Selection.Text

                    ' On the first hit UBound is 0, so this scan is skipped and the hit is always
                    ' added.
                    For lpcntr = 1 To UBound(strキーワード)
                        If strキーワード(lpcntr) = wTxt Then
                            DuplicateFlg = True
                            Exit For
                        End If
                    Next
                    If DuplicateFlg = False Then
                        ReDim Preserve strキーワード(UBound(strキーワード) + 1)
                        strキーワード(UBound(strキーワード)) = wTxt
                    End If
                End If
            Loop

            ' 9 is Word's current-page-header view, and the same Find settings are reused for this
            ' pass.
            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 9
            ComparisionFlg = True
            Do While ComparisionFlg = True
                Call .Execute
                ComparisionFlg = .Found
                DuplicateFlg = False
                If ComparisionFlg Then
                    wTxt = objWordDoc.Application.Selection.Text
                    For lpcntr = 1 To UBound(strキーワード)
                        If strキーワード(lpcntr) = wTxt Then
                            DuplicateFlg = True
                            Exit For
                        End If
                    Next
                    If DuplicateFlg = False Then
                        ReDim Preserve strキーワード(UBound(strキーワード) + 1)
                        strキーワード(UBound(strキーワード)) = wTxt
                    End If
                End If
            Loop
            ' Returns to the main document (0) before the footer view (10) is opened below.
            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0

            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 10
            ComparisionFlg = True
            Do While ComparisionFlg = True
                Call .Execute
                ComparisionFlg = .Found
                DuplicateFlg = False
                If ComparisionFlg Then
                    wTxt = objWordDoc.Application.Selection.Text
                    For lpcntr = 1 To UBound(strキーワード)
                        If strキーワード(lpcntr) = wTxt Then
                            DuplicateFlg = True
                            Exit For
                        End If
                    Next
                    If DuplicateFlg = False Then
                        ReDim Preserve strキーワード(UBound(strキーワード) + 1)
                        strキーワード(UBound(strキーワード)) = wTxt
                    End If
                End If
            Loop

            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0
        End With
    End Sub

    '***** ある範囲内のテキストの文字間隔を均等配置にする ******
    Private Sub Resize(ByRef fld As Object, ByRef iNew As Short)
        Dim s As String
        Dim WordApp As Object = Nothing
        Dim myRange As Object
        Dim myDocument As Object = Nothing
        Dim myselection As Object
        Dim objフィールド As Object
        Dim iBefore As Integer
        Dim iAtomaton As Integer

        ' A new Word instance is created here to reach its Global object, while fld belongs to the
        ' caller's document.
        WordApp = CreateObject("Word.Application")
        Try
            myDocument = WordApp.global
            myDocument.Application.ScreenUpdating = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            myselection = myDocument.Selection

            s = fld.Code.Text
            objフィールド = fld.Code
            iBefore = (objフィールド.End - (Len(s) - InStr(1, s, ",　")))
            ' This offset sits on the ")" itself, so the range stops just before it. Example: ")"
            ' at 18 gives 120 - (2 + 1) = 117.
            iAtomaton = (objフィールド.End - ((Len(s) - InStr(1, s, ")")) + 1))
            objフィールド.SetRange(iBefore, iAtomaton)
            ' ChrW(12288) is the full-width space, so the text between the comma and ")" becomes
            ' iNew such spaces.
            objフィールド.Text = New String(ChrW(12288), iNew)

            myselection = Nothing
        Catch
            MsgBox(Err.Description, , "文字の均等割付")
        Finally
            ' Runs on both success and error, passing the created instance and its Global object
            ' to the shared closer.
            Call Sub_OfficeClose(WordApp, Nothing, myDocument)
        End Try
    End Sub

    Public Sub Sub_ErrMsg(ByRef ErrPos As String, ByRef Err_Renamed As ErrObject)
        Dim strErrMsg As String
        Dim ErrFlg As Integer

        strErrMsg = ""

        ' The number is read from the global Err object; codes not listed below fall to the
        ' generic message showing the number and description.
        ErrFlg = Err.Number
        Select Case ErrFlg
            Case 5356
                strErrMsg = "同時に２以上の文書作成は出来ません。" & vbNewLine & "開いているファイルを閉じて作成し直して下さい。"
            Case 5174
                strErrMsg = "印刷ファイル名が見つかりません。" & vbCr & "印刷ファイルを正しい場所に置いてください。" & vbCr & "作成されていないか、ファイル名が変更され" & vbCr & "ているので呼び出せません。"
            Case 3197, 3167, 3022
                strErrMsg = "他のユーザーが処理中です。" & vbNewLine & "もう一度登録ボタンを押してください。"
            Case 3163
                strErrMsg = "文字数が超えています"
            Case 3315
                strErrMsg = "必要なデータが入力されていない部分があります。"
            Case 3265
                strErrMsg = "ネットワーク版の場合、サーバの不動産登記ソフトを起動してから" & vbNewLine & "クライアントを起動してください。"
            Case Else '   全てのエラーをキャッチする。
                strErrMsg = "エラー発生" & vbNewLine & _
                    "エラー番号：" & Str(Err.Number) & vbNewLine & _
                    "エラー詳細：" & Err.Description
        End Select

        ' ErrPos is shown above the message in an OK-only box.
        MsgBox((ErrPos & vbNewLine & strErrMsg), MsgBoxStyle.OkOnly, "処理エラー")

    End Sub

End Module
