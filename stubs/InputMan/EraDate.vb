' Stands in for GrapeCity InputMan's date reading and Japanese-era naming (GrapeCity.Win namespace).
Option Strict On

Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace GrapeCity.Win

    ''' <summary>Reads date text and names Japanese eras for GcDate and its fields.</summary>
    Public NotInheritable Class EraDate

        Private Shared ReadOnly JapaneseCal As New JapaneseCalendar()
        Private Shared ReadOnly EraNames As String() = {"", "明治", "大正", "昭和", "平成", "令和"}
        Private Const EraLetters As String = " MTSHR"
        Private Shared ReadOnly EraPattern As New Regex("^\s*(明治|大正|昭和|平成|令和|[MTSHRmtshr])\s*(\d{1,2}|元)\s*[年./-]?\s*(\d{1,2})\s*[月./-]?\s*(\d{1,2})\s*日?\s*$")
        Private Shared ReadOnly WesternPattern As New Regex("^\s*(\d{4})\s*[年./-]?\s*(\d{1,2})\s*[月./-]?\s*(\d{1,2})\s*日?\s*$")

        Private Sub New()
        End Sub

        ''' <summary>Reads 平成22年10月21日, H22.10.21, H221021, 2010年10月21日, 2010/10/21, 20101021 (full-width digits too).</summary>
        Friend Shared Function TryParse(ByVal text As String, ByRef d As Date) As Boolean
            If text Is Nothing Then Return False
            Dim chars As Char() = text.ToCharArray()
            For i As Integer = 0 To chars.Length - 1
                If chars(i) >= ChrW(&HFF01) AndAlso chars(i) <= ChrW(&HFF5E) Then chars(i) = ChrW(AscW(chars(i)) - &HFEE0)
            Next
            Dim s As String = New String(chars)
            Try
                Dim m As Match = EraPattern.Match(s)
                If m.Success Then
                    Dim eraText As String = m.Groups(1).Value
                    Dim era As Integer = If(eraText.Length = 1, EraLetters.IndexOf(Char.ToUpperInvariant(eraText(0))), Array.IndexOf(EraNames, eraText))
                    Dim y As Integer = If(m.Groups(2).Value = "元", 1, Integer.Parse(m.Groups(2).Value))
                    d = JapaneseCal.ToDateTime(y, Integer.Parse(m.Groups(3).Value), Integer.Parse(m.Groups(4).Value), 0, 0, 0, 0, era)
                    Return True
                End If
                m = WesternPattern.Match(s)
                If m.Success Then
                    d = New Date(Integer.Parse(m.Groups(1).Value), Integer.Parse(m.Groups(2).Value), Integer.Parse(m.Groups(3).Value))
                    Return True
                End If
            Catch ex As ArgumentOutOfRangeException
                Return False
            End Try
            Return Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d)
        End Function

        ''' <summary>平成, 令和 ...; empty before the first era.</summary>
        Friend Shared Function EraName(ByVal d As Date) As String
            If d < JapaneseCal.MinSupportedDateTime Then Return ""
            Return EraNames(JapaneseCal.GetEra(d))
        End Function

        ''' <summary>The year of the era; the western year before the first era.</summary>
        Friend Shared Function EraYear(ByVal d As Date) As Integer
            If d < JapaneseCal.MinSupportedDateTime Then Return d.Year
            Return JapaneseCal.GetYear(d)
        End Function

        ''' <summary>Splits a pattern such as "yyyy年MM月dd日" or "gggee年MM月dd日" into its parts:
        ''' a run of g, e, y, M or d, or a piece of literal text.</summary>
        Friend Shared Function SplitPattern(ByVal pattern As String) As List(Of String)
            Dim parts As New List(Of String)
            For Each m As Match In Regex.Matches(pattern, "g+|e+|y+|M+|d+|[^geyMd]+")
                parts.Add(m.Value)
            Next
            Return parts
        End Function

    End Class

End Namespace
