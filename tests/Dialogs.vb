'Answers the modal dialogs (message boxes and forms) that a test's call opens, in turn,
'and keeps their captions. A dialog beyond the given answers is cancelled, so that
'the test fails instead of waiting for a click.
Friend Class Dialogs
    Implements IDisposable

    Friend ReadOnly Captions As New List(Of String)
    Private ReadOnly Answers As Queue(Of Action(Of Form))
    Private WithEvents Ticker As New Timer With {.Interval = 50}
    Private LastAnswered As Form

    Friend Sub New(ByVal ParamArray answers() As Action(Of Form))
        Me.Answers = New Queue(Of Action(Of Form))(answers)
        Ticker.Start()
    End Sub

    Friend Shared Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(dialog) dialog.DialogResult = result
    End Function

    Friend Shared Function Register(ByVal email1 As String, ByVal email2 As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim form = DirectCast(dialog, Cookie_Dealer.register)
                   form.txtEmail1.Text = email1
                   form.txtEmail2.Text = email2
                   form.DialogResult = DialogResult.OK
               End Sub
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse dialog Is LastAnswered Then Return
        LastAnswered = dialog
        Captions.Add(dialog.Text)
        If Answers.Count > 0 Then
            Answers.Dequeue()(dialog)
        Else
            dialog.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class
