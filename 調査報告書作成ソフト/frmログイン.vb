''' <summary>
''' Lets the user pick a surveyor from the 土地家屋調査士台帳 table and confirm with that surveyor's stored
''' password. The choice is handed on through the globals G_選択土地家屋調査士 and G_選択土地家屋調査士名. On load, the
''' combo box is filled with each name as Text and each ID as Value. The select button reads the row
''' for the chosen ID and compares its パスワード column with the typed text. An ID of 0 means no
''' surveyor was chosen.
''' </summary>
Public Class frmログイン
    Private Sub cmd閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        ' Zero tells callers the login was cancelled.
        G_選択土地家屋調査士 = 0
        Me.Close()
    End Sub

    Private Sub cmd選択_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd選択.Click
        Try
            Dim SQL As String
            Dim WK土地家屋調査士ID As Integer
            Dim WKパスワード As String

            ' Stays 0 unless a row is found and the password matches, so a missing row and a wrong
            ' password both lead to the same message.
            WK土地家屋調査士ID = 0
            ' The selected Value, which is the ledger ID, is joined directly into the query text.
            SQL = "SELECT * FROM 土地家屋調査士台帳 WHERE ID = " & Me.cmb土地家屋調査士.SelectedValue & " "

            Using DT As DataTable = Fun_GetTableDataMDB(SQL)
                If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                    'パスワードチェック
                    WKパスワード = DT.Rows(0)("パスワード").ToString

                    ' An exact string comparison with the stored column value.
                    If (Me.txtパスワード.Text = WKパスワード) Then
                        WK土地家屋調査士ID = CInt(Me.cmb土地家屋調査士.SelectedValue)
                    End If
                End If
            End Using

            If WK土地家屋調査士ID = 0 Then
                MsgBox("パスワードが間違っています", MsgBoxStyle.Information)
                Exit Sub
            End If

            Me.Close()

            ' The globals are set only after a match, and the name is taken from the combo box's
            ' display text.
            G_選択土地家屋調査士 = WK土地家屋調査士ID
            G_選択土地家屋調査士名 = Me.cmb土地家屋調査士.Text


        Catch ex As Exception
            MsgBox("cmd選択_Click" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub frmログイン_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = mdiMain.Icon

        Call Sub_土地家屋調査士コンボボックス設定()
        ' Preselects the first entry when the list has any items.
        If Me.cmb土地家屋調査士.Items.Count > 0 Then Me.cmb土地家屋調査士.SelectedIndex = 0

        Me.txtパスワード.Text = ""

    End Sub

    Private Sub Sub_土地家屋調査士コンボボックス設定()
        Dim SQL As String

        Dim WKTable作成 As New DataTable
        Dim WK資格者氏名 As String
        Dim WKID As Integer
        Try
            '画面クリア
            Me.cmb土地家屋調査士.DataSource = Nothing
            Me.cmb土地家屋調査士.Items.Clear()

            Me.cmb土地家屋調査士.Items.Add("")
            Me.cmb土地家屋調査士.DisplayMember = "Text"
            Me.cmb土地家屋調査士.ValueMember = "Value"


            WKTable作成.Columns.Add("Text", GetType(String))
            WKTable作成.Columns.Add("Value", GetType(Integer))

            SQL = "SELECT * FROM 土地家屋調査士台帳"
            Using DT As DataTable = Fun_GetTableDataMDB(SQL)

                If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                    For i = 0 To DT.Rows.Count - 1
                        WK資格者氏名 = DT.Rows(i)("資格者氏名").ToString
                        ' The ID is read as text and converted implicitly to Integer when the row
                        ' is added to the Value column.
                        WKID = DT.Rows(i)("ID").ToString

                        WKTable作成.Rows.Add(WK資格者氏名, WKID)
                    Next
                End If
            End Using

            ' Binding the table makes each name show in the list and its ID become SelectedValue.
            Me.cmb土地家屋調査士.DataSource = WKTable作成


        Catch ex As Exception
            MsgBox("Sub_土地家屋調査士コンボボックス設定" & vbCrLf & Err.Number & ":" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
