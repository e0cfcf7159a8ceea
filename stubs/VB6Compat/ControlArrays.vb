' Stands in for the VB6 control arrays of Microsoft.VisualBasic.Compatibility.VB6 (ButtonArray, RadioButtonArray, ComboBoxArray).
Option Strict On

Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Controls numbered by SetIndex; their events are raised by the array with the element as sender.</summary>
    Public MustInherit Class BaseControlArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_indexes As New Dictionary(Of Control, Short)
        Private ReadOnly m_controls As New Dictionary(Of Short, Control)

        Protected Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Protected Sub SetControl(ByVal o As Control, ByVal Index As Short)
            If m_controls.ContainsKey(Index) Then m_indexes.Remove(m_controls(Index))
            m_indexes(o) = Index
            m_controls(Index) = o
        End Sub

        Protected Function IndexOf(ByVal o As Control) As Short
            Return m_indexes(o)
        End Function

        Protected Function ControlAt(ByVal Index As Short) As Control
            Return m_controls(Index)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray

        ''' <summary>
        ''' Only Click is forwarded in this stub; the library's ButtonArray also raises the other
        ''' Button events, such as key, mouse and focus events, with the element as sender.
        ''' </summary>
        Public Event Click As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Public Sub SetIndex(ByVal o As Button, ByVal Index As Short)
            SetControl(o, Index)
            AddHandler o.Click, AddressOf OnElementClick
        End Sub

        Public Function GetIndex(ByVal o As Button) As Short
            Return IndexOf(o)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As Button
            Get
                Return DirectCast(ControlAt(Index), Button)
            End Get
        End Property

        Private Sub OnElementClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Public Sub SetIndex(ByVal o As RadioButton, ByVal Index As Short)
            SetControl(o, Index)
            AddHandler o.CheckedChanged, AddressOf OnElementCheckedChanged
        End Sub

        Public Function GetIndex(ByVal o As RadioButton) As Short
            Return IndexOf(o)
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As RadioButton
            Get
                Return DirectCast(ControlAt(Index), RadioButton)
            End Get
        End Property

        Private Sub OnElementCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' This stub has no GetIndex and forwards no events, unlike the library's ComboBoxArray, which
    ''' offers both.
    ''' </summary>
    Public Class ComboBoxArray
        Inherits BaseControlArray

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Public Sub SetIndex(ByVal o As ComboBox, ByVal Index As Short)
            SetControl(o, Index)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As ComboBox
            Get
                Return DirectCast(ControlAt(Index), ComboBox)
            End Get
        End Property
    End Class

End Namespace
