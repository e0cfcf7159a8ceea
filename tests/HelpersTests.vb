Imports System.Windows.Forms
Imports 調査報告書作成ソフト
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class HelpersTests

    <Fact>
    Public Sub ToRoundDownCutsTowardZeroAtTheGivenDecimalPlaces()
        Assert.Equal(1.23, Fun_ToRoundDown(1.239, 2))
        Assert.Equal(1.15, Fun_ToRoundDown(1.15, 2))
        Assert.Equal(-1.23, Fun_ToRoundDown(-1.239, 2))
        Assert.Equal(0.0, Fun_ToRoundDown(0.99, 0))
    End Sub

    <Fact>
    Public Sub SafeConversionsGiveZeroForBlankAndNonNumericText()
        Assert.Equal(0, Fun_CInt(""))
        Assert.Equal(0, Fun_CInt("abc"))
        Assert.Equal(12, Fun_CInt("12"))
        Assert.Equal(0.0, Fun_CDbl("1/2"))
        Assert.Equal(CByte(227), Fun_CByte("227"))
    End Sub

    <Fact>
    Public Sub AHelpersPlaceIsKeptPerCallerControlAndRestoredNextTime()
        Using caller As New Form With {.Name = "frm呼出元"}, helper As New Form With {.Size = New Drawing.Size(100, 80)}
            helper.Left = 40
            helper.Top = 60
            Sub_入力補助画面座標保持(caller, helper, "txt地番")

            G_入力支援Left = 0
            G_入力支援Top = 0
            Sub_入力補助画面座標設定(caller, helper, "txt地番")
            Assert.Equal(40.0, VB6.TwipsToPixelsX(G_入力支援Left))
            Assert.Equal(60.0, VB6.TwipsToPixelsY(G_入力支援Top))

            ' Nothing kept for another control: the place set before stands.
            G_入力支援Left = CInt(VB6.PixelsToTwipsX(50))
            G_入力支援Top = CInt(VB6.PixelsToTwipsY(70))
            Sub_入力補助画面座標設定(caller, helper, "txt所在")
            Assert.Equal(50.0, VB6.TwipsToPixelsX(G_入力支援Left))
            Assert.Equal(70.0, VB6.TwipsToPixelsY(G_入力支援Top))
        End Using
    End Sub

End Class
