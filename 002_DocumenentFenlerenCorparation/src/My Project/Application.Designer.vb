Namespace My

    'The project's own part of the application class that the compiler supplies.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Documenent_FenlerenCorparation.Form1
        End Sub

    End Class

End Namespace
