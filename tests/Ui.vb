Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the program's forms as a user would: reaches their controls by name, clicks their
''' buttons, and answers the dialogs and message boxes they open (each modal window is handed to
''' the next queued handler while its own message loop runs).
''' </summary>
Public Module Ui

    Private ReadOnly handlers As New Queue(Of Action(Of Form))
    Private WithEvents watcher As Timer

    ''' <summary>The text of every message box shown since the last Reset, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub Reset()
        handlers.Clear()
        Messages.Clear()
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            open.Dispose()
        Next
        ' libgdiplus frees fonts unsafely when the finalizer thread releases them while this thread
        ' makes new ones, so the last test's garbage is finalized here, while this thread waits.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If watcher Is Nothing Then
            watcher = New Timer With {.Interval = 20}
            watcher.Start()
        End If
    End Sub

    ''' <summary>A control, or any other member, of a form by the name its designer gave it.</summary>
    Public Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim type As Type = owner.GetType()
        While type IsNot Nothing
            Dim p As PropertyInfo = type.GetProperty(name, flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return CType(p.GetValue(owner, Nothing), T)
            Dim f As FieldInfo = type.GetField(name, flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return CType(f.GetValue(owner), T)
            type = type.BaseType
        End While
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    Public Sub Click(ByVal owner As Object, ByVal name As String)
        Member(Of Button)(owner, name).PerformClick()
    End Sub

    ''' <summary>Runs a private method of a form, e.g. an event handler that a menu item calls.</summary>
    Public Function Run(ByVal owner As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim m As MethodInfo = owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
        Try
            Return m.Invoke(owner, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Queues what to do with the next modal window: a dialog of the program or a message box.</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        handlers.Enqueue(handler)
    End Sub

    ''' <summary>Queues an answer to the next message box.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        OnDialog(Sub(box As Form) box.DialogResult = result)
    End Sub

    ''' <summary>Queues an answer to the next dialog of a given form type.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal handler As Action(Of T))
        OnDialog(Sub(dialog As Form) handler(CType(dialog, T)))
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return handlers.Count
        End Get
    End Property

    Private Sub Handle(ByVal dialog As Form, ByVal handler As Action(Of Form))
        Try
            handler(dialog)
        Catch ex As Exception
            ' A failing handler closes its dialog, so the test goes on to fail instead of waiting.
            Messages.Add("Handler failed: " & ex.ToString())
            dialog.DialogResult = DialogResult.Cancel
        End Try
        ' A dialog that stays open, e.g. after the program refused its input, goes to the next handler.
        If dialog.Modal AndAlso dialog.Visible AndAlso dialog.DialogResult = DialogResult.None Then dialog.Tag = Nothing
    End Sub

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each open As Form In Application.OpenForms
            If open.Modal AndAlso open.Visible AndAlso open.Tag IsNot watcher Then
                open.Tag = watcher
                ' Mono's Form finalizer lays out a closed dialog's owner again and crashes the
                ' process; the program's dialogs are never disposed, so none is finalized here.
                GC.SuppressFinalize(open)
                Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(open)))
                ' The handler runs from the dialog's own message loop, not inside this Tick, so the
                ' timer goes on ticking for the windows the handler opens in turn.
                Dim handler As Action(Of Form) = If(handlers.Count > 0, handlers.Dequeue(), Sub(f As Form) f.DialogResult = DialogResult.Cancel)
                open.BeginInvoke(New MethodInvoker(Sub() Handle(open, handler)))
                Exit For
            End If
        Next
    End Sub

End Module
