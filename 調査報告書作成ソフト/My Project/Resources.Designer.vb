Option Strict On
Option Explicit On

Namespace My.Resources

    '厳密に型指定されたリソース クラス (resx/Resources.resx)
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("調査報告書作成ソフト.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 調査報告書() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("調査報告書"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
