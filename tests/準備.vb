<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テストの下準備: 出力フォルダーで、新しい data.mdb と試用の始まり (steel.txt なし) から始める。
''' メッセージボックスはタイマーで答え、出た文を覚えておく。
''' </summary>
Public Module 準備
    Public メッセージ As New List(Of String)
    Private 答え As DialogResult = DialogResult.OK
    Private WithEvents 時計 As Timer

    Public Sub 新規(Optional ByVal 答え As DialogResult = DialogResult.Yes)
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(準備).Assembly.Location)
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        IO.File.Delete("steel.txt")
        IO.File.Delete("data.mdb")
        照会(IO.File.ReadAllText("data.sql"))
        メッセージ.Clear()
        準備.答え = 答え
        ' タイマーはテストのスレッドごとに作り直す
        If 時計 IsNot Nothing Then 時計.Dispose()
        時計 = New Timer With {.Interval = 200}
        時計.Start()
    End Sub

    Private Sub 時計_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles 時計.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                メッセージ.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.DialogResult = 答え
            End If
        Next
    End Sub

    ''' <summary>
    ''' data.mdb を直接引いて結果を返す (中身の確かめ用)
    ''' </summary>
    Public Function 照会(ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=data.mdb")
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, c).Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>
    ''' 印刷された PDF の数 (cups-pdf の出力先)
    ''' </summary>
    Public Function 印刷数() As Integer
        Dim d As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF"
        If Not IO.Directory.Exists(d) Then Return 0
        Return IO.Directory.GetFiles(d, "*.pdf").Length
    End Function

    ''' <summary>
    ''' PDF が n 枚になるまで待つ (20 秒まで)
    ''' </summary>
    Public Sub 待つ(ByVal n As Integer)
        For i As Integer = 1 To 100
            If 印刷数() >= n Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Equal(n, 印刷数())
    End Sub
End Module
