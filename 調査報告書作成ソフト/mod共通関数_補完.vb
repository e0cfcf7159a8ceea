Option Strict Off
Option Explicit On

Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The helpers of mod共通関数 that the program calls and no other part of the module holds.
''' </summary>
Partial Module mod共通関数

    '/* IME */

    ''' <summary>
    ''' Turns the IME of a window off (mode 0, half-width) or on in Hiragana (mode 1). There is no
    ''' input-method API to call here, so the control's ImeMode is set.
    ''' </summary>
    Public Sub ChangeIMEMode(ByVal hWnd As Integer, ByVal intMode As Integer)
        Dim ctl As Control = Control.FromHandle(New IntPtr(hWnd))
        If ctl IsNot Nothing Then ChangeIMEMode(ctl, intMode)
    End Sub

    ''' <summary>
    ''' The same for a control, and for the editor a grid holds as its child while a cell is edited.
    ''' </summary>
    Public Sub ChangeIMEMode(ByVal ctl As Control, ByVal intMode As Integer)
        ctl.ImeMode = If(intMode = 0, ImeMode.Off, ImeMode.Hiragana)
        For Each child As Control In ctl.Controls
            child.ImeMode = ctl.ImeMode
        Next
    End Sub

    '/* automation objects */

    ''' <summary>
    ''' Releases an automation object and drops the caller's reference. An object that is not COM
    ''' (the stand-ins that serve Excel here) has nothing to release and is only dropped.
    ''' </summary>
    Public Sub Sub_MRComObject(ByRef objCom As Object)
        If objCom IsNot Nothing AndAlso Marshal.IsComObject(objCom) Then
            Marshal.ReleaseComObject(objCom)
        End If
        objCom = Nothing
    End Sub

    ''' <summary>
    ''' Brings the open window with this caption to the front. Returns False when none has it.
    ''' </summary>
    Public Function fncWinFront(ByVal strCaption As String) As Boolean
        For Each frm As Form In Application.OpenForms
            If frm.Text = strCaption Then
                frm.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    '/* where the input helpers open (twips, in G_入力支援Left / G_入力支援Top) */

    ''' <summary>
    ''' The opening place for a helper of this kind: where the pointer is, that is where the user
    ''' has just clicked the menu, button or cell. Every kind opens there.
    ''' </summary>
    Public Sub Sub_入力支援座標設定(ByVal intType As Int入力支援Type)
        G_入力支援Left = VB6.PixelsToTwipsX(Cursor.Position.X)
        G_入力支援Top = VB6.PixelsToTwipsY(Cursor.Position.Y)
    End Sub

    ''' <summary>
    ''' Before a helper opens: the place kept for the caller's control strName (where the user left
    ''' the helper last time) wins over the place set before.
    ''' </summary>
    Public Sub Sub_入力補助画面座標設定(ByVal frm元画面 As Form, ByVal frm補助 As Form, ByVal strName As String)
        Dim i As Integer = Fun_コントロール情報位置(frm元画面.Name, strName)
        If i >= 0 Then
            G_入力支援Left = G_ControlInfo(i).intLeft
            G_入力支援Top = G_ControlInfo(i).intTop
        End If
    End Sub

    ''' <summary>
    ''' After a helper has closed: keeps where it was, for the caller's control strName.
    ''' </summary>
    Public Sub Sub_入力補助画面座標保持(ByVal frm元画面 As Form, ByVal frm補助 As Form, ByVal strName As String)
        Dim i As Integer = Fun_コントロール情報位置(frm元画面.Name, strName)
        If i < 0 Then
            i = If(G_ControlInfo Is Nothing, 0, G_ControlInfo.Length)
            ReDim Preserve G_ControlInfo(i)
            G_ControlInfo(i).str画面名称 = frm元画面.Name
            G_ControlInfo(i).str名称 = strName
        End If
        G_ControlInfo(i).intLeft = VB6.PixelsToTwipsX(frm補助.Left)
        G_ControlInfo(i).intTop = VB6.PixelsToTwipsY(frm補助.Top)
    End Sub

    Private Function Fun_コントロール情報位置(ByVal str画面名称 As String, ByVal str名称 As String) As Integer
        If G_ControlInfo IsNot Nothing Then
            For i As Integer = 0 To UBound(G_ControlInfo)
                If G_ControlInfo(i).str画面名称 = str画面名称 And G_ControlInfo(i).str名称 = str名称 Then Return i
            Next
        End If
        Return -1
    End Function

    '/* GcDate */

    ''' <summary>
    ''' Shows a date in a GcDate: its input and display fields take the format str書式 (as
    ''' frm入力補助日付 leaves in G_日付形式, or as Fun_和暦日付書式作成 makes), and its value is the
    ''' date in str日付. A blank year, month or day (an unknown part) counts as 1. G_日付形式 "不詳"
    ''' keeps the format of the date text, with 不詳 after it. Text that holds no date is shown as it is.
    ''' </summary>
    Public Sub Sub_GcDate日付設定処理(ByVal imd As GrapeCity.Win.Editors.GcDate, ByVal str書式 As String, ByVal str日付 As String)
        If str書式 = "不詳" Then
            str書式 = Fun_和暦日付書式作成(str日付.Replace("不詳", "")) & "不詳"
        End If
        imd.Fields.Clear()
        imd.Fields.AddRange(str書式)
        imd.DisplayFields.Clear()
        imd.DisplayFields.AddRange(str書式)

        Dim dt As Date
        If Fun_日付文字列解析(str日付, dt) Then
            imd.Value = dt
        Else
            imd.Text = str日付
        End If
    End Sub

    ''' <summary>
    ''' Reads "令和5年3月7日", "令和 5年 3月日", "令和元年…", "2023年03月07日" or "2023/03/07".
    ''' </summary>
    Private Function Fun_日付文字列解析(ByVal str日付 As String, ByRef dt As Date) As Boolean
        Dim s As String = str日付.Normalize(System.Text.NormalizationForm.FormKC).Replace(" ", "").Replace("不詳", "").Replace("元年", "1年")
        Dim m As Match = Regex.Match(s, "^(明治|大正|昭和|平成|令和)?(\d*)年(\d*)月(\d*)日$")
        If Not m.Success Then
            Return Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, dt)
        End If
        If m.Groups(1).Value = "" And m.Groups(2).Value = "" Then Return False

        Dim int年 As Integer = If(m.Groups(2).Value = "", 1, CInt(m.Groups(2).Value))
        Select Case m.Groups(1).Value
            Case "明治" : int年 += 1867
            Case "大正" : int年 += 1911
            Case "昭和" : int年 += 1925
            Case "平成" : int年 += 1988
            Case "令和" : int年 += 2018
        End Select
        Dim int月 As Integer = If(m.Groups(3).Value = "", 1, CInt(m.Groups(3).Value))
        Dim int日 As Integer = If(m.Groups(4).Value = "", 1, CInt(m.Groups(4).Value))
        Return Date.TryParseExact(String.Format("{0:0000}{1:00}{2:00}", int年, int月, int日), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, dt)
    End Function

    '/* conversions: 0 for blank or non-numeric text */

    Public Function Fun_CInt(ByVal value As Object) As Integer
        If IsNumeric(value) Then Return CInt(value)
        Return 0
    End Function

    Public Function Fun_CByte(ByVal value As Object) As Byte
        If IsNumeric(value) Then Return CByte(value)
        Return 0
    End Function

    Public Function Fun_CDbl(ByVal value As Object) As Double
        If IsNumeric(value) Then Return CDbl(value)
        Return 0
    End Function

    ''' <summary>
    ''' Cuts the value to int桁 decimal places toward zero: (1.239, 2) gives 1.23, (-1.239, 2)
    ''' gives -1.23, (0.5, 0) gives 0. Decimal keeps 1.15 from turning into 1.14.
    ''' </summary>
    Public Function Fun_ToRoundDown(ByVal dblValue As Double, ByVal int桁 As Integer) As Double
        Dim dec桁 As Decimal = CDec(10 ^ int桁)
        Return CDbl(Decimal.Truncate(CDec(dblValue) * dec桁) / dec桁)
    End Function

    '/* files */

    Public Function FsoFileExists(ByVal strPath As String) As Boolean
        Return IO.File.Exists(strPath)
    End Function

    Public Sub FsoDeleteFile(ByVal strPath As String)
        IO.File.Delete(strPath)
    End Sub

    ''' <summary>
    ''' Copies a file as kernel32's CopyFile does: nonzero when copied, 0 when not; with
    ''' bFailIfExists nonzero an existing target is not overwritten.
    ''' </summary>
    Public Function CopyFile(ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
        Try
            IO.File.Copy(lpExistingFileName, lpNewFileName, bFailIfExists = 0)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    '/* Word */

    ''' <summary>
    ''' Whether the Word document holds a shape of this name.
    ''' </summary>
    Public Function Fun_WordItem名存在チェック(ByVal objWordDoc As Object, ByVal strItem名 As String) As Boolean
        For Each objShape As Object In objWordDoc.Shapes
            If objShape.Name = strItem名 Then Return True
        Next
        Return False
    End Function

End Module
