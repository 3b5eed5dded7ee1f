' Lists the company's enabled food menu rows in a grid, inserts new menu rows built from a chosen
' picture file plus a typed name and price, and soft-deletes a selected row. Reads go through
' OleDb with strconnection, while writes go through SqlClient with MDIMain1.strconnection1.
' Handlers share state through fields: pathpic holds the picked file, IDMenu the selected row's
' IDTBAUTO, command1 whether Button2 inserts or disables, and keyshort the generated menu key.
' After every insert or disable, the inputs are cleared and ShowMenuAll1 reloads the grid, which
' ends by rechecking Button2 through chbut1.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math

Public Class FoodMain1
    Dim strconnection As String = MDIMain1.strconnection
    Dim keyshort As String
    Dim keylong As String
    Dim TableNumber As String
    Dim CustomersNumber As String
    Dim command1 As String
    Dim IDMenu As String
    ''' <summary>
    ''' One Random instance is kept for the form, so successive keys come from one sequence rather
    ''' than from new, time-seeded generators.
    ''' </summary>
    Dim gen2 As New Random
    ''' <summary>
    ''' Stays Nothing until a file is picked; while it is Nothing, chbut1 keeps Button2 disabled and
    ''' NewFoodDB cannot run.
    ''' </summary>
    Dim pathpic As String
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)
        Dim pic As New OpenFileDialog
        pic.Filter = "JPG File|*.jpg|PNG File|*.png"
        If pic.ShowDialog = Windows.Forms.DialogResult.OK Then
            pathpic = pic.FileName
            PictureBox1.ImageLocation = pathpic
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Label4.SendToBack()

        Else
            PictureBox1.Image = Nothing
            Label4.BringToFront()
        End If
    End Sub

    Private Sub FoodMain1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ShowMenuAll1()
        ToolStripButton6.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills the grid with rows whose Status is 'Enable' for MDIMain1.IDCorp, newest first by
    ''' IDTBAUTO, so a freshly inserted row appears at the top.
    ''' </summary>
    Sub ShowMenuAll1()
        DataGridView1.RowTemplate.Height = 72

        Dim mycon As OleDbConnection = New OleDbConnection(strconnection)

        With mycon
            If .State = ConnectionState.Open Then
                .Close()
            End If
            .ConnectionString = strconnection
            .Open()
        End With
        Dim ds As DataSet
        ds = New DataSet
        Dim sql As String
        sql = "SELECT  IDTBAUTO, IDCorp, IDKeyGenfood, NameFood, PriceFood, PicturesFood, TypeFood, Status, SaveDate
FROM  JasminFood WHERE (Status = 'Enable' and IDCorp=?) order by IDTBAUTO desc"
        Dim da As OleDbDataAdapter
        da = New OleDbDataAdapter(sql, mycon)
        ' OleDb binds "?" placeholders by position, not by name, so this single parameter fills
        ' the one "?" in the WHERE clause.
        da.SelectCommand.Parameters.AddWithValue("?", MDIMain1.IDCorp)
        da.Fill(ds, "modelist")
        mycon.Close()
        ' With no rows, the grid is unbound and ColorDG1 is skipped, because ColorDG1 indexes
        ' columns up to 8, which only exist after binding.
        If ds.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView1
                .ReadOnly = True
                ' Clearing first lets the columns regenerate in SELECT order, so index 0 is
                ' IDTBAUTO, 3 NameFood, 4 PriceFood, 5 PicturesFood and 7 Status; the index-based
                ' code in this form relies on that order.
                .Columns.Clear()
                .DataSource = ds.Tables("modelist")
                ' Mono's grid makes no column for a Byte() field, so there the picture column is added.
                If Not .Columns.Contains("PicturesFood") Then .Columns.Insert(5, New DataGridViewImageColumn With {.Name = "PicturesFood", .DataPropertyName = "PicturesFood"})

                .Columns(0).HeaderCell.Value = "IDTBAUTO"
                .Columns(1).HeaderCell.Value = "คิวอาร์"
                .Columns(2).HeaderCell.Value = "รหัสเมนู"
                .Columns(3).HeaderCell.Value = "ชื่อเมนู"
                .Columns(4).HeaderCell.Value = "ราคา"
                .Columns(5).HeaderCell.Value = "ภาพแสดง"
            End With
            ColorDG1()
        Else
            DataGridView1.DataSource = Nothing
        End If
        chbut1()

    End Sub
    ''' <summary>
    ''' Hides IDTBAUTO, IDCorp, TypeFood, Status and SaveDate by index, leaving the key, name, price
    ''' and picture columns visible.
    ''' </summary>
    Sub ColorDG1()
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.BackgroundColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Green
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the advised picture size, lets the user pick a JPG or PNG, and sets command1 to "New"
    ''' so that Button2 inserts rather than disables.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        MessageBox.Show("ขนาดที่เหมาะสมกับระบบ  200x200 px และ 300X300 px หรือภาพจัตรัส จะค่าที่เหมาะสมที่สุด หากภาพมีขนาดใหญ่เกินไป จะทำให้การแสดงภาพจากมือถือลูกค้ามีความล่าช้า", "แจ้งให้ทราบ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Dim pic As New OpenFileDialog
        pic.Filter = "JPG File|*.jpg|PNG File|*.png"
        If pic.ShowDialog = Windows.Forms.DialogResult.OK Then
            pathpic = pic.FileName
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

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Any command1 other than "Edit", including Nothing before any grid click, takes the
        ' insert path.
        If command1 = "Edit" Then
            Dim R As DialogResult
            R = MessageBox.Show("คุณต้องการลบเมนูนี้ออกใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If R = DialogResult.Yes Then
                DelFoodDB()
            End If
        Else

            Genkey()
            NewFoodDB()
        End If
        TextBox1.Text = ""
        TextBox2.Text = ""
        PictureBox1.Image = Nothing
        Label4.BringToFront()
        ShowMenuAll1()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub PictureBox1_Click_1(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Button2 is enabled only when a picture path exists and both text boxes are non-empty; for
    ''' example, a picked picture with an empty price leaves it disabled.
    ''' </summary>
    Sub chbut1()
        If pathpic Is Nothing Or TextBox1.Text = "" Or TextBox2.Text = "" Then
            Button2.Enabled = False
        Else
            Button2.Enabled = True
        End If
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        chbut1()
    End Sub

    Private Sub TextBox2_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        chbut1()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        FoodNew1.Show()
    End Sub

    Private Sub ToolStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub

    ''' <summary>
    ''' Disables the row in IDMenu without checking command1, then clears the inputs and reloads the
    ''' grid as Button2 does.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        Dim R As DialogResult
        R = MessageBox.Show("คุณต้องการลบเมนูนี้ออกใช่หรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If R = DialogResult.Yes Then
            DelFoodDB()
        End If
        TextBox1.Text = ""
        TextBox2.Text = ""
        PictureBox1.Image = Nothing
        Label4.BringToFront()
        ShowMenuAll1()
    End Sub
    Sub Genkey()
        ' Next's upper bound is exclusive, so the key is a four-digit string from 1000 to 9999;
        ' nothing here checks it against existing keys.
        keyshort = gen2.Next(1000, 10000).ToString
    End Sub
    ''' <summary>
    ''' Reads the whole picture file into a byte array and inserts it with the name, price and key
    ''' as a new enabled row for the current company.
    ''' </summary>
    Sub NewFoodDB()
        '------------------------------------
        Dim img() As Byte = Nothing
        Dim fs As New FileStream(pathpic, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        ' CInt throws for files longer than Int32.MaxValue bytes.
        img = br.ReadBytes(CInt(fs.Length))
        br.Close()
        '---------------------------------
        Dim Connect1 As New SqlConnection(MDIMain1.strconnection1)
        ' Status is fixed to 'Enable' so the new row passes ShowMenuAll1's filter at once,
        ' SaveDate comes from the server's getdate(), and TypeFood is left unset.
        Dim Sqlstr1 As String = "INSERT INTO JasminFood (IDCorp, IDKeyGenFood, NameFood, PriceFood, PicturesFood, Status, SaveDate) VALUES " &
                       "(@2,@3,@4,@5,@1,'Enable',getdate()) "


        Dim comdb1 As New SqlCommand(Sqlstr1, Connect1)
        Connect1.Open()
        Try
            With comdb1
                ' SqlClient matches parameters by name, so adding @1 first still puts the picture
                ' bytes into PicturesFood.
                .Parameters.Add(New SqlParameter("@1", img))
                .Parameters.AddWithValue("@2", MDIMain1.IDCorp)
                .Parameters.AddWithValue("@3", keyshort)
                .Parameters.AddWithValue("@4", TextBox1.Text)
                .Parameters.AddWithValue("@5", TextBox2.Text)
                .ExecuteNonQuery()
                MsgBox("ระบบทำการสร้างเมนูใหม่เรียบร้อย และเปิดให้ลูกค้าเห็นเมนูเรียบร้อย", MsgBoxStyle.Information, )
            End With
        Finally
            ' Runs whether or not the insert throws; an exception still propagates to
            ' Button2_Click, which then skips clearing and reloading.
            Connect1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Soft delete: the row stays in JasminFood with Status 'Disabled', which ShowMenuAll1's filter
    ''' then excludes. The IDCorp condition limits it to the current company's rows.
    ''' </summary>
    Sub DelFoodDB()
        Dim Connect1 As New SqlConnection(MDIMain1.strconnection1)
        Dim Sqlstr1 As String = "UPDATE  JasminFood SET   Status ='Disabled'    where IDTBAUTO=@1 and IDCorp = @2   "
        Dim comdb1 As New SqlCommand(Sqlstr1, Connect1)
        Connect1.Open()
        With comdb1
            .Parameters.AddWithValue("@1", IDMenu)
            .Parameters.AddWithValue("@2", MDIMain1.IDCorp)
            .ExecuteNonQuery()
            MsgBox("ระบบดำเนินการลบข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, )
        End With
        Connect1.Close()

    End Sub
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Lets only digit keys and Backspace reach the text box; every other key press is
        ' swallowed.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then

            e.Handled = True

        End If
    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        If DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Switches Button2 to the disable path for the clicked row.
        command1 = "Edit"
        ' Column 0 is IDTBAUTO, the key DelFoodDB matches on.
        IDMenu = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        TextBox1.Text = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value
        TextBox2.Text = DataGridView1.Item(4, DataGridView1.CurrentRow.Index).Value
        ' Column 7 is Status, so the combo box shows the row's status text.
        ComboBox1.Text = DataGridView1.Item(7, DataGridView1.CurrentRow.Index).Value
        Label4.SendToBack()

        ' Column 5 holds the stored picture bytes from PicturesFood.
        Dim img As Byte() = DataGridView1.CurrentRow.Cells(5).Value

        ' The picture is copied, because an image read from a stream needs that stream for as long as it lives.
        Using ms As MemoryStream = New MemoryStream(img), picture As Image = System.Drawing.Image.FromStream(ms)
            PictureBox1.Image = New Bitmap(picture)
        End Using

        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        ' Enables Button2 directly, bypassing chbut1, so a row can be disabled even when pathpic
        ' is still Nothing.
        Button2.Enabled = True
        ToolStripButton7.Enabled = True
    End Sub


End Class
