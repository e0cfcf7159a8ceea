Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mod共通関数

    '郵便番号INI用です
    Public Function YubinIni(ByRef YubinNum As String) As String
        ' The code is compared as text, one character at a time, not as a number, so it must be
        ' exactly seven digits with no hyphen. "12" sorts between "1000000" and "1980225" and
        ' returns 東京都. "100-0001" sorts below "1000000" because '-' comes before '0', so it
        ' returns "".
        Select Case YubinNum
            '東京
            Case "1000000" To "1980225", "2010000" To "2080035"
                ' A Case with several comma-separated ranges matches when the code falls in any
                ' one of them, and both bounds of each range are inclusive. One prefecture's
                ' ranges need not be next to each other: 1990100 to 1990211, between this block's
                ' two ranges, belongs to 神奈川県, while 1990050 lies in no range at all and returns
                ' "".
                YubinIni = "東京都"
            '埼玉県
            Case "3300000" To "3491216", "3500001" To "3691912"
                YubinIni = "埼玉県"
            '神奈川県
            Case "1990100" To "1990211", "2100000" To "2591335"
                YubinIni = "神奈川県"
            '千葉
            Case "2600000" To "2995506"
                YubinIni = "千葉県"
            '大阪府
            Case "5300000" To "5630373", "5640000" To "5998276", "6180000" To "6180024", "6300271" To "6300272"
                ' Select Case stops at the first Case that matches, so the order of the blocks
                ' decides overlapping codes. 6180000 lies both in this block and in the 京都府 range
                ' 6000000 to 6180000, and returns 大阪府 because this Case is tested first.
                ' Reordering blocks can change results.
                YubinIni = "大阪府"
            '京都府
            Case "5200461" To "5200465", "6000000" To "6180000", "6180071" To "6293579"
                YubinIni = "京都府"
            '兵庫
            Case "5630801" To "5630801", "6500000" To "6795654"
                ' A range whose two bounds are equal matches only that exact seven-character
                ' string. The eight-digit 56308010 sorts above it and the six-digit 563080 sorts
                ' below it, so neither of them returns 兵庫県.
                YubinIni = "兵庫県"
            '愛知県
            Case "4314121" To "4314121", "4400001" To "4980000", "4980001" To "4980068"
                YubinIni = "愛知県"
            '福岡県
            Case "8000000" To "8114342", "8120000" To "8160983", "8180000" To "8391415", "8710000" To "8710000", "8710226" To "8710226", "8710801" To "8710928"
                ' 8710000 is also covered by the later 大分県 range 8710000 to 8710208, but this Case
                ' is tested first, so it returns 福岡県. 8710001 to 8710208 fall through to 大分県.
                ' 8710226 and 8710801 to 8710928 stay here.
                YubinIni = "福岡県"
            '愛媛県
            Case "7900001" To "7993772"
                YubinIni = "愛媛県"
            '茨城
            Case "3000000" To "3114407", "3114501" To "3193705"
                YubinIni = "茨城県"
            '岡山
            Case "7000000" To "7193814"
                YubinIni = "岡山県"
            Case "9000000" To "9071801"
                YubinIni = "沖縄県"
            Case "0200000" To "0295701"
                YubinIni = "岩手県"
            Case "5000000" To "5099232"
                YubinIni = "岐阜県"
            Case "8800000" To "8894602"
                YubinIni = "宮崎県"
            Case "9800000" To "9896941"
                YubinIni = "宮城県"
            Case "8600001" To "8696405"
                YubinIni = "熊本県"
                '群馬県
            Case "3700000" To "3792314", "3840097" To "3840097", "3890121" To "3890121"
                YubinIni = "群馬県"
            Case "7200001" To "7392125"
                YubinIni = "広島県"
            Case "7600000" To "7692908"
                YubinIni = "香川県"
            Case "7800000" To "7891936"
                YubinIni = "高知県"
            '佐賀県
            Case "8400001" To "8480146", "8490000" To "8495264"
                YubinIni = "佐賀県"
                '三重県
            Case "4980000" To "4980000", "4980801" To "4980823", "5100000" To "5195417", "5195700" To "5195835", "6471321" To "6471325"
                YubinIni = "三重県"
            Case "9900000" To "9998531"
                YubinIni = "山形県"
            Case "7400000" To "7596614"
                YubinIni = "山口県"
            Case "4000000" To "4093867"
                YubinIni = "山梨県"
                '滋賀
            Case "5200000" To "5200363", "5200471" To "5291851"
                ' Codes can fall between neighbouring prefectures' ranges. 5200461 to 5200465 has
                ' already gone to 京都府 above. 5200364 to 5200460 and 5200466 to 5200470 match
                ' neither that Case nor this one, and they return "".
                YubinIni = "滋賀県"
            Case "8900000" To "8998608"
                YubinIni = "鹿児島県"
                '秋田県
            Case "0100000" To "0185422", "0185511" To "0192742"
                YubinIni = "秋田県"
            ' 3892261 lies in the gap between the 長野県 ranges 3890200 to 3892258 and 3892300 to
            ' 3999601, so it returns 新潟県. In the other direction, 9498321, which lies in the gap
            ' between this block's own ranges, is matched later by 長野県.
            Case "3892261" To "3892261", "9400000" To "9498317", "9498400" To "9594616"
                YubinIni = "新潟県"
            '青森県
            Case "0185501" To "0185501", "0300111" To "0395312"
                YubinIni = "青森県"
            '静岡県
            Case "4100000" To "4314112", "4320000" To "4390037"
                YubinIni = "静岡県"
            '石川県
            Case "9200000" To "9220673", "9220801" To "9292379", "9390171" To "9390171"
                YubinIni = "石川県"
                '大分県
            Case "8391421" To "8391421", "8700000" To "8701215", "8710000" To "8710208", "8710311" To "8710716", "8720000" To "8797885"
                YubinIni = "大分県"
            Case "8115100" To "8115757", "8170000" To "8172333", "8480400" To "8480408", "8500000" To "8596415"
                YubinIni = "長崎県"
            '長野県
            Case "3800801" To "3840096", "3840261" To "3890115", "3890200" To "3892258", "3892300" To "3999601", "9498321" To "9498321"
                YubinIni = "長野県"
            '鳥取県
            Case "6800000" To "6840073", "6890100" To "6895673"
                YubinIni = "鳥取県"
                '島根県
            Case "6840100" To "6850435", "6900000" To "6995637"
                YubinIni = "島根県"
            '徳島県
            Case "7700000" To "7795453"
                YubinIni = "徳島県"
            '栃木
            Case "3114411" To "3114411", "3200001" To "3294425", "3491221" To "3491221"
                YubinIni = "栃木県"
                '奈良県
            Case "6300000" To "6300267", "6301101" To "6393809", "6471271" To "6471271", "6471581" To "6471584", "6480300" To "6480309"
                YubinIni = "奈良県"
            '富山県
            Case "9300001" To "9390156", "9390200" To "9398264"
                YubinIni = "富山県"
            Case "9100001" To "9192387", "9220679" To "9220679"
                YubinIni = "福井県"
            Case "9600000" To "9793204"
                YubinIni = "福島県"
            '北海道
            Case "0010000" To "0070895", "0400000" To "0996506"
                ' Leading zeros are part of the compared text. A code kept as the number 10000 and
                ' turned back into "10000" sorts above every range that starts with 0. It also
                ' sorts below "1000000", because it is a shorter string with the same prefix. It
                ' therefore returns "" instead of 北海道.
                YubinIni = "北海道"
                '和歌山県
            Case "5195600" To "5195605", "6400000" To "6471235", "6471700" To "6480263", "6480401" To "6497216"
                ' 5195600 to 5195605 falls between the 三重県 ranges 5100000 to 5195417 and 5195700
                ' to 5195835. No earlier Case catches it, so it reaches this block.
                YubinIni = "和歌山県"
            ' Nothing or an empty string sorts below every lower bound and lands here, as does any
            ' code outside all ranges.
            Case Else
                YubinIni = ""
        End Select
    End Function


End Module
