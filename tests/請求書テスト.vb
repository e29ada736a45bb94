''' <summary>
''' Tests the invoice form on slips that differ by customer and date. 表示した picks K1 and the period
''' from 12/1 to 12/14 and presses 表示. The tests then read the grid, the total, the printed PDF text
''' or the messages.
''' </summary>
Public Class 請求書テスト

    Private Function 表示した() As 請求書印刷
        照会("INSERT INTO kokyaku VALUES ('K1', '太陽幼稚園'), ('K2', '月見保育園')")
        照会("UPDATE steel SET koumoku = '山田商店' WHERE code = '5'")
        照会("INSERT INTO uriage VALUES ('A1', 1, '2026/12/03', 'K1', '延長保育分', '001', 2, 100, 200, ''), ('A1', 2, '2026/12/03', 'K1', '延長保育分', '002', 1, 50, 50, ''), " &
             "('A2', 1, '2026/12/10', 'K1', '給食', '001', 1, 300, 300, ''), ('A3', 1, '2026/11/30', 'K1', '前月', '001', 1, 999, 999, ''), ('A4', 1, '2026/12/05', 'K2', '他', '001', 1, 777, 777, '')")
        Dim f As New 請求書印刷
        f.Show()
        f.顧客.SelectedValue = "K1"
        f.期間自.Value = #12/1/2026#
        f.期間至.Value = #12/14/2026#
        f.表示.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub 顧客と期間の伝票だけを出す()
        新規()
        Dim f As 請求書印刷 = 表示した()
        ' A3 is dated before the period and A4 belongs to K2, so only A1 and A2 remain. A1's lines
        ' make 250, and the total is 250 + 300 = 550.
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Assert.Equal("2026/12/03 A1 延長保育分 250", String.Join(" ", f.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Assert.Equal("A2", f.DataGridView1.Rows(1).Cells(1).Value)
        Assert.Equal("550", f.合計.Text)
    End Sub

    <Fact>
    Public Sub 請求書を印刷する()
        新規()
        Dim pdf As String = 印刷して読む(表示した().印刷)
        For Each s As String In Split("請求書 太陽幼稚園 様 2026/12/01～2026/12/14 A1 A2 延長保育分 250 300 合計 550 山田商店")
            Assert.Contains(">" & s & "<", pdf)
        Next
        Assert.DoesNotContain(">A3<", pdf)
    End Sub

    <Fact>
    Public Sub 顧客なしはメッセージだけ()
        新規()
        Dim f As 請求書印刷 = 表示した()
        ' With no customer selected, 表示 must show exactly one message and empty a grid that held
        ' rows.
        f.顧客.SelectedIndex = -1
        f.表示.PerformClick()
        Assert.Single(メッセージ)
        Assert.Equal(0, f.DataGridView1.Rows.Count)
    End Sub
End Class
