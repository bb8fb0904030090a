''' <summary>
''' Answers each modal dialog that opens while it lives, from a Windows Forms Timer, as a user
''' would: it keeps a message box's text (or the dialog form itself) and closes it with the given
''' answer, so that no test waits on a dialog.
''' </summary>
Friend Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Dialogs As New List(Of Form)
    Private ReadOnly answer As DialogResult
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(answer As DialogResult)
        Me.answer = answer
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.DialogResult = DialogResult.None Then
                ' Mono's message box draws its text itself and keeps it in this field.
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text Is Nothing Then Dialogs.Add(f) Else Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = answer
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
