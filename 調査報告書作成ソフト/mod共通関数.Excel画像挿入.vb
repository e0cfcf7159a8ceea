' Inserts an image file into an Excel worksheet over a cell block: the file is loaded, copied to
' the clipboard and pasted, then the pasted shape is scaled to fit the block and centred in it.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.IO
Imports System.Windows.Forms
Imports ZendaNex.CommonModuleEsoMae
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.SqlTypes
Imports ZendaNex

''' <summary>
''' 共通関数モジュール(分割版)
''' </summary>
Partial Module mod共通関数

    Public Sub Sub_Excel画像挿入(ByRef mySht As Object, ByRef intRow As Integer, ByRef intCol As Integer, ByRef intRowSpan As Integer, ByVal intColSpan As Integer, ByRef strPath As String, ByRef byt出力形式 As Byte)

        Dim buf As Object
        Dim int As Double
        Dim int2 As Double
        Dim dbl倍率 As Double
        Dim dbl高さ As Double
        Dim dbl幅 As Double
        Dim pic As New PictureBox
        Dim fs As FileStream = Nothing
        Dim cln As Image = Nothing


        ' A missing file returns at once, leaving the sheet and clipboard untouched.
        If Not System.IO.File.Exists(strPath) Then Exit Sub
        Try
        fs = New FileStream(strPath, FileMode.Open, FileAccess.Read)
        pic.Image = Image.FromStream(fs)
        Application.DoEvents()
        My.Computer.Clipboard.Clear()
        cln = CType(pic.Image.Clone, Image)
        My.Computer.Clipboard.SetImage(cln)

        ' The pause and DoEvents let pending messages run before the paste.
        System.Threading.Thread.Sleep(1000)
        Application.DoEvents()


        buf = mySht

        ' Taking 2 points off the height, with the 1-point downward shift below, keeps a 1-point
        ' gap above and below the picture.
        dbl高さ = buf.Range(buf.Cells(intRow, intCol), buf.Cells(intRow + (intRowSpan - 1), intCol + (intColSpan - 1))).Height - 2
        dbl幅 = buf.Range(buf.Cells(intRow, intCol), buf.Cells(intRow + (intRowSpan - 1), intCol + (intColSpan - 1))).Width
        buf.Range(buf.Cells(intRow, intCol), buf.Cells(intRow + (intRowSpan - 1), intCol + (intColSpan - 1))).Select()
        buf.Paste()

        ' The pasted picture is taken to be the last shape in the sheet's Shapes collection.
        buf.Shapes(buf.Shapes.Count).Top = buf.Shapes(buf.Shapes.Count).Top + 1
        int2 = buf.Shapes(buf.Shapes.Count).Height

        int = buf.Shapes(buf.Shapes.Count).Width
        buf.Shapes(buf.Shapes.Count).LockAspectRatio = True

        ' The smaller ratio wins. For example, a 200×100 block and a 400×100 picture give 1
        ' against 0.5, so the width ratio of 0.5 is used and the picture becomes 200×50.
        If dbl高さ / int2 > dbl幅 / int Then
            '幅指定
            dbl倍率 = dbl幅 / int

        Else
            '高さ指定
            dbl倍率 = dbl高さ / int2

        End If
        ' The locked aspect ratio makes the width scale with the height.
        buf.Shapes(buf.Shapes.Count).ScaleHeight(dbl倍率, False)

        int2 = buf.Shapes(buf.Shapes.Count).Height
        int = buf.Shapes(buf.Shapes.Count).Width

        ' In the example above, this moves the picture down by (100 − 50) / 2 = 25 points.
        buf.Shapes(buf.Shapes.Count).IncrementTop((dbl高さ - int2) / 2)
        buf.Shapes(buf.Shapes.Count).IncrementLeft((dbl幅 - int) / 2)


        buf = Nothing

        My.Computer.Clipboard.Clear()
        Finally
            ' Cleanup runs even when an Excel call throws.
            If cln IsNot Nothing Then cln.Dispose()
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
            pic.Image = Nothing
            pic.Dispose()
            If fs IsNot Nothing Then fs.Close()
        End Try

    End Sub


End Module
