' Builds a land-register rank-number phrase and hands it back to the calling screen through the
' global G_貼付文字列, with G_FlgCancel telling the caller whether anything was accepted. Load places
' the form at the stored helper position, fills the sign list from a stored setting, and picks
' whether the section list or the rank label is shown. The paste button joins the parts in
' full-width form. Double-clicking either number box opens the numeric helper, which exchanges its
' value through the same two globals.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class frm入力補助順位番号
    Public G_呼び元 As String

    Private Sub frm入力補助順位番号_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ret_符号 As String
        Dim i As Integer
        Ret_符号 = ""

        Me.Icon = mdiMain.Icon
        On Error GoTo Form_Load_Error

        Me.Top = VB6.TwipsToPixelsY(G_入力支援Top)
        Me.Left = VB6.TwipsToPixelsX(G_入力支援Left)

        ' 符号設定値取得
        Call Fun_設定値取得("符号2", Ret_符号)

        Me.cmb符号.Items.Clear()

        ' 符号をコンボボックスへセット
        For i = 1 To Len(Ret_符号)
            Me.cmb符号.Items.Add(Mid(Ret_符号, i, 1))
        Next

        ' The fallback case reads G_貼付文字列 as an incoming mode flag, before the paste button
        ' overwrites it with the result.
        Select Case G_呼び元
            Case "frm建物合体登記.spr所有権"
                Me.cmb区分.Visible = False
                Me.lbl順位番号.Visible = True
            Case "frm建物合体登記.spr存続"
                Me.cmb区分.Visible = True
                Me.lbl順位番号.Visible = False
            Case Else
                If G_貼付文字列 = "甲乙区分表示" Then
                    Me.cmb区分.Visible = True
                    Me.lbl順位番号.Visible = False
                Else
                    Me.cmb区分.Visible = False
                    Me.lbl順位番号.Visible = True
                End If
        End Select
        ' Cancel is the default, so closing by 中止 or the window box reports a cancel; only the
        ' paste button clears it.
        G_FlgCancel = True
        Exit Sub

Form_Load_Error:
        MsgBox("Form_Load" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub cmd中止_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd中止.Click
        Me.Close()
    End Sub

    Private Sub cmd貼付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd貼付.Click
        Dim ret_番 As String
        Dim ret_付記 As String

        If txt順位.Text = "" Then
            MsgBox("番号が入力されていません。", MsgBoxStyle.Exclamation, "2in1不動産")
            Exit Sub
        End If

        ret_番 = ""
        If Trim(Me.cmb符号.Text) <> "" Then
            ret_番 = Trim(Me.cmb符号.Text)
        End If
        ret_付記 = ""
        ' VB compares Nothing as an empty string, so a blank or space-only appendix adds no text.
        If Trim(Me.txt付記.Text) <> Nothing Then
            ret_付記 = "付記" & StrConv(txt付記.Text, VbStrConv.Wide) & "号"
        End If
        ' For example, rank "12", no sign and appendix "2" give "１２番付記２号"; a visible section list
        ' puts its text in front.
        If cmb区分.Visible = True Then
            G_貼付文字列 = Me.cmb区分.Text & StrConv(txt順位.Text, VbStrConv.Wide) & "番" & ret_番 & ret_付記
        Else
            G_貼付文字列 = StrConv(txt順位.Text, VbStrConv.Wide) & "番" & ret_番 & ret_付記
        End If
        G_FlgCancel = False
        Me.Close()

    End Sub

    Private Sub txt順位_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt順位.DoubleClick
        Call Sub_入力補助画面座標設定(Me, frm入力補助数字, Me.txt順位.Name)
        ' 初期設定
        G_貼付文字列 = Me.txt順位.Text
        frm入力補助数字.G_小数点表示 = False
        frm入力補助数字.G_ハイフン表示 = False

        frm入力補助数字.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助数字, Me.txt順位.Name)
        frm入力補助数字.Dispose()
        If G_FlgCancel = False Then
            Me.txt順位.Text = G_貼付文字列
        End If
        ' This restores the cancel default for this form after the helper has changed the shared
        ' flag.
        G_FlgCancel = True
    End Sub

    ''' <summary>
    ''' The appendix box uses the same helper exchange as the rank box.
    ''' </summary>
    Private Sub txt付記_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt付記.DoubleClick
        Call Sub_入力補助画面座標設定(Me, frm入力補助数字, Me.txt付記.Name)
        ' 初期設定
        G_貼付文字列 = Me.txt付記.Text
        frm入力補助数字.G_小数点表示 = False
        frm入力補助数字.G_ハイフン表示 = False

        frm入力補助数字.ShowDialog()
        Call Sub_入力補助画面座標保持(Me, frm入力補助数字, Me.txt付記.Name)
        frm入力補助数字.Dispose()
        If G_FlgCancel = False Then
            Me.txt付記.Text = G_貼付文字列
        End If
        G_FlgCancel = True
    End Sub
End Class
