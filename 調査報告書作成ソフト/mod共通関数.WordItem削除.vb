' Deletes a named shape from a Word document after checking that it exists, and replaces a target
' string with text of any length. The text is cut into pieces of at most 255 characters, and every
' piece except the last ends with the target again, so the next piece has a target to replace.
Option Strict Off
Option Explicit On

Imports ZendaNex
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Module mod共通関数

    Public Const ColorRed As Integer = 255

    'WordのItem項目削除
    Public Sub Sub_WordItem削除(ByVal objWordDoc As Object, ByVal prmItem名 As String)

        If objWordDoc Is Nothing Or prmItem名 = "" Then Exit Sub

        If Fun_WordItem名存在チェック(objWordDoc, prmItem名) = False Then Exit Sub
        objWordDoc.Shapes.Item(prmItem名).Delete()

    End Sub

    '文字列置換
    Public Function SeekAndDrop(ByRef objWordDoc As Object,
                                 ByRef strTarget As String,
                                 ByRef strDrop As String) As Boolean

        Dim blnFound As Boolean
        Dim blnStatus As Boolean
        Dim blnReplaced As Boolean = False
        Dim strDropX As String = ""
        Dim strSub(0) As String
        Dim k As Integer

        strDropX = strDrop
        ' Example: with a 5-character target, 600 characters give pieces of 250+5, 250+5 and 100,
        ' totalling 255, 255 and 100.
        For k = 0 To 999
            ReDim Preserve strSub(k)
            If ("" & strDropX).Length <= ColorRed Then
                strSub(k) = strDropX
                strDropX = ""
                Exit For
            End If
            strSub(k) = Left(strDropX, ColorRed - strTarget.Length) & strTarget
            strDropX = Mid(strDropX, ColorRed - strTarget.Length + 1)
        Next k

        blnStatus = True
        ' Reruns the whole chain of pieces while the last piece's call returns True. The result is
        ' True if any call did.
        Do While blnStatus = True
            For k = LBound(strSub) To UBound(strSub)
                blnStatus = SeekAndDropOnce(objWordDoc, strTarget, strSub(k), blnFound)
                blnReplaced = blnReplaced Or blnStatus
            Next k
        Loop
        Return blnReplaced

    End Function


End Module
