Public Class Form1

    ''' <summary>
    ''' The folder of DB1.db and DB2.db: the program's folder unless it is set before Load.
    ''' </summary>
    Public dbpath As String = Application.StartupPath

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim RSF As New ADODB.Recordset

        DB1.Open("Data Source=" + IO.Path.Combine(dbpath, "DB1.db"))
        DB2.Open("Data Source=" + IO.Path.Combine(dbpath, "DB2.db"))
        DB1.Execute("create table if not exists データ (ID integer primary key, カテゴリ text, 名称 text, 日付１ text, 日付２ text, 金額等１ numeric, 金額等２ numeric) ;")
        DB2.Execute("create table if not exists パラメータ (項目 text primary key, 値 text) ;")
        DB2.Execute("create table if not exists カテゴリ (カテゴリ text, Ｎｏ integer) ;")

        ' An item with no row shows its default label, as Form8 leaves it when it saves.
        dat1 = "日付１"
        dat2 = "日付２"
        cst1 = "金額等１"
        cst2 = "金額等２"
        RSF.Open("select * from パラメータ ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until RSF.EOF
            Select Case RSF.Fields(0).Value.ToString
                Case "日付１"
                    dat1 = RSF.Fields(1).Value.ToString
                Case "日付２"
                    dat2 = RSF.Fields(1).Value.ToString
                Case "金額等１"
                    cst1 = RSF.Fields(1).Value.ToString
                Case "金額等２"
                    cst2 = RSF.Fields(1).Value.ToString
            End Select
            RSF.MoveNext()
        Loop
        RSF.Close()
        DataGridView1.Columns(3).HeaderCell.Value = dat1
        DataGridView1.Columns(4).HeaderCell.Value = dat2
        DataGridView1.Columns(5).HeaderCell.Value = cst1
        DataGridView1.Columns(6).HeaderCell.Value = cst2

        setdatlist()

    End Sub

    ''' <summary>
    ''' Fills the main list with DB1's records in the order of their category's Ｎｏ in カテゴリ, by
    ''' ID within a category; records whose category has no Ｎｏ come first.
    ''' </summary>
    Public Sub setdatlist()

        Dim RSF As New ADODB.Recordset
        Dim cat As New List(Of String)
        Dim rec As New List(Of Object())

        RSF.Open("select * from カテゴリ order by Ｎｏ asc ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until RSF.EOF
            cat.Add(RSF.Fields(0).Value.ToString)
            RSF.MoveNext()
        Loop
        RSF.Close()

        RSF.Open("select * from データ order by ID asc ;", DB1, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until RSF.EOF
            rec.Add({RSF.Fields(0).Value, RSF.Fields(1).Value, RSF.Fields(2).Value, RSF.Fields(3).Value, RSF.Fields(4).Value, RSF.Fields(5).Value, RSF.Fields(6).Value})
            RSF.MoveNext()
        Loop
        RSF.Close()

        DataGridView1.Rows.Clear()
        For Each r In rec.OrderBy(Function(x) cat.IndexOf(x(1).ToString))
            DataGridView1.Rows.Add(r)
        Next

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Form8 closes itself with Me.Close(), so the default instance is new, and loads afresh,
        ' each time. Mono doesn't repaint a heading when Form8 sets it, so the list is repainted
        ' once Form8 closes.
        Form8.Show()
        AddHandler Form8.FormClosed, Sub() DataGridView1.Invalidate()

    End Sub

End Class
