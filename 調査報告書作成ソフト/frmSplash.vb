' Form whose only code copies mdiMain's icon when it loads.
Option Strict Off
Option Explicit On
Friend Class frmSplash
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = mdiMain.Icon
    End Sub
End Class
