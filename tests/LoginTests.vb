Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Drives LoginForm1, RegisterUser, MDIMain1 and the version check through their controls. Messages
''' collects the message texts shown, and LastLog returns the newest log as business|user|text.
''' </summary>
Public Class LoginTests
    Inherits UiTest

    <Fact>
    Sub StartingTheProgramReachesLoginAndALoginShowsTheMainWindow()
        Exec("INSERT INTO JasminAccount (IDCorp, NameUser, MailUser, PasswordUser, Status) VALUES ('123456', 'Somchai', 'a@b.c', 'pw', 'Enable')")
        Dim seen As String = Nothing
        ' Application.Run blocks the test, so a timer does the steps. While the login shows it
        ' fills it and clicks OK; once the main window shows it records its status text and closes
        ' it.
        Dim steps As New Windows.Forms.Timer With {.Interval = 200}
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
                    ' Closing the main window closes LoginForm1, which ends Application.Run below.
                    Forms.MDIMain1.Close()
                End If
            End Sub
        steps.Start()
        ' Returns once closing the main window has ended the program.
        Global.JASMINE.My.MyProject.Application.Run(New String() {})
        Assert.Equal("123456", MDIMain1.IDCorp)
        ' IDUSER holds the login mail, not the account name.
        Assert.Equal("a@b.c", MDIMain1.IDUSER)
        Assert.Equal("Somchai", MDIMain1.NameLogin)
        Assert.Contains("Somchai", seen)
        Assert.Equal("123456|a@b.c|4000 : Login success", LastLog())
    End Sub

    <Fact>
    Sub AWrongPasswordWarnsClearsThePasswordAndLogs4002()
        Forms.LoginForm1.Show()
        Forms.LoginForm1.TextBox1.Text = "999999"
        Forms.LoginForm1.UsernameTextBox.Text = "demo"
        Forms.LoginForm1.PasswordTextBox.Text = "wrong"
        Forms.LoginForm1.OK.PerformClick()
        ' A wrong password shows exactly one message box and the main window stays hidden.
        Assert.Single(Messages)
        Assert.Equal("", Forms.LoginForm1.PasswordTextBox.Text)
        Assert.False(Forms.MDIMain1.Visible)
        Assert.Equal("999999|demo|4002 : Login Fail", LastLog())
    End Sub

    <Fact>
    Sub TheBusinessBoxTakesDigitsOnly()
        AssertTakesDigitsOnly(Forms.LoginForm1.TextBox1)
    End Sub

    <Fact>
    Sub TheDemoLinkLogsInWithTheDemoAccount()
        Forms.LoginForm1.Show()
        ClickLink(Forms.LoginForm1.LinkLabel2)
        Assert.True(Forms.MDIMain1.Visible)
        Assert.False(Forms.LoginForm1.Visible)
        Assert.Equal("999999", MDIMain1.IDCorp)
        Assert.Equal("demo", MDIMain1.NameLogin)
        Assert.Equal("demo", MDIMain1.IDUSER)
    End Sub

    <Fact>
    Sub CancelLogs4003AndClosesTheLoginWindow()
        Forms.LoginForm1.Show()
        Forms.LoginForm1.UsernameTextBox.Text = "demo"
        Forms.LoginForm1.Cancel.PerformClick()
        ' The business box was left empty, so the log's business part is empty.
        Assert.Equal("|demo|4003 : Close the app on login", LastLog())
        Assert.False(Application.OpenForms.OfType(Of LoginForm1).Any())
        Assert.Equal(0, OpenDatabaseFiles())
    End Sub

    <Fact>
    Sub TheAboutLinkShowsTheVersion()
        Forms.LoginForm1.Show()
        ClickLink(Forms.LoginForm1.LinkLabel3)
        Assert.True(Forms.about.Visible)
        ' The label shows Application.ProductVersion, which is 2 in this build.
        Assert.Equal("เวอร์ชัน 2", Forms.about.Label2.Text)
    End Sub

    ''' <summary>Opens the login window with the update address on a local server that answers newest.</summary>
    Private Sub OpenLoginWithUpdateServer(ByVal newest As String)
        ' Binding port 0 lets the system pick a free port. The listener is released so
        ' HttpListener can take the same port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim server As New HttpListener()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        ' This thread answers exactly one request, with newest as the body, then returns.
        Dim answer As New Thread(
            Sub()
                Dim context As HttpListenerContext = server.GetContext()
                Dim body() As Byte = Text.Encoding.UTF8.GetBytes(newest)
                context.Response.OutputStream.Write(body, 0, body.Length)
                context.Response.Close()
            End Sub)
        answer.Start()
        ' The shared UpdateUrl is set before LoginForm1 loads, so the load's version check goes to
        ' the local server.
        MDIMain1.UpdateUrl = "http://127.0.0.1:" & port & "/newestversion.txt"
        Forms.LoginForm1.Show()
        ' Waits at most 5 seconds for the check to be answered before stopping the server.
        answer.Join(5000)
        server.Close()
    End Sub

    <Fact>
    Sub OpeningTheLoginWindowLogs5000AndOffersANewerVersion()
        OpenLoginWithUpdateServer("99.0")
        ' The 5000 log is written before anyone logs in, so business and user are both "-".
        Assert.Equal("-|-|5000 : Open Snowdrop system form login", LastLog())
        ' A newer version (99.0 against 2) opens the about box, and ErrorForm stays closed.
        Assert.True(Forms.about.Visible)
        Assert.False(Application.OpenForms.OfType(Of ErrorForm).Any())
    End Sub

    <Fact>
    Sub TheCurrentVersionOpensNoOtherWindow()
        ' Answering the current version opens neither window.
        OpenLoginWithUpdateServer("2")
        Assert.False(Application.OpenForms.OfType(Of about).Any())
        Assert.False(Application.OpenForms.OfType(Of ErrorForm).Any())
    End Sub

    <Fact>
    Sub AnUnreachableUpdateServerShowsErrorForm()
        ' Without the local server the version check fails, and ErrorForm shows instead of the
        ' about box.
        Forms.LoginForm1.Show()
        Assert.True(Forms.ErrorForm.Visible)
        Assert.False(Application.OpenForms.OfType(Of about).Any())
    End Sub

    <Fact>
    Sub ANewAccountFromRegisterUserCanLogIn()
        Forms.LoginForm1.Show()
        ClickLink(Forms.LoginForm1.LinkLabel1)
        Dim register As RegisterUser = Forms.RegisterUser
        Assert.True(register.Visible)
        register.TextBox1.Text = "555"
        register.TextBox2.Text = "Malee"
        register.TextBox3.Text = "m@x.th"
        ' Save stays off until the fourth box is filled.
        Assert.False(register.Button1.Enabled)
        register.TextBox4.Text = "secret"
        Assert.True(register.Button1.Enabled)
        register.Button1.PerformClick()
        Assert.True(register.IsDisposed)
        ' The log takes the business number and the mail from the new account.
        Assert.Equal("555|m@x.th|4100 : Account created", LastLog())
        Forms.LoginForm1.TextBox1.Text = "555"
        Forms.LoginForm1.UsernameTextBox.Text = "m@x.th"
        Forms.LoginForm1.PasswordTextBox.Text = "secret"
        ' The account was saved as 'Enable', so it logs in at once.
        Forms.LoginForm1.OK.PerformClick()
        Assert.True(Forms.MDIMain1.Visible)
        Assert.Equal("Malee", MDIMain1.NameLogin)
    End Sub

    <Fact>
    Sub TheMainWindowShowsWhoIsLoggedInAndOpensTheScreensAsChildren()
        ' The shared login fields are set before Show, because the load builds the status text
        ' from them.
        MDIMain1.IDCorp = "999999"
        MDIMain1.NameLogin = "demo"
        Forms.MDIMain1.Show()
        Assert.Contains("demo", Forms.MDIMain1.ToolStripStatusLabel1.Text)
        Forms.MDIMain1.ToolStripMenuItem1.PerformClick()
        Forms.MDIMain1.ToolStripMenuItem2.PerformClick()
        Forms.MDIMain1.ToolStripMenuItem3.PerformClick()
        ' Each of the three menu items opens its screen as a child of the main window.
        For Each child As Form In {Forms.Form1, Forms.FoodMain1, Forms.Cooking1}
            Assert.True(child.Visible)
            Assert.Same(Forms.MDIMain1, child.MdiParent)
        Next
    End Sub

    <Fact>
    Sub ARefusedAccountShowsTheErrorAndLogs4101()
        ' The trigger aborts every insert, so ExecuteNonQuery throws and RegisterUser takes its
        ' failure path.
        Exec("CREATE TRIGGER refuse BEFORE INSERT ON JasminAccount BEGIN SELECT RAISE(ABORT, 'refused'); END")
        Dim register As RegisterUser = Forms.RegisterUser
        register.Show()
        For Each box As TextBox In {register.TextBox1, register.TextBox2, register.TextBox3, register.TextBox4}
            box.Text = "1"
        Next
        register.Button1.PerformClick()
        Assert.Equal({"ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101"}, Messages)
        ' The failure log uses TextBox1 and TextBox3, which are both "1" here.
        Assert.Equal("1|1|4101 : Account create fail", LastLog())
    End Sub
End Class
