Public Class LoginTests
    Inherits UiTest

    <Fact>
    Sub StartingTheProgramReachesLoginAndALoginShowsTheMainWindow()
        Exec("INSERT INTO JasminAccount (IDCorp, NameUser, MailUser, PasswordUser, Status) VALUES ('123456', 'Somchai', 'a@b.c', 'pw', 'Enable')")
        Dim seen As String = Nothing
        Dim steps As New Timer With {.Interval = 200}
        AddHandler steps.Tick,
            Sub()
                If Forms.LoginForm1.Visible Then
                    Forms.LoginForm1.TextBox1.Text = "123456"
                    Forms.LoginForm1.UsernameTextBox.Text = "a@b.c"
                    Forms.LoginForm1.PasswordTextBox.Text = "pw"
                    Forms.LoginForm1.OK.PerformClick()
                ElseIf Forms.MDIMain1.Visible Then
                    steps.Stop()
                    seen = Forms.MDIMain1.ToolStripStatusLabel1.Text
                    Forms.MDIMain1.Close()
                End If
            End Sub
        steps.Start()
        Global.JASMINE.My.MyProject.Application.Run(New String() {})
        Assert.Equal("123456", MDIMain1.IDCorp)
        Assert.Equal("123456", MDIMain1.IDUSER)
        Assert.Equal("Somchai", MDIMain1.NameLogin)
        Assert.Contains("Somchai", seen)
        Assert.Equal("4000 : Login success", Rows("SELECT LogCommand FROM JasminLogs ORDER BY IDTBAUTO DESC").Rows(0)(0))
    End Sub
End Class
