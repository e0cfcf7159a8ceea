' Enlarges a worksheet row so that text written into a cell fits, estimating the number of wrapped
' lines from the cell's merged column widths and its font size. Sub_EXCELCell writes a value into
' a late-bound sheet's cell and, unless told not to, first passes the same row, column and text to
' Sub_EXCELRowChange. That routine only ever raises the row height, never lowers it, and caps it
' at 409.5 points.
Partial Module mod共通関数
    '******************************************************************************
    '機能 : EXCELのセルの内容に合わせて行の高さを調整する
    '入力 : mySht  - 対象のEXCELシートを設定済みのオブジェクト
    '       行     - 対象セルの行
    '       列     - 対象セルの列
    '       内容   - セットするデータ
    'Omit : mySht, 内容
    '備考 :
    '******************************************************************************
    Public Sub Sub_EXCELRowChange(ByRef mySht As Object, ByRef 行 As Short, ByRef 列 As Short, ByRef 内容 As String)
        Dim intSingleRowMaxLen As Double
        Dim intSingleRowNextLenTemp As Short
        Dim intMergeCount As Short
        Dim intMergeCounter As Short
        Dim intSepPosition As Short
        Dim strSingleRow As String
        Dim intSingleRowLen As Short
        Dim dblFontHSize As Double
        Dim dblWordH As Double
        Dim dblHSizeTemp As Double
        Dim intRowHSizeTemp As Double

        'もし長すぎたら、行の高さを広げる
        With mySht
            ' Usable width adds 0.6 for each column of the merged area, then subtracts 1.2 and
            ' scales by 0.9. For example, two columns of width 10 give 21.2 - 1.2 = 20, and 20 *
            ' 0.9 = 18.
            intMergeCount = .Cells(行, 列).MergeArea.Columns.Count
            For intMergeCounter = 0 To intMergeCount - 1
                intSingleRowMaxLen = intSingleRowMaxLen + .Cells(行, 列 + intMergeCounter).ColumnWidth _
                                   + 0.6
            Next intMergeCounter
            intSingleRowMaxLen = Math.Abs(intSingleRowMaxLen - 1.2)
            intSingleRowMaxLen = intSingleRowMaxLen * 0.9

            intMergeCounter = 0
            ' Splits the text at each vbCr. A found segment keeps its trailing vbCr, and the last
            ' segment takes the rest of the text.
            Do While intMergeCounter <= Len(内容)
                '改行で改行コードの次からカウント
                intSepPosition = InStr(intMergeCounter + 1, 内容, vbCr)
                strSingleRow = Mid(内容, intMergeCounter + 1, IIf(intSepPosition = 0, Len(内容), intSepPosition - intMergeCounter))
                intSingleRowLen = LenB(strSingleRow)

                ' When the font size is DBNull, the 11-point settings are used: a line height of
                ' 12 and a factor of 1.6.
                If IsDBNull(.Cells(行, 列).Font.Size) = True Then
                    dblFontHSize = 12
                    dblWordH = intSingleRowLen * 1.6 / 2
                Else
                    Select Case .Cells(行, 列).Font.Size
                        Case 11
                            dblFontHSize = 12
                            dblWordH = intSingleRowLen * 1.6 / 2
                        Case 10
                            dblFontHSize = 11.25
                            dblWordH = intSingleRowLen * 1.5 / 2
                        Case 9
                            dblFontHSize = 10.5
                            dblWordH = intSingleRowLen * 1.4 / 2
                        Case Else
                            dblFontHSize = 12
                            dblWordH = intSingleRowLen * 1.6 / 2
                    End Select
                End If

                dblHSizeTemp = dblWordH / intSingleRowMaxLen
                ' Each segment adds Int(ratio) + 1 lines, so an empty segment still counts as one
                ' line. For example, 27 / 18 = 1.5 gives 2 lines.
                intSingleRowNextLenTemp = intSingleRowNextLenTemp + Int(dblHSizeTemp) + 1

                If intSepPosition = 0 Then
                    Exit Do
                End If
                intMergeCounter = intSepPosition
            Loop

            ' Counts the lines the row already holds, with 4.5 points of padding. A result below
            ' 1, or one whose fraction Fun_ToRoundDown leaves nonzero, gets one line added.
            dblHSizeTemp = (.Cells(行, 列).RowHeight - 4.5) / dblFontHSize
            intRowHSizeTemp = Int(dblHSizeTemp)
            If dblHSizeTemp < 1 Then
                intRowHSizeTemp = intRowHSizeTemp + 1
            ElseIf Not Fun_ToRoundDown(dblHSizeTemp Mod 1, 0) = 0 Then
                intRowHSizeTemp = intRowHSizeTemp + 1
            End If

            If intRowHSizeTemp < intSingleRowNextLenTemp Then
                ' The new height is 4.5 plus lines times line height; for example, 3 lines at 12
                ' give 40.5. It is applied only when it exceeds the current height.
                If .Cells(行, 列).RowHeight < 4.5 + intSingleRowNextLenTemp * dblFontHSize Then
                    If 4.5 + intSingleRowNextLenTemp * dblFontHSize > 409.5 Then
                        .Rows(行).RowHeight = 409.5
                    Else
                        .Rows(行).RowHeight = 4.5 + intSingleRowNextLenTemp * dblFontHSize
                    End If
                End If
            End If

        End With
    End Sub
    Public Sub Sub_EXCELCell(ByRef mySht As Object, _
                             ByRef 行 As Short, _
                             ByRef 列 As Short, _
                             ByRef 内容 As String, _
                   Optional ByRef bytNoHeightChange As Byte = 0)

        With mySht
            '行高さを自動調整
            If bytNoHeightChange = 0 Then
                ' Blank or whitespace-only text, or a nonzero bytNoHeightChange, leaves the height
                ' unchanged.
                If Trim(内容) <> "" Then
                    Sub_EXCELRowChange(mySht, 行, 列, 内容)
                End If
            End If
            .Cells(行, 列) = 内容
        End With
    End Sub

End Module
