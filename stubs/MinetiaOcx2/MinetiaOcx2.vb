' Stands in for the MinetiaOcx2 ActiveX control (CyneZa): the place-name lookup over Data\Dicfile.dat.
Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace MinetiaOcx2

    ''' <summary>
    ''' AxCyneZa.AxMinetiaOcx2 finds this class by its Guid, the control's CLSID, where no ActiveX host exists.
    ''' Dicfile.dat is UTF-8 text, one place a line, fields separated by tabs:
    ''' zip code, prefecture, the rest of the place name, prefecture kana, kana of the rest (kana optional).
    ''' </summary>
    <Guid("35FF7C48-D92C-40E7-A076-37BC9113A9CA")>
    Public Class MinetiaOcx2Ctrl
        Implements CyneZa._DMinetiaOcx2

        Private ReadOnly entries As New List(Of String())
        Private lookup As Form

        Public Property WindowTitle As String Implements CyneZa._DMinetiaOcx2.WindowTitle
        Public Property WindowWidth As Integer Implements CyneZa._DMinetiaOcx2.WindowWidth
        Public Property WindowHeight As Integer Implements CyneZa._DMinetiaOcx2.WindowHeight
        Public Property WindowLeft As Integer Implements CyneZa._DMinetiaOcx2.WindowLeft
        Public Property WindowTop As Integer Implements CyneZa._DMinetiaOcx2.WindowTop
        Public Property ChimeiPostBar As Boolean Implements CyneZa._DMinetiaOcx2.ChimeiPostBar
        ''' <summary>True leaves the prefecture out of the returned place name.</summary>
        Public Property ChimeiNoKen As Boolean Implements CyneZa._DMinetiaOcx2.ChimeiNoKen
        Public Property SpaceInsert As Boolean Implements CyneZa._DMinetiaOcx2.SpaceInsert
        Public Property AddressStr As String Implements CyneZa._DMinetiaOcx2.AddressStr
        Public Property ZipCodeStr As String Implements CyneZa._DMinetiaOcx2.ZipCodeStr
        Public Property KanaStr As String Implements CyneZa._DMinetiaOcx2.KanaStr
        Public Property CompanyStr As String Implements CyneZa._DMinetiaOcx2.CompanyStr
        Public Property KenStr As String Implements CyneZa._DMinetiaOcx2.KenStr
        Public Property ChimeiFontSize As Integer Implements CyneZa._DMinetiaOcx2.ChimeiFontSize
        Public Property QueryBarFontSize As Integer Implements CyneZa._DMinetiaOcx2.QueryBarFontSize
        Public Property QueryBarZoom As Integer Implements CyneZa._DMinetiaOcx2.QueryBarZoom

        Public Function OpenDataFile(DataFilePath As String) As Boolean Implements CyneZa._DMinetiaOcx2.OpenDataFile
            Dim lines As String()
            Try
                lines = File.ReadAllLines(DataFilePath.Replace("\"c, Path.DirectorySeparatorChar), System.Text.Encoding.UTF8)
            Catch ex As Exception
                Return False
            End Try
            entries.Clear()
            For Each line As String In lines
                Dim fields As String() = (line & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab).Split(ControlChars.Tab)
                If fields(1) <> "" Then entries.Add(fields)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Opens the lookup window: the text typed in the box at the top narrows the list to the places whose
        ''' name, kana or zip code contain it; Enter or a double click takes the selected place (or the typed
        ''' text when nothing matches), Esc cancels and gives "".
        ''' </summary>
        Public Function InputAddress() As String Implements CyneZa._DMinetiaOcx2.InputAddress
            Dim matches As New List(Of String())
            Dim txt As New TextBox With {.Dock = DockStyle.Top, .Text = AddressStr}
            Dim lst As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            Dim cancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            buttons.Controls.AddRange({cancel, ok})
            lookup = New Form With {.Text = WindowTitle, .StartPosition = FormStartPosition.Manual,
                .Bounds = New Rectangle(WindowLeft, WindowTop, WindowWidth, WindowHeight),
                .AcceptButton = ok, .CancelButton = cancel, .ShowInTaskbar = False, .MinimizeBox = False, .MaximizeBox = False}
            lookup.Controls.AddRange({lst, buttons, txt})
            lookup.ActiveControl = txt
            Dim fill = Sub()
                           matches.Clear()
                           lst.Items.Clear()
                           For Each e As String() In entries
                               If (e(1) & e(2) & e(3) & e(4) & e(0)).Contains(txt.Text) Then
                                   matches.Add(e)
                                   lst.Items.Add(e(0) & "  " & e(1) & e(2))
                               End If
                           Next
                           If lst.Items.Count > 0 Then lst.SelectedIndex = 0
                       End Sub
            AddHandler txt.TextChanged, Sub() fill()
            AddHandler lst.DoubleClick, Sub() lookup.DialogResult = DialogResult.OK
            fill()
            Try
                If lookup.ShowDialog() <> DialogResult.OK Then Return ""
                If lst.SelectedIndex < 0 Then
                    AddressStr = txt.Text
                    Return AddressStr
                End If
                Dim e As String() = matches(lst.SelectedIndex)
                ZipCodeStr = e(0)
                KenStr = e(1)
                AddressStr = If(ChimeiNoKen, e(2), e(1) & e(2))
                KanaStr = If(ChimeiNoKen, e(4), e(3) & e(4))
                Return AddressStr
            Finally
                lookup.Dispose()
                lookup = Nothing
            End Try
        End Function

        Public Function CheckRegist() As Boolean Implements CyneZa._DMinetiaOcx2.CheckRegist
            Return False
        End Function

        Public Function GetZipCode() As String Implements CyneZa._DMinetiaOcx2.GetZipCode
            Return ZipCodeStr
        End Function

        Public Sub CloseWindow() Implements CyneZa._DMinetiaOcx2.CloseWindow
            If lookup IsNot Nothing Then lookup.Close()
        End Sub
    End Class

End Namespace
