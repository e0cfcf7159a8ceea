' Stands in for GrapeCity InputMan's GcDate (GrapeCity.Win.Editors): a date box with fields, side buttons and a drop-down calendar.
Option Strict On

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.Win
Imports GrapeCity.Win.Editors.ComponentModel
Imports GrapeCity.Win.Editors.Fields

Namespace GrapeCity.Win.Editors

    ''' <summary>A text box holding one date (or none). It shows the date through its Fields
    ''' (through DisplayFields when it has no focus), reads the dates typed into it, and opens a
    ''' calendar from its drop-down button or F4 / Alt+Down unless DropDownOpening cancels.</summary>
    Public Class GcDate
        Inherits TextBox
        Implements ISupportInitialize

        Public Event DropDownOpening As EventHandler(Of DropDownOpeningEventArgs)
        Public Event ValueChanged As EventHandler

        Private m_value As Date?
        Private ReadOnly m_fields As DateFieldCollection
        Private ReadOnly m_displayFields As DateDisplayFieldCollection
        Private ReadOnly m_sideButtons As SideButtonCollection
        Private ReadOnly m_dropDown As New DropDownSettings()
        Private m_showing As Boolean    ' the text is being set from the value
        Private m_typed As Boolean      ' the text is what the user typed

        Public Sub New()
            m_fields = New DateFieldCollection(Me)
            m_displayFields = New DateDisplayFieldCollection(Me)
            m_sideButtons = New SideButtonCollection(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As DateFieldCollection
            Get
                Return m_fields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As DateDisplayFieldCollection
            Get
                Return m_displayFields
            End Get
        End Property

        Public ReadOnly Property SideButtons As SideButtonCollection
            Get
                Return m_sideButtons
            End Get
        End Property

        Public ReadOnly Property DropDown As DropDownSettings
            Get
                Return m_dropDown
            End Get
        End Property

        Public Property Value As Date?
            Get
                Return m_value
            End Get
            Set(ByVal v As Date?)
                m_typed = False
                ChangeValue(v)
                RefreshText()
            End Set
        End Property

        ''' <summary>The value as a Long yyyyMMddHHmmss; 0 for no date.</summary>
        Public Property Number As Long
            Get
                If Not m_value.HasValue Then Return 0
                Return Long.Parse(m_value.Value.ToString("yyyyMMddHHmmss"))
            End Get
            Set(ByVal n As Long)
                Dim d As Date
                If n > 0 AndAlso Date.TryParseExact(n.ToString("00000000000000"), "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                    Value = d
                Else
                    Value = Nothing
                End If
            End Set
        End Property

        ''' <summary>The date as its Fields write it ("" for no date); set, the text is read as a date.</summary>
        Public Overrides Property Text As String
            Get
                ' While the text is being set, the base class compares with the text it holds.
                If m_typed OrElse m_showing Then Return MyBase.Text
                Return FieldsText()
            End Get
            Set(ByVal s As String)
                Dim d As Date
                Value = If(EraDate.TryParse(s, d), d, CType(Nothing, Date?))
            End Set
        End Property

        Private Function FieldsText() As String
            If Not m_value.HasValue Then Return ""
            If m_fields.Count = 0 Then Return m_value.Value.ToString("yyyy/MM/dd")
            Dim sb As New System.Text.StringBuilder()
            For Each f As DateField In m_fields
                sb.Append(f.GetText(m_value.Value))
            Next
            Return sb.ToString()
        End Function

        Private Function DisplayText() As String
            If Not m_value.HasValue OrElse m_displayFields.Count = 0 Then Return FieldsText()
            Dim sb As New System.Text.StringBuilder()
            For Each f As DateDisplayField In m_displayFields
                sb.Append(f.GetText(m_value.Value))
            Next
            Return sb.ToString()
        End Function

        ' Shows the value: through Fields while focused, through DisplayFields otherwise.
        Friend Sub RefreshText()
            m_typed = False
            m_showing = True
            Try
                MyBase.Text = If(Focused, FieldsText(), DisplayText())
            Finally
                m_showing = False
            End Try
        End Sub

        Private Sub ChangeValue(ByVal v As Date?)
            If Nullable.Equals(m_value, v) Then Return
            m_value = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not m_showing Then m_typed = True
            MyBase.OnTextChanged(e)
        End Sub

        ' Leaving the box reads what the user typed: a date becomes the value, an empty box no
        ' value, and text that is no date gives way to the value it had.
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If m_typed Then
                Dim typed As String = MyBase.Text.Trim()
                Dim d As Date
                m_typed = False
                If typed = "" Then
                    ChangeValue(Nothing)
                ElseIf EraDate.TryParse(typed, d) Then
                    ChangeValue(d)
                End If
            End If
            RefreshText()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not m_typed Then RefreshText()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowDropDown()
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>Raises DropDownOpening; unless cancelled, shows a calendar under the box.</summary>
        Friend Sub ShowDropDown()
            Dim e As New DropDownOpeningEventArgs()
            RaiseEvent DropDownOpening(Me, e)
            If e.Cancel OrElse Not m_dropDown.AllowDrop OrElse [ReadOnly] OrElse Not Enabled Then Return
            Dim calendar As New MonthCalendar() With {.MaxSelectionCount = 1}
            If m_value.HasValue Then calendar.SetDate(m_value.Value)
            Dim host As New ToolStripControlHost(calendar) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim popup As New ToolStripDropDown() With {.Padding = Padding.Empty}
            popup.Items.Add(host)
            AddHandler calendar.DateSelected,
                Sub(sender As Object, args As DateRangeEventArgs)
                    Value = args.Start.Date
                    popup.Close()
                    Focus()
                End Sub
            AddHandler popup.Closed, Sub(sender As Object, args As ToolStripDropDownClosedEventArgs) popup.Dispose()
            popup.Show(Me, New Point(0, Height))
        End Sub

        ' The shortcut actions that GcShortcut sends.
        Friend Sub DoAction(ByVal action As String)
            If [ReadOnly] Then Return
            Select Case action
                Case "ShortcutClear" : Value = Nothing
                Case "SetNow" : Value = Date.Now
                Case "ApplyRecommendedValue" : If Not m_value.HasValue Then Value = Date.Today
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshText()
        End Sub
    End Class

    Public Class DropDownOpeningEventArgs
        Inherits CancelEventArgs
    End Class

    ''' <summary>A button at the right edge of its GcDate.</summary>
    Public MustInherit Class SideButtonBase
        Inherits Button

        Protected Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            Cursor = Cursors.Default
            Dock = DockStyle.Right
            Width = 18
        End Sub
    End Class

    ''' <summary>The button that opens the drop-down of its GcDate.</summary>
    Public Class DropDownButton
        Inherits SideButtonBase

        Public Sub New()
            Text = "▼"
            Font = New Font(SystemFonts.DefaultFont.FontFamily, 6.0F)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim owner As GcDate = TryCast(Parent, GcDate)
            If owner IsNot Nothing Then owner.ShowDropDown()
        End Sub
    End Class

    Public Class SideButtonCollection
        Inherits Collections.ObjectModel.Collection(Of SideButtonBase)

        Private ReadOnly m_owner As Control

        Friend Sub New(ByVal owner As Control)
            m_owner = owner
        End Sub

        Public Sub AddRange(ByVal buttons As SideButtonBase())
            For Each b As SideButtonBase In buttons
                Add(b)
                m_owner.Controls.Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Only takes part in the program's TypeOf check of text boxes.</summary>
    Public Class GcTextBox
        Inherits TextBox
    End Class

End Namespace

Namespace GrapeCity.Win.Editors.ComponentModel

    ''' <summary>The drop-down settings of a GcDate.</summary>
    Public Class DropDownSettings
        Public Property AllowDrop As Boolean = True
    End Class

End Namespace
