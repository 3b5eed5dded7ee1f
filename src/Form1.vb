Imports System.Data.OleDb
''' <summary>
''' Orders screen: the open bills (JasminQRCreate rows in 'Ready') of the current business on the left,
''' the dishes of the chosen bill on the right. ToolStripButton7 cancels the chosen bill with PayCancel.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Copied from MDIMain1's shared field when an instance of this form is constructed, so a later
    ''' change to that field reaches only new instances.
    ''' </summary>
    Dim strconnection As String = MDIMain1.strconnection
    ''' <summary>
    ''' These four fields hold the chosen bill. DataGridView1_Click sets them and cleanUIData clears
    ''' them. ShowAll2 filters the dishes by QRGenkeyShort.
    ''' </summary>
    Public QRGenkeyShort As String
    Public TableNumber As String
    Public CustomersNumber As String
    Public IDTBAUTOQRC As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ShowAll1()
    End Sub

    ''' <summary>
    ''' Lists every 'Ready' bill of the logged-in business, oldest IDTBAUTO first. SaveDate1 is cut
    ''' down to its time of day, so a bill saved at 12:00 shows as 12:00:00.
    ''' </summary>
    Sub ShowAll1()
        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        objConnection.Open()
        Dim objDataSet As New DataSet
        ' Column 0 (IDTBAUTO) is hidden; DataGridView1_Click reads columns 0 to 3 by index.
        Dim SQL As String = "SELECT IDTBAUTO, TableNumber, QRGenkeyShort, CustomersNumber, CONVERT(varchar, SaveDate1, 108) AS ConSavedate1, FoodCookingNumber, FoodCancelNumber FROM JasminQRCreate WHERE Status = 'Ready' and IDCorp = ? order by IDTBAUTO"
        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        ' Appending "" turns a Nothing IDCorp into an empty string, so the parameter is never
        ' null.
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        ' Headers are set only when rows came back. With no bills the grid is unbound rather than
        ' showing an empty table.
        If objDataSet.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView1
                .DataSource = objDataSet.Tables("modelist")
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "โต๊ะที่"
                .Columns(2).HeaderCell.Value = "คิวอาร์"
                .Columns(3).HeaderCell.Value = "จำนวนลูกค้า"
                .Columns(4).HeaderCell.Value = "เวลา"
                .Columns(5).HeaderCell.Value = "ปรุงแล้ว"
                .Columns(6).HeaderCell.Value = "อาหารหมด"
            End With
        Else
            DataGridView1.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lists the dishes of the bill in QRGenkeyShort for this business. A bill with no dishes binds
    ''' an empty table, unlike ShowAll1.
    ''' </summary>
    Sub ShowAll2()
        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        objConnection.Open()
        Dim objDataSet As New DataSet
        Dim SQL As String = "SELECT IDTBAUTO, NameFood, PriceFood, Status FROM JasminOrderFood WHERE QRGenkeyShort = ? and IDCorp = ? order by IDTBAUTO"
        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@QRGenkeyShort", QRGenkeyShort & "")
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        ' Binding happens even with no rows, so columns 0 to 3 always exist when their headers are
        ' set.
        With DataGridView2
            .DataSource = objDataSet.Tables("modelist")
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "ชื่อเมนู"
            .Columns(2).HeaderCell.Value = "ราคา"
            .Columns(3).HeaderCell.Value = "สถานะ"
        End With
    End Sub

    ''' <summary>
    ''' Returns the form to "no bill chosen": the dishes grid is emptied and cancelling stays off
    ''' until DataGridView1_Click picks a bill again.
    ''' </summary>
    Sub cleanUIData()
        QRGenkeyShort = Nothing
        TableNumber = Nothing
        CustomersNumber = Nothing
        IDTBAUTOQRC = Nothing
        DataGridView2.DataSource = Nothing
        ToolStripButton7.Enabled = False
    End Sub

    ''' <summary>
    ''' Does nothing unless a row is selected. Otherwise it reads the current row by column index in
    ''' SELECT order. For the test bill Q1, it sets TableNumber "5", QRGenkeyShort "Q1" and
    ''' CustomersNumber "2", then lists Q1's dishes.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            IDTBAUTOQRC = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
            TableNumber = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value
            QRGenkeyShort = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value
            CustomersNumber = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value
            ShowAll2()
            ' The cancel button is enabled only after both the selection state and the dishes grid
            ' are filled.
            ToolStripButton7.Enabled = True
        End If
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        ' Closing first means Show opens a new default instance, so its load reads the chosen bill.
        PayCancel.Close()
        PayCancel.Show()
    End Sub
End Class
