Namespace My
    ' The program starts at the login window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JASMINE.LoginForm1
        End Sub
    End Class
End Namespace
