Namespace My
    ' The project's part of the application framework's class: it names the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NotePad4.Form1
        End Sub
    End Class
End Namespace
