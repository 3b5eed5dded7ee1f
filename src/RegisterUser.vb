Imports System.Data.OleDb
''' <summary>
''' Sign-up window: saves a JasminAccount row in 'Enable', which can then log in on LoginForm1.
''' </summary>
Public Class RegisterUser
    ''' <summary>
    ''' Copied from MDIMain1's shared field when this form's instance is constructed.
    ''' </summary>
    Dim strconnection As String = MDIMain1.strconnection

    ''' <summary>
    ''' Save starts off because all four boxes start empty.
    ''' </summary>
    Private Sub RegisterUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button1.Enabled = False
    End Sub

    ''' <summary>
    ''' The four tests use Or, so every one is evaluated. A box holding only spaces counts as
    ''' filled.
    ''' </summary>
    Sub chbut1()
        ' Saving needs every box filled.
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler for all four boxes re-runs the check after every change, so clearing any box
    ''' turns Save off again.
    ''' </summary>
    Private Sub TextBoxes_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged
        chbut1()
    End Sub

    ''' <summary>
    ''' Only digit keys and Backspace reach the business box. Typing "a" is dropped, while "5" goes
    ''' through.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = Chr(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Inserts the account and logs with the business number and mail as the log's business and
    ''' user. The window closes on both success and failure.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cn As New OleDbConnection(strconnection)
        cn.Open()
        ' OleDb binds the ? markers by position, so the values follow the column order.
        Dim cmd As New OleDbCommand("INSERT INTO JasminAccount (IDCorp, NameUser, MailUser, PasswordUser, Status) VALUES (?,?,?,?,'Enable')", cn)
        cmd.Parameters.AddWithValue("@IDCorp", TextBox1.Text)
        cmd.Parameters.AddWithValue("@NameUser", TextBox2.Text)
        cmd.Parameters.AddWithValue("@MailUser", TextBox3.Text)
        cmd.Parameters.AddWithValue("@PasswordUser", TextBox4.Text)
        ' Only the insert is guarded. A refused insert shows error 4101 and logs it instead of
        ' 4100.
        Try
            cmd.ExecuteNonQuery()
            Classlogs.LogsSave(TextBox1.Text, TextBox3.Text, "4100 : Account created")
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Classlogs.LogsSave(TextBox1.Text, TextBox3.Text, "4101 : Account create fail")
        End Try
        ' These lines run on both paths, after the Try block.
        cn.Close()
        Me.Close()
    End Sub
End Class
