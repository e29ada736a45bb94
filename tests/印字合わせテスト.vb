''' <summary>
''' Tests the print-alignment preview, which shows the offset stored in steel row code 0. Its
''' buttons shift the offset, and 保存ボタン writes it after a confirmation. ずらす leaves TextBox1 at 2 and
''' TextBox2 at -1. These are stored as -0.2 and 0.1 and shown again as -2 and 1 when the form is
''' reopened.
''' </summary>
Public Class 印字合わせテスト

    <Fact>
    Public Sub 開くと保存した補正を出す()
        新規()
        Dim f As New 伝票プレピュー
        f.Show()
        Assert.NotNull(f.PictureBox1.Image)
        Assert.Equal("0", f.Text3.Text)
        Assert.Equal("0", f.Text4.Text)
    End Sub

    Private Function ずらす() As 伝票プレピュー
        Dim f As New 伝票プレピュー
        f.Show()
        f.Button2.PerformClick()
        f.Button3.PerformClick()
        f.ズレ2.PerformClick()
        f.ズレ2.PerformClick()
        f.ズレ1.PerformClick()
        Assert.Equal("2", f.TextBox1.Text)
        Assert.Equal("-1", f.TextBox2.Text)
        Return f
    End Function

    <Fact>
    Public Sub ずらして保存すると補正がmmで残る()
        新規()
        ずらす().保存ボタン.PerformClick()
        Dim r As DataRow = 照会("SELECT * FROM steel WHERE code = '0'").Rows(0)
        Assert.Equal("-0.2", r("x座標"))
        Assert.Equal("0.1", r("y座標"))
        Dim f As New 伝票プレピュー
        f.Show()
        Assert.Equal("-2", f.Text3.Text)
        Assert.Equal("1", f.Text4.Text)
    End Sub

    <Fact>
    Public Sub 保存をいいえで答えると変わらない()
        新規(DialogResult.No)
        ずらす().保存ボタン.PerformClick()
        Dim r As DataRow = 照会("SELECT * FROM steel WHERE code = '0'").Rows(0)
        Assert.Equal("0", r("x座標"))
        Assert.Equal("0", r("y座標"))
    End Sub

    <Fact>
    Public Sub テスト記号と実データを印刷する()
        新規()
        Dim f As New 伝票プレピュー
        f.Show()
        Dim n As Integer = 印刷数()
        f.Button2.PerformClick()
        f.Button4.PerformClick()
        待つ(n + 1)
        f.Button5.PerformClick()
        f.Button6.PerformClick()
        待つ(n + 2)
    End Sub
End Class
