' A dialog for editing a building structure text made of a material, a roof type, an optional
' special structure, and basement and above-ground floor counts. On load it fills the material and
' roof combos from tab-separated lists, then parses the shared strings G_貼付文字列 and G_貼付文字列2 back
' into the controls. On 決定 it rebuilds those shared strings from the controls, fills G_貼付文字列3 with
' separate parts when the caller asks for it, clears G_FlgCancel and closes. Closing any other way
' leaves G_FlgCancel True, as Load set it. G_bo屋根付き must be set before the form loads, because
' Load reads it.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm構造
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Read only in Load, where it shows or hides the roof controls and decides whether the text
    ''' after 造 goes into the roof combo.
    ''' </summary>
    Friend G_bo屋根付き As Boolean ' 屋根付きオプションフラグ
    Private cms As New ContextMenuStrip

    Private Const col_構造_選択 As Integer = 0
    Private Const col_構造_構造 As Integer = 1


	Private Sub com中止_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd閉じる.Click
		Me.Close()
	End Sub
	
	Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
		
		Dim Ｓ2 As String
        Dim Ｓ As String
		
		Ｓ2 = ""
		Ｓ = ""
		
        ' 構造の全体を作成する。
		Ｓ = Me.cmb構成材料.Text & Me.cmb屋根の種類.Text
		
		' Index 1 is the basement box and index 0 the above-ground box, so the basement part comes
		' first; 2 and 3 give "地下2階付3階建", which StrConv widens to "地下２階付３階建".
		If txt地上地下(1).Text <> "" Then
			Ｓ2 = "地下" & txt地上地下(1).Text & "階付"
		End If
		If txt地上地下(0).Text <> "" Then
			Ｓ2 = Ｓ2 & txt地上地下(0).Text & "階建"
		End If
		
		Ｓ2 = StrConv(Ｓ2, VbStrConv.Wide)
				
		G_貼付文字列 = Ｓ
		
		If Me.rad特殊あり.Checked = True Then
			If Me.cmb特殊構造.Text.TrimEnd <> "" Then
				G_貼付文字列 = G_貼付文字列 & Me.cmb特殊構造.Text
			End If
		End If
		
		' Without a roof type the floor text is kept as built; with one, a bare "１階建" becomes
		' "平家建".
		If Me.cmb屋根の種類.Text.TrimEnd = "" Then
			G_貼付文字列2 = Ｓ2
		Else
			
            G_貼付文字列2 = IIf(Ｓ2 = "１階建", "平家建", Ｓ2)
						
			' 地下のみの階数が入っている場合は１階建の部分を平家建に置換える
			Ｓ = G_貼付文字列2
			' Example: in "地下１階付１階建" the first 階 is at 4 and "１階建" is found from 5 at 6;
			' Mid(Ｓ,5,1) is "付", which is not numeric, so the result is "地下１階付" & "平家建".
			If InStr(Ｓ, "地下") > 0 Then
				If InStr(Ｓ, "階") > 0 Then
					If InStr(InStr(Ｓ, "階") + 1, Ｓ, "１階") > 0 Then
						' The non-numeric test on the preceding character limits the replacement
						' to a standalone 1.
						If IsNumeric(Mid(Ｓ, InStr(InStr(Ｓ, "階") + 1, Ｓ, "１階建") - 1, 1)) = False Then
							G_貼付文字列2 = Mid(Ｓ, 1, InStr(InStr(Ｓ, "階") + 1, Ｓ, "１階建") - 1) & "平家建" & Mid(Ｓ, InStr(InStr(Ｓ, "階") + 1, Ｓ, "１階建") + 3)
						End If
					End If
				End If
			End If
		End If
        ' The caller requests split output by putting the marker at index 1; ReDim without
        ' Preserve then clears the array and indices 1 to 3 receive the material, the roof and the
        ' floor text.
        If G_貼付文字列3 IsNot Nothing Then
            If UBound(G_貼付文字列3) > 0 Then
                If G_貼付文字列3(1) = "構造1,構造2を別々に取得" Then
                    ReDim G_貼付文字列3(3)
                    G_貼付文字列3(1) = cmb構成材料.Text
                    G_貼付文字列3(2) = cmb屋根の種類.Text
                    G_貼付文字列3(3) = G_貼付文字列2
                End If
            End If
        End If

		' This is the only place G_FlgCancel becomes False, so it marks a confirmed edit.
		G_FlgCancel = False
		
		Me.Close()
		
	End Sub
	
    Private Sub frm構造_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

	 Friend Sub frm構造_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        Try
            ' The stored position is in twips and is converted to pixels.
            Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
            Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)

            Call Sub_SetEnterSendTabKey(Me)

            Call Sub_SetComboBox(Me.cmb特殊構造, "特殊構造", True)

            ' Set at load so that any close other than 決定 counts as a cancel.
            G_FlgCancel = True

            Dim FlgLoopEnd As Boolean
            Dim Ｓ, Ｓ1 As String
            Dim WK_KEY As Integer

            '構造リスト
            FlgLoopEnd = False
            Ｓ = Fun_構造リスト取得()
            Me.cmb構成材料.Items.Clear()
            ' Splits on tab characters: "A<tab>B<tab>" adds A and B, and the empty trailing piece
            ' is skipped.
            Do Until FlgLoopEnd = True
                WK_KEY = InStr(Ｓ, Chr(9))
                If WK_KEY > 0 Then
                    Ｓ1 = Mid(Ｓ, 1, WK_KEY - 1)
                    Ｓ = Mid(Ｓ, WK_KEY + 1)
                    Me.cmb構成材料.Items.Add(Ｓ1)
                Else
                    If Ｓ <> "" Then
                        Me.cmb構成材料.Items.Add(Ｓ)
                    End If
                    FlgLoopEnd = True
                End If
            Loop

            '屋根の種類リスト
            FlgLoopEnd = False

            Ｓ = Fun_屋根リスト取得()

            ' Same split for roof types; this combo is not cleared first.
            Do Until FlgLoopEnd = True
                WK_KEY = InStr(Ｓ, Chr(9))
                If WK_KEY > 0 Then
                    Ｓ1 = Mid(Ｓ, 1, WK_KEY - 1)
                    Ｓ = Mid(Ｓ, WK_KEY + 1)
                    Me.cmb屋根の種類.Items.Add(Ｓ1)
                Else
                    If Ｓ <> "" Then
                        Me.cmb屋根の種類.Items.Add(Ｓ)
                    End If
                    FlgLoopEnd = True
                End If
            Loop


            If G_bo屋根付き = True Then
                Me.lbl屋根.Visible = True
                Me.cmb屋根の種類.Visible = True
                ' The material is the text up to and including the first 造; if there is no 造,
                ' InStr returns 0, so the material is empty and the whole string goes to the roof.
                Me.cmb構成材料.Text = Microsoft.VisualBasic.Left(G_貼付文字列, InStr(G_貼付文字列, "造"))
                Me.cmb屋根の種類.Text = Mid(G_貼付文字列, InStr(G_貼付文字列, "造") + 1)
            Else
                Me.lbl屋根.Visible = False
                Me.cmb屋根の種類.Visible = False
                Me.cmb構成材料.Text = Microsoft.VisualBasic.Left(G_貼付文字列, InStr(G_貼付文字列, "造"))
            End If

            Dim Ｓ3 As String = ""
            Dim Ｓ4 As String = ""
            Dim Ｓtmp構造 As String = ""
            Dim FlgDefault As Boolean = False
            Dim i As Integer


            Ｓtmp構造 = G_貼付文字列2

            If Ｓtmp構造.Length > 0 Then
                ' Starts at item 1, skipping item 0; the first item found in the floor text moves
                ' everything up to the end of the match into Ｓ4, and the rest is left for floor
                ' parsing.
                For i = 1 To Me.cmb特殊構造.Items.Count - 1
                    Dim List As String = Me.cmb特殊構造.Items(i).ToString.TrimEnd
                    If List = "" Then Continue For
                    If Ｓtmp構造.IndexOf(List) >= 0 Then
                        Ｓ4 = Ｓtmp構造.Substring(0, Ｓtmp構造.IndexOf(List) + List.Length)
                        Ｓtmp構造 = Ｓtmp構造.Substring(Ｓtmp構造.IndexOf(List) + List.Length)
                        FlgDefault = True
                        Exit For
                    End If
                Next
            End If

            If FlgDefault Then
                Me.rad特殊あり.Checked = True
                Me.cmb特殊構造.Text = Ｓ4
            Else
                Me.rad特殊なし.Checked = True
                Me.cmb特殊構造.Text = ""
            End If

            Dim 階 As String = ""
            Dim 地下 As String = ""

            ' "地下２階付３階建" gives 階 "３" and 地下 "地下２階", which later becomes "２"; 平家 or 平屋 becomes "１".
            If InStr(Ｓtmp構造, "付") > 0 Then
                '２階付○○○
                階 = Mid(Ｓtmp構造, InStr(Ｓtmp構造, "付") + 1)
                地下 = Microsoft.VisualBasic.Left(Ｓtmp構造, InStr(Ｓtmp構造, "付") - 1)
                If InStr(階, "建") > 0 Then
                    階 = Microsoft.VisualBasic.Left(階, InStr(階, "建") - 1)
                End If
                If 階 = "平家" Or 階 = "平屋" Then
                    階 = "１"
                End If
                If InStr(地下, "地下") > 0 Then
                    地下 = Mid(地下, InStr(地下, "地下"))
                Else
                    地下 = ""
                End If

            Else
                階 = Ｓtmp構造
                If InStr(階, "建") > 0 Then
                    階 = Microsoft.VisualBasic.Left(階, InStr(階, "建") - 1)
                End If
                If 階 = "平家" Then
                    階 = "１"
                End If
                地下 = ""
            End If

            ' Strips 地上 and 階 so the boxes hold only the counts.
            Me._txt地上地下_0.Text = 階.Replace("地上", "").Replace("階", "")
            Me._txt地上地下_1.Text = 地下.Replace("地下", "").Replace("階", "")

        Catch ex As Exception
            Sub_ErrMsg("frm構造_Load", Err)
        End Try
    End Sub

    Private Sub rad特殊あり_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rad特殊あり.CheckedChanged
        Try
            ' The radio pair enables the special combo for あり and disables it for なし.
            If Me.rad特殊あり.Checked = True Then
                Me.cmb特殊構造.Enabled = True
            End If
        Catch ex As Exception
            Sub_ErrMsg("rad特殊あり_CheckedChanged", Err)
        End Try

    End Sub
    Private Sub rad特殊なし_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rad特殊なし.CheckedChanged
        Try
            If Me.rad特殊なし.Checked = True Then
                Me.cmb特殊構造.Enabled = False
            End If
        Catch ex As Exception
            Sub_ErrMsg("rad特殊なし_CheckedChanged", Err)
        End Try

    End Sub
End Class
