Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: clicks, key presses and timer ticks go through the
''' forms' own events, and each modal message box is answered at once, so no test hangs.
''' </summary>
Module Ui
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Runs act while a timer closes every message box it opens; returns their texts.</summary>
    Function Answering(act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 20}
            AddHandler closer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(Field(box, "msgbox_text")))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            act()
        End Using
        Return texts
    End Function

    ''' <summary>Ticks each running timer in turn, as the message loop does, until a message box comes up.</summary>
    Function TickUntilMessage(max As Integer, ParamArray timers() As Timer) As String
        For n = 1 To max
            Dim texts = Answering(Sub() Array.ForEach(timers, Sub(t) If t.Enabled Then Tick(t)))
            If texts.Count > 0 Then Return String.Join("|", texts)
        Next
        Return Nothing
    End Function

    Sub Tick(timer As Timer, Optional times As Integer = 1)
        For n = 1 To times
            GetType(Timer).GetMethod("OnTick", Hidden).Invoke(timer, {EventArgs.Empty})
        Next
    End Sub

    Sub Press(form As Form, ParamArray keys() As Keys)
        For Each key In keys
            GetType(Control).GetMethod("OnKeyDown", Hidden).Invoke(form, {New KeyEventArgs(key)})
        Next
    End Sub

    Sub ClickOn(target As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(target, {EventArgs.Empty})
    End Sub

    Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Hidden).GetValue(target)
    End Function

    Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, Hidden).SetValue(target, value)
    End Sub

    ''' <summary>The newest open form of a type, or Nothing.</summary>
    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    Function Shown(Of T As {Form, New})() As T
        Dim form As New T
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Starts the program as its Sub Main does and runs each step on its own turn of the message
    ''' loop. Returns how many steps ran before the program ended; whatever a step leaves open is
    ''' closed after the last one.
    ''' </summary>
    Function RunProgram(ParamArray steps() As Action) As Integer
        Dim ran = 0
        Dim failure As ExceptionDispatchInfo = Nothing
        Using turn As New Timer With {.Interval = 50}
            AddHandler turn.Tick,
                Sub()
                    Try
                        If ran < steps.Length Then steps(ran)() Else CloseAll()
                    Catch ex As Exception
                        failure = ExceptionDispatchInfo.Capture(ex)
                        CloseAll()
                    End Try
                    ran += 1
                End Sub
            turn.Start()
            Call New SnakeMainMenu.My.MyApplication().Run(New String() {})
        End Using
        If failure IsNot Nothing Then failure.Throw()
        Return ran
    End Function

    Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub
End Module

''' <summary>Closes every window a test leaves open.</summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class
