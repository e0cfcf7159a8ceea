Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Lot number and address input: a text box and a keypad of what a lot number is written with.
''' The text comes in and goes back in G_貼付文字列; G_FlgCancel stays True unless 決定 is pressed.
''' </summary>
Friend Class frm入力補助住所
    Inherits System.Windows.Forms.Form

    ' Set by the callers before showing (False / ""): this dialog always returns one entry.
    Public G_bol連続転記Flg As Boolean
    Public G_str元画面 As String

    ' The keypad, five keys a row.
    Private ReadOnly P_キー() As String = {"７", "８", "９", "丁目", "番地",
                                          "４", "５", "６", "番", "号",
                                          "１", "２", "３", "の", "地",
                                          "０", "－", "甲", "乙", "外"}

    Private Sub frm入力補助住所_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        Me.Top = CInt(VB6.TwipsToPixelsY(G_入力支援Top))
        Me.Left = CInt(VB6.TwipsToPixelsX(G_入力支援Left))

        For i As Integer = 0 To UBound(P_キー)
            Dim cmdキー As New Button
            cmdキー.Text = P_キー(i)
            cmdキー.Size = New Size(51, 30)
            cmdキー.Location = New Point(8 + (i Mod 5) * 56, 44 + (i \ 5) * 34)
            cmdキー.TabStop = False
            AddHandler cmdキー.Click, AddressOf cmdキー_Click
            Me.Controls.Add(cmdキー)
        Next

        G_FlgCancel = True
        txt補助.Text = G_貼付文字列
        txt補助.SelectionStart = txt補助.Text.Length
    End Sub

    ' A key goes in at the caret, over any selected text.
    Private Sub cmdキー_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txt補助.SelectedText = CType(sender, Button).Text
        Sub_入力位置戻し()
    End Sub

    Private Sub cmdBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBS.Click
        If txt補助.SelectionLength = 0 And txt補助.SelectionStart > 0 Then
            txt補助.SelectionStart -= 1
            txt補助.SelectionLength = 1
        End If
        txt補助.SelectedText = ""
        Sub_入力位置戻し()
    End Sub

    Private Sub cmdクリア_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdクリア.Click
        txt補助.Text = ""
        Sub_入力位置戻し()
    End Sub

    ' Focus goes back to the text box with the caret where it was, so that Enter means 決定 and
    ' typed keys go on from there.
    Private Sub Sub_入力位置戻し()
        Dim intPos As Integer = txt補助.SelectionStart
        txt補助.Focus()
        txt補助.Select(intPos, 0)
    End Sub

    Private Sub cmd決定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd決定.Click
        G_貼付文字列 = txt補助.Text
        G_FlgCancel = False
        Me.Close()
    End Sub

    Private Sub cmd戻る_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd戻る.Click
        Me.Close()
    End Sub

End Class
