''' <summary>
''' Editing screen for the steel rows. Load fills steel from d1_steel, hides the row whose code is
''' '0', binds the rest to the grid and draws them on the blank slip image. 表示 and 保存 both first
''' push the grid's pending edit into its row with EndCurrentEdit; one then redraws the picture and
''' the other writes every change through 一括保存.
''' </summary>
Public Class スタンプ

    Private Sub スタンプ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1_steel.Fill(DataSet11, "steel")

        ' 0 行は印字合わせの補正なので出さない
        DataSet11.steel.DefaultView.RowFilter = "code <> '0'"
        DataGridView1.DataSource = DataSet11.steel.DefaultView
        DataGridView1.Columns("code").ReadOnly = True
        DataGridView1.Columns("koumoku").HeaderText = "文字"
        DataGridView1.Columns("font_n").HeaderText = "フォント"
        DataGridView1.Columns("font_s").HeaderText = "大きさ"

        表示2()
    End Sub

    Private Sub 表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 表示.Click
        Me.BindingContext(DataSet11.steel.DefaultView).EndCurrentEdit()
        表示2()
    End Sub

    ''' <summary>
    ''' 伝票プレピューの 表示2 と同じく、伝票の絵にスタンプを描く。
    ''' </summary>
    Private Sub 表示2()
        ' Disposing the previous image releases the memory and the file handle that Image.FromFile
        ' keeps, before a fresh blank slip is loaded for each redraw.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Image.FromFile("denpyo.jpg")
        Dim g As Graphics = Graphics.FromImage(PictureBox1.Image) '伝票用紙'
        g.PageUnit = GraphicsUnit.Millimeter

        スタンプ描画(g, DataSet11.steel, all_x, all_y)

        PictureBox1.Image = PictureBox1.Image
        g.Dispose()
    End Sub

    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click
        Me.BindingContext(DataSet11.steel.DefaultView).EndCurrentEdit()
        一括保存(d1_steel, DataSet11, "steel")
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
