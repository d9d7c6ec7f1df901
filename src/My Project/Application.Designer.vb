Namespace My

    'The application framework's start: Sub Main comes from MyType WindowsForms, and Form1 is the
    'main form, so closing it ends the program.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Benchmarktool.Form1
        End Sub
    End Class

End Namespace
