''' <summary>
''' Checks the menu form's trial handling and buttons, starting each test from 新規(). A first start
''' writes today's date plus ",0" to steel.txt, with a leading BOM trimmed before comparing, and
''' shows a picture. A wrong key clears the key box but keeps it visible and leaves the file
''' unchanged. A date 21 days back gives two messages, the second containing 終了します, and leaves the
''' form hidden. The seven screen buttons open every listed form, and Button8 closes them all.
''' </summary>
Public Class menuテスト

    <Fact>
    Public Sub 初回起動で試用開始日を書く()
        新規()
        Dim m As New 伝八君.menu
        m.Show()
        Assert.Equal(DateTime.Today & ",0", IO.File.ReadAllText("steel.txt").Trim(ChrW(&HFEFF)))
        Assert.NotNull(m.PictureBox1.Image)
        m.Close()
    End Sub

    <Fact>
    Public Sub 違うキーは消すだけ()
        新規()
        Dim m As New 伝八君.menu
        m.Show()
        Dim before As String = IO.File.ReadAllText("steel.txt")
        m.key.Text = "123"
        m.ok.PerformClick()
        Assert.Equal("", m.key.Text)
        Assert.True(m.key.Visible)
        Assert.Equal(before, IO.File.ReadAllText("steel.txt"))
        m.Close()
    End Sub

    <Fact>
    Public Sub 期限切れは二つのメッセージで終わる()
        新規()
        IO.File.WriteAllText("steel.txt", DateTime.Today.AddDays(-21) & ",0")
        Dim m As New 伝八君.menu
        m.Show()
        Assert.Equal(2, メッセージ.Count)
        Assert.Contains("終了します", メッセージ(1))
        Assert.False(m.Visible)
    End Sub

    <Fact>
    Public Sub ボタンで各画面が開き終了で終わる()
        新規()
        Dim m As New 伝八君.menu
        m.Show()
        For Each b As Button In {m.Button1, m.Button2, m.Button3, m.Button5, m.Button6, m.Button4, m.Button7}
            b.PerformClick()
        Next
        Dim names As New List(Of String)
        For Each f As Form In Application.OpenForms
            names.Add(f.Name)
        Next
        For Each n As String In Split("伝票画面 商品メンテ 顧客メンテ 伝票プレピュー スタンプ 請求書印刷 伝票削除")
            Assert.Contains(n, names)
        Next
        m.Button8.PerformClick()
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
