Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Public Class LoginForm1
    ''' <summary>
    ''' The connection string is copied from MDIMain1 once, when the form is created, and every
    ''' connection opened in this form uses that value.
    ''' </summary>
    Dim strconnection As String = MDIMain1.strconnection
    ''' <summary>
    ''' CheckDBinter sets this to "PASS" or "ERROR", and each login handler reads it right after
    ''' calling CheckDBinter.
    ''' </summary>
    Dim checkinter As String
    Dim LogCommand As String

    ''' <summary>
    ''' The logging calls in this form go to Classlogs.LogsSave with three arguments, not to this
    ''' parameterless method.
    ''' </summary>
    Sub LogsSave()
        Dim cnn As New OleDb.OleDbConnection(strconnection)
        Dim cmd As OleDb.OleDbCommand

        With cnn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -3451-12", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        cnn.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The connection is probed first so that an unreachable database leads to the
        ' connection-error message box instead of an exception from da.Fill further down.
        CheckDBinter()
        If checkinter = "PASS" Then
            Dim cnn As New OleDb.OleDbConnection(strconnection)
            With cnn
                If .State = ConnectionState.Open Then .Close()
                    .ConnectionString = strconnection
                    .Open()
                End With
                Dim ds As New DataSet
                Dim strSQL As String
                ' OleDb binds the ? placeholders by position, not by name, so the three
                ' AddWithValue calls must stay in IDCorp, MailUser, PasswordUser order. The "@"
                ' names are only labels. Rows whose Status is not 'Enable' never match, so a
                ' disabled account gets the same not-found message as a wrong password.
                strSQL = "select * from JasminAccount where IDCorp = ? and MailUser = ? and PasswordUser = ? and Status = 'Enable' "
                Dim da As New OleDb.OleDbDataAdapter(strSQL, cnn)
                da.SelectCommand.Parameters.AddWithValue("@IDCorp", TextBox1.Text)
                da.SelectCommand.Parameters.AddWithValue("@MailUser", UsernameTextBox.Text)
                da.SelectCommand.Parameters.AddWithValue("@PasswordUser", PasswordTextBox.Text)
                da.Fill(ds, "sqloutput")
                cnn.Close()
                ' Any matching row counts as a successful login, and only row 0 is read. If two
                ' rows match, the first one returned supplies the company, user and display name
                ' stored on MDIMain1 for the rest of the session.
                If ds.Tables("sqloutput").Rows.Count <> 0 Then
                    MDIMain1.IDCorp = CType(ds.Tables("sqloutput").Rows(0)("IDCorp"), String)
                    MDIMain1.IDUSER = CType(ds.Tables("sqloutput").Rows(0)("MailUser"), String)
                    MDIMain1.NameLogin = CType(ds.Tables("sqloutput").Rows(0)("NameUser"), String)
                    ' The login form is hidden rather than closed, so it stays loaded while
                    ' MDIMain1 is shown.
                    Me.Visible = False
                    ' The log entry is written after the MDIMain1 fields are set, so it records
                    ' the values from the database row instead of the raw text box input.
                    Call Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4000 : Login success")
                    MDIMain1.Show()
                Else
                    MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' On failure only the password is cleared, which leaves the company ID and
                    ' user name in place for a retry. Since no row matched, the log records the
                    ' text exactly as typed.
                    PasswordTextBox.Clear()
                    Call Classlogs.LogsSave(TextBox1.Text, UsernameTextBox.Text, "4002 : Login Fail")
                End If
        Else
            MessageBox.Show("ไม่สามารถเชื่อมต่อฐานข้อมูลได้ กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        ' The typed company ID and user name are logged even if they are empty, and the entry is
        ' written before the form closes.
        Call Classlogs.LogsSave(TextBox1.Text, UsernameTextBox.Text, "4003 : Close the app on login")
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached with AddHandler. It
    ''' opens RegisterUser, just as LinkLabel1 does.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        RegisterUser.Show()
    End Sub

    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'load checkupdate
        Call Classlogs.LogsSave("-", "-", "5000 : Open Snowdrop system form login")
        ' The update check runs synchronously inside Load, so the form does not finish loading
        ' until the web request returns or fails.
        CheckForUpdates()
    End Sub

    ''' <summary>
    ''' A throwaway connection is opened and closed here. Any exception at all, including a
    ''' malformed connection string, sets "ERROR". The outcome is reported only through the
    ''' checkinter field, not through a return value.
    ''' </summary>
    Sub CheckDBinter()
        Dim cnn As New OleDb.OleDbConnection(strconnection)
        Try
            cnn.ConnectionString = strconnection
            cnn.Open()
            cnn.Close()
            checkinter = "PASS"
        Catch ex As Exception
            checkinter = "ERROR"
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Only keys for which IsNumeric is true, plus Backspace, reach the company ID box. For
        ' example, typing "5" is accepted, while "a" is swallowed because e.Handled is set.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Sub CheckForUpdates()
        Dim The_request As HttpWebRequest = HttpWebRequest.Create(MDIMain1.UpdateUrl)
        Try
            Dim The_response As HttpWebResponse = The_request.GetResponse()
            Dim The_x_Reader As StreamReader = New StreamReader(The_response.GetResponseStream())
            Dim The_New_Version As String = The_x_Reader.ReadToEnd()
            The_x_Reader.Close()
            The_response.Close()
            Dim The_Current_Version As String = Application.ProductVersion

            If The_New_Version.Contains(The_Current_Version) Then
            Else
                about.Show()
            End If
        Catch ex As WebException
            ErrorForm.Show()
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same flow as OK_Click, but it queries a fixed built-in account written into
    ''' the SQL text instead of using parameters. The failure branch still logs whatever is in the
    ''' text boxes. There is no Handles clause, so it runs only if it is attached elsewhere.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        CheckDBinter()
        If checkinter = "PASS" Then
            Dim cnn As New OleDb.OleDbConnection(strconnection)
            With cnn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = strconnection
                .Open()
            End With
            Dim ds As New DataSet
            Dim strSQL As String
            strSQL = "select * from JasminAccount where IDCorp ='999999' and MailUser ='demo' and PasswordUser ='demo' and Status = 'Enable' "
            Dim da As New OleDb.OleDbDataAdapter(strSQL, cnn)
            da.Fill(ds, "sqloutput")
            cnn.Close()
            If ds.Tables("sqloutput").Rows.Count <> 0 Then
                MDIMain1.IDCorp = CType(ds.Tables("sqloutput").Rows(0)("IDCorp"), String)
                MDIMain1.IDUSER = CType(ds.Tables("sqloutput").Rows(0)("MailUser"), String)
                MDIMain1.NameLogin = CType(ds.Tables("sqloutput").Rows(0)("NameUser"), String)
                Me.Visible = False
                Call Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4000 : Login success")
                MDIMain1.Show()
            Else
                MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PasswordTextBox.Clear()
                Call Classlogs.LogsSave(TextBox1.Text, UsernameTextBox.Text, "4002 : Login Fail")
            End If
        Else
            MessageBox.Show("ไม่สามารถเชื่อมต่อฐานข้อมูลได้ กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' This link runs the same fixed-account login as Button1_Click, including the connectivity
    ''' probe, storing the row on MDIMain1, hiding this form, and logging.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        CheckDBinter()
        If checkinter = "PASS" Then
            Dim cnn As New OleDb.OleDbConnection(strconnection)
            With cnn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = strconnection
                .Open()
            End With
            Dim ds As New DataSet
            Dim strSQL As String
            strSQL = "select * from JasminAccount where IDCorp ='999999' and MailUser ='demo' and PasswordUser ='demo' and Status = 'Enable' "
            Dim da As New OleDb.OleDbDataAdapter(strSQL, cnn)
            da.Fill(ds, "sqloutput")
            cnn.Close()
            If ds.Tables("sqloutput").Rows.Count <> 0 Then
                MDIMain1.IDCorp = CType(ds.Tables("sqloutput").Rows(0)("IDCorp"), String)
                MDIMain1.IDUSER = CType(ds.Tables("sqloutput").Rows(0)("MailUser"), String)
                MDIMain1.NameLogin = CType(ds.Tables("sqloutput").Rows(0)("NameUser"), String)
                Me.Visible = False
                Call Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4000 : Login success")
                MDIMain1.Show()
            Else
                MessageBox.Show("ไม่พบข้อมูลบนระบบ Snowdrop กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                PasswordTextBox.Clear()
                Call Classlogs.LogsSave(TextBox1.Text, UsernameTextBox.Text, "4002 : Login Fail")
            End If
        Else
            MessageBox.Show("ไม่สามารถเชื่อมต่อฐานข้อมูลได้ กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The link opens RegisterUser without checking the database connection first.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        RegisterUser.Show()
    End Sub

    ''' <summary>
    ''' Opens the same about form that CheckForUpdates shows when the downloaded text does not
    ''' contain the current version.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        about.Show()
    End Sub
End Class
