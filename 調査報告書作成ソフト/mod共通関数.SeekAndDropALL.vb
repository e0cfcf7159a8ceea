' Replaces text in a Word document through late-bound automation, and separately tests a document
' title against a fixed list of prefixes. A long replacement string is inserted in pieces, because
' each piece must stay within the ColorRed length limit. SeekAndDropALL drives the document's
' Selection: it moves to the start, runs a chunked find-and-replace loop over the main text, and,
' when asked, runs one chunked chain in each of two header/footer views. It then returns to the
' main view and moves to the start again. Each pass depends on the target being re-inserted at the
' end of the previous chunk, so the order of the find, collapse and replace steps matters.
Partial Module mod共通関数

    '==============================================================================
    Public Function SeekAndDropALL(ByRef objWordDoc As Object, ByRef strTarget As String, ByRef strDrop As String, ByRef FlgHit As Boolean, Optional ByVal flgHF置換 As Boolean = False) As Boolean

        ' Returns True when the main text had at least one hit, or when the header/footer passes
        ' ended on a hit, and writes the same value back through FlgHit. strTarget must be shorter
        ' than ColorRed, because each chunk's length is ColorRed minus its length.
        Dim strHit As String
        Dim flgEnd As Boolean
        ' Records any hit in the main-text pass, because FlgHit always ends False there: the outer
        ' loop exits only when a search fails.
        Dim flgAnyHit As Boolean = False

        Dim strRange As String
        Dim WordApp As Object


        ' All searching goes through this one Selection, so its position carries over between
        ' steps; HomeKey with unit 6 moves it to the start of the story.
        WordApp = objWordDoc.Application.Selection


        WordApp.HomeKey(Unit:=6)

        ' Primes the outer loop, where each pass handles one occurrence of the target and restarts
        ' chunking from the full strDrop.
        FlgHit = True


        Do While FlgHit
            strRange = strDrop
            strHit = ""

            flgEnd = False
            Do While flgEnd = False

                If ("" & strRange).Length <= ColorRed Then          '255文字のし直し一度（ここで）
                    strHit = strRange
                    strRange = ""
                    flgEnd = True
                Else
                    ' A non-final chunk ends with the target itself, so the next search finds the
                    ' spot where the next chunk belongs. For example, with a 3-character target
                    ' and a strDrop ColorRed+10 characters long, the first pass writes the first
                    ' ColorRed-3 characters plus the target. The remaining 13 characters then
                    ' replace that target.
                    strHit = Left(strRange, ColorRed - strTarget.Length) & strTarget
                    strRange = Mid(strRange, ColorRed - strTarget.Length + 1)
                End If

                With WordApp.Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting() '置換型
                    .text = strTarget                 '検索する文字列
                    .Replacement.text = strHit           '置換後の文字列
                    .Forward = True
                    ' Wrap 1 continues from the document start after reaching the end, so
                    ' occurrences before the cursor are found too.
                    .Wrap = 1          '検索する文字列が見つかりません・・・のメッセージを表示しない.

                    .Format = False              '書式を使用するかの設定
                    .MatchCase = False             '英大文字と小文字を区別する

                    .MatchWholeWord = False        '単位を検索
                    .MatchWildcards = False        'ワイルドカードを使用
                    .MatchSoundsLike = False       'あいまい検索(日・英)
                    .MatchAllWordForms = False     '他の語形に一致
                    .MatchByte = False        '半角と全角を区別する
                    .MatchFuzzy = True
                    ' This search only locates the target to learn whether one exists; the
                    ' replacement happens below.
                    If .Execute = True Then

                        FlgHit = True
                        flgAnyHit = True
                    Else
                        FlgHit = False
                    End If
                End With

                'DropAllのカーソル制御
                With WordApp
                    ' Collapsing to the start of the found text lets the replace-one Execute match
                    ' that same occurrence; collapsing to the end afterwards moves past the
                    ' replaced text.
                    If .Find.Forward = True Then
                        .Collapse(Direction:=1)
                    Else
                        .Collapse(Direction:=0)
                    End If
                    ' Replace 1 replaces a single occurrence, so each inner pass writes exactly
                    ' one chunk.
                    .Find.Execute(Replace:=1)

                    If .Find.Forward = True Then
                        .Collapse(Direction:=0)
                    Else
                        .Collapse(Direction:=1)
                    End If
                End With

                ' A failed search ends the inner loop, and because FlgHit is now False the outer
                ' loop stops as well.
                If FlgHit = False Then
                    Exit Do
                End If
            Loop

        Loop


        ' Unlike the main pass, each header/footer view gets a single chunk chain with no outer
        ' loop, so only the first occurrence found there is replaced.
        If flgHF置換 = True Then
            Const flgHF = 9

            'ヘッダーフッター置換
            strRange = strDrop
            strHit = ""
            flgEnd = False
            ' Switching SeekView makes the Selection search the header/footer view; setting it to
            ' 0 afterwards returns to the main document.
            objWordDoc.ActiveWindow.ActivePane.View.SeekView = flgHF


            Do While flgEnd = False

                If ("" & strRange).Length <= ColorRed Then          '255文字のし直し一度（ここで）
                    strHit = strRange
                    strRange = ""
                    flgEnd = True
                Else
                    strHit = Left(strRange, ColorRed - strTarget.Length) & strTarget
                    strRange = Mid(strRange, ColorRed - strTarget.Length + 1)
                End If


                With WordApp.Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting() '置換型
                    .text = strTarget                 '検索する文字列
                    .Replacement.text = strHit           '置換後の文字列
                    .Forward = True
                    .Wrap = 1          '検索する文字列が見つかりません・・・のメッセージを表示しない.

                    .Format = False              '書式を使用するかの設定
                    .MatchCase = False             '英大文字と小文字を区別する

                    .MatchWholeWord = False        '単位を検索
                    .MatchWildcards = False        'ワイルドカードを使用
                    .MatchSoundsLike = False       'あいまい検索(日・英)
                    .MatchAllWordForms = False     '他の語形に一致
                    .MatchByte = False        '半角と全角を区別する
                    .MatchFuzzy = True
                    If .Execute = True Then
                        FlgHit = True
                    End If
                End With

                'DropAllのカーソル制御
                With WordApp
                    If .Find.Forward = True Then
                        .Collapse(Direction:=1)
                    Else
                        .Collapse(Direction:=0)
                    End If
                    .Find.Execute(Replace:=1)

                    If .Find.Forward = True Then
                        .Collapse(Direction:=0)
                    Else
                        .Collapse(Direction:=1)
                    End If
                End With

                ' FlgHit arrives here False from the main pass and becomes True only on a hit, so
                ' a first failed search ends this pass, while after a hit it stays True for the
                ' remaining chunks.
                If FlgHit = False Then                 '●●
                    Exit Do
                End If
            Loop


            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0


            strRange = strDrop
            strHit = ""
            flgEnd = False

            ' Repeats the same chunk chain in a second header/footer view.
            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 10

            Do While flgEnd = False

                If ("" & strRange).Length <= ColorRed Then          '255文字のし直し一度（ここで）
                    strHit = strRange
                    strRange = ""
                    flgEnd = True
                Else
                    strHit = Left(strRange, ColorRed - strTarget.Length) & strTarget
                    strRange = Mid(strRange, ColorRed - strTarget.Length + 1)
                End If

                With WordApp.Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting() '置換型
                    .text = strTarget                 '検索する文字列
                    .Replacement.text = strHit           '置換後の文字列
                    .Forward = True
                    .Wrap = 1          '検索する文字列が見つかりません・・・のメッセージを表示しない.

                    .Format = False              '書式を使用するかの設定
                    .MatchCase = False             '英大文字と小文字を区別する

                    .MatchWholeWord = False        '単位を検索
                    .MatchWildcards = False        'ワイルドカードを使用
                    .MatchSoundsLike = False       'あいまい検索(日・英)
                    .MatchAllWordForms = False     '他の語形に一致
                    .MatchByte = False        '半角と全角を区別する
                    .MatchFuzzy = True

                    ' FlgHit is not reset before this pass, so a hit in the previous view keeps it
                    ' True here.
                    If .Execute = True Then
                        FlgHit = True
                    End If

                End With

                'DropAllのカーソル制御
                With WordApp
                    If .Find.Forward = True Then
                        .Collapse(Direction:=1)
                    Else
                        .Collapse(Direction:=0)
                    End If
                    .Find.Execute(Replace:=1)

                    If .Find.Forward = True Then
                        .Collapse(Direction:=0)
                    Else
                        .Collapse(Direction:=1)
                    End If
                End With

                If FlgHit = False Then
                    Exit Do
                End If
            Loop
            objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0

            ' Puts the Selection back at the start of the story, as at entry.
            WordApp.HomeKey(Unit:=6)
        End If

        ' Combines the main-pass hit flag with the header/footer result; the value is both
        ' returned and left in the ByRef FlgHit.
        FlgHit = FlgHit Or flgAnyHit
        Return FlgHit

    End Function

    '==============================================================================
    Private Function Fun_Word出力帳票判定(str書類名 As String) As Boolean

        ' Returns True when str書類名 begins with any of the six listed names, stopping at the first
        ' match, and False otherwise.
        Dim i As Integer

        Dim strPasswordAuto() As String

        ReDim strPasswordAuto(5)

        Fun_Word出力帳票判定 = False

        strPasswordAuto(0) = "登記原因証明情報"
        strPasswordAuto(1) = "遺産分割協議書"
        strPasswordAuto(2) = "相続分譲"
        strPasswordAuto(3) = "本人確認情報"
        strPasswordAuto(4) = "登記業務完了"
        strPasswordAuto(5) = "住宅用家屋証明書"

        For i = 0 To UBound(strPasswordAuto)

            ' Appending "*" makes this a prefix match; none of the listed names contain Like
            ' wildcard characters such as ?, # or [.
            If str書類名 Like strPasswordAuto(i) & "*" Then
                Fun_Word出力帳票判定 = True
                Exit For
            End If

        Next i

    End Function

    End Module
