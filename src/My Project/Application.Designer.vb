Namespace My

    ' The application part of My: the default Form1 instance is the main form.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.UltraMarks.Form1
        End Sub

    End Class

End Namespace
