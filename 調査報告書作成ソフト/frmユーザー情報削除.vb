''' <summary>
''' Lets the user delete a land and house investigator other than the currently selected one, after
''' checking the password stored for that investigator. On load, the combo box is filled from
''' 土地家屋調査士台帳 with ID as the value. The selection button reads the chosen row and compares its
''' password with the typed text. Only a nonzero matching ID goes on to confirmation and a batch of
''' DELETE statements. The batch clears that ID from the register and the three report tables, then
''' the list is rebuilt and the form closes.
''' </summary>
Public Class frmユーザー情報削除
    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

    Private Sub frmユーザー情報削除_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
        Call Sub_土地家屋調査士コンボボックス設定()
        ' Leaves the combo empty, so the user must pick an entry before the selection button does
        ' anything.
        cmb土地家屋調査士.SelectedIndex = -1
        txtパスワード.Text = ""
    End Sub
    ''' <summary>
    ''' 土地家屋調査士コンボボックス設定(資格者リスト取得)
    ''' </summary>
    ''' <remarks>デフォルト土地家屋調査士の表示用に土地家屋調査士コンボボックス設定表示する</remarks>
    Private Sub Sub_土地家屋調査士コンボボックス設定()
        Dim dt As New DataTable
        Dim strSQL As String
        Dim strname As String
        Dim Lng_select As Integer

        Try
            ' The binding is cleared first because Items cannot be changed while a DataSource is
            ' set.
            cmb土地家屋調査士.DataSource = Nothing
            cmb土地家屋調査士.Items.Clear()
            cmb土地家屋調査士.Items.Add("")
            cmb土地家屋調査士.DisplayMember = "Text"
            cmb土地家屋調査士.ValueMember = "Value"

            'コンボボックスに設定するデータをDataTableに設定する
            dt.Columns.Add("Text", GetType(String))
            ' These column names must match DisplayMember and ValueMember above.
            dt.Columns.Add("Value", GetType(Integer))

            strSQL = "SELECT * FROM 土地家屋調査士台帳"
            Using Dt土地家屋調査士 As DataTable = Fun_GetTableDataMDB(strSQL)
                If Not Dt土地家屋調査士 Is Nothing AndAlso Dt土地家屋調査士.Rows.Count > 0 Then
                    For i As Integer = 0 To Dt土地家屋調査士.Rows.Count - 1
                        strname = Dt土地家屋調査士.Rows(i).Item("資格者氏名").ToString
                        ' CInt throws on a non-numeric ID, so the Catch below shows a message and
                        ' the combo stays unbound.
                        Lng_select = CInt(Dt土地家屋調査士.Rows(i).Item("ID").ToString)
                        ' Skips the investigator held in G_選択土地家屋調査士, so it is never offered for
                        ' deletion.
                        If Lng_select <> mod共通変数.G_選択土地家屋調査士 Then
                            dt.Rows.Add(strname, Lng_select)
                        End If
                    Next
                End If
            End Using
            ' コンボボックスに設定する
            cmb土地家屋調査士.DataSource = dt
        Catch ex As Exception
            MsgBox("Sub_土地家屋調査士コンボボックス設定" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' 資格者の選択(資格者削除)
    ''' </summary>
    ''' <remarks> 資格者選択に基づいて、資格者に関連するテーブル内の全てのデータを削除する</remarks>
    Private Sub cmd選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd選択.Click
        Dim User_id As Integer
        Dim strSQL As String
        Dim strCon As List(Of String)
        Dim lngRet As Integer
        Dim strDBpass As String

        Try
            strCon = New List(Of String)
            User_id = 0
            If cmb土地家屋調査士.SelectedIndex = -1 Then
                Exit Sub
            End If

            strSQL = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & cmb土地家屋調査士.SelectedValue & " "
            'ガイド(id=0)以外のあるなら入力されたパスワードで認証する
            Using Dt土地家屋調査士 As DataTable = Fun_GetTableDataMDB(strSQL)
                If Not Dt土地家屋調査士 Is Nothing AndAlso Dt土地家屋調査士.Rows.Count > 0 Then
                    strDBpass = Dt土地家屋調査士.Rows(0).Item("パスワード").ToString            '選択されたユーザーのパスワード
                    ' For example, if ID 3 is selected and the typed text equals that row's パスワード,
                    ' User_id becomes 3. Any mismatch leaves it at 0.
                    If txtパスワード.Text = strDBpass Then
                        User_id = cmb土地家屋調査士.SelectedValue
                    End If
                End If
            End Using
            ' A missing row, a wrong password, or an entry whose ID is 0 all land here, so ID 0
            ' can never be deleted.
            If User_id = 0 Then
                MsgBox("パスワードが間違っています", MsgBoxStyle.Information)
                Exit Sub
            End If
            If MsgBox("この資格者を削除しますか？" & vbCr & _
                  "削除したユーザー情報を元に戻すことはできません。" & vbCr & _
                  "また、削除したユーザーによる登録済みの調査報告書は" & vbCr & _
                  "確認できなくなります。", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            'テーブルから該当ユーザーデータを削除（ユーザー情報に関してNON TRANSACTION実行に伴い）
            strCon.Clear()
            ' The same ID filters all four tables, so the register row and every report row keyed
            ' by it are removed in a single Fun_ExcuteNonQuery call.
            strCon.Add("DELETE FROM 土地家屋調査士台帳 WHERE ID = " & User_id.ToString & "")
            strCon.Add("DELETE FROM 調査報告書台帳 WHERE ID = " & User_id.ToString & "")
            strCon.Add("DELETE FROM 調査報告書詳細 WHERE ID = " & User_id.ToString & "")
            strCon.Add("DELETE FROM 調査報告書画像情報 WHERE ID = " & User_id.ToString & "")
            lngRet = Fun_ExcuteNonQuery(strCon)
            '土地家屋調査士台帳の表示をリフレッシュ、パスワード初期化
            Sub_土地家屋調査士コンボボックス設定()
            ' The rebuilt list no longer contains the deleted ID, and its selection is cleared
            ' again before the form closes.
            cmb土地家屋調査士.SelectedIndex = -1
            txtパスワード.Text = ""
            Me.Close()

        Catch ex As Exception
            MsgBox("cmd選択_Click" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
