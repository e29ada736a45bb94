''' <summary>
''' Opens each of the six forms in turn and checks that pressing its 終了 button disposes it.
''' </summary>
Public Class 終了テスト

    <Fact>
    Public Sub 終了で各画面が閉じる()
        新規()
        For Each f As Form In New Form() {New 伝票画面, New 商品メンテ, New 顧客メンテ, New スタンプ, New 請求書印刷, New 伝票削除}
            f.Show()
            CType(f.Controls("終了"), Button).PerformClick()
            Assert.True(f.IsDisposed)
        Next
    End Sub
End Class
