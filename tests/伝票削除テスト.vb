''' <summary>
''' Checks that 削除 removes every line of the selected slip only when the confirmation is answered
''' Yes. 開く seeds two lines of A1 and one of A2, selects the first row and presses 削除, with 新規
''' setting the timer's answer.
''' </summary>
Public Class 伝票削除テスト

    Private Function 開く(ByVal 答え As DialogResult) As 伝票削除
        新規(答え)
        照会("INSERT INTO kokyaku VALUES ('K1', '太陽幼稚園')")
        照会("INSERT INTO uriage VALUES ('A1', 1, '2026/12/03', 'K1', '延長保育分', '001', 2, 100, 200, ''), ('A1', 2, '2026/12/03', 'K1', '延長保育分', '002', 1, 50, 50, ''), " &
             "('A2', 1, '2026/12/10', 'K1', '給食', '001', 1, 300, 300, '')")
        Dim f As New 伝票削除
        f.Show()
        ' Each slip is one grid row, so A1's two lines are summed: 200 + 50 = 250.
        Assert.Equal("A1 2026/12/03 太陽幼稚園 延長保育分 250", String.Join(" ", f.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
        f.削除.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub はいで伝票の行をすべて消す()
        Dim f As 伝票削除 = 開く(DialogResult.Yes)
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Assert.Equal("A2", f.DataGridView1.Rows(0).Cells(0).Value)
        Assert.Equal(1, 照会("SELECT * FROM uriage").Rows.Count)
    End Sub

    <Fact>
    Public Sub いいえは何も変えない()
        Dim f As 伝票削除 = 開く(DialogResult.No)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Assert.Equal(3, 照会("SELECT * FROM uriage").Rows.Count)
    End Sub
End Class
