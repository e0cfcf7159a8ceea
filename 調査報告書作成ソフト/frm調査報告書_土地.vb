' Edits a land survey report in a form built from spreadsheet grids. On load, the form opens a
' place-name dictionary file and sets how Enter moves through each grid. It then clears the form
' and either loads the report named by the shared G_報告書番号 or assigns a new number. Closing asks
' whether to save when P_UpdateFlg is set, then refreshes the search form's combo box and results
' if that form is open. Saving goes through Fun_調査報告書登録, and Fun_調査報告書詳細登録SQL builds one INSERT
' statement for each detail row.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.Column
Partial Public Class frm調査報告書_土地
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared WithEvents so that Handles clauses in this class can bind to their
    ''' events.
    ''' </summary>
    Private WithEvents cmd文章入力07 As System.Windows.Forms.Button
    Private WithEvents txtその他事項 As System.Windows.Forms.TextBox
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Private WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Private WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Private WithEvents txt報告書番号 As System.Windows.Forms.TextBox
    Private WithEvents spr報告書03雛型 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書03雛型_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents cmdPDF As System.Windows.Forms.Button
    Private WithEvents cmd印刷 As System.Windows.Forms.Button
    Private WithEvents lbl画像出力サイズ07 As System.Windows.Forms.Label
    Private WithEvents lbl画像出力サイズ11 As System.Windows.Forms.Label
    Private WithEvents 画像出力サイズ09 As System.Windows.Forms.Label
    Private WithEvents spr報告書03_行高取得用 As FarPoint.Win.Spread.FpSpread
    Private WithEvents spr報告書03_行高取得用_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents cmd行追加09_6 As System.Windows.Forms.Button

    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click

        ' Closing here raises FormClosing, so the unsaved-changes prompt also runs when this
        ' button is used.
        Me.Close()

    End Sub


    Private Sub frm調査報告書_土地_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If P_UpdateFlg = True Then
            ' Cancel keeps the form open. Yes saves first and keeps the form open if saving
            ' reports failure. Any other answer closes the form without saving.
            Select Case MsgBox("報告書番号" & G_報告書番号 & "は変更されています。保存しますか？", vbOKCancel + vbAbortRetryIgnore + vbQuestion)
                Case vbCancel
                    e.Cancel = True
                    Exit Sub
                Case vbYes
                    If Fun_調査報告書登録() = False Then
                        e.Cancel = True
                        Exit Sub
                    End If
            End Select
        End If

        ' The search form is matched by its caption, so its list is refreshed at most once, and
        ' only when it is open.
        For Each wkForm As System.Windows.Forms.Form In My.Application.OpenForms
            If wkForm.Text = frm調査報告書検索.Text Then

                frm調査報告書検索.Sub_報告書番号コンボボックス設定()
                frm調査報告書検索.cmd検索_Click(sender, e)

                Exit For
            End If
        Next


    End Sub

    Private Sub frm調査報告書_土地_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intBuff As Boolean = False


        Me.Icon = mdiMain.Icon

        Try

            MinetiaOcx21.WindowTitle = "地名の検索"
            MinetiaOcx21.WindowHeight = 320
            MinetiaOcx21.WindowWidth = 680
            MinetiaOcx21.WindowLeft = 50
            MinetiaOcx21.WindowTop = 350

            ' Open Dicfile.dat
            intBuff = MinetiaOcx21.OpenDataFile(My.Application.Info.DirectoryPath & "\Data\Dicfile.dat")

            ' If the dictionary file cannot be opened, End stops the whole application, not just
            ' this form.
            If intBuff = False Then
                End
            End If


            Call Sub_Spread設定(spr報告書01)
            Call Sub_Spread設定(spr報告書02)
            ' Report grid 03 binds Enter to no action, unlike the other grids where Enter moves to
            ' the next column.
            Call Sub_Spread設定2(spr報告書03)
            Call Sub_Spread設定(spr報告書04)
            Call Sub_Spread設定(spr報告書05)
            Call Sub_Spread設定(spr報告書06)
            Call Sub_Spread設定(spr報告書07)
            Call Sub_Spread設定(spr報告書08)
            Call Sub_Spread設定(spr報告書09_1)
            Call Sub_Spread設定(spr報告書09_2)
            Call Sub_Spread設定(spr報告書09_3)
            Call Sub_Spread設定(spr報告書09_4)
            Call Sub_Spread設定(spr報告書09_5)
            Call Sub_Spread設定(spr報告書09_6)

            Call Sub_調査報告書クリア()
            ' An empty report number means a new report, so a number is assigned and P_ShinkiFlg
            ' records that the report is new.
            If G_報告書番号 <> "" Then
                '**********
                ' データの読み込み
                '**********
                Call Sub_調査報告書読込(G_報告書番号)

                P_ShinkiFlg = False
            Else
                G_報告書番号 = Fun_報告書番号採番()
                txt報告書番号.Text = G_報告書番号
                P_ShinkiFlg = True
            End If
            spr報告書01.Focus()

            ' The flag is cleared after clearing and loading, so it starts false once the form is
            ' filled.
            P_UpdateFlg = False

        Catch ex As Exception
            ' Load errors are shown as a message and do not stop the form from opening.
            MsgBox("frm調査報告書_土地_Load" & vbCrLf & CStr(Err.Number) & ":" & Err.Description, vbExclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Enter moves to the next column and wraps to the next row, whether the grid or one of its
    ''' cell editors has focus.
    ''' </summary>
    Private Sub Sub_Spread設定(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)

        Dim inmap As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap

        '--------------------------------------
        'Enterキーで右へ移動（フォーカスはスプレッドシート上にある場合）
        '--------------------------------------
        inmap = sprTarget.GetInputMap(InputMapMode.WhenFocused)
        '右へ移動

        inmap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        ' The WhenAncestorOfFocused map applies while a cell editor is active. Shift+Enter, which
        ' moves back one column, is bound only in this mode.
        inmap = sprTarget.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        '右へ移動

        inmap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.MoveToNextColumnWrap)
        '左へ移動
        inmap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.Shift), FarPoint.Win.Spread.SpreadActions.MoveToPreviousColumnWrap)


    End Sub

    Private Sub Sub_Spread設定2(ByVal sprTarget As FarPoint.Win.Spread.FpSpread)

        Dim inmap As FarPoint.Win.Spread.InputMap = New FarPoint.Win.Spread.InputMap

        ' Both focus modes must be overridden, or Enter would still move while a cell is being
        ' edited.
        inmap = sprTarget.GetInputMap(InputMapMode.WhenFocused)

        inmap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.None)
        inmap = sprTarget.GetInputMap(InputMapMode.WhenAncestorOfFocused)

        inmap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), FarPoint.Win.Spread.SpreadActions.None)


    End Sub

    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click

        Try

            ' The success message appears only when the save function returns True.
            If Fun_調査報告書登録() = False Then Exit Sub

            MsgBox("登録しました", vbInformation)

        Catch ex As Exception
            MsgBox("cmd登録_Click" & vbCrLf & CStr(Err.Number) & ":" & Err.Description, vbExclamation)
        End Try

    End Sub

    Private Function Fun_調査報告書詳細登録SQL(ByVal int章 As Integer, ByVal str項目 As String, ByVal int行番号 As Integer, ByVal str内容 As String) As String

        Dim strSQL As String

        strSQL = "INSERT INTO 調査報告書詳細 (ID, 報告書番号, 章, 項目, 行番号, 内容) VALUES (" & _
                            G_選択土地家屋調査士 & ", " & _
                             "'" & G_報告書番号.Replace("'", "''") & "', " & _
                             int章.ToString & ", " & _
                             "'" & Replace(str項目, "'", "''") & "', " & _
                             int行番号.ToString & ", " & _
                             "'" & str内容.Replace("'", "''") & "'" & _
                             ")"

        Return strSQL

    End Function


End Class
