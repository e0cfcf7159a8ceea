' Stands in for Microsoft.VisualBasic.Compatibility.VB6.Support (VB6 Format, twips and font helpers).
Option Strict On

Imports System.Drawing
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private ReadOnly JapaneseCal As New JapaneseCalendar()
        Private ReadOnly EraNames As String() = {"", "明治", "大正", "昭和", "平成", "令和"}
        Private Const EraLetters As String = " MTSHR"
        Private ReadOnly EraPattern As New Regex("^\s*(明治|大正|昭和|平成|令和|[MTSHRmtshr])\s*(\d{1,2}|元)\s*[年./-]\s*(\d{1,2})\s*[月./-]\s*(\d{1,2})\s*日?\s*$")
        Private ReadOnly WesternPattern As New Regex("^\s*(\d{4})\s*[年./-]\s*(\d{1,2})\s*[月./-]\s*(\d{1,2})\s*日?\s*$")
        Private ReadOnly TwipsPerPixel As PointF = GetTwipsPerPixel()

        ''' <summary>VB6 Format: date styles (yyyy, mm, dd, ggg, ee, hh, nn, ss) and numeric styles (0 # , .).</summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return ""
            If Style = "" Then Return Convert.ToString(Expression, CultureInfo.CurrentCulture)
            ' Any style holding one of these letters takes the date path, so VB6 named styles such
            ' as "Short Date", "Currency" or "Percent" are read here as date tokens, whereas VB6
            ' Format gives their named layouts.
            If Regex.IsMatch(Style, "[ymdgehnsYMDGEHNS]") Then
                Dim d As Date
                If TypeOf Expression Is Date Then
                    d = CDate(Expression)
                ElseIf Not TryParseDate(Convert.ToString(Expression, CultureInfo.CurrentCulture), d) Then
                    Return Convert.ToString(Expression, CultureInfo.CurrentCulture)
                End If
                Return FormatDate(d, Style)
            End If
            Dim n As Decimal
            If TypeOf Expression Is String Then
                If Not Decimal.TryParse(CStr(Expression), NumberStyles.Any, CultureInfo.CurrentCulture, n) Then Return CStr(Expression)
            ElseIf TypeOf Expression Is IConvertible AndAlso Not TypeOf Expression Is Date Then
                n = Convert.ToDecimal(Expression, CultureInfo.CurrentCulture)
            Else
                Return Convert.ToString(Expression, CultureInfo.CurrentCulture)
            End If
            ' VB6 keeps the decimal point of the style even when no digit follows it: 1234 "#,##0.##" is "1,234.".
            Dim result As String = n.ToString(Style, CultureInfo.CurrentCulture)
            Dim point As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If Style.Contains(".") AndAlso Not Style.Contains(";") AndAlso Not result.Contains(point) Then result &= point
            Return result
        End Function

        Public Function TwipsToPixelsX(ByVal Twips As Double) As Double
            Return Twips / TwipsPerPixel.X
        End Function

        Public Function TwipsToPixelsY(ByVal Twips As Double) As Double
            Return Twips / TwipsPerPixel.Y
        End Function

        Public Function PixelsToTwipsX(ByVal Pixels As Double) As Double
            Return Pixels * TwipsPerPixel.X
        End Function

        Public Function PixelsToTwipsY(ByVal Pixels As Double) As Double
            Return Pixels * TwipsPerPixel.Y
        End Function

        Public Function GetItemString(ByVal ListBox As Control, ByVal Index As Integer) As String
            If TypeOf ListBox Is ComboBox Then
                Dim cmb As ComboBox = DirectCast(ListBox, ComboBox)
                Return cmb.GetItemText(cmb.Items(Index))
            End If
            Dim lst As ListBox = DirectCast(ListBox, ListBox)
            Return lst.GetItemText(lst.Items(Index))
        End Function

        Public Function FontChangeName(ByVal CurrentFont As Font, ByVal Name As String) As Font
            Return New Font(Name, CurrentFont.Size, CurrentFont.Style, CurrentFont.Unit, CurrentFont.GdiCharSet)
        End Function

        Public Function FontChangeSize(ByVal CurrentFont As Font, ByVal Size As Single) As Font
            Return New Font(CurrentFont.FontFamily, Size, CurrentFont.Style, CurrentFont.Unit, CurrentFont.GdiCharSet)
        End Function

        ' Screen resolution: 1440 twips to the inch.
        Private Function GetTwipsPerPixel() As PointF
            Try
                Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                    Return New PointF(1440.0F / g.DpiX, 1440.0F / g.DpiY)
                End Using
            Catch ex As Exception
                Return New PointF(15.0F, 15.0F)
            End Try
        End Function

        ' Reads a date as VB6 under a Japanese locale does: era text (平成22年10月21日, H22.10.21),
        ' yyyy年m月d日 or yyyy/m/d, then whatever the current culture or ja-JP reads.
        Private Function TryParseDate(ByVal s As String, ByRef d As Date) As Boolean
            s = ToNarrow(s)
            Dim m As Match = EraPattern.Match(s)
            If m.Success Then
                Dim eraText As String = m.Groups(1).Value
                Dim era As Integer = If(eraText.Length = 1, EraLetters.IndexOf(Char.ToUpperInvariant(eraText(0))), Array.IndexOf(EraNames, eraText))
                Dim y As Integer = If(m.Groups(2).Value = "元", 1, Integer.Parse(m.Groups(2).Value))
                Try
                    d = JapaneseCal.ToDateTime(y, Integer.Parse(m.Groups(3).Value), Integer.Parse(m.Groups(4).Value), 0, 0, 0, 0, era)
                    Return True
                Catch ex As ArgumentOutOfRangeException
                    Return False
                End Try
            End If
            m = WesternPattern.Match(s)
            If m.Success Then
                Try
                    d = New Date(Integer.Parse(m.Groups(1).Value), Integer.Parse(m.Groups(2).Value), Integer.Parse(m.Groups(3).Value))
                    Return True
                Catch ex As ArgumentOutOfRangeException
                    Return False
                End Try
            End If
            Return Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
                   Date.TryParse(s, CultureInfo.GetCultureInfo("ja-JP"), DateTimeStyles.None, d)
        End Function

        ' Full-width letters and digits (ＡＢ１２) read as their half-width forms.
        Private Function ToNarrow(ByVal s As String) As String
            Dim chars As Char() = s.ToCharArray()
            For i As Integer = 0 To chars.Length - 1
                If chars(i) >= ChrW(&HFF01) AndAlso chars(i) <= ChrW(&HFF5E) Then chars(i) = ChrW(AscW(chars(i)) - &HFEE0)
            Next
            Return New String(chars)
        End Function

        ' Writes a date in a VB6 date style. Tokens are case-insensitive runs of y m d g e h n s;
        ' m is the minute after h or before s. Before the Meiji era, g is empty and e is the year.
        Private Function FormatDate(ByVal d As Date, ByVal style As String) As String
            Dim hasEra As Boolean = d >= JapaneseCal.MinSupportedDateTime
            Dim era As Integer = If(hasEra, JapaneseCal.GetEra(d), 0)
            Dim eraYear As Integer = If(hasEra, JapaneseCal.GetYear(d), d.Year)
            Dim ja As DateTimeFormatInfo = CultureInfo.GetCultureInfo("ja-JP").DateTimeFormat
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            Dim lastToken As Char = " "c
            While i < style.Length
                Dim c As Char = Char.ToLowerInvariant(style(i))
                ' Letters outside these eight, such as VB6's q (quarter) and w (weekday), are
                ' copied as plain text here instead of being formatted.
                If "ymdgehns".IndexOf(c) < 0 Then
                    If c = "\"c AndAlso i + 1 < style.Length Then i += 1
                    If c = """"c Then
                        Dim close As Integer = style.IndexOf(""""c, i + 1)
                        If close < 0 Then close = style.Length
                        sb.Append(style, i + 1, close - i - 1)
                        i = close + 1
                        Continue While
                    End If
                    sb.Append(style(i))
                    i += 1
                    Continue While
                End If
                Dim n As Integer = 1
                While i + n < style.Length AndAlso Char.ToLowerInvariant(style(i + n)) = c
                    n += 1
                End While
                If c = "m"c AndAlso (lastToken = "h"c OrElse Regex.IsMatch(style.Substring(i + n), "^[^ymdgehn]*s", RegexOptions.IgnoreCase)) Then c = "n"c
                Select Case c
                    Case "y"c
                        ' A single y gives the two-digit year here, while in VB6 Format a single y
                        ' is the day of the year.
                        sb.Append(If(n >= 3, d.Year.ToString("0000"), (d.Year Mod 100).ToString("00")))
                    Case "m"c
                        If n >= 4 Then
                            sb.Append(ja.GetMonthName(d.Month))
                        ElseIf n = 3 Then
                            sb.Append(ja.GetAbbreviatedMonthName(d.Month))
                        Else
                            sb.Append(d.Month.ToString(If(n = 2, "00", "0")))
                        End If
                    Case "d"c
                        ' Five or six d's also give the day name here, whereas VB6 Format writes
                        ' the short date for ddddd and the long date for dddddd.
                        If n >= 4 Then
                            sb.Append(ja.GetDayName(d.DayOfWeek))
                        ElseIf n = 3 Then
                            sb.Append(ja.GetAbbreviatedDayName(d.DayOfWeek))
                        Else
                            sb.Append(d.Day.ToString(If(n = 2, "00", "0")))
                        End If
                    Case "g"c
                        If era > 0 Then sb.Append(If(n >= 3, EraNames(era), If(n = 2, EraNames(era).Substring(0, 1), EraLetters(era).ToString())))
                    Case "e"c
                        sb.Append(eraYear.ToString(If(n >= 2, "00", "0")))
                    Case "h"c
                        sb.Append(d.Hour.ToString(If(n >= 2, "00", "0")))
                    Case "n"c
                        sb.Append(d.Minute.ToString(If(n >= 2, "00", "0")))
                    Case "s"c
                        sb.Append(d.Second.ToString(If(n >= 2, "00", "0")))
                End Select
                lastToken = c
                i += n
            End While
            Return sb.ToString()
        End Function

    End Module

End Namespace
