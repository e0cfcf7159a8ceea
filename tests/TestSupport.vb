Imports System.Reflection
Imports System.Windows.Forms
Imports 調査報告書作成ソフト

''' <summary>
''' What the tests share: a new database of the program's shape, the program's private members,
''' and answers to the message boxes the program shows.
''' </summary>
Friend Module TestSupport

    ''' <summary>Points the program at a new empty database made from Data/Report.sql.</summary>
    Friend Function UseNewDatabase() As String
        G_DBPath = DatabaseTests.NewDatabase()
        Return G_DBPath
    End Function

    ''' <summary>Calls a private member of one of the program's classes or modules.</summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim inst As Object = If(TypeOf target Is Type, Nothing, target)
        Return t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static Or BindingFlags.Instance).Invoke(inst, args)
    End Function

    ''' <summary>A control of a form by its name.</summary>
    Friend Function Ctl(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Runs action while every message box that opens is answered with the button of that text.
    ''' Returns the messages in the order they came.
    ''' </summary>
    Friend Function Answering(ByVal button As String, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If frm.GetType().Name <> "MessageBoxForm" Then Continue For
                        Dim text As String = CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                        If texts.Count > 0 AndAlso texts(texts.Count - 1) Is text Then Continue For
                        texts.Add(text)
                        frm.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

End Module
