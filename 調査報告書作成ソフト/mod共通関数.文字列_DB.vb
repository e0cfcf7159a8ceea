' Helpers for the report program's text and database work: turning amounts written with Japanese
' units back into digit strings, turning formal kanji numerals into a Decimal, counting and
' cutting strings by Shift_JIS byte position, mapping "1"/"0" to Boolean and back, running SQL
' against the Access database file, and turning DBNull field values into empty or zero defaults.
' The byte helpers share one encoding, so a byte count from LenB matches the offsets MidB and
' SubstringB use. Each database call opens and disposes its own connection, so no connection state
' is kept between calls. Option Strict Off lets Double results from Val and the power operator be
' assigned to Decimal and Integer results without explicit casts.
Option Strict Off
Option Explicit On

Imports ZendaNex
Partial Module mod共通関数

    ''' <summary>
    ''' Rebuilds a plain digit string from an amount such as "1，030万" by stripping full-width commas
    ''' and then expanding 百万, 万, 億 and 兆 into zeros, in that order. Because 万 is expanded first, an
    ''' outer unit then sees a fixed-width tail: "1億2000万" becomes "1億2000００００", which has eight
    ''' characters after 億, so 億 is just removed, giving "12000００００". The result is still text,
    ''' mixing the input digits with appended full-width zeros, and tmpKingaku is never assigned
    ''' despite ByRef.
    ''' </summary>
    Function Fun_Kingaku_Modosi(ByRef tmpKingaku As String) As String
      Dim iPosition As Short
100:    Fun_Kingaku_Modosi = tmpKingaku

        '1,030とかの場合は　カンマを除去

110:    Do While (InStr(Fun_Kingaku_Modosi, "，") > 0)
120:        Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "，") - 1) & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "，") + 1)
130:    Loop

        ' Checked before the plain 万 test so that the 万 inside a trailing 百万 is not expanded
        ' again: "5百万" becomes "5００００００", which no longer ends with 万.
        If Right(Fun_Kingaku_Modosi, 2) = "百万" Then
140:        Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, Len(Fun_Kingaku_Modosi) - 2) & "００００００"
150:    End If

        ' A trailing 万 gets four zeros ("3万" becomes "3００００"); a 万 in the middle is removed and
        ' padded so that exactly four digits follow it, e.g. "12万345" has three characters after
        ' 万, so one zero is inserted, giving "120345". With five or more characters after 万, none
        ' of the branches matches and the string keeps its 万; the 億 and 兆 blocks below follow the
        ' same scheme for eight and twelve digits.
        If Right(Fun_Kingaku_Modosi, 1) = "万" Then
160:        Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, Len(Fun_Kingaku_Modosi) - 1)

165:        Fun_Kingaku_Modosi = Fun_Kingaku_Modosi & "００００"
        ElseIf InStr(Fun_Kingaku_Modosi, "万") > 0 Then
170:        If Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "万") = 3 Then
180:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") - 1) & "０" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") + 1)
190:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "万") = 2 Then
200:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") - 1) & "００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") + 1)
210:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "万") = 1 Then
220:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") - 1) & "０００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") + 1)
230:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "万") = 4 Then
240:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") - 1) & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "万") + 1)
250:        End If
260:    End If


        '億円の件
270:    If Right(Fun_Kingaku_Modosi, 1) = "億" Then
280:        Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, Len(Fun_Kingaku_Modosi) - 1)
290:        Fun_Kingaku_Modosi = Fun_Kingaku_Modosi & "００００００００"
300:    ElseIf InStr(Fun_Kingaku_Modosi, "億") > 0 Then
310:        If Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 8 Then
320:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
330:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 7 Then '1999999999
340:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "０" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
350:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 6 Then     '100000000
360:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
370:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 5 Then     '10000000
380:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "０００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
390:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 4 Then     '1000000
400:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
410:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 3 Then     '100000
420:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "０００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
430:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 2 Then     '10000
440:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
450:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "億") = 1 Then     '1000
460:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") - 1) & "０００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "億") + 1)
470:        End If
480:    End If


        '兆の件
490:    If Right(Fun_Kingaku_Modosi, 1) = "兆" Then

500:        Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, Len(Fun_Kingaku_Modosi) - 1)
510:        Fun_Kingaku_Modosi = Fun_Kingaku_Modosi & "００００００００００００"

520:    ElseIf InStr(Fun_Kingaku_Modosi, "兆") > 0 Then

530:        If Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 12 Then          '0000000000000
540:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
550:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 11 Then      '.000000000000
560:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
570:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 10 Then      '.00000000000
580:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
590:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 9 Then      '.0000000000
600:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
610:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 8 Then      '.000000000
620:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
630:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 7 Then      '.00000000
640:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
650:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 6 Then      '.0000000
660:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
670:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 5 Then      '.000000
680:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
690:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 4 Then      '.00000
700:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "００００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
710:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 3 Then      '.0000
720:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０００００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
730:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 2 Then      '.00
740:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "００００００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
750:        ElseIf Len(Fun_Kingaku_Modosi) - InStr(Fun_Kingaku_Modosi, "兆") = 1 Then      '.0
760:            Fun_Kingaku_Modosi = Left(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") - 1) & "０００００００００００" & Mid(Fun_Kingaku_Modosi, InStr(Fun_Kingaku_Modosi, "兆") + 1)
770:        End If

780:    End If

     
    End Function

    '漢数字に単位が付いているものから　アラビヤ数字に変換
    'Moto         ： 漢数字の文字列
    'Fun_RomaSuji ： アラビヤ数字に変換した場合の、数値
    
    Function Fun_RomaSuji(ByVal Moto As String) As Decimal
      ' Positions and counters are Byte, so the input must stay under 256 characters or the
      ' assignments overflow.
      Dim ioku As Byte, man As Byte, inx1 As Byte, inx2 As Byte, iLenCol As Byte
      Dim hen As Decimal
      ' suuji numbers the four-digit groups: 1 is below 万, 2 is between 億 and 万, 3 is above 億.
      Dim suuji As Byte, Unit As Byte
      Dim sho As String
      ' A character's position in strRoma is its digit value (壱=1 … 九=9) and its position in
      ' strUnit is its power of ten (拾=1, 百=2, 千=3); characters in neither list add nothing.
      Dim strRoma As String
      Dim strUnit As String
      Dim strTemp As String
      Dim bytPosition As Byte
      Dim bytPosition2 As Byte
      Dim intChkmax As Byte
    
100:  strRoma = "壱弐参四五六七八九"
110:  strUnit = "拾百千"
      
      ' The number of groups to read depends on the largest unit present: 億 means three, 万 means
      ' two, otherwise only one.
      If InStr(1, Moto, "億", vbBinaryCompare) > 0 Then
120:    intChkmax = 3
      ElseIf InStr(1, Moto, "万", vbBinaryCompare) > 0 Then
130:    intChkmax = 2
      Else
140:    intChkmax = 1
      End If
      
150:  For suuji = 1 To intChkmax
      
160:    strTemp = ""
      
170:    hen = 0
    
180:      If suuji = 1 Then
190:          If InStr(1, Moto, "万", vbBinaryCompare) > 0 Then
195:              bytPosition = InStr(1, Moto, "万", vbBinaryCompare)
196:              strTemp = Right(Moto, Len(Moto) - bytPosition)
200:           ElseIf InStr(1, Moto, "億", vbBinaryCompare) > 0 Then
                  ' With 億 but no 万, group one is everything after 億.
                  bytPosition = InStr(1, Moto, "億", vbBinaryCompare)
                  strTemp = Right(Moto, Len(Moto) - bytPosition)
          Else
                  ' With neither unit, the whole string is group one.
                  strTemp = Moto
          End If

          ElseIf suuji = 2 Then
              ' Group two exists only when 万 is present; otherwise strTemp stays empty and this
              ' pass adds zero.
              If InStr(1, Moto, "万", vbBinaryCompare) > 0 Then
                 bytPosition2 = InStr(1, Moto, "万", vbBinaryCompare)
              
                 If InStr(1, Moto, "億", vbBinaryCompare) > 0 Then
                    ' Group two starts just after 億 when there is one, else at the first
                    ' character.
                    bytPosition = InStr(1, Moto, "億", vbBinaryCompare) + 1
                 Else
                    bytPosition = 1
                 End If
              
                  ' The length bytPosition2 - bytPosition stops just before 万, so the unit itself
                  ' is excluded.
                  strTemp = Mid(Moto, bytPosition, bytPosition2 - bytPosition)
          End If
      
      Else
              ' Group three is everything before 億.
              bytPosition = InStr(1, Moto, "億", vbBinaryCompare)
              strTemp = Left(Moto, bytPosition - 1)
      
      End If

  
      
210:  If strTemp <> "" Then

220:    For inx1 = 1 To Len(strTemp)
       
230:        sho = Mid(strTemp, inx1, 1)

240:          If InStr(1, strRoma, sho, vbBinaryCompare) > 0 Then
250:              inx2 = InStr(1, strRoma, sho, vbBinaryCompare)
260:          ElseIf InStr(1, strUnit, sho, vbBinaryCompare) > 0 Then
270:              iLenCol = InStr(1, strUnit, sho, vbBinaryCompare)
280:                 hen = hen + (inx2 * 10 ^ iLenCol)
290:          End If

300:          If inx1 = Len(strTemp) And InStr(1, strUnit, sho, vbBinaryCompare) = 0 Then      '最後の文字が単位以外のもの
310:              hen = hen + inx2
320:          End If
         
330:      Next inx1
340:  End If
      
      ' Each group's value is scaled by its place: "弐億参千万五百" gives 500 for group one, 3000 × 10000
      ' for group two and 2 × 100000000 for group three, totalling 230000500. Within a group, a
      ' digit sets inx2 and the following unit adds inx2 × 10^power, so "参千五百" is 3000 + 500; a
      ' last character that is not a unit adds inx2 itself as the ones digit.
      If suuji = 1 Then
360:      Fun_RomaSuji = hen
      ElseIf suuji = 2 Then
350:      Fun_RomaSuji = Fun_RomaSuji + (hen * 10000)
      ElseIf suuji = 3 Then
          ' 10000 * 10000 = 100000000 still fits in an Integer before it is multiplied by the
          ' Decimal hen.
          Fun_RomaSuji = Fun_RomaSuji + (hen * 10000 * 10000)
      End If
    
370:  Next suuji
    
      
End Function


'----------------------------------------------------------------------------
'
'   Function LenB(byVal stTarget as String) as Integer
'
'   IN     : stTarget   長さを調べたい文字列。
'   RET    : 文字列のバイト数。
'   COMMENT: 文字列のバイト数を調べ、返す。
'            ※バイト数を調べる関数がないため、定義。
'
'  !!! システム全般 で使っている !!!
'----------------------------------------------------------------------------
Public Function LenB(ByVal str As String) As Integer

    ' Code page 932 counts half-width characters as one byte and full-width ones as two, so "AB全"
    ' gives 4.
    LenB = System.Text.Encoding.GetEncoding(932).GetByteCount(str)

End Function

'------------------------------------------------------------------------------
' Function LeftB(stTarget, iByteSize)
' 関 数 名: LeftB  VBのLeft関数の全角対応関数
' 機能説明: 文字列をバイト単位にて、左から境界を構わずに切り出す
' 機能詳細: この関数は、国内向けであり、SJISのDBCSを前提とする
'------------------------------------------------------------------------------
Public Function LeftB(ByVal stTarget As String, ByVal iByteSize As Integer) As String
    ' Takes iByteSize bytes from the first byte; cutting through a two-byte character is not
    ' guarded against, as the header notes.
    Return MidB(stTarget, 1, iByteSize)
End Function

'=============================================================================
'   Function MidB(byVal stTarget as String, byVal iStart as Integer) as String
'
'   IN     : stTarget  取り出したい文字列
'          : iStart    取り出し始めたい位置
'   RET    : 部分文字列
'   COMMENT: FROM (iStart) から文字列の終わりまで
'=============================================================================
Public Function MidB(ByVal stTarget As String, ByVal iStart As Integer) As String

    ' iStart is a one-based byte position and everything from it to the end is returned: for "AB全"
    ' (4 bytes) and iStart 2, GetString reads offset 1 for 3 bytes and gives "B全". An iStart below
    ' 1 or beyond the byte length plus one makes GetString throw.
    Dim targetByte() As Byte
    
    '文字列をバイト配列に変換する
    targetByte = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget)
    
    'バイト配列を任意の長さの文字列に変換する
    Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(targetByte, iStart - 1, targetByte.Length - iStart + 1)
End Function

''' <summary>
''' Same one-based byte start as the overload above, but reads exactly iByteSize bytes; a start plus
''' size past the end of the byte array makes GetString throw.
''' </summary>
Public Function MidB(ByVal stTarget As String, ByVal iStart As Integer, ByVal iByteSize As Integer) As String

    Dim targetByte() As Byte
    
    '文字列をバイト配列に変換する
    targetByte = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget)
    'バイト配列を任意の長さの文字列に変換する
    Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(targetByte, iStart - 1, iByteSize)
End Function


'------------------------------------------------------------------------------
' 機能     StrToBol関数
' 機能説明 文字型から真偽型に変換する
' 戻り値   真偽値
'------------------------------------------------------------------------------
Function Fun_StrToBol(ByRef pStr文字列 As String) As Boolean
Dim wk文字列 As String

    ' Converting through Fun_NulltoEmpty lets a DBNull value count as false instead of failing the
    ' comparison.
    wk文字列 = Fun_NulltoEmpty(pStr文字列)
    
    ' Only the exact text "1" is true; "0", "", "true" or " 1" all give False.
    If wk文字列 = "1" Then
        Fun_StrToBol = True
    Else
        Fun_StrToBol = False
    End If
End Function


'------------------------------------------------------------------------------
' 機能     BolToStr関数
' 機能説明 真偽型から文字型に変換する
' 戻り値   "1" または "0"
'------------------------------------------------------------------------------
Function Fun_BolToStr(ByRef pBol判定 As Boolean) As String
    ' Produces the "1"/"0" form that Fun_StrToBol reads back, so the two round-trip.
    If pBol判定 = True Then
        Fun_BolToStr = "1"
    Else
        Fun_BolToStr = "0"
    End If
End Function

''' <summary>
''' Unlike MidB, intStartPos here is a zero-based byte offset: for "AB全" and intStartPos 1 with no
''' length, it reads 3 bytes from offset 1 and returns "B全".
''' </summary>
Public Function SubstringB(ByVal strOriginalText As String, ByVal intStartPos As Integer, Optional ByVal intByteLength As Integer = 0) As String
    
    Dim byteTarget() As Byte
    
    '文字列をバイト配列に変換する
    byteTarget = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(strOriginalText)
   
    Dim intLength As Integer
    
    
    ' A length of 0 means "to the end", so a zero-byte slice cannot be requested through this
    ' parameter.
    If intByteLength = 0 Then
        ' LenB uses the same code page as the byte array, so this is the number of bytes left
        ' after the offset.
        intLength = LenB(strOriginalText) - intStartPos
    Else
        intLength = intByteLength
    End If
    
    Return System.Text.Encoding.GetEncoding("Shift_JIS").GetString(byteTarget, intStartPos, intLength)
    
End Function

''' <summary>
''' Runs a query on the database at G_DBPath and returns the DataTable from GetData.
''' </summary>
Friend Function Fun_GetTableDataMDB(ByVal prmTargetSQL As String) As DataTable

    Try
        ' A new connection object is created per call; Using disposes it even when GetData throws
        ' or the Return leaves the block.
        Using dac As New DA11_MdbAccess("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & G_DBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;", Nothing)
            ' Throw with no argument in the Catch below passes the original exception and stack
            ' trace on to the caller unchanged.
            Return dac.GetData(prmTargetSQL)
        End Using
        
    Catch ex As Exception
        '**エラー*****************************************************************************************************
        Throw
    End Try
    
End Function

''' <summary>
''' Sends the whole list of statements to a single Execute call and returns the integer that Execute
''' reports.
''' </summary>
Friend Function Fun_ExcuteNonQuery(ByVal prmLstSQL As List(Of String)) As Integer
    
    Try
        Using dac As New DA11_MdbAccess("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & G_DBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;", Nothing)
            Return dac.Execute(prmLstSQL)
        End Using
        
    Catch ex As Exception
        '**エラー*****************************************************************************************************
        Throw
    End Try
    
End Function

''' <summary>
''' Single-statement form of the overload above, with the same per-call connection and rethrow.
''' </summary>
Friend Function Fun_ExcuteNonQuery(ByVal prmStrSQL As String) As Integer
    
    Try
        Using dac As New DA11_MdbAccess("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & G_DBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;", Nothing)
            Return dac.Execute(prmStrSQL)
        End Using
        
    Catch ex As Exception
        '**エラー*****************************************************************************************************
        Throw
    End Try
    
End Function

''' <summary>
''' DBNull becomes an empty string; any other value goes through CStr, so numbers and dates come
''' back in their string form.
''' </summary>
Public Function Fun_NulltoEmpty(ByRef varInput As Object) As String
    If IsDBNull(varInput) Then
        Fun_NulltoEmpty = ""
    Else
        Fun_NulltoEmpty = CStr(varInput)
    End If
End Function

''' <summary>
''' Same rule as the Object overload, applied to the field's Value.
''' </summary>
Public Function Fun_NulltoEmpty(ByRef fldTarget As DAO.Field) As String
    If IsDBNull(fldTarget.Value) Then
        Fun_NulltoEmpty = ""
    Else
        Fun_NulltoEmpty = CStr(fldTarget.Value)
    End If
End Function

Public Function Fun_NulltoZero(ByRef varInput As Object) As Integer
    If IsDBNull(varInput) Then
        Fun_NulltoZero = 0
    Else
        ' Val reads only the leading numeric part ("12abc" gives 12, "abc" gives 0), and CInt then
        ' rounds half to even, so 2.5 gives 2; values outside the Integer range overflow.
        Fun_NulltoZero = CInt(Val(varInput))
    End If
End Function

Public Function Fun_NulltoZero(ByRef fldTarget As DAO.Field) As Integer
    ' Blank or whitespace-only text counts as zero, like DBNull.
    If IsDBNull(fldTarget.Value) Then
        Fun_NulltoZero = 0
    ElseIf Trim(CStr(fldTarget.Value)) = "" Then
        Fun_NulltoZero = 0
    Else
        ' Unlike the Object overload, the value goes straight to CInt without Val, so non-blank
        ' text must be a complete number or the conversion throws.
        Fun_NulltoZero = CInt(fldTarget.Value)
    End If
End Function

Public Function Fun_NulltoDouble(ByRef varInput As Object) As Double
    If IsDBNull(varInput) Then
        Fun_NulltoDouble = 0
    Else
        ' Val accepts partial text, returning the leading number, or 0 when there is none.
        Fun_NulltoDouble = Val(varInput)
    End If
End Function

Public Function Fun_NulltoDouble(ByRef fldTarget As DAO.Field) As Double
    If IsDBNull(fldTarget.Value) Then
        Fun_NulltoDouble = 0
    Else
        Fun_NulltoDouble = Val(fldTarget.Value)
    End If
End Function

''' <summary>
''' Val returns a Double, so the amount passes through Double precision before CDec turns it into a
''' Decimal.
''' </summary>
Public Function Fun_NulltoCurrency(ByRef varInput As Object) As Decimal
    If IsDBNull(varInput) Then
        Fun_NulltoCurrency = 0
    Else
        Fun_NulltoCurrency = CDec(Val(varInput))
    End If
End Function

''' <summary>
''' Same DBNull-to-zero and Val-then-CDec path as the Object overload, applied to the field's Value.
''' </summary>
Public Function Fun_NulltoCurrency(ByRef fldTarget As DAO.Field) As Decimal
    If IsDBNull(fldTarget.Value) Then
        Fun_NulltoCurrency = 0
    Else
        Fun_NulltoCurrency = CDec(Val(fldTarget.Value))
    End If
End Function

End Module
