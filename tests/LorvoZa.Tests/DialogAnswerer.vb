Imports System.Reflection

''' <summary>
''' Answers the message boxes and dialogs a job opens, from a timer on the UI thread: each message
''' box's text is recorded and it is closed with the next queued answer (OK when none is queued);
''' any other new modal form is handed to OnDialog, which fills it and closes it, and again each time
''' the program shows it anew. OnDialog runs from the form's message queue, not inside the timer's
''' tick, so the timer goes on answering the message boxes OnDialog raises; a failure in it is thrown
''' again at Dispose.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public OnDialog As Action(Of Form)
    Private m_Failure As Exception
    Private ReadOnly m_Seen As New HashSet(Of Form)
    Private ReadOnly m_Showing As New HashSet(Of Form)
    Private ReadOnly m_Known As New HashSet(Of Form)
    Private WithEvents m_Timer As New Timer With {.Interval = 150}

    Public Sub New(ParamArray answers As DialogResult())
        For Each f As Form In Application.OpenForms
            m_Known.Add(f)
        Next
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        m_Timer.Start()
    End Sub

    Private Sub m_Timer_Tick(sender As Object, e As EventArgs) Handles m_Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If m_Known.Contains(f) OrElse m_Showing.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
            If m_Seen.Add(f) Then AddHandler f.VisibleChanged, Sub(s, a) If Not f.Visible Then m_Showing.Remove(f)
            m_Showing.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                f.Close()
            ElseIf OnDialog IsNot Nothing Then
                f.BeginInvoke(New Action(Of Form)(AddressOf RunOnDialog), f)
            Else
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Sub RunOnDialog(ByVal f As Form)
        Try
            OnDialog(f)
        Catch ex As Exception
            If m_Failure Is Nothing Then m_Failure = ex
        End Try
        ' A dialog OnDialog left open is cancelled, so a failing job does not hang the run.
        If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Stop()
        m_Timer.Dispose()
        If m_Failure IsNot Nothing Then Throw New InvalidOperationException("OnDialog failed", m_Failure)
    End Sub
End Class
