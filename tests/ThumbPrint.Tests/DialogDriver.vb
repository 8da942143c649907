Imports System.Reflection

''' <summary>
''' Answers, from a timer on the test's thread, the modal dialogs that the program opens, in the
''' order given, and closes every message box, keeping its text; so no dialog is left waiting. One
''' thing is done a tick, since a dialog closes only after the tick that clicks its button.
''' </summary>
Friend Class DialogDriver
    Implements IDisposable

    Private WithEvents m_timer As New Timer With {.Interval = 50}
    Private ReadOnly m_steps As New Queue(Of Tuple(Of Type, Integer, Action(Of Form)))
    Private ReadOnly m_handled As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    ' Past this, every dialog still open is closed, so that a test fails rather than waits.
    Private ReadOnly m_deadline As DateTime = DateTime.Now.AddSeconds(60)

    Public Sub New()
        m_timer.Start()
    End Sub

    ''' <summary>
    ''' Runs action on the next open T once afterMessages message boxes have been closed.
    ''' </summary>
    Public Sub Answer(Of T As Form)(ByVal action As Action(Of T), Optional ByVal afterMessages As Integer = 0)
        Answer(GetType(T), Sub(f) action(DirectCast(f, T)), afterMessages)
    End Sub

    ''' <summary>
    ''' The same for a form whose class is not public, such as the one a CommonDialog shows.
    ''' </summary>
    Public Sub Answer(ByVal formType As Type, ByVal action As Action(Of Form), Optional ByVal afterMessages As Integer = 0)
        m_steps.Enqueue(Tuple.Create(formType, afterMessages, action))
    End Sub

    Public ReadOnly Property Pending As Integer
        Get
            Return m_steps.Count
        End Get
    End Property

    Private Sub m_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If DateTime.Now > m_deadline AndAlso f.Modal Then
                Messages.Add("Timed out: " & f.Text)
                f.Close()
                Exit For
            End If
            If Not f.Visible OrElse m_handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                m_handled.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
                Exit For
            ElseIf m_steps.Count > 0 AndAlso m_steps.Peek().Item1 Is f.GetType() AndAlso Messages.Count >= m_steps.Peek().Item2 Then
                ' Run outside the tick, since the timer does not tick again while its handler runs
                ' and the action may open a dialog that a later tick answers.
                Dim action As Action(Of Form) = m_steps.Dequeue().Item3
                f.BeginInvoke(New MethodInvoker(Sub() action(f)))
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Dispose()
    End Sub
End Class
