''' <summary>
''' Drives the product and customer maintenance forms through their grids as a user would, then
''' checks data.mdb with direct queries. Each test resets the database with 新規, seeds rows with 照会,
''' types rows in through 追加して入れる and presses 保存. An empty メッセージ means no message box appeared
''' during the save.
''' </summary>
Public Class メンテテスト

    ''' <summary>
    ''' 追加を押し、開いたコードの欄に打ち込み、残りの欄を入れる (商品メンテと顧客メンテ)
    ''' </summary>
    Private Sub 追加して入れる(ByVal f As Form, ByVal ParamArray 値 As Object())
        Dim grid As DataGridView = f.Controls("DataGridView1")
        CType(f.Controls("追加"), Button).PerformClick()
        ' The code goes through the editing control because pressing 追加 leaves the code cell open
        ' for typing. EndEdit commits it before the remaining values are set on cells 1, 2 and so
        ' on, so the argument order must follow the column order.
        grid.EditingControl.Text = 値(0)
        grid.EndEdit()
        For i As Integer = 1 To 値.Length - 1
            grid.CurrentRow.Cells(i).Value = 値(i)
        Next
    End Sub

    <Fact>
    Public Sub 商品を足して直して消すとそのまま残る()
        新規()
        照会("INSERT INTO shouhin VALUES ('001', 'ＱＰマヨネーズ500G', 298)")
        Dim f As New 商品メンテ
        f.Show()
        Assert.Equal("コード", f.DataGridView1.Columns(0).HeaderText)
        Assert.Equal("ＱＰマヨネーズ500G", f.DataGridView1.Rows(0).Cells(1).Value)
        追加して入れる(f, "002", "牛乳1L", 198)
        追加して入れる(f, "003", "食パン", 150)
        f.保存.PerformClick()
        Assert.Equal(3, 照会("SELECT * FROM shouhin").Rows.Count)
        ' 保存の後も表を押せばキーは表に届く
        f.保存.Focus()
        クリック(f.DataGridView1, 2, 1)
        Assert.True(f.DataGridView1.Focused)
        f.DataGridView1.CurrentCell.Value = 210
        ' Row 0 is the seeded 001, so the second save should leave only 002 and 003.
        f.DataSet11.shouhin.Rows(0).Delete()
        f.保存.PerformClick()
        Assert.Empty(メッセージ)
        f.Close()
        ' A new form reloads from the database, which shows that the edit and the delete were
        ' written.
        f = New 商品メンテ
        f.Show()
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Dim t As DataTable = 照会("SELECT * FROM shouhin ORDER BY code")
        Assert.Equal("002 牛乳1L 210|003 食パン 150", String.Join("|", t.Select().Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Fact>
    Public Sub 顧客を足して消すとそのまま残る()
        新規()
        照会("INSERT INTO kokyaku VALUES ('K1', '太陽幼稚園')")
        Dim f As New 顧客メンテ
        f.Show()
        Assert.Equal("顧客名", f.DataGridView1.Columns(1).HeaderText)
        追加して入れる(f, "K2", "月見保育園")
        ' Row 0 is the seeded K1 and K2 was appended after it.
        f.DataSet11.kokyaku.Rows(0).Delete()
        f.保存.PerformClick()
        Assert.Empty(メッセージ)
        Dim t As DataTable = 照会("SELECT * FROM kokyaku")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("月見保育園", t.Rows(0)("name"))
    End Sub

    <Fact>
    Public Sub 空のコードと重なるコードは何も書かない()
        新規()
        照会("INSERT INTO shouhin VALUES ('001', 'ＱＰマヨネーズ500G', 298)")
        Dim f As New 商品メンテ
        f.Show()
        追加して入れる(f, "002", "牛乳1L", 198)
        追加して入れる(f, "", "食パン", 150)
        ' The empty code fails with a constraint message. Setting that row's code to the existing
        ' 001 then fails on uniqueness, and 002 is not written either.
        f.保存.PerformClick()
        Assert.Contains("constraint failed", メッセージ(0))
        f.DataGridView1.CurrentRow.Cells(0).Value = "001"
        f.保存.PerformClick()
        Assert.Contains("UNIQUE", メッセージ(1))
        Assert.Equal(1, 照会("SELECT * FROM shouhin").Rows.Count)
    End Sub
End Class
