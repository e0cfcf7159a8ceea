' Stands in for GrapeCity InputMan's date fields (GrapeCity.Win.Editors.Fields): the parts a GcDate shows.
Option Strict On

Imports System.Collections.ObjectModel
Imports GrapeCity.Win

Namespace GrapeCity.Win.Editors.Fields

    ''' <summary>One part of the text a GcDate edits.</summary>
    Public MustInherit Class DateField
        Friend MustOverride Function GetText(ByVal d As Date) As String

        ' Builds the fields of a pattern such as "yyyy年MM月dd日".
        Friend Shared Function FromPattern(ByVal pattern As String) As DateField()
            Dim fields As New List(Of DateField)
            For Each part As String In EraDate.SplitPattern(pattern)
                Select Case part(0)
                    Case "g"c : fields.Add(New DateEraField())
                    Case "e"c : fields.Add(New DateEraYearField())
                    Case "y"c : fields.Add(New DateYearField())
                    Case "M"c : fields.Add(New DateMonthField())
                    Case "d"c : fields.Add(New DateDayField())
                    Case Else : fields.Add(New DateLiteralField() With {.Text = part})
                End Select
            Next
            Return fields.ToArray()
        End Function
    End Class

    Public Class DateLiteralField
        Inherits DateField

        Public Property Text As String = ""

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return Text
        End Function
    End Class

    ''' <summary>An input part: numbers are shown with two digits (four for the year).</summary>
    Public MustInherit Class DateInputField
        Inherits DateField

        Public Property PromptChar As Char = "_"c
    End Class

    Public Class DateEraField
        Inherits DateInputField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return EraDate.EraName(d)
        End Function
    End Class

    Public Class DateEraYearField
        Inherits DateInputField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return EraDate.EraYear(d).ToString("00")
        End Function
    End Class

    Public Class DateYearField
        Inherits DateInputField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return d.Year.ToString("0000")
        End Function
    End Class

    Public Class DateMonthField
        Inherits DateInputField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return d.Month.ToString("00")
        End Function
    End Class

    Public Class DateDayField
        Inherits DateInputField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return d.Day.ToString("00")
        End Function
    End Class

    ''' <summary>One part of the text a GcDate shows while it does not have the focus.</summary>
    Public MustInherit Class DateDisplayField
        Friend MustOverride Function GetText(ByVal d As Date) As String

        Friend Shared Function FromPattern(ByVal pattern As String) As DateDisplayField()
            Dim fields As New List(Of DateDisplayField)
            For Each part As String In EraDate.SplitPattern(pattern)
                Dim zero As Boolean = part.Length >= 2
                Select Case part(0)
                    Case "g"c : fields.Add(New DateEraDisplayField())
                    Case "e"c : fields.Add(New DateEraYearDisplayField() With {.ShowLeadingZero = zero})
                    Case "y"c : fields.Add(New DateYearDisplayField() With {.ShowLeadingZero = zero})
                    Case "M"c : fields.Add(New DateMonthDisplayField() With {.ShowLeadingZero = zero})
                    Case "d"c : fields.Add(New DateDayDisplayField() With {.ShowLeadingZero = zero})
                    Case Else : fields.Add(New DateLiteralDisplayField() With {.Text = part})
                End Select
            Next
            Return fields.ToArray()
        End Function
    End Class

    Public Class DateLiteralDisplayField
        Inherits DateDisplayField

        Public Property Text As String = ""

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return Text
        End Function
    End Class

    Public MustInherit Class DateInputDisplayField
        Inherits DateDisplayField

        Public Property PromptChar As Char = "_"c
        Public Property ShowLeadingZero As Boolean

        Protected Function Number(ByVal n As Integer) As String
            Return n.ToString(If(ShowLeadingZero, "00", "0"))
        End Function
    End Class

    Public Class DateEraDisplayField
        Inherits DateInputDisplayField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return EraDate.EraName(d)
        End Function
    End Class

    Public Class DateEraYearDisplayField
        Inherits DateInputDisplayField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return Number(EraDate.EraYear(d))
        End Function
    End Class

    Public Class DateYearDisplayField
        Inherits DateInputDisplayField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return d.Year.ToString(If(ShowLeadingZero, "0000", "0"))
        End Function
    End Class

    Public Class DateMonthDisplayField
        Inherits DateInputDisplayField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return Number(d.Month)
        End Function
    End Class

    Public Class DateDayDisplayField
        Inherits DateInputDisplayField

        Friend Overrides Function GetText(ByVal d As Date) As String
            Return Number(d.Day)
        End Function
    End Class

    ''' <summary>Fields of a GcDate; a change redraws it.</summary>
    Public MustInherit Class GcDateFieldCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly m_owner As GcDate

        Friend Sub New(ByVal owner As GcDate)
            m_owner = owner
        End Sub

        Public Sub AddRange(ByVal fields As T())
            For Each f As T In fields
                Items.Add(f)
            Next
            m_owner.RefreshText()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_owner.RefreshText()
        End Sub
    End Class

    ''' <summary>The input fields of a GcDate.</summary>
    Public Class DateFieldCollection
        Inherits GcDateFieldCollection(Of DateField)

        Friend Sub New(ByVal owner As GcDate)
            MyBase.New(owner)
        End Sub

        Public Overloads Sub AddRange(ByVal pattern As String)
            AddRange(DateField.FromPattern(pattern))
        End Sub
    End Class

    ''' <summary>The display fields of a GcDate.</summary>
    Public Class DateDisplayFieldCollection
        Inherits GcDateFieldCollection(Of DateDisplayField)

        Friend Sub New(ByVal owner As GcDate)
            MyBase.New(owner)
        End Sub

        Public Overloads Sub AddRange(ByVal pattern As String)
            AddRange(DateDisplayField.FromPattern(pattern))
        End Sub
    End Class

End Namespace
