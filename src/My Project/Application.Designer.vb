Namespace My

    Partial Friend Class MyApplication

        ' The application framework opens frmnew as the program's main window.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BasePlate.frmnew
        End Sub
    End Class
End Namespace
