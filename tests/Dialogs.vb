''' <summary>
''' Answers the modal dialogs that the program opens while a test drives it, in the order given
''' (OK once the list runs out), and keeps the text of each. Like a user, it answers a dialog only
''' once the dialog has been open for a second: Mono draws a dialog and fills its file list after
''' showing it, and a file dialog closed before that can leave the program stuck.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of DialogResult)
    Private WithEvents ticker As New Timer With {.Interval = 50}
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly ticksOpen As New Dictionary(Of Form, Integer)

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each answer As DialogResult In answers
            Me.answers.Enqueue(answer)
        Next
        ticker.Start()
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If dialog.Modal AndAlso dialog.Visible AndAlso dialog.DialogResult = DialogResult.None Then
                ticksOpen(dialog) = If(ticksOpen.ContainsKey(dialog), ticksOpen(dialog), 0) + 1
                If ticksOpen(dialog) < 1000 \ ticker.Interval Then Continue For
                ticksOpen.Remove(dialog)
                ' Mono's message box draws its text itself and keeps it in this field.
                Dim field = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Shown.Add(If(field Is Nothing, dialog.Text, CStr(field.GetValue(dialog))))
                dialog.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class
