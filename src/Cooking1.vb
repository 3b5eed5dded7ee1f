' Lists pending kitchen orders for the company in MDIMain1.IDCorp, in one of two modes held in
' command1. Mode "1" groups order lines by QR code and table, and mode "1A" groups them by menu
' item. Clicking a row in DataGridView1 loads its detail into DataGridView2. Clicking a detail row
' copies its values into the public fields and enables ToolStripButton2, which reopens Cooking2.
' Each query opens its own OleDb connection, fills a DataSet table named modelist, and closes the
' connection before the grid is bound.
Imports System.Data.OleDb
Public Class Cooking1
    ''' <summary>
    ''' The connection string is copied from MDIMain1 once, when the form is constructed, so a later
    ''' change there is not seen by an open form.
    ''' </summary>
    Private strconnection As String = MDIMain1.strconnection
    ''' <summary>
    ''' Set from column 1 of the clicked row: a QRGenkeyShort in mode "1", or a QRGenkeyShort from
    ''' the detail grid in mode "1A". ShowCook2 uses it as its filter.
    ''' </summary>
    Public select1 As String
    Public select2 As String
    Public select3 As String
    Public IDgenKeyFood As String
    Public namefood As String
    Public numberfood As String
    Public command1 As String
    ''' <summary>
    ''' In mode "1A" this holds the IDKeyGenFood of the clicked menu row, because column 1 of that
    ''' grid is the food key. ShowCook2A filters on it.
    ''' </summary>
    Public IDTBAUTOQRC As String
    Public Table1 As String


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Resets to the per-QR mode, so that later clicks and refreshes take the mode "1"
        ' branches.
        command1 = "1"
        ShowCook1()
    End Sub

    Private Sub Cooking1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        command1 = "1"
        ShowCook1()
    End Sub
    ''' <summary>
    ''' Fills DataGridView1 with one row per QR code whose JasminQRCreate status is 'Ready' and that
    ''' still has order lines in 'Order'. Foodcount is the number of such lines, and CONVERT style
    ''' 108 shows SaveDate1 as hh:mi:ss.
    ''' </summary>
    Sub ShowCook1()' ปรุงอาหารเหลือ
        ' Clears the detail grid first so it never shows items that belong to a QR code from the
        ' earlier list.
        DataGridView2.DataSource = Nothing
        ' RowTemplate only affects rows created afterwards, so the height is set before binding.
        DataGridView1.RowTemplate.Height = 72

        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        With objConnection
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()

        End With
        Dim objDataSet As New DataSet
        ' Grouping by QR code, table and time gives one row per QR code. Ordering by IDTBAUTO
        ' keeps the rows in creation order, which the next-row lookups in the click handler depend
        ' on.
        Dim SQL As String = "SELECT        JasminQRCreate.IDTBAUTO, JasminQRCreate.QRGenkeyShort, JasminQRCreate.TableNumber, CONVERT(varchar, JasminQRCreate.SaveDate1, 108) AS ConSavedate1, COUNT(*) AS Foodcount
FROM            JasminQRCreate INNER JOIN
                         JasminOrderFood ON JasminQRCreate.IDCorp = JasminOrderFood.IDCorp AND JasminQRCreate.QRGenkeyShort = JasminOrderFood.QRGenkeyShort
WHERE       JasminQRCreate.Status = 'Ready' and (JasminOrderFood.Status = 'Order') and JasminOrderFood.IDCorp = ?
GROUP BY JasminQRCreate.IDTBAUTO, JasminQRCreate.QRGenkeyShort, JasminQRCreate.TableNumber, JasminOrderFood.Status, JasminQRCreate.SaveDate1 order by JasminQRCreate.IDTBAUTO"

        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        ' OleDb binds "?" markers by position, not by name, so parameters must be added in the
        ' order the markers appear. Appending "" turns a Nothing IDCorp into an empty string
        ' rather than a null parameter.
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        ' When nothing is pending, both grids are unbound and ToolStripButton2 is disabled, so no
        ' stale selection can be sent on.
        If objDataSet.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView1

                .ReadOnly = True
                .DataSource = objDataSet.Tables("modelist")
                ' Header text is set by column position, so it depends on the SELECT column order.
                ' Column 0 is hidden afterwards by ColorDG1.
                .Columns(0).HeaderCell.Value = "IDTBAUTO"
                .Columns(1).HeaderCell.Value = "คิวอาร์"
                .Columns(2).HeaderCell.Value = "โต๊ะที่"
                .Columns(3).HeaderCell.Value = "เวลา"
                .Columns(4).HeaderCell.Value = "เมนูคงเหลือ"
                Me.ColorDG1()

            End With

        Else
            DataGridView1.DataSource = Nothing
            DataGridView2.DataSource = Nothing
            ToolStripButton2.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Fills DataGridView2 with the dishes still in 'Order' for the QR code in select1, with one
    ''' row per dish and the most-ordered dishes first.
    ''' </summary>
    Sub ShowCook2()' รายการอาหารแยก
        ' Disables the send button until a detail row is clicked again, so values picked from an
        ' older list cannot be sent.
        ToolStripButton2.Enabled = False
        DataGridView2.RowTemplate.Height = 72
        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        With objConnection
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()

        End With
        Dim objDataSet As New DataSet
        ' The IN list holds a single "?" marker, so only the one value bound to it, select1, is
        ' matched.
        Dim SQL As String = "SELECT IDKeyGenFood, NameFood, COUNT(*) AS coutfood FROM JasminOrderFood WHERE (Status = 'Order') AND (QRGenkeyShort IN (?)) AND (IDCorp = ?) GROUP BY IDKeyGenFood, NameFood ORDER BY coutfood DESC"

        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        ' Parameter order must follow the markers: QRGenkeyShort first, then IDCorp.
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@QRGenkeyShort", select1 & "")
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        If objDataSet.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView2

                .ReadOnly = True
                .DataSource = objDataSet.Tables("modelist")
                .Columns(0).HeaderCell.Value = "IDTBAUTO"
                .Columns(1).HeaderCell.Value = "ชื่อเมนู"
                .Columns(2).HeaderCell.Value = "จำนวน"
                Me.ColorDG2()


            End With
            ' RowTemplate only shapes rows created after this point, so this setting affects rows
            ' added later, not the rows just bound.
            DataGridView2.RowTemplate.Height = 72
        Else
            DataGridView2.DataSource = Nothing
            ToolStripButton2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the top-level list for the current mode and leaves ToolStripButton2 disabled until a
    ''' new detail row is picked.
    ''' </summary>
    Sub refe2()
        If command1 = "1A" Then
            Me.ShowCook1A()
            ToolStripButton2.Enabled = False
        Else
            Me.ShowCook1()
            ToolStripButton2.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Reloads the detail grid from the current DataGridView1 row, repeating the selection logic of
    ''' DataGridView1_Click without storing Table1.
    ''' </summary>
    Sub refe1()
        If command1 = "1A" Then
            ToolStripButton2.Enabled = False
            Me.ShowCook2A()

        Else

            select1 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value
            Dim cc As Integer = DataGridView1.RowCount
            If DataGridView1.CurrentRow.Index = cc - 2 Then
                select2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 1).Value
                select3 = 0
            ElseIf DataGridView1.CurrentRow.Index = cc - 1 Then
                select2 = 0
                select3 = 0
            Else
                select2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 1).Value
                select3 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 2).Value
            End If
            ToolStripButton2.Enabled = False
            Me.ShowCook2()
        End If

    End Sub
    ''' <summary>
    ''' Mode "1A" list: one row per menu item with its total pending count, taken across all 'Ready'
    ''' QR codes of the company.
    ''' </summary>
    Sub ShowCook1A()
        DataGridView2.DataSource = Nothing

        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        With objConnection
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()

        End With
        Dim objDataSet As New DataSet
        ' IDCorp is selected first only so that the hidden column 0 carries no useful data.
        ' IDKeyGenFood then lands in column 1, which the click handler reads.
        Dim SQL As String = "SELECT        JasminQRCreate.IDCorp, JasminOrderFood.IDKeyGenFood, JasminOrderFood.NameFood, COUNT(*) AS CountFood
FROM            JasminOrderFood INNER JOIN
                         JasminQRCreate ON JasminOrderFood.IDCorp = JasminQRCreate.IDCorp AND JasminOrderFood.QRGenkeyShort = JasminQRCreate.QRGenkeyShort
WHERE        (JasminOrderFood.Status = 'Order') AND (JasminQRCreate.Status = 'Ready') AND (JasminOrderFood.IDCorp = ?)
GROUP BY JasminQRCreate.IDCorp,JasminOrderFood.IDKeyGenFood, JasminOrderFood.NameFood"
        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        If objDataSet.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView1

                .ReadOnly = True
                .DataSource = objDataSet.Tables("modelist")
                ' Columns 0 and 1 share one header, but ColorDG1A hides column 0, so only one of
                ' them is visible.
                .Columns(0).HeaderCell.Value = "รหัสเมนู"
                .Columns(1).HeaderCell.Value = "รหัสเมนู"
                .Columns(2).HeaderCell.Value = "ชื่อเมนู"
                .Columns(3).HeaderCell.Value = "จำนวนเมนู"
                Me.ColorDG1A()


            End With

        Else
            DataGridView1.DataSource = Nothing
            DataGridView2.DataSource = Nothing
            ToolStripButton2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Lists each pending order line of the menu item in IDTBAUTOQRC, with its QR code, table and
    ''' order time. It is sorted by the hh:mi:ss text, so the earliest line within a day comes
    ''' first.
    ''' </summary>
    Sub ShowCook2A()'รายการอาหารแมนูแยก
        ToolStripButton2.Enabled = False
        DataGridView2.RowTemplate.Height = 72
        Dim objConnection As OleDbConnection = New OleDbConnection(strconnection)
        With objConnection
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()

        End With
        Dim objDataSet As New DataSet
        Dim SQL As String = "SELECT         JasminOrderFood.IDKeyGenFood,JasminOrderFood.QRGenkeyShort,JasminOrderFood.NameFood, JasminQRCreate.TableNumber, CONVERT(varchar, JasminQRCreate.SaveDate1, 108) AS ConSavedate1
FROM            JasminOrderFood INNER JOIN
                         JasminQRCreate ON JasminOrderFood.IDCorp = JasminQRCreate.IDCorp AND JasminOrderFood.QRGenkeyShort = JasminQRCreate.QRGenkeyShort
WHERE        (JasminOrderFood.Status = 'Order') AND (JasminQRCreate.Status = 'Ready') AND (JasminOrderFood.IDKeyGenFood = ?) AND (JasminOrderFood.IDCorp = ?)
ORDER BY ConSavedate1"
        Dim objDataAdapter As New OleDbDataAdapter(SQL, objConnection)
        ' The food key goes first, then IDCorp, to match the positional markers.
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDKeyGenFood", IDTBAUTOQRC & "")
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@IDCorp", MDIMain1.IDCorp & "")
        objDataAdapter.Fill(objDataSet, "modelist")
        objConnection.Close()
        If objDataSet.Tables("modelist").Rows.Count <> 0 Then
            With DataGridView2

                .ReadOnly = True
                .DataSource = objDataSet.Tables("modelist")
                ' Column 0 (IDKeyGenFood) gets no header because ColorDG2A hides it.
                .Columns(1).HeaderCell.Value = "คิวอาร์"
                .Columns(2).HeaderCell.Value = "ซื่อเมนู"
                .Columns(3).HeaderCell.Value = "โต๊ะที่"
                .Columns(4).HeaderCell.Value = "เวลาสั่ง"

                Me.ColorDG2A()

            End With
            DataGridView2.RowTemplate.Height = 72
        Else
            DataGridView2.DataSource = Nothing
            ToolStripButton2.Enabled = False
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' SelectedRows is checked first because FullRowSelect is only set once data is bound. A click
    ''' on an empty or unstyled grid then does nothing.
    ''' </summary>
    Private Sub DataGridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Stored in both modes, but only mode "1A" uses it as the food key for ShowCook2A.
            IDTBAUTOQRC = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value
            If command1 = "1A" Then
                ToolStripButton2.Enabled = False
                Me.ShowCook2A()
            Else

                select1 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value
                Table1 = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value
                ' The current row and up to two following rows are read by position. Example with
                ' RowCount 5: index 1 takes rows 2 and 3, index 3 takes row 4 and "0", and index 4
                ' gives "0" for both.
                Dim cc As Integer = DataGridView1.RowCount
                If DataGridView1.CurrentRow.Index = cc - 2 Then
                    select2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 1).Value
                    select3 = 0
                ElseIf DataGridView1.CurrentRow.Index = cc - 1 Then
                    select2 = 0
                    select3 = 0
                Else
                    select2 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 1).Value
                    select3 = DataGridView1.Item(1, DataGridView1.CurrentRow.Index + 2).Value
                End If
                ' ShowCook2 disables the button again itself, and a detail click is needed to turn
                ' it back on.
                ToolStripButton2.Enabled = False
                Me.ShowCook2()
            End If
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' The refresh button rebuilds the list for the current mode instead of switching modes.
        Call refe2()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Switches to the per-menu mode, and later clicks and refreshes follow the "1A" branches.
        command1 = "1A"
        ShowCook1A()
    End Sub

    ''' <summary>
    ''' Closing first disposes the default Cooking2 instance, so Show builds a new form whose Load
    ''' runs again with the current field values. Calling Show alone would just bring an already
    ''' open form to the front.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Cooking2.Close()
        Cooking2.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataGridView2_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Styles DataGridView1 after binding: hides column 0, applies orange selection and beige
    ''' banding, and uses full-row selection, which the SelectedRows checks in the click handlers
    ''' rely on.
    ''' </summary>
    Sub ColorDG1()
        DataGridView1.Columns(0).Visible = False
        DataGridView1.RowTemplate.Height = 72
        DataGridView1.GridColor = Color.Orange
        DataGridView1.BackgroundColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Green
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.Bisque
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

    End Sub
    ''' <summary>
    ''' Applies the same styling as ColorDG1, for the mode "1A" list.
    ''' </summary>
    Sub ColorDG1A()
        DataGridView1.Columns(0).Visible = False
        DataGridView1.RowTemplate.Height = 72
        DataGridView1.GridColor = Color.Orange
        DataGridView1.BackgroundColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Green
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.Bisque
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige


    End Sub

    ''' <summary>
    ''' Styles the detail grid like DataGridView1 but with blue and lavender banding, which keeps
    ''' the two lists visually apart.
    ''' </summary>
    Sub ColorDG2()
        DataGridView2.RowTemplate.Height = 72
        DataGridView2.Columns(0).Visible = False
        DataGridView2.GridColor = Color.Orange
        DataGridView2.BackgroundColor = Color.White
        DataGridView2.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView2.DefaultCellStyle.SelectionForeColor = Color.Green

        DataGridView2.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView2.AllowUserToResizeColumns = False
        DataGridView2.RowsDefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView2.AlternatingRowsDefaultCellStyle.BackColor = Color.Lavender


    End Sub
    ''' <summary>
    ''' Applies the same styling as ColorDG2, for the mode "1A" detail list.
    ''' </summary>
    Sub ColorDG2A()

        DataGridView2.Columns(0).Visible = False
        DataGridView2.RowTemplate.Height = 72
        DataGridView2.GridColor = Color.Orange
        DataGridView2.BackgroundColor = Color.White
        DataGridView2.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView2.DefaultCellStyle.SelectionForeColor = Color.Green

        DataGridView2.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView2.AllowUserToResizeColumns = False
        DataGridView2.RowsDefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView2.AlternatingRowsDefaultCellStyle.BackColor = Color.Lavender
    End Sub
    ''' <summary>
    ''' Copies the clicked detail row into the public fields and is the only place that enables
    ''' ToolStripButton2.
    ''' </summary>
    Private Sub DataGridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.Click
        If DataGridView2.SelectedRows.Count > 0 Then
            ' In mode "1", columns 0–2 are IDKeyGenFood, NameFood and the count. In mode "1A",
            ' column 0 is still IDKeyGenFood, but the name is in column 2.
            IDgenKeyFood = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value
            namefood = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value
            numberfood = DataGridView2.Item(2, DataGridView2.CurrentRow.Index).Value
            ToolStripButton2.Enabled = True
            ' In mode "1A" the detail grid carries the QR code in column 1 and the table in column
            ' 3, so select1 and Table1 are taken from it, and namefood is re-read from column 2.
            If command1 = "1A" Then
                select1 = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value
                Table1 = DataGridView2.Item(3, DataGridView2.CurrentRow.Index).Value
                namefood = DataGridView2.Item(2, DataGridView2.CurrentRow.Index).Value

            End If
        End If
    End Sub
End Class
