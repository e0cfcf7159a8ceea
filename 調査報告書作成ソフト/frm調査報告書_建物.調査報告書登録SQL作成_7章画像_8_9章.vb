Imports FarPoint.Win.Spread

Partial Public Class frm調査報告書_建物
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 調査報告書登録SQL文作成_7章_画像
    ''' </summary>
    ''' <param name="strSQL"></param>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書登録SQL作成_7章_画像(ByRef strSQL As List(Of String))

        ' intMoveFrom collects old row numbers whose photos were parked under negative numbers.
        ' Slot 0 is a placeholder, so the array grows from index 1 and the second loop reads from
        ' 1.
        Dim intMoveFrom() As Integer
        Dim intMoveTo() As Integer
        Dim strStaff As String = ""
        Dim intCnt As Integer
        intCnt = 0


        'リストから削除する画像の履歴NoのSQL文作成
        For ii As Integer = 1 To UBound(P_07削除)
            ' P_07削除 is read from index 1, so its slot 0 never produces a delete.
            strSQL.Add(Fun_調査報告書画像情報削除SQL(7, P_07削除(ii)))
        Next

        ReDim intMoveFrom(0)
        ReDim intMoveTo(0)

        'Upd 2017/08/30 表示順位の並び直しがあまいので微調整
        With spr報告書07_現地の状況.Sheets(0)

            Dim i As Integer
            Dim intDanNo As Integer
            Dim intInputNo As Integer
            Dim intInputNoOld As Integer

            ' Renumbering runs in two phases. First, photos under each changed row's new number
            ' are parked under its negated old number; the loop at the end then moves each
            ' negative number back to the positive old one. Example: swapping 2 and 3 parks 3 at
            ' -2 and 2 at -3, then yields 2 and 3, so no statement catches a row just moved.
            For i = 0 To .RowCount - 1

                '段落番号
                intDanNo = Val(.Cells(i, 0).Text)

                If intDanNo = 3 Then
                    If CInt(Val(.Cells(i, 1).Text)) = 32 Then

                        ' A blank or zero new number reads as 0 through Val, so that row's photos
                        ' keep their number.
                        If CInt(Val(.Cells(i, 3).Text)) > 0 Then
                            intInputNo = Val(.Cells(i, 3).Text)         '変更
                            intInputNoOld = Val(.Cells(i, 2).Text)      '旧
                            If intInputNo <> intInputNoOld Then
                                strSQL.Add(Fun_調査報告書画像情報_行番号変更SQL(7, 0 - intInputNoOld, intInputNo))

                                '一部の値を入れると他の場所も変わるので排除
                                ReDim Preserve intMoveFrom(UBound(intMoveFrom) + 1)
                                intMoveFrom(UBound(intMoveFrom)) = intInputNoOld

                            End If
                        End If
                    End If
                End If
            Next

            Dim ii As Integer

            'Upd 2017/08/30 瞬時置き換
            For ii = 1 To UBound(intMoveFrom)
                strSQL.Add(Fun_調査報告書画像情報_行番号変更SQL(7, intMoveFrom(ii), 0 - intMoveFrom(ii)))
            Next
        End With

    End Sub

    ''' <summary>
    ''' 調査報告書登録SQL文作成_8章
    ''' </summary>
    ''' <param name="strSQL"></param>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書登録SQL作成_8章(ByRef strSQL As List(Of String))

        Dim strStaff As String = ""
        Dim intCnt As Integer

        intCnt = 0

        ' Chapter 8 is a single record at row 0, with trailing blanks trimmed from the text.
        strSQL.Add(Fun_調査報告書詳細登録SQL(8, "内容", intCnt, txt08補足_特記事項.Text.TrimEnd()))

    End Sub

    ''' <summary>
    ''' 調査報告書登録SQL文作成_9章
    ''' </summary>
    ''' <param name="strSQL"></param>
    ''' <remarks></remarks>
    Private Sub Sub_調査報告書登録SQL作成_9章(ByRef strSQL As List(Of String))

        Dim strStaff As String = ""
        Dim intCnt As Integer

        intCnt = 0

        ' The checkbox is stored as text at row 0: 1 when ticked, 0 otherwise.
        strStaff = IIf(chk09_調査図_別紙のとおり.Checked = True, "1", "0")

        strSQL.Add(Fun_調査報告書詳細登録SQL(9, "別紙のとおり", intCnt, strStaff))

    End Sub

End Class
