Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FenmeTo.FenmeTo
        End Sub
    End Class
End Namespace
