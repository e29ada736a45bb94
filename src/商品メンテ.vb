''' <summary>
''' Product maintenance. Loads shouhin into the grid with Japanese headers, lets 行追加 add a row, and
''' writes every change back through 一括保存. Calling EndCurrentEdit before saving commits the row
''' still being edited, whose values would otherwise stay pending and not reach the adapter.
''' </summary>
Public Class 商品メンテ

    Private Sub 商品メンテ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' tanka is an Integer column, so non-numeric text in the price cell fails the grid's
        ' conversion instead of being stored.
        d1_shouhin.Fill(DataSet11, "shouhin")
        DataGridView1.DataSource = DataSet11.shouhin
        DataGridView1.Columns("code").HeaderText = "コード"
        DataGridView1.Columns("name").HeaderText = "商品名"
        DataGridView1.Columns("tanka").HeaderText = "単価"
    End Sub

    Private Sub 追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 追加.Click
        行追加(DataGridView1, DataSet11.shouhin)
    End Sub

    ''' <summary>
    ''' ボタンを押した後も、表をクリックすればキーが表に届くように (Mono ではボタンに行ったままになる)
    ''' </summary>
    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        DataGridView1.Focus()
    End Sub

    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click
        Me.BindingContext(DataSet11.shouhin).EndCurrentEdit()
        一括保存(d1_shouhin, DataSet11, "shouhin")
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
