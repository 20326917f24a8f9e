Namespace My

    Partial Friend Class MyApplication

        ' The application framework asks for the main form here.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FukusuTextReplace.Form7
        End Sub
    End Class
End Namespace
