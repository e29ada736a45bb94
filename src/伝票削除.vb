''' <summary>
''' Lists saved slips in 一覧 through d1_denpyo and deletes the one in the current grid row after a
''' Yes/No prompt. The slip number from that row's first cell goes into parameter 0 of
''' OleDbDeleteCommand1, which runs on a connection opened just for the call. The list is then
''' cleared and refilled so the removed slip disappears.
''' </summary>
Public Class 伝票削除

    '保存した伝票の一覧 (伝票No, 日付, 顧客, 件名, 金額)
    Dim 一覧 As New DataTable

    Private Sub 伝票削除_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1_denpyo.Fill(一覧)
        DataGridView1.DataSource = 一覧
    End Sub

    ''' <summary>
    ''' 選んだ伝票の行をすべて消し、一覧を読み直す。
    ''' </summary>
    Private Sub 削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除.Click
        ' With an empty list there is no current row, so there is nothing to delete.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub

        Dim result As DialogResult = _
        MessageBox.Show(Me, _
    "伝票No " & DataGridView1.CurrentRow.Cells(0).Value & " を削除してよろしいですか？", "削除画面", _
   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
    MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)

        If result = System.Windows.Forms.DialogResult.Yes Then
            OleDbDeleteCommand1.Parameters(0).Value = DataGridView1.CurrentRow.Cells(0).Value
            OleDbConnection1.Open()
            OleDbDeleteCommand1.ExecuteNonQuery()
            OleDbConnection1.Close()

            一覧.Clear()
            d1_denpyo.Fill(一覧)
        End If
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
