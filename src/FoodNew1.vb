' A form for adding a new food menu item: the user picks a JPG or PNG image and types a name and a
' numeric price. The create button stays disabled until all three are present. On saving, a random
' four-digit key is generated, and the image file's bytes are inserted into JasminFood through a
' parameterized command, along with the corporate ID, name, price, an 'Enable' status and the
' server date. The form then closes and the main food list is refreshed.
Imports System.Data.SqlClient

Public Class FoodNew1

    Dim strconnection As String = MDIMain1.strconnection
    Dim keyshort As String
    Dim keylong As String
    Dim TableNumber As String
    Dim CustomersNumber As String
    Dim command1 As String
    Dim IDMenu As String
    Dim gen2 As New Random
    Dim pathpic As String


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Genkey must run first because NewFoodDB reads keyshort for the insert.
        Genkey()
        NewFoodDB()

        FoodMain1.ShowMenuAll1()
    End Sub


    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        chbut1()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        chbut1()
    End Sub

    Sub Genkey()

        ' Random.Next excludes its upper bound, so the key is always 1000–9999, four digits.
        keyshort = gen2.Next(1000, 10000).ToString

    End Sub

    Sub NewFoodDB()

        ' ส่วนของฝากรูป
        Dim image1 As Byte()
        ' pathpic is assigned only when a file is chosen in Button1's dialog, and chbut1 keeps the
        ' save button disabled while it is Nothing.
        Dim fs1 As New IO.FileStream(pathpic, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br1 As New IO.BinaryReader(fs1)
        ' The whole file is loaded into memory, and those bytes become the PicturesFood value.
        image1 = br1.ReadBytes(fs1.Length)
        br1.Close()
        Dim conn1 As New SqlConnection(MDIMain1.strconnection1)
        Dim dbsave1 As String = "INSERT INTO JasminFood (IDCorp, IDKeyGenFood, NameFood, PriceFood, PicturesFood, Status, SaveDate) VALUES (@IDCorp,@IDKeyGenFood,@NameFood,@PriceFood,@1,'Enable',getdate()) "

        Dim cmd1 As New SqlCommand(dbsave1, conn1)
        conn1.Open()
        Try
            With cmd1
                .Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
                .Parameters.AddWithValue("@IDKeyGenFood", keyshort & "")
                .Parameters.AddWithValue("@NameFood", TextBox1.Text)
                ' The price goes in as text; TextBox2's KeyPress filter limits typing to digits
                ' and backspace.
                .Parameters.AddWithValue("@PriceFood", TextBox2.Text)
                .Parameters.Add(New SqlParameter("@1", image1))
                .ExecuteNonQuery()
            End With
            MsgBox("ระบบทำการสร้างเมนูใหม่เรียบร้อย และเปิดให้ลูกค้าเห็นเมนูเรียบร้อย", MsgBoxStyle.Information)
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        conn1.Close()


        ' The form closes whether the insert succeeded or hit the Catch branch.
        Me.Close()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MessageBox.Show("ขนาดที่เหมาะสมกับระบบ  200x200 px และ 300X300 px หรือภาพจัตรัส จะค่าที่เหมาะสมที่สุด หากภาพมีขนาดใหญ่เกินไป จะทำให้การแสดงภาพจากมือถือลูกค้ามีความล่าช้า", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Dim dialog As New OpenFileDialog

        dialog.Filter = "JPG File|*.jpg|PNG File|*.png"

        If dialog.ShowDialog = DialogResult.OK Then

            pathpic = dialog.FileName
            PictureBox1.ImageLocation = pathpic
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Label4.SendToBack()


        Else

            PictureBox1.Image = Nothing
            Label4.BringToFront()


        End If

        command1 = "New"
        Button2.Text = "สร้างเมนู"

        chbut1()

    End Sub

    Private Sub FoodNew1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starts disabled because no image, name or price has been entered yet.
        Button2.Enabled = False
    End Sub

    Sub chbut1()
        ' Runs on every change to either text box and after each image pick.
        If pathpic Is Nothing Or TextBox1.Text = "" Or TextBox2.Text = "" Then

            Button2.Enabled = False
        Else
            Button2.Enabled = True

        End If

    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Any other keystroke is discarded by setting Handled.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> Chr(Keys.Back) Then
            e.Handled = True
        End If

    End Sub

End Class
