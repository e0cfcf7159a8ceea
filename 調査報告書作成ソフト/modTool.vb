' Replaces one occurrence of a search string in a Word document through late-bound automation,
' sharing the application's Selection and its Find settings. A first search reports whether the
' text exists, then the same settings drive a replace-one and one more search.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mod共通関数

	'--------------------------------------------------------------------------------
	'　機能：ワード文章の１箇処について単語指定でのドロップ
    '　※strTargetを strDropで置き換え
    '　　例：strTarget="補足事項"、strDrop="＊検査チェック項目等にチェックある場合で、当該項目について補足すべき事象が
	'--------------------------------------------------------------------------------
    Public Function SeekAndDropOnce(ByRef objWordDoc As Object, ByRef strTarget As String, ByRef strDrop As String, ByRef FlgHit As Boolean) As Boolean
		Dim objWordSelection As Object
		
		'カーソルを先頭から
		objWordSelection = objWordDoc.Application.Selection
        ' Unit 6 is the whole story, so the search starts at the document top.
        objWordSelection.HomeKey(Unit:=6)
		'オプション指定はリセット
		With objWordSelection.Find
            .ClearFormatting()
            .Replacement.ClearFormatting()
            .text = strTarget
            .Replacement.text = strDrop
            .Forward = True
            ' Wrap 1 continues past the document end, so the search can wrap around.
            .Wrap = 1
            .Format = False
            .MatchCase = False
            .MatchWholeWord = False
            .MatchWildcards = False
            .MatchSoundsLike = False
            .MatchAllWordForms = False
            .MatchByte = False
            .MatchFuzzy = True

			FlgHit = (.Execute = True)
		End With
		'，該当が有った場合に「＊検査チェック項目等にチェックある場合で，当該項目について補足すべき事象が有る場合」と変更
		If (objWordSelection.Find.Forward = True) Then
			' Collapsing to the match start lets the replace-one Execute find that same occurrence
			' again.
			objWordSelection.Collapse(Direction:=1)
		Else
			objWordSelection.Collapse(Direction:=0)
		End If
		'置換
		objWordSelection.Find.Execute(Replace:=1)
		'以降Document終端方向から
		If (objWordSelection.Find.Forward = True) Then
			objWordSelection.Collapse(Direction:=0)
		Else
			objWordSelection.Collapse(Direction:=1)
		End If
		' Searches once more past the replaced text; the result is discarded.
		objWordSelection.Find.Execute()
		
		SeekAndDropOnce = FlgHit
		Exit Function
	End Function
	
End Module
