Namespace My

    'The start: the compiler's Main runs My.Application, which opens Form1 as the main window.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.braronor.Form1
        End Sub
    End Class
End Namespace
