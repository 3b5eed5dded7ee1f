''' <summary>
''' Exercises the kitchen screens Cooking1 and Cooking2, and the orders screen Form1, against a
''' seeded database, checking both what the grids show and the rows written back. The constructor
''' logs in as business 999999. It seeds bills Q1 and Q2 in 'Ready', a cancelled Q3 and a bill Q9 of
''' another business, each with Tom Yum or Pad Thai orders. Shown, Statuses and Counters read back
''' grid text, order statuses and a bill's cooked/cancelled counters. OpenCookingForTomYumOfTable5
''' walks the by-table path up to the Cooking2 dialog, and several tests also check that no database
''' file stays open.
''' </summary>
Public Class KitchenTests
    Inherits UiTest

    Public Sub New()
        MDIMain1.IDCorp = "999999"
        MDIMain1.IDUSER = "demo"
        ' Q3 ('Cancel') and Q9 (business 111111) are seeded so the tests can check that neither
        ' ever shows.
        Exec("INSERT INTO JasminQRCreate (IDCorp, QRGenkeyShort, TableNumber, CustomersNumber, SaveDate1, Status) VALUES " &
             "('999999', 'Q1', '5', 2, '2026-12-15 12:00:00', 'Ready'), ('999999', 'Q2', '7', 3, '2026-12-15 12:05:00', 'Ready'), " &
             "('999999', 'Q3', '9', 1, '2026-12-15 11:00:00', 'Cancel'), ('111111', 'Q9', '1', 1, '2026-12-15 11:00:00', 'Ready')")
        ' Q1 has two Tom Yum and one Pad Thai in 'Order' plus one sold-out Tom Yum, so its waiting
        ' counts are Tom Yum 2 and Pad Thai 1. Across tables Tom Yum waits 3 times: Q1's two plus
        ' Q2's one.
        Exec("INSERT INTO JasminOrderFood (IDCorp, QRGenkeyShort, IDKeyGenFood, NameFood, PriceFood, Status) VALUES " &
             "('999999', 'Q1', 'F1', 'Tom Yum', 120, 'Order'), ('999999', 'Q1', 'F1', 'Tom Yum', 120, 'Order'), " &
             "('999999', 'Q1', 'F2', 'Pad Thai', 80, 'Order'), ('999999', 'Q1', 'F1', 'Tom Yum', 120, 'Sold Out'), " &
             "('999999', 'Q2', 'F1', 'Tom Yum', 120, 'Order'), ('999999', 'Q3', 'F1', 'Tom Yum', 120, 'Order'), " &
             "('111111', 'Q9', 'F1', 'Tom Yum', 120, 'Order')")
    End Sub

    ''' <summary>The visible cells of each row, joined by spaces.</summary>
    Private Shared Function Shown(ByVal grid As DataGridView) As String()
        ' Hidden columns are skipped, so the hidden key columns never appear in the compared text.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(
            Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.OwningColumn.Visible).Select(Function(c) c.Value))).ToArray()
    End Function

    Private Function Statuses(ByVal qr As String, ByVal dish As String) As String()
        ' A row never cooked or sold out has a null StatusTH, which reads as "Order/" or "Sold
        ' Out/".
        Return Rows("SELECT Status || '/' || IFNULL(StatusTH, '') FROM JasminOrderFood WHERE QRGenkeyShort = '" & qr & "' AND IDKeyGenFood = '" & dish & "' ORDER BY IDTBAUTO").
            Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Private Function Counters(ByVal qr As String) As String
        ' Takes the first matching bill; each seeded key names a single bill.
        Dim r As DataRow = Rows("SELECT FoodCookingNumber, FoodCancelNumber FROM JasminQRCreate WHERE QRGenkeyShort = '" & qr & "'").Rows(0)
        Return r(0) & "/" & r(1)
    End Function

    ''' <summary>Kitchen by table: chooses table Q1 and its first dish (Tom Yum, 2 waiting), then opens Cooking2.</summary>
    Private Function OpenCookingForTomYumOfTable5() As Cooking2
        Forms.Cooking1.Show()
        ClickRow(Forms.Cooking1.DataGridView1, 0)
        ClickRow(Forms.Cooking1.DataGridView2, 0)
        Forms.Cooking1.ToolStripButton2.PerformClick()
        Dim dialog As Cooking2 = Forms.Cooking2
        Assert.Equal({"Tom Yum", "2", "5"}, {dialog.TextBox1.Text, dialog.TextBox2.Text, dialog.TextBox3.Text})
        Return dialog
    End Function

    <Fact>
    Sub KitchenByTableListsTheWaitingTablesThenTheDishesOfTheChosenOne()
        Forms.Cooking1.Show()
        ' The last figure is the bill's waiting orders. Q1 has 3 (two Tom Yum, one Pad Thai),
        ' while Q3 and Q9 are left out.
        Assert.Equal({"Q1 5 12:00:00 3", "Q2 7 12:05:00 1"}, Shown(Forms.Cooking1.DataGridView1))
        Assert.Equal(72, Forms.Cooking1.DataGridView1.Rows(0).Height)
        ClickRow(Forms.Cooking1.DataGridView1, 0)
        ' The sold-out Tom Yum is not counted, so Q1 shows Tom Yum 2, not 3.
        Assert.Equal({"Tom Yum 2", "Pad Thai 1"}, Shown(Forms.Cooking1.DataGridView2))
        ' Cooking needs a chosen dish, not just a chosen table.
        Assert.False(Forms.Cooking1.ToolStripButton2.Enabled)
        ClickRow(Forms.Cooking1.DataGridView2, 1)
        Assert.True(Forms.Cooking1.ToolStripButton2.Enabled)
        ' Row 1 of the dishes grid is Pad Thai, so the selection fields name F2 with table Q1/5.
        Assert.Equal({"F2", "Pad Thai", "Q1", "5"}, {Forms.Cooking1.IDgenKeyFood, Forms.Cooking1.namefood, Forms.Cooking1.select1, Forms.Cooking1.Table1})
        Assert.Equal(0, OpenDatabaseFiles())
    End Sub

    <Fact>
    Sub KitchenByDishListsTheWaitingDishesThenTheTablesWaitingForTheChosenOne()
        Forms.Cooking1.Show()
        Forms.Cooking1.ToolStripButton4.PerformClick()
        ' F1 counts 3: Q1's two waiting plus Q2's one. The sold-out row and Q3/Q9 are excluded.
        Assert.Equal({"F1 Tom Yum 3", "F2 Pad Thai 1"}, Shown(Forms.Cooking1.DataGridView1))
        ClickRow(Forms.Cooking1.DataGridView1, 0)
        ' One row per waiting order, so Q1 appears twice and Q2 once, in that order.
        Assert.Equal({"Q1 Tom Yum 5 12:00:00", "Q1 Tom Yum 5 12:00:00", "Q2 Tom Yum 7 12:05:00"}, Shown(Forms.Cooking1.DataGridView2))
        Assert.Equal(0, OpenDatabaseFiles())
    End Sub

    <Fact>
    Sub RefreshReloadsTheQueueInTheCurrentMode()
        Forms.Cooking1.Show()
        Forms.Cooking1.ToolStripButton4.PerformClick()
        Exec("INSERT INTO JasminOrderFood (IDCorp, QRGenkeyShort, IDKeyGenFood, NameFood, Status) VALUES ('999999', 'Q2', 'F2', 'Pad Thai', 'Order')")
        Forms.Cooking1.ToolStripButton5.PerformClick()
        Assert.Equal({"F1 Tom Yum 3", "F2 Pad Thai 2"}, Shown(Forms.Cooking1.DataGridView1))
        ' After refresh command1 still holds the dish view's value, so the reload stayed in that
        ' mode.
        Assert.Equal("1A", Forms.Cooking1.command1)
    End Sub

    <Fact>
    Sub CookingChangesTheOrderRowsCountsThemOnTheBillAndLogsInTheKitchenList()
        Forms.Form1.Show()
        ' Form1 is opened with Q1 chosen so the test can see its dishes and buttons after cooking
        ' elsewhere.
        ClickRow(Forms.Form1.DataGridView1, 0)
        Dim logs As Integer = Rows("SELECT * FROM JasminLogs").Rows.Count
        Dim dialog As Cooking2 = OpenCookingForTomYumOfTable5()
        dialog.Button1.PerformClick()
        Assert.True(dialog.IsDisposed)
        ' Only the rows still in 'Order' change: the sold-out one and the other table's stay.
        Assert.Equal({"Cooking/ปรุงอาหาร", "Cooking/ปรุงอาหาร", "Sold Out/"}, Statuses("Q1", "F1"))
        Assert.Equal({"Order/"}, Statuses("Q2", "F1"))
        ' FoodCookingNumber rises by the 2 rows that changed, and Q2's counter is untouched.
        Assert.Equal("2/0", Counters("Q1"))
        Assert.Equal("0/0", Counters("Q2"))
        ' Cooking writes two log rows. The newest carries business 999999, user demo and code
        ' 4100.
        Assert.Equal(logs + 2, Rows("SELECT * FROM JasminLogs").Rows.Count)
        Assert.Equal("999999|demo|4100 : Account created", LastLog())
        Dim lines As String() = Forms.Cooking1.ListBox1.Items.Cast(Of String).ToArray()
        Assert.Equal(6, lines.Length)
        Assert.EndsWith(" : F1 - Tom Yum", lines(2))
        Assert.EndsWith(" : จำนวน : 2", lines(3))
        Assert.EndsWith(" : โต๊ะที่ : 5", lines(4))
        ' Q1's waiting count falls from 3 to 1, leaving only Pad Thai.
        Assert.Equal({"Q1 5 12:00:00 1", "Q2 7 12:05:00 1"}, Shown(Forms.Cooking1.DataGridView1))
        ' The orders screen shows the new status of the chosen bill's dishes.
        Assert.Equal({"Tom Yum 120 Cooking", "Tom Yum 120 Cooking", "Pad Thai 80 Order", "Tom Yum 120 Sold Out"}, Shown(Forms.Form1.DataGridView2))
        ' Form1's cancel button is off again, so its chosen bill was reset.
        Assert.False(Forms.Form1.ToolStripButton7.Enabled)
    End Sub

    <Fact>
    Sub SoldOutChangesTheOrderRowsAndCountsThemAsCancelled()
        OpenCookingForTomYumOfTable5().Button3.PerformClick()
        Assert.Equal({"Sold Out/อาหารหมด", "Sold Out/อาหารหมด", "Sold Out/"}, Statuses("Q1", "F1"))
        ' Sold out raises FoodCancelNumber, not FoodCookingNumber, by the 2 rows changed.
        Assert.Equal("0/2", Counters("Q1"))
        Assert.EndsWith(" : อาหารหมด", Forms.Cooking1.ListBox1.Items(1))
    End Sub

    <Fact>
    Sub CookingFromTheDishViewCooksTheChosenTableOnly()
        Forms.Cooking1.Show()
        Forms.Cooking1.ToolStripButton4.PerformClick()
        ClickRow(Forms.Cooking1.DataGridView1, 0)
        ' Row 2 of the dish view is Q2's Tom Yum; see the row order checked above.
        ClickRow(Forms.Cooking1.DataGridView2, 2)
        Forms.Cooking1.ToolStripButton2.PerformClick()
        Assert.Equal({"Tom Yum", "1", "7"}, {Forms.Cooking2.TextBox1.Text, Forms.Cooking2.TextBox2.Text, Forms.Cooking2.TextBox3.Text})
        Forms.Cooking2.Button1.PerformClick()
        Assert.Equal({"Cooking/ปรุงอาหาร"}, Statuses("Q2", "F1"))
        ' Q1's Tom Yum rows stay as seeded.
        Assert.Equal({"Order/", "Order/", "Sold Out/"}, Statuses("Q1", "F1"))
        Assert.Equal("1/0", Counters("Q2"))
    End Sub

    <Fact>
    Sub SeveralQRKeysInOneSelectionEachGetAParameterAndTheirOwnCount()
        Forms.Cooking1.Show()
        ' Two keys joined by "','" form one selection, and Cooking2 counts 3 waiting Tom Yum
        ' across them.
        Forms.Cooking1.select1 = "Q1','Q2"
        Forms.Cooking1.IDgenKeyFood = "F1"
        Forms.Cooking2.Show()
        Assert.Equal("3", Forms.Cooking2.TextBox2.Text)
        Forms.Cooking2.Button1.PerformClick()
        ' Each bill's counter rises by its own rows: 2 for Q1, 1 for Q2.
        Assert.Equal({"2/0", "1/0"}, {Counters("Q1"), Counters("Q2")})
    End Sub

    <Fact>
    Sub PrintingSpoolsTheKitchenTicketThenCooks()
        ' The kitchen ticket is expected as a new PDF in the user's PDF folder.
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(pdfs)
        Dim before As Integer = Directory.GetFiles(pdfs, "*.pdf").Length
        OpenCookingForTomYumOfTable5().Button2.PerformClick()
        ' Printing writes StatusTH ทำอาหาร, where Button1 writes ปรุงอาหาร.
        Assert.Equal({"Cooking/ทำอาหาร", "Cooking/ทำอาหาร", "Sold Out/"}, Statuses("Q1", "F1"))
        Assert.Equal("2/0", Counters("Q1"))
        Dim waited As Integer = 0
        ' Printing finishes after the click returns, so the test polls every 500 ms for up to 60
        ' seconds.
        While Directory.GetFiles(pdfs, "*.pdf").Length = before AndAlso waited < 60000
            Threading.Thread.Sleep(500)
            waited += 500
        End While
        Assert.Equal(before + 1, Directory.GetFiles(pdfs, "*.pdf").Length)
    End Sub
End Class
