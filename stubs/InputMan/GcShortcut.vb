' Stands in for GrapeCity InputMan's GcShortcut: shortcut keys that run actions on a GcDate.
Option Strict On

Imports System.ComponentModel
Imports System.Windows.Forms

Namespace GrapeCity.Win.Editors

    Public Class GcShortcut
        Inherits Component

        Private ReadOnly m_shortcuts As New Dictionary(Of Control, ShortcutCollection)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Gives the control its keys: each one runs its action on its target when pressed in the control.</summary>
        Public Sub SetShortcuts(ByVal control As Control, ByVal shortcuts As ShortcutCollection)
            If Not m_shortcuts.ContainsKey(control) Then AddHandler control.KeyDown, AddressOf OnControlKeyDown
            m_shortcuts(control) = shortcuts
        End Sub

        Private Sub OnControlKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Dim shortcuts As ShortcutCollection = m_shortcuts(DirectCast(sender, Control))
            Dim i As Integer = Array.IndexOf(shortcuts.Keys, e.KeyData)
            If i < 0 Then Return
            Dim target As GcDate = TryCast(shortcuts.Targets(i), GcDate)
            If target Is Nothing Then Return
            target.DoAction(shortcuts.Actions(i))
            e.Handled = True
        End Sub
    End Class

    ''' <summary>Keys with the target and the action name each one runs.</summary>
    Public Class ShortcutCollection
        Friend ReadOnly Keys As Keys()
        Friend ReadOnly Targets As Object()
        Friend ReadOnly Actions As String()

        Public Sub New(ByVal keys As Keys(), ByVal targets As Object(), ByVal actions As String())
            Me.Keys = keys
            Me.Targets = targets
            Me.Actions = actions
        End Sub
    End Class

End Namespace
