''' <summary>
''' Tests the open-bills screen Form1 against seeded JasminQRCreate bills and JasminOrderFood
''' dishes, expecting only corp 999999's Ready bills Q1 and Q2, not the cancelled Q3 or the other
''' corp's Q9. Clicking a bill row fills the form's table, bill, customer and row-ID values, lists
''' that bill's dishes with their status in DataGridView2, and enables the cancel button
''' ToolStripButton7. That button opens PayCancel showing the bill; its Button3 writes Cancel with a
''' reason and zero money, drops the bill and clears the selection without leaving a database handle
''' open. Its Button4 closes it, leaving the bills and the selection as they were.
''' </summary>
Public Class OrderTests
    Inherits UiTest

    Public Sub New()
        MDIMain1.IDCorp = "999999"
        Exec("INSERT INTO JasminQRCreate (IDCorp, QRGenkeyShort, TableNumber, CustomersNumber, SaveDate1, Status, FoodCookingNumber) VALUES " &
             "('999999', 'Q1', '5', 2, '2026-12-15 12:00:00', 'Ready', 1), ('999999', 'Q2', '7', 3, '2026-12-15 12:05:00', 'Ready', 0), " &
             "('999999', 'Q3', '9', 1, '2026-12-15 11:00:00', 'Cancel', 0), ('111111', 'Q9', '1', 1, '2026-12-15 11:00:00', 'Ready', 0)")
        Exec("INSERT INTO JasminOrderFood (IDCorp, QRGenkeyShort, IDKeyGenFood, NameFood, PriceFood, Status) VALUES " &
             "('999999', 'Q2', 'F1', 'Tom Yum', 120, 'Cooking'), ('999999', 'Q2', 'F2', 'Pad Thai', 80, 'Order')")
    End Sub

    Private Function OpenBills() As String()
        Return Forms.Form1.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray()
    End Function

    <Fact>
    Sub TheOrdersScreenListsTheOpenBillsAndTheDishesOfTheChosenOne()
        Forms.Form1.Show()
        Assert.Equal({"Q1", "Q2"}, OpenBills())
        Assert.False(Forms.Form1.ToolStripButton7.Enabled)
        ClickRow(Forms.Form1.DataGridView1, 1)
        Assert.Equal({"7", "Q2", "3"}, {Forms.Form1.TableNumber, Forms.Form1.QRGenkeyShort, Forms.Form1.CustomersNumber})
        Assert.Equal("2", Forms.Form1.IDTBAUTOQRC)
        Assert.Equal({"Tom Yum/Cooking", "Pad Thai/Order"}, Forms.Form1.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & "/" & r.Cells(3).Value).ToArray())
        Assert.True(Forms.Form1.ToolStripButton7.Enabled)
    End Sub

    <Fact>
    Sub CancellingTheChosenBillWithAReasonDropsItFromTheList()
        Forms.Form1.Show()
        ClickRow(Forms.Form1.DataGridView1, 1)
        Forms.Form1.ToolStripButton7.PerformClick()
        Dim cancel As PayCancel = Forms.PayCancel
        Assert.Equal({"Q2", "7", "3"}, {cancel.Label5.Text, cancel.Label6.Text, cancel.Label7.Text})
        cancel.Button3.PerformClick()
        Assert.True(cancel.IsDisposed)
        Dim bill As DataRow = Rows("SELECT Status, StatusNote, StatusTH, ReceiveCustomerMoney FROM JasminQRCreate WHERE QRGenkeyShort = 'Q2'").Rows(0)
        Assert.Equal({"Cancel", "2.ลูกค้ายกเลิก", "ยกเลิก", "0"}, bill.ItemArray.Select(Function(v) CStr(v)).ToArray())
        Assert.Equal("Ready", Rows("SELECT Status FROM JasminQRCreate WHERE QRGenkeyShort = 'Q1'").Rows(0)(0))
        Assert.Equal({"Q1"}, OpenBills())
        Assert.Null(Forms.Form1.QRGenkeyShort)
        Assert.Null(Forms.Form1.DataGridView2.DataSource)
        Assert.False(Forms.Form1.ToolStripButton7.Enabled)
        Assert.Equal(0, OpenDatabaseFiles())
    End Sub

    <Fact>
    Sub ClosingPayCancelChangesNothing()
        Forms.Form1.Show()
        ClickRow(Forms.Form1.DataGridView1, 0)
        Forms.Form1.ToolStripButton7.PerformClick()
        Forms.PayCancel.Button4.PerformClick()
        Assert.Equal({"Ready", "Ready"}, Rows("SELECT Status FROM JasminQRCreate WHERE IDCorp = '999999' AND QRGenkeyShort <> 'Q3'").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal({"Q1", "Q2"}, OpenBills())
        Assert.Equal("Q1", Forms.Form1.QRGenkeyShort)
    End Sub
End Class
