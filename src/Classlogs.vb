''' <summary>
''' Records user actions in the JasminLogs table and shows warning dialogs. LogsSave opens its own
''' connection from MDIMain1.strconnection on each call, inserts one row whose SaveDate comes from
''' the database's getdate(), and then closes the connection.
''' </summary>
Public Class Classlogs
    Public Shared Sub Write(ByVal systemName As String)
        ' Only shows a warning dialog that includes systemName; nothing is written to the
        ' database.
        MessageBox.Show("ไม่พบข้อมูลบนระบบ " & systemName & " กรุณาทำรายการใหม่อีกครั้ง", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub


    Public Shared Sub LogsSave(ByVal IDCorp As String, ByVal IDUser As String, ByVal LogCommand As String)

        Dim str As String = MDIMain1.strconnection
        Dim cn As New OleDb.OleDbConnection(str)

        ' Failures, an unreachable database among them, only show a message; callers are not told.
        Try
            With cn
                If .State = ConnectionState.Open Then .Close()
                .ConnectionString = str
                .Open()
            End With

            ' OleDb binds parameters by position, not by name, so the three AddWithValue calls
            ' must stay in the order of the question marks.
            Dim cmd As New OleDb.OleDbCommand("INSERT INTO JasminLogs (IDCorp, IDUser, SaveDate, LogCommand)  VALUES (?,?,getdate(),? )", cn)
            ' Nothing arguments become empty strings, so no null reaches the insert.
            cmd.Parameters.AddWithValue("@IDCorp", If(IDCorp, String.Empty))
            cmd.Parameters.AddWithValue("@IDUser", If(IDUser, String.Empty))
            cmd.Parameters.AddWithValue("@LogCommand", If(LogCommand, String.Empty))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -3451", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs after both a successful insert and a handled failure, so the connection is
        ' released either way.
        cn.Close()

    End Sub
End Class
