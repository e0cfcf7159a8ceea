' Finds which prefecture an address names by testing a fixed list of names in turn, and separately
' checks whether a string has the shape of a particular field code. The two functions share no
' state and neither calls the other.
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.PowerPacks

Partial Module mod共通関数
    ''住所から都道府県を取得
    Public Function Fun_都道府県取得(ByRef str住所 As String) As String
        ' Stays empty when no listed name occurs, so callers get "" rather than Nothing.
        Dim strTemp As String = ""
        ' InStr returns a 1-based position, or 0 when the name is absent or the address is empty
        ' or Nothing. A name anywhere in the text counts, and the first match in this chain wins.
        ' For example, "東京都港区…" gives 1 for "東京都" and returns "東京都".
        If InStr(1, str住所, "北海道") > 0 Then
            strTemp = "北海道"
        ElseIf InStr(1, str住所, "青森県") > 0 Then
            strTemp = "青森県"
        ElseIf InStr(1, str住所, "秋田県") > 0 Then
            strTemp = "秋田県"
        ElseIf InStr(1, str住所, "岩手県") > 0 Then
            strTemp = "岩手県"
        ElseIf InStr(1, str住所, "山形県") > 0 Then
            strTemp = "山形県"
        ElseIf InStr(1, str住所, "宮城県") > 0 Then
            strTemp = "宮城県"
        ElseIf InStr(1, str住所, "新潟県") > 0 Then
            strTemp = "新潟県"
        ElseIf InStr(1, str住所, "福島県") > 0 Then
            strTemp = "福島県"
        ElseIf InStr(1, str住所, "群馬県") > 0 Then
            strTemp = "群馬県"
        ElseIf InStr(1, str住所, "栃木県") > 0 Then
            strTemp = "栃木県"
        ElseIf InStr(1, str住所, "茨城県") > 0 Then
            strTemp = "茨城県"
        ElseIf InStr(1, str住所, "埼玉県") > 0 Then
            strTemp = "埼玉県"
        ElseIf InStr(1, str住所, "千葉県") > 0 Then
            strTemp = "千葉県"
        ElseIf InStr(1, str住所, "富山県") > 0 Then
            strTemp = "富山県"
        ElseIf InStr(1, str住所, "長野県") > 0 Then
            strTemp = "長野県"
        ElseIf InStr(1, str住所, "東京都") > 0 Then
            strTemp = "東京都"
        ElseIf InStr(1, str住所, "神奈川県") > 0 Then
            strTemp = "神奈川県"
        ElseIf InStr(1, str住所, "石川県") > 0 Then
            strTemp = "石川県"
        ElseIf InStr(1, str住所, "山梨県") > 0 Then
            strTemp = "山梨県"
        ElseIf InStr(1, str住所, "愛知県") > 0 Then
            strTemp = "愛知県"
        ElseIf InStr(1, str住所, "静岡県") > 0 Then
            strTemp = "静岡県"
        ElseIf InStr(1, str住所, "福井県") > 0 Then
            strTemp = "福井県"
        ElseIf InStr(1, str住所, "岐阜県") > 0 Then
            strTemp = "岐阜県"
        ElseIf InStr(1, str住所, "滋賀県") > 0 Then
            strTemp = "滋賀県"
        ElseIf InStr(1, str住所, "三重県") > 0 Then
            strTemp = "三重県"
        ElseIf InStr(1, str住所, "京都府") > 0 Then
            strTemp = "京都府"
        ElseIf InStr(1, str住所, "大阪府") > 0 Then
            strTemp = "大阪府"
        ElseIf InStr(1, str住所, "奈良県") > 0 Then
            strTemp = "奈良県"
        ElseIf InStr(1, str住所, "和歌山県") > 0 Then
            strTemp = "和歌山県"
        ElseIf InStr(1, str住所, "兵庫県") > 0 Then
            strTemp = "兵庫県"
        ElseIf InStr(1, str住所, "島根県") > 0 Then
            strTemp = "島根県"
        ElseIf InStr(1, str住所, "岡山県") > 0 Then
            strTemp = "岡山県"
        ElseIf InStr(1, str住所, "鳥取県") > 0 Then
            strTemp = "鳥取県"
        ElseIf InStr(1, str住所, "広島県") > 0 Then
            strTemp = "広島県"
        ElseIf InStr(1, str住所, "山口県") > 0 Then
            strTemp = "山口県"
        ElseIf InStr(1, str住所, "徳島県") > 0 Then
            strTemp = "徳島県"
        ElseIf InStr(1, str住所, "香川県") > 0 Then
            strTemp = "香川県"
        ElseIf InStr(1, str住所, "愛媛県") > 0 Then
            strTemp = "愛媛県"
        ElseIf InStr(1, str住所, "高知県") > 0 Then
            strTemp = "高知県"
        ElseIf InStr(1, str住所, "福岡県") > 0 Then
            strTemp = "福岡県"
        ElseIf InStr(1, str住所, "佐賀県") > 0 Then
            strTemp = "佐賀県"
        ElseIf InStr(1, str住所, "長崎県") > 0 Then
            strTemp = "長崎県"
        ElseIf InStr(1, str住所, "熊本県") > 0 Then
            strTemp = "熊本県"
        ElseIf InStr(1, str住所, "大分県") > 0 Then
            strTemp = "大分県"
        ElseIf InStr(1, str住所, "宮崎県") > 0 Then
            strTemp = "宮崎県"
        ElseIf InStr(1, str住所, "鹿児島県") > 0 Then
            strTemp = "鹿児島県"
        ElseIf InStr(1, str住所, "沖縄県") > 0 Then
            strTemp = "沖縄県"
        End If
        Fun_都道府県取得 = strTemp
        Exit Function
    End Function

    ''' <summary>
    ''' Returns True only for a string that opens with " eq \o\ad(" and closes with a full-width
    ''' space followed by ")". The argument is read and never changed.
    ''' </summary>
    Private Function FIsDistField(ByRef szFld As String) As Boolean
        Dim bolAns As Boolean
        bolAns = False
        ' The prefix is exactly 10 characters, matching Left's count. Left and Right return the
        ' whole string when it is shorter, so short input simply fails the comparison rather than
        ' raising an error.
        If Left(szFld, 10) = " eq \o\ad(" And Right(szFld, 2) = "　)" Then
            bolAns = True
        End If
        FIsDistField = bolAns
    End Function

End Module
