''' <summary>
''' Each of the three buttons stores its kind in the shared variable G_選択種類 and closes the form;
''' closing it any other way leaves that variable unchanged.
''' </summary>
Public Class frm種類選択

    Private Sub cmd土地_Click(sender As System.Object, e As System.EventArgs) Handles cmd土地.Click

        G_選択種類 = "土地"
        Me.Close()
    End Sub

    Private Sub cmd建物_Click(sender As System.Object, e As System.EventArgs) Handles cmd建物.Click
        G_選択種類 = "建物"
        Me.Close()
    End Sub

    Private Sub cmd区分建物_Click(sender As System.Object, e As System.EventArgs) Handles cmd区分建物.Click
        G_選択種類 = "区分建物"
        Me.Close()
    End Sub


End Class
