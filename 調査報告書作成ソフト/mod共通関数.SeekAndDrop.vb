' Replaces a marker string in a Word document with text that may exceed Word's replacement-length
' limit, by writing it in chunks of at most ColorRed characters. Each chunk except the last
' re-appends the marker, so the next pass finds the marker again right after the text just
' inserted. Every search and replace goes through the application's Selection, so it starts from
' the current cursor. The main body is always processed; with flgHF置換 the same chunked pass
' repeats in the current page header and then the footer. FlgHit is both an output and the return
' value.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module mod共通関数
	
	'***************************************************************************
	'　関数名 : SeekAndDrop
	'
	'　機能 ： 	WORD文書内の文字列を検索し、その文字列をカットする
	'
	'　戻り値 ：	WORD文書内に置換対象文字列が存在し、置換を実行すればTRUE。
	'　　　　　　そうでなければFalse
	'
	'　備考 ：	置換対象文字列と置換後文字列が複数存在する場合の置換が未対応。
	'　　　　　　一括置換を許可する機能を盛り込んでいないため。
	'　　　　　　一括置換した場合、置換後文字列に置換前文字列が混じる可能性があり、
	'　　　　　　置換後文字列→置換後文字列となってしまう。
	'　　　　　　この理由により機能を限定している。
	'　　　　　　WORD文書の項目置換でのみ使用可能。正規表現非対応。
	'　　　　　　Word文書の特性上（置換後文字列長さ制限）元データを置換前文字列、
	'　　　　　　移行先データを置換後文字列として呼び出す。
	'
	'　変更履歴 ：	Public Function SeekAndDrop(ByRef objWordDoc As Word.Document, _
	'　　　　　　　　ByRef strTarget As String, _
	'　　　　　　　　ByRef strDrop As String, _
	'　　　　　　　　ByRef FlgHit As Boolean) As Boolean
	'***************************************************************************
	Public Function SeekAndDrop(ByRef objWordDoc As Object, ByRef strTarget As String, ByRef strDrop As String, ByRef FlgHit As Boolean, Optional ByVal flgHF置換 As Boolean = False, Optional ByVal flg次検索 As Boolean = True) As Boolean
		
		Dim w_Find As Object
		Dim w_strFind As String
		Dim w_strReplace As String
		Dim flgOver As Boolean
		Dim w_ActiveDocument As Object
		' The Selection is captured once and reused by all three passes, so the later SeekView
		' changes move the place it searches.
		w_ActiveDocument = objWordDoc.Application.Selection
		w_strFind = strDrop
		w_strReplace = ""
		flgOver = False
		
		' Example with a 600-character strDrop, a 5-character strTarget and a ColorRed of 255: the
		' first pass writes 250 characters plus the marker and leaves 350. The second pass writes
		' 250 more plus the marker and leaves 100. The third pass writes the last 100 characters
		' with no marker, and the loop ends.
		Do Until flgOver = True
			'カットする文字が［ColorRed］で定義された文字数(255文字)以下は一発で置換(文字カット)
			If ("" & w_strFind).Length <= ColorRed Then
				w_strReplace = w_strFind
				w_strFind = ""
				flgOver = True
			Else
				'対象文字がＮ文字より大きければ、Ｎ文字置換(ＮはＮ文字以下の作業用緩衝領域⇒一括置換文字数を超えない範囲で可能な限り大きな値)
				w_strReplace = VB.Left(w_strFind, ColorRed - strTarget.Length) & strTarget
				w_strFind = VB.Mid(w_strFind, ColorRed - strTarget.Length + 1)
			End If
			
			w_Find = w_ActiveDocument.Find
			w_Find.ClearFormatting()
			w_Find.Replacement.ClearFormatting()
			w_Find.text = strTarget
			w_Find.Replacement.text = w_strReplace
			w_Find.Forward = True
			' Wrap value 1 makes the search continue past the end of the document, so a marker
			' before the cursor is still found.
			w_Find.Wrap = 1
			w_Find.Format = False
			w_Find.MatchCase = False
			w_Find.MatchWholeWord = False
			w_Find.MatchWildcards = False
			w_Find.MatchSoundsLike = False
			w_Find.MatchAllWordForms = False
			w_Find.MatchByte = False
			w_Find.MatchFuzzy = True
			' This Execute only finds and selects the marker. The actual replacement happens
			' below.
			If w_Find.Execute = True Then
				FlgHit = True
			Else
				FlgHit = False
			End If
			w_Find = Nothing
			'Replaceで置換する際カーソルの位置がおかしいので強制修正
			With w_ActiveDocument
				' Collapsing to the start makes the single replacement (Replace value 1) act on
				' the match just selected. Collapsing to the end afterwards puts the cursor after
				' the inserted text.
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
				' The extra search selects the next occurrence, ready for the following call.
				If flg次検索 = True Then
					.Find.Execute()
				End If
			End With
			' If the marker is not found, the loop stops and any text still in w_strFind is not
			' written.
			If FlgHit = False Then
				Exit Do
			End If
		Loop 
		
		If flgHF置換 = False Then
			Return FlgHit
		End If
		
		'ヘッダフッタの処置
		w_strFind = strDrop
		w_strReplace = ""
		flgOver = False
		' SeekView 9 moves to the header of the current page.
		objWordDoc.ActiveWindow.ActivePane.View.SeekView = 9
		Do Until flgOver = True
			'カットする文字が［ColorRed］で定義された文字数(255文字)以下は一発で置換(文字カット)
			If ("" & w_strFind).Length <= ColorRed Then
				w_strReplace = w_strFind
				w_strFind = ""
				flgOver = True
			Else
				'対象文字がＮ文字より大きければ、Ｎ文字置換(ＮはＮ文字以下の作業用緩衝領域⇒一括置換文字数を超えない範囲で可能な限り大きな値)
				w_strReplace = VB.Left(w_strFind, ColorRed - strTarget.Length) & strTarget
				w_strFind = VB.Mid(w_strFind, ColorRed - strTarget.Length + 1)
			End If
			
			w_Find = w_ActiveDocument.Find
			w_Find.ClearFormatting()
			w_Find.Replacement.ClearFormatting()
			w_Find.text = strTarget
			w_Find.Replacement.text = w_strReplace
			w_Find.Forward = True
			w_Find.Wrap = 1
			w_Find.Format = False
			w_Find.MatchCase = False
			w_Find.MatchWholeWord = False
			w_Find.MatchWildcards = False
			w_Find.MatchSoundsLike = False
			w_Find.MatchAllWordForms = False
			w_Find.MatchByte = False
			w_Find.MatchFuzzy = True
			If w_Find.Execute = True Then
				' In the header and footer passes FlgHit is only ever set to True. If the body
				' pass found a hit, this loop then runs until all the text is written.
				FlgHit = True
			End If
			w_Find = Nothing
			'Replaceで置換する際カーソルの位置がおかしいので強制修正
			With w_ActiveDocument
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
				If flg次検索 = True Then
					.Find.Execute()
				End If
			End With
			If FlgHit = False Then
				Exit Do
			End If
		Loop 
		' SeekView 0 returns to the main document before the footer pass and at the end.
		objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0
		
		w_strFind = strDrop
		w_strReplace = ""
		flgOver = False
		objWordDoc.ActiveWindow.ActivePane.View.SeekView = 10
		Do Until flgOver = True
			'カットする文字が［ColorRed］で定義された文字数(255文字)以下は一発で置換(文字カット)
			If ("" & w_strFind).Length <= ColorRed Then
				w_strReplace = w_strFind
				w_strFind = ""
				flgOver = True
			Else
				'対象文字がＮ文字より大きければ、Ｎ文字置換(ＮはＮ文字以下の作業用緩衝領域⇒一括置換文字数を超えない範囲で可能な限り大きな値)
				w_strReplace = VB.Left(w_strFind, ColorRed - strTarget.Length) & strTarget
				w_strFind = VB.Mid(w_strFind, ColorRed - strTarget.Length + 1)
			End If
			
			w_Find = w_ActiveDocument.Find
			w_Find.ClearFormatting()
			w_Find.Replacement.ClearFormatting()
			w_Find.text = strTarget
			w_Find.Replacement.text = w_strReplace
			w_Find.Forward = True
			w_Find.Wrap = 1
			w_Find.Format = False
			w_Find.MatchCase = False
			w_Find.MatchWholeWord = False
			w_Find.MatchWildcards = False
			w_Find.MatchSoundsLike = False
			w_Find.MatchAllWordForms = False
			w_Find.MatchByte = False
			w_Find.MatchFuzzy = True
			If w_Find.Execute = True Then
				FlgHit = True
			End If
			w_Find = Nothing
			'Replaceで置換する際カーソルの位置がおかしいので強制修正
			With w_ActiveDocument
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
				If flg次検索 = True Then
					.Find.Execute()
				End If
			End With
			If FlgHit = False Then
				Exit Do
			End If
		Loop 
		objWordDoc.ActiveWindow.ActivePane.View.SeekView = 0
		
		' True if a marker was found in any pass that ran.
		Return FlgHit
	End Function
End Module
