Imports System.Drawing.Imaging
Imports System.Reflection

Public Class MenuTests
    Inherits UiTest

    ''' <summary>
    ''' Same file is written as a PNG for the seeded dishes and later handed to FoodNew1 in place of
    ''' a chosen file, so the blob check on the new dish can compare bytes.
    ''' </summary>
    Private ReadOnly picture As String = Path.Combine(Folder, "dish.png")

    Public Sub New()
        MDIMain1.IDCorp = "999999"
        ' An 8x8 blank bitmap is enough to give every row a decodable image, so PictureBox1 can
        ' show one once a row is clicked.
        Using b As New Bitmap(8, 8)
            b.Save(picture, ImageFormat.Png)
        End Using
        ' Each string holds the first five column values. Only 1001 and 1002 are enabled dishes of
        ' the current corp; the disabled one and the other corp's one are there to be filtered
        ' out.
        For Each dish As String In {"'999999', '1001', 'Tom Yum', 120, 'Enable'", "'999999', '1002', 'Pad Thai', 80, 'Enable'",
                                    "'999999', '1003', 'Old Dish', 50, 'Disabled'", "'111111', '1004', 'Other Shop', 60, 'Enable'"}
            ' BitConverter gives "89-50-..." style hex, and stripping the dashes turns it into a
            ' SQLite x'...' blob literal holding the PNG bytes.
            Exec("INSERT INTO JasminFood (IDCorp, IDKeyGenFood, NameFood, PriceFood, Status, PicturesFood) VALUES (" & dish & ", x'" & BitConverter.ToString(File.ReadAllBytes(picture)).Replace("-", "") & "')")
        Next
    End Sub

    Private Function MenuNames() As String()
        ' Cell 3 is read as the dish name; the asserts below depend on that column position.
        Return Forms.FoodMain1.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToArray()
    End Function

    <Fact>
    Sub TheMenuListShowsTheEnabledDishesAndHidingOneDropsIt()
        Forms.FoodMain1.Show()
        ' The disabled dish and the other corp's dish must not appear, and Pad Thai is expected
        ' before Tom Yum.
        Assert.Equal({"Pad Thai", "Tom Yum"}, MenuNames())
        ' The hide button stays disabled until a row is chosen.
        Assert.False(Forms.FoodMain1.ToolStripButton7.Enabled)
        ' Index 1 is Tom Yum given the order asserted above.
        ClickRow(Forms.FoodMain1.DataGridView1, 1)
        Assert.Equal("Tom Yum", Forms.FoodMain1.TextBox1.Text)
        Assert.Equal("120", Forms.FoodMain1.TextBox2.Text)
        Assert.NotNull(Forms.FoodMain1.PictureBox1.Image)
        ' Set before the click so the base class's timer answers the confirmation box with Yes.
        Answer = DialogResult.Yes
        Forms.FoodMain1.ToolStripButton7.PerformClick()
        Assert.Equal({"Pad Thai"}, MenuNames())
        Assert.Equal("Disabled", Rows("SELECT Status FROM JasminFood WHERE NameFood = 'Tom Yum'").Rows(0)(0))
        ' A connection left open by the form would keep a handle on the database file and make
        ' this count nonzero.
        Assert.Equal(0, OpenDatabaseFiles())
    End Sub

    <Fact>
    Sub AnsweringNoKeepsTheDish()
        Forms.FoodMain1.Show()
        ' Index 0 is Pad Thai; with No answered the list must stay unchanged.
        ClickRow(Forms.FoodMain1.DataGridView1, 0)
        Answer = DialogResult.No
        Forms.FoodMain1.ToolStripButton7.PerformClick()
        Assert.Equal({"Pad Thai", "Tom Yum"}, MenuNames())
    End Sub

    <Fact>
    Sub ANewDishFromFoodNew1AppearsInTheMenuList()
        Forms.FoodMain1.Show()
        Forms.FoodMain1.ToolStripButton6.PerformClick()
        Dim dish As FoodNew1 = Forms.FoodNew1
        Assert.True(dish.Visible)
        ' The picture is the file that the open-file dialog would hand back.
        GetType(FoodNew1).GetField("pathpic", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dish, picture)
        dish.TextBox1.Text = "Som Tam"
        ' With only a name filled, saving stays disabled; the price enables it.
        Assert.False(dish.Button2.Enabled)
        dish.TextBox2.Text = "65"
        Assert.True(dish.Button2.Enabled)
        dish.Button2.PerformClick()
        Assert.True(dish.IsDisposed)
        Assert.Equal({"Som Tam", "Pad Thai", "Tom Yum"}, MenuNames())
        Dim row As DataRow = Rows("SELECT IDKeyGenFood, PriceFood, PicturesFood, Status FROM JasminFood WHERE NameFood = 'Som Tam'").Rows(0)
        ' The generated ID is expected to be four digits with no leading zero, e.g. 1000 to 9999.
        Assert.Matches("^[1-9][0-9]{3}$", CStr(row(0)))
        ' PriceFood comes back as a Decimal, so 65D rather than 65 is compared.
        Assert.Equal(65D, row(1))
        Assert.Equal(File.ReadAllBytes(picture), row(2))
        Assert.Equal("Enable", row(3))
    End Sub

    <Fact>
    Sub ThePriceBoxTakesDigitsOnly()
        AssertTakesDigitsOnly(Forms.FoodNew1.TextBox2)
    End Sub
End Class
