''' <summary>
''' Edits two kinds of settings through the shared DB2 connection: four labels kept as 項目/値 rows in
''' パラメータ, and an ordered list in カテゴリ. Loading fills the text boxes and the grid from those tables.
''' Button3 and Button4 reorder the grid, and Button1 saves only the page on the selected tab before
''' closing. Button2 closes without saving.
''' </summary>
Public Class Form8

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Select Case TabControl1.SelectedIndex

            Case 0

                ' Each label is deleted and then re-inserted only when its box is non-empty, so
                ' clearing a box removes the setting. Single quotes are doubled to keep the SQL
                ' literal intact.
                DB2.Execute("delete from パラメータ where 項目 = '日付１' ;")
                If TextBox1.Text <> "" Then
                    DB2.Execute("insert into パラメータ (項目,値) values('日付１','" + Replace(TextBox1.Text, "'", "''") + "') ;")
                End If

                DB2.Execute("delete from パラメータ where 項目 = '日付２' ;")
                If TextBox2.Text <> "" Then
                    DB2.Execute("insert into パラメータ (項目,値) values('日付２','" + Replace(TextBox2.Text, "'", "''") + "') ;")
                End If

                DB2.Execute("delete from パラメータ where 項目 = '金額等１' ;")
                If TextBox3.Text <> "" Then
                    DB2.Execute("insert into パラメータ (項目,値) values('金額等１','" + Replace(TextBox3.Text, "'", "''") + "') ;")
                End If

                DB2.Execute("delete from パラメータ where 項目 = '金額等２' ;")
                If TextBox4.Text <> "" Then
                    DB2.Execute("insert into パラメータ (項目,値) values('金額等２','" + Replace(TextBox4.Text, "'", "''") + "') ;")
                End If

                ' Form1's grid headers 3 to 6 and the shared variables take the typed text, or
                ' fall back to the item key when the box is empty. For example, an empty TextBox1
                ' makes 日付１ the header of column 3.
                dat1 = TextBox1.Text
                If dat1 = "" Then
                    dat1 = "日付１"
                End If
                Form1.DataGridView1.Columns(3).HeaderCell.Value = dat1

                dat2 = TextBox2.Text
                If dat2 = "" Then
                    dat2 = "日付２"
                End If
                Form1.DataGridView1.Columns(4).HeaderCell.Value = dat2

                cst1 = TextBox3.Text
                If cst1 = "" Then
                    cst1 = "金額等１"
                End If
                Form1.DataGridView1.Columns(5).HeaderCell.Value = cst1

                cst2 = TextBox4.Text
                If cst2 = "" Then
                    cst2 = "金額等２"
                End If
                Form1.DataGridView1.Columns(6).HeaderCell.Value = cst2

            Case 1

                ' The whole table is replaced, and Ｎｏ is each row's 1-based grid position, so the
                ' order set with the move buttons is the one saved. For example, the third row
                ' gets Ｎｏ 3.
                DB2.Execute("delete from カテゴリ ;")
                Dim j As Integer
                For j = 0 To DataGridView1.Rows.Count - 1
                    DB2.Execute("insert into カテゴリ (カテゴリ,Ｎｏ) values('" + Replace(DataGridView1.Rows(j).Cells(0).Value.ToString, "'", "''") + "'," + (j + 1).ToString + ") ;")
                Next
                ' This runs only for the category tab, after every insert has finished.
                Form1.setdatlist()

        End Select

        ' Any other tab index saves nothing but still closes the form.
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim RSF As New ADODB.Recordset

        ' The form opens at Form1's position and stays above other windows.
        Me.Location = Form1.Location
        Me.TopMost = True

        ' Each lookup reads the second field of the matching row. When no row exists, the box
        ' keeps its existing text.
        RSF.Open("select * from パラメータ where 項目 = '日付１' ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RSF.EOF = False Then
            TextBox1.Text = RSF.Fields(1).Value.ToString
        End If
        RSF.Close()

        RSF.Open("select * from パラメータ where 項目 = '日付２' ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RSF.EOF = False Then
            TextBox2.Text = RSF.Fields(1).Value.ToString
        End If
        RSF.Close()

        RSF.Open("select * from パラメータ where 項目 = '金額等１' ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RSF.EOF = False Then
            TextBox3.Text = RSF.Fields(1).Value.ToString
        End If
        RSF.Close()

        RSF.Open("select * from パラメータ where 項目 = '金額等２' ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RSF.EOF = False Then
            TextBox4.Text = RSF.Fields(1).Value.ToString
        End If
        RSF.Close()

        ' Rows arrive in Ｎｏ order, so the grid shows the saved order. The first EOF test skips an
        ' empty table, and the inner test stops after the last record.
        RSF.Open("select * from カテゴリ order by Ｎｏ asc ;", DB2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If RSF.EOF = False Then
            Do
                DataGridView1.Rows.Add()
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(0).Value = RSF.Fields(0).Value.ToString
                RSF.MoveNext()
                If RSF.EOF = True Then
                    Exit Do
                End If
            Loop
        End If
        RSF.Close()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim w As Integer = DataGridView1.CurrentCell.RowIndex
        ' Row 0 has nothing above it. Otherwise the value swaps with the row above and the
        ' selection follows it, so repeated clicks keep moving the same item up.
        If w > 0 Then
            Dim st As String = DataGridView1.Rows(w).Cells(0).Value
            DataGridView1.Rows(w).Cells(0).Value = DataGridView1.Rows(w - 1).Cells(0).Value
            DataGridView1.Rows(w - 1).Cells(0).Value = st
            DataGridView1.CurrentCell = DataGridView1(0, w - 1)
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim w As Integer = DataGridView1.CurrentCell.RowIndex
        ' The last row cannot move down. For w = 2, rows 2 and 3 swap and row 3 becomes current.
        If w < DataGridView1.RowCount - 1 Then
            Dim st As String = DataGridView1.Rows(w).Cells(0).Value
            DataGridView1.Rows(w).Cells(0).Value = DataGridView1.Rows(w + 1).Cells(0).Value
            DataGridView1.Rows(w + 1).Cells(0).Value = st
            DataGridView1.CurrentCell = DataGridView1(0, w + 1)
        End If

    End Sub

End Class
