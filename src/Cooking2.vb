' Shows the pending 'Order' rows of one dish for the QR keys picked on Cooking1, then lets the
' user mark them as cooking or sold out, with the option of printing a kitchen ticket first. Load
' runs ShowCook1, which fills the grid and keeps the row count and the rows in numfood1 and
' foodrows1. Each action button sets statusFood and statusFoodTH, then runs CookingFoodOrder to
' change the order rows. Only once the form has been disposed after that call does it run
' CookingQR, which adds the loaded counts to counters in JasminQRCreate, and then write lines to
' Cooking1's list box. Each query filters by the keys, food key and company id read from Cooking1
' and MDIMain1, using positional parameters added in the order their marks appear. Printing runs
' report2show, then Export, which renders EMF pages into m_streams, then Print, which draws one
' stream per page.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms

Public Class Cooking2
    ''' <summary>
    ''' Index into m_streams of the next page to draw. Print resets it to 0 and PrintPage advances
    ''' it by one per page.
    ''' </summary>
    Dim m_currentPageIndex As Integer
    ''' <summary>
    ''' Holds one in-memory EMF stream per rendered report page. Each Export call rebuilds it, and
    ''' PrintPage reads it in order.
    ''' </summary>
    Dim m_streams As IList(Of Stream)

    ''' <summary>
    ''' Set by each button handler before CookingFoodOrder and CookingQR run. It is written into the
    ''' UPDATE text and tested by CookingQR to pick which counter to raise.
    ''' </summary>
    Dim statusFood As String
    Dim statusFoodTH As String
    ''' <summary>
    ''' Read once, when the form is constructed.
    ''' </summary>
    Dim strconnection As String = MDIMain1.strconnection
    Dim numfood1 As Integer
    Dim foodrows1 As DataTable

    ''' <summary>
    ''' The grid is filled first. The two text boxes only echo the dish name and table text chosen
    ''' on Cooking1.
    ''' </summary>
    Private Sub Cooking2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ShowCook1()
        TextBox1.Text = Cooking1.namefood
        TextBox3.Text = Cooking1.Table1

    End Sub
    Sub ShowCook1()

        ' Set before binding so the bound rows get this height, because RowTemplate only shapes
        ' rows created after it is set.
        DataGridView1.RowTemplate.Height = 60

        Dim sqlstt As String, cn As OleDbConnection
        cn = New OleDbConnection(strconnection)
        With cn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With
        Dim dsinfra As New DataSet
        Dim da As New OleDbDataAdapter(New OleDbCommand(String.Empty, cn))
        ' Called before the two ID parameters are added because the IN-list marks come first in
        ' the SQL. With select1 "A1','B2" the parameter order is A1, B2, IDKeyGenFood, IDCorp,
        ' which matches the four "?" from left to right.
        Dim qrMarks As String = AddQRKeyParameters(da.SelectCommand)
        sqlstt = "SELECT JasminOrderFood.IDTBAUTO, JasminOrderFood.GenKeyAuto, JasminOrderFood.IDCorp, JasminOrderFood.QRGenkeyShort, JasminOrderFood.IDKeyGenFood, JasminOrderFood.NameFood," _
                 & " JasminOrderFood.PriceFood, JasminOrderFood.Status, JasminOrderFood.Savedate, JasminQRCreate.TableNumber" _
                 & " FROM  JasminOrderFood INNER JOIN JasminQRCreate ON JasminOrderFood.IDCorp = JasminQRCreate.IDCorp AND" _
                 & " JasminOrderFood.QRGenkeyShort = JasminQRCreate.QRGenkeyShort" _
                 & " WHERE  JasminOrderFood.QRGenkeyShort IN (" & qrMarks & ") AND (JasminOrderFood.IDKeyGenFood = ?)" _
                 & " AND (JasminOrderFood.Status = 'Order') AND (JasminOrderFood.IDCorp = ?) ORDER BY JasminQRCreate.IDTBAUTO"

        da.SelectCommand.CommandText = sqlstt
        da.SelectCommand.Parameters.AddWithValue("@IDKeyGenFood", If(Cooking1.IDgenKeyFood, ""))
        da.SelectCommand.Parameters.AddWithValue("@IDCorp", If(MDIMain1.IDCorp, ""))
        da.Fill(dsinfra, "modelist")
        cn.Close()
        ' The integer count reaches Text through implicit conversion, so three rows show "3".
        TextBox2.Text = dsinfra.Tables("modelist").Rows.Count()
        ' This row count is kept as the quantity for the printed ticket and the log, and the rows for
        ' the counter update. They are read now, while the rows are still 'Order'. After
        ' CookingFoodOrder runs they no longer match this query.
        numfood1 = dsinfra.Tables("modelist").Rows.Count()
        foodrows1 = dsinfra.Tables("modelist")

        ' The position-based header and hiding code below runs only when rows came back. An empty
        ' result unbinds the grid instead.
        If dsinfra.Tables("modelist").Rows.Count() <> 0 Then

            With DataGridView1
                .ReadOnly = True
                .DataSource = dsinfra.Tables("modelist")
                ' Indexes follow the SELECT list, from 0 IDTBAUTO to 9 TableNumber. Reordering the
                ' SELECT shifts both these headers and the columns ColorDG1 hides.
                .Columns(0).HeaderCell.Value = "IDTBAUTO"
                .Columns(1).HeaderCell.Value = "คิวอาร์"
                .Columns(2).HeaderCell.Value = "โต๊ะที่"
                .Columns(3).HeaderCell.Value = "ระเวลา"
                .Columns(4).HeaderCell.Value = "รหัสเมนู"
                .Columns(5).HeaderCell.Value = "ชื่อเมนู"
                .Columns(9).HeaderCell.Value = "โต๊ะที่"
                ' ColorDG1 hides columns 0–3 and 6–8, leaving only the food key, the dish name and
                ' the table number visible. Headers set above on hidden columns are never seen.
                Call ColorDG1()
            End With
        Else
            DataGridView1.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' An alternate listing: every 'Order' row of the food key whose QR row is 'Ready', across all
    ''' QR keys, with the order time. It binds the grid but does not touch numfood1 or foodrows1,
    ''' which the buttons use.
    ''' </summary>
    Sub ShowCook2A()

        DataGridView1.RowTemplate.Height = 72

        Dim sqlstt As String, cn As OleDbConnection
        cn = New OleDbConnection(strconnection)
        With cn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With
        Dim dsinfra As New DataSet
        ' CONVERT style 108 turns SaveDate1 into hh:mi:ss text, so ordering by that alias sorts by
        ' time of day only, and orders from different days interleave.
        sqlstt = "SELECT         JasminOrderFood.QRGenkeyShort,JasminOrderFood.NameFood, JasminQRCreate.TableNumber, CONVERT(varchar, JasminQRCreate.SaveDate1, 108) AS ConSavedate1
FROM            JasminOrderFood INNER JOIN
                         JasminQRCreate ON JasminOrderFood.IDCorp = JasminQRCreate.IDCorp AND JasminOrderFood.QRGenkeyShort = JasminQRCreate.QRGenkeyShort
WHERE        (JasminOrderFood.Status = 'Order') AND (JasminQRCreate.Status = 'Ready') AND (JasminOrderFood.IDKeyGenFood = ?) AND (JasminOrderFood.IDCorp = ?)
ORDER BY ConSavedate1"

        Dim da As New OleDbDataAdapter(sqlstt, cn)
        da.SelectCommand.Parameters.AddWithValue("@IDKeyGenFood", If(Cooking1.IDTBAUTOQRC, ""))
        da.SelectCommand.Parameters.AddWithValue("@IDCorp", If(MDIMain1.IDCorp, ""))
        da.Fill(dsinfra, "modelist")
        cn.Close()
        TextBox2.Text = dsinfra.Tables("modelist").Rows.Count()
        If dsinfra.Tables("modelist").Rows.Count() <> 0 Then

            With DataGridView1
                .ReadOnly = True
                .DataSource = dsinfra.Tables("modelist")
                ' These indexes match the four SELECT columns in order.
                .Columns(0).HeaderCell.Value = "คิวอาร์"
                .Columns(1).HeaderCell.Value = "ซื่อเมนู"
                .Columns(2).HeaderCell.Value = "โต๊ะที่"
                .Columns(3).HeaderCell.Value = "เวลาสั่ง"
                Call ColorDG2A()
            End With
            DataGridView1.RowTemplate.Height = 72
        Else
            DataGridView1.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves the rows ShowCook1 listed to the new status, using the same WHERE filter and stamping
    ''' SavedateCommand. Rows that left 'Order' in the meantime fail the Status test, so the number
    ''' changed can be lower than numfood1.
    ''' </summary>
    Sub CookingFoodOrder()

        Dim cn As OleDbConnection = New OleDbConnection(strconnection)
        With cn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With

        Dim cm As OleDbCommand = New OleDbCommand(String.Empty, cn)
        ' Added before the two ID parameters because the IN-list marks come before them in the
        ' UPDATE.
        Dim qrMarks As String = AddQRKeyParameters(cm)
        ' The status texts go into the SQL string itself, not into parameters. Both come from
        ' literals set by the button handlers just before this call.
        cm.CommandText = "UPDATE  JasminOrderFood SET Status ='" & statusFood & "',StatusTH ='" & statusFoodTH & "',SavedateCommand=getdate()  where JasminOrderFood.QRGenkeyShort IN (" & qrMarks & ")" _
             & " AND (JasminOrderFood.IDKeyGenFood = ?) AND (JasminOrderFood.Status = 'Order') AND (JasminOrderFood.IDCorp = ?)"
        cm.Parameters.AddWithValue("@IDKeyGenFood", If(Cooking1.IDgenKeyFood, ""))
        cm.Parameters.AddWithValue("@IDCorp", If(MDIMain1.IDCorp, ""))
        ' If the update or any step after it throws, the error box appears, log code 4101 is
        ' written and the form stays open. The connection is closed on either path.
        Try

            cm.ExecuteNonQuery()
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4100 : Account created")
            ' Refreshes Form1 and disables its ToolStripButton7 before this dialog closes.
            Form1.ShowAll2()
            Form1.ToolStripButton7.Enabled = False
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4101 : Account create fail")
        End Try
        cn.Close()
    End Sub
    ''' <summary>
    ''' A variant that updates every 'Order' row of the food key and company with no QR-key filter
    ''' and leaves StatusTH unchanged. Its only parameters are the two IDs, in SQL order.
    ''' </summary>
    Sub CookingFoodOrder2()

        Dim cn As OleDbConnection = New OleDbConnection(strconnection)
        With cn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With

        Dim cm As OleDbCommand = New OleDbCommand("UPDATE  JasminOrderFood SET Status ='" & statusFood & "',SavedateCommand=getdate()  where " _
             & " (JasminOrderFood.IDKeyGenFood = ?) AND (JasminOrderFood.Status = 'Order') AND (JasminOrderFood.IDCorp = ?)", cn)
        cm.Parameters.AddWithValue("@IDKeyGenFood", If(Cooking1.IDgenKeyFood, ""))
        cm.Parameters.AddWithValue("@IDCorp", If(MDIMain1.IDCorp, ""))
        Try

            cm.ExecuteNonQuery()
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4100 : Account created")
            Form1.ShowAll2()
            Form1.ToolStripButton7.Enabled = False
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4101 : Account create fail")
        End Try
        cn.Close()
    End Sub
    ''' <summary>
    ''' Reads foodrows1 as filled at load, so ShowCook1 must have run first. If no rows were loaded,
    ''' sumorder stays "0" and the counters do not change.
    ''' </summary>
    Sub CookingQR()

        Dim cn As OleDbConnection = New OleDbConnection(strconnection)
        With cn
            If .State = ConnectionState.Open Then .Close()
            .ConnectionString = strconnection
            .Open()
        End With
        Dim cm As OleDbCommand = New OleDbCommand(String.Empty, cn)
        ' Each QR row adds the rows of its own key taken when the dialog loaded, not the number of
        ' rows the order update actually changed: one CASE a row, whose parameter comes ahead of
        ' the IN-list marks.
        Dim sumorder As String = "0"
        ' Trace: loaded keys Q1, Q1, Q2 and select1 "Q1','Q2" give Row0=Q1, Row1=Q1, Row2=Q2, then
        ' QRGenkeyShort0=Q1, QRGenkeyShort1=Q2, then IDCorp. That is six values for six marks, in
        ' SQL order. The rows are read by column name, so ShowCook1's SELECT must keep
        ' QRGenkeyShort.
        For Each row As DataRow In foodrows1.Rows
            cm.Parameters.AddWithValue("@Row" & cm.Parameters.Count, row("QRGenkeyShort"))
            sumorder &= " + CASE WHEN JasminQRCreate.QRGenkeyShort = ? THEN 1 ELSE 0 END"
        Next
        Dim qrMarks As String = AddQRKeyParameters(cm)

        ' Only the exact text "Sold Out" reaches the cancel counter. Both "Cooking" handlers fall
        ' through to the cooking counter.
        If statusFood = "Sold Out" Then

            ' With two rows loaded for Q1 and one for Q2, Q1 gets FoodCancelNumber + 2 and Q2
            ' gets + 1.
            cm.CommandText = "UPDATE  JasminQRCreate SET FoodCancelNumber = FoodCancelNumber + " & sumorder & "  where JasminQRCreate.QRGenkeyShort IN (" & qrMarks & ") " _
                & " AND (JasminQRCreate.Status = 'Ready') AND (JasminQRCreate.IDCorp = ?)"
        Else
            cm.CommandText = "UPDATE  JasminQRCreate SET FoodCookingNumber = FoodCookingNumber + " & sumorder & "  where JasminQRCreate.QRGenkeyShort IN (" & qrMarks & ") " _
                & " AND (JasminQRCreate.Status = 'Ready') AND (JasminQRCreate.IDCorp = ?)"
        End If
        ' This follows the IN-list marks to match the single trailing "?".
        cm.Parameters.AddWithValue("@IDCorp", If(MDIMain1.IDCorp, ""))

        ' On success this repeats the Form1 refresh and the Close call already made by
        ' CookingFoodOrder. On failure it shows the same message and log code 4101.
        Try

            cm.ExecuteNonQuery()
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4100 : Account created")
            Form1.ShowAll2()
            Form1.ToolStripButton7.Enabled = False
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("ไม่สามารถเพิ่มข้อมูลในระบบได้ -4101", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Classlogs.LogsSave(MDIMain1.IDCorp, MDIMain1.IDUSER, "4101 : Account create fail")
        End Try
        cn.Close()
    End Sub

    ''' <summary>
    ''' Turns Cooking1.select1 into one positional "?" per QR key and adds a matching parameter for
    ''' each, in order. OLE DB binds parameters by position, not name, so callers must run this
    ''' after adding the parameters of any marks that stand before the returned ones in their SQL. The keys
    ''' are split on "','", so "A1','B2" gives two parameters and returns "?, ?". A string without
    ''' that separator gives a single key.
    ''' </summary>
    Private Function AddQRKeyParameters(ByVal cmd As OleDbCommand) As String
        ' Split always returns at least one element, so the IN list is never empty.
        ' StringSplitOptions.None keeps empty pieces, so "A1','" gives A1 plus an empty key.
        Dim keys() As String = Cooking1.select1.Split(New String() {"','"}, StringSplitOptions.None)
        Dim marks As New List(Of String)()
        For i As Integer = 0 To keys.Length - 1
            ' The index suffix keeps the names distinct. OLE DB binds by position, so only the
            ' order of adding matters.
            cmd.Parameters.AddWithValue("@QRGenkeyShort" & i, keys(i))
            marks.Add("?")
        Next
        Return String.Join(", ", marks)
    End Function

    ''' <summary>
    ''' Styles the ShowCook2A grid with bluish alternating rows, full-row selection, wrapped text
    ''' and fixed column widths. It hides no columns.
    ''' </summary>
    Sub ColorDG2A()
        DataGridView1.RowTemplate.Height = 72
        DataGridView1.GridColor = Color.Orange
        DataGridView1.BackgroundColor = Color.White
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.Orange
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Green
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.RowsDefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.Lavender
    End Sub
    ''' <summary>
    ''' Same styling as ColorDG1 with Bisque and Beige rows, but it hides only column 0.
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
    ''' Expects the ten-column layout bound by ShowCook1. The indexes below are positions in its
    ''' SELECT list.
    ''' </summary>
    Sub ColorDG1()
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False

        ' This height affects only rows created later. The bound rows already took the 60 set in
        ' ShowCook1 before binding.
        DataGridView1.RowTemplate.Height = 60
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
    ''' Marks the listed orders as cooking without printing. The list-box lines record the count
    ''' captured at load, not a fresh query.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        statusFood = "Cooking"
        statusFoodTH = "ปรุงอาหาร"
        Call CookingFoodOrder()
        ' The order update closes the dialog only when it succeeded; otherwise nothing was cooked.
        If Not IsDisposed Then Exit Sub
        ' The counters are raised only after the order rows have changed, which keeps the two
        ' tables in step for a successful click.
        Call CookingQR()
        Cooking1.refe1()
        Cooking1.refe2()


        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : = = = = = = = = = = = =")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : ปรุงอาหาร ")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : " & Cooking1.IDgenKeyFood & " - " & Cooking1.namefood)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : จำนวน : " & numfood1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : โต๊ะที่ : " & Cooking1.Table1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : คิวอาร์ : " & Cooking1.select1)
        ' Scrolls Cooking1's list so the newest line is visible.
        Cooking1.ListBox1.TopIndex = Cooking1.ListBox1.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Works like Button1 but renders and prints the ticket first. Print throws when there is no
    ''' rendered page or no valid default printer, and nothing here catches it, so the click then
    ''' ends before any row changes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        statusFood = "Cooking"
        ' Writes a different Thai label to StatusTH than Button1 does, for the same "Cooking"
        ' status.
        statusFoodTH = "ทำอาหาร"
        Call report2show()
        Call Print()
        Call CookingFoodOrder()
        ' The order update closes the dialog only when it succeeded; otherwise nothing was cooked.
        If Not IsDisposed Then Exit Sub
        Call CookingQR()

        Cooking1.refe1()
        Cooking1.refe2()


        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : = = = = = = = = = = = =")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : ปรุงอาหาร ")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : " & Cooking1.IDgenKeyFood & " - " & Cooking1.namefood)


        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : จำนวน : " & numfood1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : โต๊ะที่ : " & Cooking1.Table1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : คิวอาร์ : " & Cooking1.select1)

        Cooking1.ListBox1.TopIndex = Cooking1.ListBox1.Items.Count - 1

    End Sub
    ''' <summary>
    ''' Fills the report parameters from Cooking1's selection and the loaded count, redraws the
    ''' viewer, then renders the pages. It must run before Print, which needs the streams that
    ''' Export leaves in m_streams.
    ''' </summary>
    Sub report2show()
        Dim paramTable As New ReportParameter("TableNo", Cooking1.Table1)
        Dim paramMenuID As New ReportParameter("MenuID", Cooking1.IDgenKeyFood)
        Dim paramMenuName As New ReportParameter("MenuName", Cooking1.namefood)
        ' numfood1 reaches the string-typed constructor through implicit conversion, so three rows
        ' become "3".
        Dim paramMenuNumber As New ReportParameter("MenuNumber", numfood1)
        Dim paramQRID As New ReportParameter("QRID", Cooking1.select1)
        ' The en-US culture fixes the Gregorian calendar, so a machine set to a Thai culture still
        ' prints the Western year in this pattern rather than a Buddhist-era year.
        Dim paramDate As New ReportParameter("PrintDate", DateTime.Now.ToString("dd-MM-yyyy HH:mm:ss", New Globalization.CultureInfo("en-US")))
        Me.ReportViewer1.LocalReport.SetParameters(paramTable)
        Me.ReportViewer1.LocalReport.SetParameters(paramMenuID)
        Me.ReportViewer1.LocalReport.SetParameters(paramMenuName)
        Me.ReportViewer1.LocalReport.SetParameters(paramMenuNumber)
        Me.ReportViewer1.LocalReport.SetParameters(paramQRID)
        Me.ReportViewer1.LocalReport.SetParameters(paramDate)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ' Of the three ZoomMode assignments, only the last stays in effect.
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth
        Me.ReportViewer1.ZoomMode = ZoomMode.FullPage
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        ' Renders from the LocalReport itself, independent of the viewer's display and zoom
        ' settings.
        Export(Me.ReportViewer1.LocalReport)

    End Sub

    ''' <summary>
    ''' Closes the dialog without changing any rows.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Renders the report as EMF images. The renderer asks CreateStream for a new stream for each
    ''' page, so afterward m_streams holds one stream per page, in page order.
    ''' </summary>
    Private Sub Export(ByVal report As Microsoft.Reporting.WinForms.LocalReport)

        ' A 2 by 8 inch page with zero margins sizes each image for a narrow ticket.
        Dim deviceInfo As String = "<DeviceInfo>" +
      "<OutputFormat>EMF</OutputFormat>" +
      "<PageWidth>2in</PageWidth>" +
      "<PageHeight>8in</PageHeight>" +
      "<MarginTop>0in</MarginTop>" +
      "<MarginLeft>0in</MarginLeft>" +
      "<MarginRight>0in</MarginRight>" +
      "<MarginBottom>0in</MarginBottom>" +
      "</DeviceInfo>"

        Dim warnings() As Warning
        ' A fresh list each time drops the pages of any earlier render.
        m_streams = New List(Of Stream)()
        report.Render("Image", deviceInfo, New Microsoft.Reporting.WinForms.CreateStreamCallback(AddressOf CreateStream), warnings)
        ' Rewound so the Metafile constructor in PrintPage reads each stream from its first byte.
        For Each stream As Stream In m_streams
            stream.Position = 0
        Next
    End Sub

    ''' <summary>
    ''' Prints through a new PrintDocument on the default printer. PrintPage is raised once per page
    ''' until it reports no more pages.
    ''' </summary>
    Private Sub Print()

        If m_streams Is Nothing OrElse m_streams.Count = 0 Then

            Throw New Exception("Error: no stream to print.")
        End If
        Dim printDoc As New PrintDocument()

        If Not printDoc.PrinterSettings.IsValid Then

            Throw New Exception("Error: cannot find the default printer.")
        Else
            AddHandler printDoc.PrintPage, AddressOf PrintPage
            ' Reset before printing so the first PrintPage call draws stream 0.
            m_currentPageIndex = 0
            printDoc.Print()
        End If
    End Sub
    Private Sub PrintPage(sender As Object, ev As PrintPageEventArgs)

        Dim pageImage As Metafile = New Metafile(m_streams(m_currentPageIndex))
        ' PageBounds covers the whole sheet while the drawing origin sits at the printable area,
        ' so the hard margins are subtracted to line the image up with the sheet edge. With
        ' HardMarginX 12 and Left 0, the image starts at -12, in hundredths of an inch.
        Dim adjustedRect As Rectangle = New Rectangle(ev.PageBounds.Left - CInt(ev.PageSettings.HardMarginX), ev.PageBounds.Top - CInt(ev.PageSettings.HardMarginY), ev.PageBounds.Width, ev.PageBounds.Height)
        ' Draw a white background for the report.
        ev.Graphics.FillRectangle(Brushes.White, adjustedRect)
        ' Draw the report content.
        ev.Graphics.DrawImage(pageImage, adjustedRect)
        ' With two streams, the index becomes 1 and then 2, so HasMorePages is True after the
        ' first page and False after the second.
        pageImage.Dispose()
        ' Prepare for the Next page.
        m_currentPageIndex += 1
        ' Specify if more pages are needed.
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub
    ''' <summary>
    ''' Callback from Render. It ignores all its arguments and appends a new MemoryStream, which
    ''' Render then writes one page into.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream
        Dim stream As Stream = New MemoryStream()
        m_streams.Add(stream)
        Return stream

    End Function

    ''' <summary>
    ''' Marks the listed orders as sold out. CookingQR then adds the count to the cancel counter
    ''' instead of the cooking counter.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        statusFood = "Sold Out"
        statusFoodTH = "อาหารหมด"
        Call CookingFoodOrder()
        ' The order update closes the dialog only when it succeeded; otherwise nothing was cooked.
        If Not IsDisposed Then Exit Sub
        Call CookingQR()

        Cooking1.refe1()
        Cooking1.refe2()


        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : = = = = = = = = = = = =")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : อาหารหมด")
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : " & Cooking1.IDgenKeyFood & " - " & Cooking1.namefood)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : จำนวน : " & numfood1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : โต๊ะที่ : " & Cooking1.Table1)
        Cooking1.ListBox1.Items.Add(Now.ToLongTimeString & " : คิวอาร์ : " & Cooking1.select1)
        Cooking1.ListBox1.TopIndex = Cooking1.ListBox1.Items.Count - 1
    End Sub
End Class
