''' <summary>
''' Main window after login. Its shared members carry the connection strings (from App.config) and the
''' logged-in account, which every form reads.
''' </summary>
Public Class MDIMain1
    Public Shared strconnection As String = ConfigurationManager.ConnectionStrings("strconnection").ConnectionString
    Public Shared strconnection1 As String = ConfigurationManager.ConnectionStrings("strconnection1").ConnectionString
    Public Shared UpdateUrl As String = ConfigurationManager.AppSettings("UpdateUrl")
    Public Shared IDCorp As String
    Public Shared IDUSER As String
    Public Shared NameLogin As String

    Private Sub MDIMain1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripStatusLabel1.Text = "ผู้ใช้งาน : " & NameLogin & "  รหัสองค์กร : " & IDCorp
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        FoodMain1.MdiParent = Me
        FoodMain1.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Cooking1.MdiParent = Me
        Cooking1.Show()
    End Sub

    ' LoginForm1 is only hidden after a login; closing it ends the program.
    Private Sub MDIMain1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LoginForm1.Close()
    End Sub
End Class
