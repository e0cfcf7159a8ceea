Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports 調査報告書作成ソフト

''' <summary>
''' Place-name input (所在入力): a grid cell's right-click menu opens the lookup window of the MinetiaOcx2
''' control, and the place picked there lands in the active cell.
''' </summary>
<Collection("Program")>
Public Class PlaceInputTests

    Private Const COL_所在 As Integer = 1

    ''' <summary>Types text into a control as the keyboard does: a character message for each character.</summary>
    Private Sub TypeKeys(ByVal ctl As Control, ByVal text As String)
        For Each ch As Char In text
            CallPrivate(ctl, "WndProc", Message.Create(ctl.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero))
        Next
    End Sub

    ''' <summary>Presses a key in a control as the keyboard does: the window's own keys (Tab, Enter, Esc) first.</summary>
    Private Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        Dim m As Message = Message.Create(ctl.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not ctl.PreProcessMessage(m) Then CallPrivate(ctl, "WndProc", m)
    End Sub

    ''' <summary>
    ''' Right-clicks the cell as a user does and clicks 所在入力 in the menu the form shows; once the lookup
    ''' window opens, use gets it. Returns the lookup window's title.
    ''' </summary>
    Private Function PlaceInput(ByVal frm As Form, ByVal spr As FpSpread, ByVal row As Integer, ByVal use As Action(Of Form)) As String
        Dim rc As Drawing.Rectangle = CType(CallPrivate(spr, "CellRect", row, COL_所在), Drawing.Rectangle)
        CallPrivate(spr, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, rc.X + rc.Width \ 2, rc.Y + rc.Height \ 2, 0))
        Dim item As ToolStripItem = MenuItems(frm).First(Function(i) i.Text = "所在入力")

        Dim title As String = Nothing
        WithDialog(Of Form)(
            Sub(lookup)
                title = lookup.Text
                use(lookup)
            End Sub,
            Sub() item.PerformClick(),
            Function(f) f.Modal)
        Return title
    End Function

    <Fact>
    Public Sub APlaceTypedAndPickedInTheLookupLandsInTheActiveCell()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim spr As FpSpread = Ctl(Of FpSpread)(frm, "spr報告書02")
            Assert.Equal("地名の検索", PlaceInput(frm, spr, 1,
                Sub(lookup)
                    TypeKeys(lookup.ActiveControl, "新宿")
                    PressKey(lookup.ActiveControl, Keys.Tab)
                    PressKey(lookup.ActiveControl, Keys.Enter)
                End Sub))
            Application.DoEvents()
            Assert.Equal(1, spr.Sheets(0).ActiveRowIndex)
            Assert.Equal("東京都新宿区西新宿", spr.Sheets(0).Cells(1, COL_所在).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheLookupLeavesTheCellAsItWas()
        Using frm As frm調査報告書_土地 = OpenReport(Of frm調査報告書_土地)()
            Dim spr As FpSpread = Ctl(Of FpSpread)(frm, "spr報告書02")
            spr.Sheets(0).Cells(0, COL_所在).Text = "大阪府大阪市北区梅田"
            PlaceInput(frm, spr, 0,
                Sub(lookup)
                    TypeKeys(lookup.ActiveControl, "新宿")
                    PressKey(lookup.ActiveControl, Keys.Escape)
                End Sub)
            Application.DoEvents()
            Assert.Equal("大阪府大阪市北区梅田", spr.Sheets(0).Cells(0, COL_所在).Text)
        End Using
    End Sub

End Class
