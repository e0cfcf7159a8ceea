' A number-entry helper dialog whose buttons insert characters at the caret of txt補助. Before
' showing it, the caller sets the public flags to choose what key 10 shows (a decimal point or a
' hyphen), whether the slash key appears, and whether to use the wider layout with 00, 000, plus
' and minus keys. Load copies G_貼付文字列 into the box and sets G_FlgCancel to True. Only the confirm
' button writes the text back and clears G_FlgCancel. Closing resets the decimal and hyphen flags,
' so the caller must set them again each time.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm入力補助数字
    Inherits System.Windows.Forms.Form

    Public G_ハイフン表示 As Boolean
    Public G_小数点表示 As Boolean
    Public G_スラッシュ表示 As Boolean = False
    Public G_求積差分入力 As Boolean

    ''' <summary>
    ''' Deletes the character before the caret. For "123" with the caret at 2, Left gives "1" and
    ''' Mid from 3 gives "3", so the result is "13" with the caret at 1. At caret 0 nothing changes,
    ''' and text of one character or fewer is cleared wherever the caret is.
    ''' </summary>
    Private Sub cmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBS.Click
        Dim intSelect As Integer

        If Len(txt補助.Text) > 1 Then
            txt補助.ScrollToCaret()

            intSelect = txt補助.SelectionStart

            If intSelect = 0 Then
            Else
                txt補助.Text = Microsoft.VisualBasic.Left(txt補助.Text, txt補助.SelectionStart - 1) & Mid(txt補助.Text, txt補助.SelectionStart + 1)
                txt補助.SelectionStart = intSelect - 1
            End If

        Else
            txt補助.Text = ""
        End If
    End Sub

    Private Sub cmdクリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdクリア.Click

        txt補助.Text = ""

    End Sub


    ''' <summary>
    ''' This is the only path that publishes the text and clears G_FlgCancel. Closing any other way
    ''' leaves the True value set in Load.
    ''' </summary>
    Private Sub cmd決定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd決定.Click
        G_貼付文字列 = txt補助.Text
        G_FlgCancel = False
        Me.Close()
    End Sub

    Private Sub cmd数字_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd数字.Click

        ' The index picks the pressed key in the control array. Key 10 is the point or hyphen key.
        Dim Index As Short = cmd数字.GetIndex(eventSender)

        Dim intSelect As Integer
        Dim strNum As String

        ' A MaxLength of 0 means no limit here; otherwise a full box ignores the key.
        If txt補助.MaxLength > 0 Then
            If txt補助.Text.Length >= txt補助.MaxLength Then
                Exit Sub
            End If
        End If

        ' vbNarrow turns full-width captions into half-width ones, so the "－" caption is inserted
        ' as "-".
        strNum = StrConv(cmd数字(Index).Text, vbNarrow)


        ' A point is refused in an empty box or after an existing point, so the text never starts
        ' with one and holds at most one.
        If strNum = "." And (InStr(txt補助.Text, ".") > 0 Or txt補助.Text = "") Then
            Exit Sub
        End If

        txt補助.ScrollToCaret()

        intSelect = txt補助.SelectionStart

        ' Inserts at the caret and ignores any selection length. For "15" with the caret at 1 and
        ' key "2", the result is "125" with the caret at 2.
        txt補助.Text = Microsoft.VisualBasic.Left(txt補助.Text, txt補助.SelectionStart) & strNum & Mid(txt補助.Text, txt補助.SelectionStart + 1)
        txt補助.SelectionStart = intSelect + Len(strNum)

    End Sub

    Private Sub cmd戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd戻る.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation. When both flags are set, the decimal point wins over the hyphen.
    ''' </summary>
    Private Sub frm入力補助数字_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated



        If G_小数点表示 = True Then
            cmd数字(10).Visible = True
            cmd数字(10).Text = "."
        Else
            If G_ハイフン表示 = True Then
                cmd数字(10).Visible = True
                cmd数字(10).Text = "－"
            End If
        End If

    End Sub

    Private Sub frm入力補助数字_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        G_小数点表示 = False
        G_ハイフン表示 = False
        cmd数字(10).Visible = False
    End Sub

    ''' <summary>
    ''' Form sizes and positions are held in twips and converted to pixels. The position comes from
    ''' the shared G_入力支援Top and G_入力支援Left values.
    ''' </summary>
    Public Sub frm入力補助数字_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Icon = mdiMain.Icon
        Me.Height = CInt(VB6.TwipsToPixelsY(3690))
        Me.Width = CInt(VB6.TwipsToPixelsX(4200))
        Me.Top = CInt(VB6.TwipsToPixelsY(G_入力支援Top))
        Me.Left = CInt(VB6.TwipsToPixelsX(G_入力支援Left))

        ' Forces the decimal point on, moves BS to where Clear was, places the other keys at fixed
        ' pixel positions, and shows the 00, 000, plus and minus keys.
        If G_求積差分入力 = True Then
            cmd数字(10).Visible = False
            cmd数字(10).Visible = True
            cmd数字(10).Text = "."
            G_小数点表示 = True

            cmdBS.Left = cmdクリア.Left
            cmdBS.Top = cmdクリア.Top

            cmdクリア.Top = 178
            cmdクリア.Left = 12

            '決定ボタン変更
            cmd決定.Top = 178
            cmd決定.Left = 97

            '戻るボタン変更
            cmd戻る.Top = 178
            cmd戻る.Left = 184

            ''数字0=000
            _cmd数字_0.Width = 51
            _cmd数字_0.Height = 30

            'ハイフンの座標変更
            cmd数字(10).Left = 217
            cmd数字(10).Top = 105

            '足し算と００を追加。
            cmd00.Visible = True
            cmd000.Visible = True
            cmdPlus.Visible = True
            cmdMinus.Visible = True

            'ハイフンの座標変更
            cmd数字(10).Width = 51
            cmd数字(10).Height = 30

        Else
            cmd数字(10).Visible = False

            If G_小数点表示 = True Then
                cmd数字(10).Visible = True
                cmd数字(10).Text = "."
            Else
                If G_ハイフン表示 = True Then
                    cmd数字(10).Visible = True
                    cmd数字(10).Text = "－"
                End If
            End If

            If G_スラッシュ表示 = True Then
                'スラッシュ表示
                Me._cmd数字_11.Visible = True
            End If

        End If

        G_FlgCancel = True
        txt補助.Text = G_貼付文字列
        If txt補助.Text.Length > 0 Then
            ' Putting the caret at the end makes new keys append to the existing text.
            txt補助.SelectionStart = txt補助.Text.Length
        End If

    End Sub

    Private Sub txt補助_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt補助.KeyDown
        ' Lets through arrows, Backspace, Delete, top-row digits and the numeric-pad decimal key;
        ' every other key, including numeric-pad digits, is swallowed.
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Back, Keys.Delete
                'カーソルキー、BS、Delete
            Case Keys.D1, Keys.D2, Keys.D3 _
            , Keys.D4, Keys.D5, Keys.D6 _
            , Keys.D7, Keys.D8, Keys.D9 _
            , Keys.D0
                '0-9の数字
            Case Keys.Decimal
                '小数点

            Case Else
                e.Handled = True
                e.SuppressKeyPress = True
        End Select
    End Sub


    Private Sub cmd入力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd000.Click, cmd00.Click, cmdMinus.Click, cmdPlus.Click
        Dim pos As Integer
        Dim add As String

        add = txt補助.Text

        If add = "." And (InStr(add, ".") > 0 Or add = "") Then
            Exit Sub
        End If


        ' Inserts the caption of whichever extra key was pressed, in half-width form, at the
        ' caret.
        add = StrConv(sender.Text, vbNarrow) ' 半角文字列に変換します


        txt補助.ScrollToCaret()

        pos = txt補助.SelectionStart
        txt補助.Text = Microsoft.VisualBasic.Left(txt補助.Text, txt補助.SelectionStart) & add & Mid(txt補助.Text, txt補助.SelectionStart + 1)
        txt補助.SelectionStart = pos + Len(add)

    End Sub


End Class
