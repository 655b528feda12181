''' <summary>
''' Tests drive Form1 and its settings form, Form8, through their default instances, each test on
''' its own temporary folder of DB1.db and DB2.db. Sql reads and writes those files directly, so
''' each test can seed data and check what the forms saved. The helpers build on each other in a
''' fixed order: Open, then Start, then Settings, then MoveUp. Start needs Open twice, first so Load
''' creates the tables and again so Load reads the seeded rows. Dispose deletes the folder and both
''' files.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the database files that Form1 created in the folder.
        Directory.Delete(dir, True)
    End Sub

    ' Runs SQL with positional parameters on one of this test's files and returns its rows as
    ' texts joined by "|".
    Private Function Sql(file As String, text As String, ParamArray values() As Object) As List(Of String)
        Dim rows As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" + Path.Combine(dir, file))
            cn.Open()
            Dim cmd As New SqliteCommand(text, cn)
            For Each v In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Using rd = cmd.ExecuteReader()
                Do While rd.Read()
                    ' Each row becomes one string, e.g. "日付１|購入日" for a パラメータ row.
                    rows.Add(String.Join("|", Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetValue(i))))
                Loop
            End Using
        End Using
        Return rows
    End Function

    ' Starts Form1 afresh on this test's folder.
    Private Function Open() As Form1
        ' Closing the default instances makes the next reference create new forms, so Form1's Load
        ' runs again.
        Forms.Form8.Close()
        Forms.Form1.Close()
        ' This must come before Show, because Load reads dbpath to open the files.
        Forms.Form1.dbpath = dir
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ' A first start makes the schema; the files are filled and Form1 starts again on them.
    Private Function Start() As Form1
        ' This first start creates the schema that the inserts below need.
        Open()
        Sql("DB2.db", "insert into パラメータ (項目,値) values (?,?), (?,?)", "日付１", "購入日", "金額等２", "税込")
        ' 食費 gets Ｎｏ 1 and 交通 gets Ｎｏ 2, so 食費's records (IDs 2 and 3) list before 交通's record (ID
        ' 1).
        Sql("DB2.db", "insert into カテゴリ (カテゴリ,Ｎｏ) values (?,?), (?,?)", "交通", 2, "食費", 1)
        Sql("DB1.db", "insert into データ (カテゴリ,名称) values (?,?), (?,?), (?,?)", "交通", "電車", "食費", "昼食", "食費", "夕食")
        Return Open()
    End Function

    ' Starts Form1 and opens 設定 from it.
    Private Function Settings() As Form8
        Start().Button1.PerformClick()
        Return Forms.Form8
    End Function

    ' On カテゴリ並替, selects the second category and clicks ▲.
    Private Function MoveUp() As Form8
        Dim g = Settings()
        g.TabControl1.SelectedIndex = 1
        ' Row 1 is 交通, because the list shows 食費 first.
        g.DataGridView1.CurrentCell = g.DataGridView1(0, 1)
        g.Button3.PerformClick()
        Return g
    End Function

    Private Function Headings(f As Form1) As String()
        ' Columns 3 to 6 hold the two date headings and the two amount headings.
        Return Enumerable.Range(3, 4).Select(Function(i) f.DataGridView1.Columns(i).HeaderCell.Value.ToString).ToArray
    End Function

    Private Function Column(grid As DataGridView, i As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(i).Value.ToString).ToArray
    End Function

    <Fact>
    Public Sub StartShowsHeadingsAndListInCategoryOrder()
        Dim f = Start()
        ' 日付２ and 金額等１ have no rows, so they keep their default labels.
        Assert.Equal({"購入日", "日付２", "金額等１", "税込"}, Headings(f))
        Assert.Equal({"昼食", "夕食", "電車"}, Column(f.DataGridView1, 2))
    End Sub

    <Fact>
    Public Sub SettingsShowsSavedValuesAndCategories()
        Dim g = Settings()
        Assert.Equal({"購入日", "", "", "税込"}, {g.TextBox1.Text, g.TextBox2.Text, g.TextBox3.Text, g.TextBox4.Text})
        Assert.Equal({"食費", "交通"}, Column(g.DataGridView1, 0))

        ' After a close, categories are removed; a new Form8 must show an empty list, and ▲ and ▼
        ' on it must not throw.
        g.Button2.PerformClick()
        Sql("DB2.db", "delete from カテゴリ")
        Forms.Form1.Button1.PerformClick()
        Assert.NotSame(g, Forms.Form8)
        Assert.Equal(0, Forms.Form8.DataGridView1.Rows.Count)
        Forms.Form8.TabControl1.SelectedIndex = 1
        Forms.Form8.Button3.PerformClick()
        Forms.Form8.Button4.PerformClick()
    End Sub

    <Fact>
    Public Sub SavingParametersKeepsQuotesAndFallsBackToDefaults()
        Dim g = Settings()
        g.TextBox1.Text = ""
        g.TextBox2.Text = "O'Neil"
        g.Button1.PerformClick()
        ' The blank 日付１ removes its row, and the quote is stored as typed.
        Assert.Equal({"日付２|O'Neil", "金額等２|税込"}, Sql("DB2.db", "select * from パラメータ order by 項目"))
        Assert.Equal({"日付１", "O'Neil", "金額等１", "税込"}, Headings(Forms.Form1))
        Assert.True(g.IsDisposed)
    End Sub

    <Fact>
    Public Sub ArrowsMoveTheSelectedCategoryWithinTheList()
        Dim g = MoveUp()
        Assert.Equal({"交通", "食費"}, Column(g.DataGridView1, 0))
        Assert.Equal(0, g.DataGridView1.CurrentCell.RowIndex)
        g.Button3.PerformClick()
        Assert.Equal({"交通", "食費"}, Column(g.DataGridView1, 0))

        g.Button4.PerformClick()
        Assert.Equal({"食費", "交通"}, Column(g.DataGridView1, 0))
        Assert.Equal(1, g.DataGridView1.CurrentCell.RowIndex)
        g.Button4.PerformClick()
        Assert.Equal({"食費", "交通"}, Column(g.DataGridView1, 0))
    End Sub

    <Fact>
    Public Sub SavingCategoryOrderRenumbersAndReordersTheList()
        Dim g = MoveUp()
        g.Button1.PerformClick()
        ' Saving numbers the categories from 1 in the shown order and leaves パラメータ unchanged.
        Assert.Equal({"交通|1", "食費|2"}, Sql("DB2.db", "select * from カテゴリ order by Ｎｏ"))
        Assert.Equal({"日付１|購入日", "金額等２|税込"}, Sql("DB2.db", "select * from パラメータ order by 項目"))
        Assert.Equal({"電車", "昼食", "夕食"}, Column(Forms.Form1.DataGridView1, 2))
        Assert.True(g.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingSavesNothing()
        Dim g = Settings()
        g.TextBox1.Text = "変更"
        g.Button2.PerformClick()
        Assert.True(g.IsDisposed)
        ' Button2 closes the form without writing the changed text.
        Assert.Equal({"日付１|購入日", "金額等２|税込"}, Sql("DB2.db", "select * from パラメータ order by 項目"))
    End Sub

End Class
