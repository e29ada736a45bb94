Public Class 顧客メンテ

    Private Sub 顧客メンテ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1_kokyaku.Fill(DataSet11, "kokyaku")
        DataGridView1.DataSource = DataSet11.kokyaku
        DataGridView1.Columns("code").HeaderText = "コード"
        DataGridView1.Columns("name").HeaderText = "顧客名"
    End Sub

    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click
        Me.BindingContext(DataSet11.kokyaku).EndCurrentEdit()
        一括保存(d1_kokyaku, DataSet11, "kokyaku")
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
