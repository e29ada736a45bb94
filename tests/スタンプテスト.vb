''' <summary>
''' Tests the スタンプ screen against the data prepared by 新規(). One test saves edited stamp text,
''' checks the stored rows and looks for the text on a printed slip. The other checks that changing
''' a row's position and size changes where its text is drawn in the preview.
''' </summary>
Public Class スタンプテスト

    Private Shared ReadOnly 見本 As String() = {"見本市本町１条１丁目1-1", "Tel 0123-45-6789", "Fax 0123-45-6780", "", "山田商店"}

    <Fact>
    Public Sub 入れて保存すると残り伝票に印刷される()
        新規()
        Dim f As New スタンプ
        f.Show()
        ' The code '0' offset row is filtered out of the grid, leaving the five stamp rows.
        Assert.Equal(5, f.DataGridView1.Rows.Count)
        For i As Integer = 0 To 4
            f.DataGridView1.Rows(i).Cells("koumoku").Value = 見本(i)
        Next
        f.保存.PerformClick()
        ' Row 0 keeps its empty text columns, which join into trailing spaces. Rows 1 and 2 hold
        ' the first two sample strings with their stored positions and font.
        Assert.Equal("0 0 0   |1 125 16 見本市本町１条１丁目1-1 ＭＳ 明朝 12|2 130 22 Tel 0123-45-6789 ＭＳ 明朝 12", String.Join("|", 照会("SELECT * FROM steel WHERE code < '3' ORDER BY code").Select().Select(Function(r) String.Join(" ", r.ItemArray))))
        f = New スタンプ
        f.Show()
        Assert.Equal("山田商店", f.DataGridView1.Rows(4).Cells("koumoku").Value)
        Dim pdf As String = 印刷して読む(伝票画面テスト.入力().印刷)
        For Each s As String In Split("見本市本町１条１丁目 0123-45-6789 0123-45-6780 山田商店")
            Assert.Contains(">" & s & "<", pdf)
        Next
    End Sub

    ''' <summary>
    ''' 絵の中で白でない所を囲む四角
    ''' </summary>
    Private Function 黒の範囲(ByVal img As Bitmap) As Rectangle
        Dim l As Integer = img.Width, t As Integer = img.Height, r As Integer = 0, b As Integer = 0
        For x As Integer = 0 To img.Width - 1
            For y As Integer = 0 To img.Height - 1
                ' Brightness under 0.5 counts as ink. An all-white image leaves the left edge
                ' beyond the right, which gives a negative width.
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then
                    l = Math.Min(l, x) : t = Math.Min(t, y) : r = Math.Max(r, x) : b = Math.Max(b, y)
                End If
            Next
        Next
        Return Rectangle.FromLTRB(l, t, r, b)
    End Function

    <Fact>
    Public Sub 位置と大きさを変えて表示すると描き直す()
        新規()
        照会("UPDATE steel SET koumoku = '山田商店' WHERE code = '5'")
        Dim f As New スタンプ
        f.Show()
        Dim a As Rectangle = 黒の範囲(f.PictureBox1.Image)
        Assert.True(a.Width > 0)
        f.DataGridView1.Rows(4).Cells("x座標").Value = "100"
        f.DataGridView1.Rows(4).Cells("font_s").Value = "30"
        f.表示.PerformClick()
        Dim b As Rectangle = 黒の範囲(f.PictureBox1.Image)
        ' Row 5's original x must be greater than 100 for its box to start further left, and the
        ' larger font_s must draw taller text.
        Assert.True(b.Left < a.Left)
        Assert.True(b.Height > a.Height)
    End Sub
End Class
