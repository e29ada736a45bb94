Public Class メンテテスト

    <Fact>
    Public Sub 商品を足して直して消すとそのまま残る()
        新規()
        照会("INSERT INTO shouhin VALUES ('001', 'ＱＰマヨネーズ500G', 298)")
        Dim f As New 商品メンテ
        f.Show()
        Assert.Equal("コード", f.DataGridView1.Columns(0).HeaderText)
        Assert.Equal("ＱＰマヨネーズ500G", f.DataGridView1.Rows(0).Cells(1).Value)
        f.DataSet11.shouhin.Rows.Add("002", "牛乳1L", 198)
        f.DataSet11.shouhin.Rows.Add("003", "食パン", 150)
        f.DataSet11.shouhin.Rows(1)("tanka") = 210
        f.DataSet11.shouhin.Rows(0).Delete()
        f.保存.PerformClick()
        Assert.Empty(メッセージ)
        f.Close()
        f = New 商品メンテ
        f.Show()
        Assert.Equal(2, f.DataGridView1.Rows.Count - 1)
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
        f.DataSet11.kokyaku.Rows.Add("K2", "月見保育園")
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
        f.DataSet11.shouhin.Rows.Add("002", "牛乳1L", 198)
        f.DataSet11.shouhin.Rows.Add(DBNull.Value, "食パン", 150)
        f.保存.PerformClick()
        Assert.Contains("NOT NULL", メッセージ(0))
        f.DataSet11.shouhin.Rows(2)("code") = "001"
        f.保存.PerformClick()
        Assert.Contains("UNIQUE", メッセージ(1))
        Assert.Equal(1, 照会("SELECT * FROM shouhin").Rows.Count)
    End Sub
End Class
