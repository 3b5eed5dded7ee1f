' Cancels the QR payment record selected on Form1. On load, it shows Form1's short key, table
' number and customer count. Each reason button stores a note in note1, calls UpdateQR, closes
' this form, then has Form1 refresh and clear its UI. UpdateQR reads note1, so the note must be
' set first.
Imports System.Data.OleDb

Public Class PayCancel
    Dim strconnection As String = MDIMain1.strconnection
    Private Sub PayCancel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label5.Text = Form1.QRGenkeyShort
        Label6.Text = Form1.TableNumber
        Label7.Text = Form1.CustomersNumber
    End Sub
    Sub UpdateQR()
        Dim conn As OleDbConnection : conn = New OleDbConnection(strconnection)
        With conn
            If .State = ConnectionState.Open Then Call .Close()
            .ConnectionString = strconnection : .Open()
        End With

        ' OleDb binds "?" placeholders by position, not by name, so StatusNote must be added
        ' before IDTBAUTO. The row's received money and discount are reset to 0 and TypePay is set
        ' to "-".
        Dim addrecord As OleDbCommand = _
              New OleDbCommand("UPDATE  JasminQRCreate Set ReceiveCustomerMoney='0',Status='Cancel',StatusTH='ยกเลิก',StatusNote=?" &
                               ",TypePay='-',Discount='0' where  IDTBAUTO=?  ", conn)
        addrecord.Parameters.AddWithValue("@StatusNote", note1)
        addrecord.Parameters.AddWithValue("@IDTBAUTO", Form1.IDTBAUTOQRC)
        ' A failed update is logged as 4101 and shown to the user, but the calling button still
        ' closes the form and refreshes Form1.
        Try
            addrecord.ExecuteNonQuery()
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4100 : Account created")

        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4101 : Account create fail")
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Holds the cancellation reason that UpdateQR writes as StatusNote.
    ''' </summary>
    Dim note1 As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        note1 = "1.พนักงานยกเลิก"
        UpdateQR()
        Me.Close()
        Form1.ShowAll1()
        Form1.cleanUIData()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        note1 = "2.ลูกค้ายกเลิก"
        UpdateQR()
        Me.Close()
        Form1.ShowAll1()
        Form1.cleanUIData()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        note1 = "3.อื่นๆ"
        UpdateQR()
        Me.Close()
        Form1.ShowAll1()
        Form1.cleanUIData()
    End Sub
    ''' <summary>
    ''' Closes the form without changing the record.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
