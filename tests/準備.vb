<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テストの下準備: 出力フォルダーで、新しい data.mdb と試用の始まり (steel.txt なし) から始める。
''' メッセージボックスはタイマーで答え、出た文を覚えておく。
''' </summary>
Public Module 準備
    ''' <summary>
    ''' Holds the text of each message box the timer answered, in the order shown. 新規 clears it, so
    ''' tests index from 0.
    ''' </summary>
    Public メッセージ As New List(Of String)
    ''' <summary>
    ''' This is the result the timer puts on every message box. 新規 replaces it for each test.
    ''' </summary>
    Private 答え As DialogResult = DialogResult.OK
    Private WithEvents 時計 As Timer

    Public Sub 新規(Optional ByVal 答え As DialogResult = DialogResult.Yes)
        ' Relative names such as data.mdb, data.sql and steel.txt resolve to the test assembly's
        ' folder.
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(準備).Assembly.Location)
        ' Copying OpenForms first lets forms be disposed while looping, because disposing changes
        ' the collection.
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Dispose()
        Next
        ' File.Delete does nothing when the file is absent. The database is then rebuilt from
        ' data.sql.
        IO.File.Delete("steel.txt")
        IO.File.Delete("data.mdb")
        照会(IO.File.ReadAllText("data.sql"))
        印刷オプション_伝票flg = True
        印刷オプション_日付flg = True
        印刷オプション_合計flg = True
        印刷オプション_telflg = True
        印刷オプション_住所flg = True
        メッセージ.Clear()
        準備.答え = 答え
        ' Windows Forms は使い捨てのスレッドで始める。Application.Exit の終了の知らせは
        ' 最初のスレッドに届くので、後のテストのメッセージボックスを閉じない
        If 時計 Is Nothing Then 別スレッド(Sub() Call New Form().Show())
        ' タイマーはテストのスレッドごとに作り直す
        If 時計 IsNot Nothing Then 時計.Dispose()
        時計 = New Timer With {.Interval = 200}
        時計.Start()
    End Sub

    ''' <summary>
    ''' Every 200 ms, finds visible message boxes by type name. It reads their text through the
    ''' private msgbox_text field and closes them by setting DialogResult.
    ''' </summary>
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
        ' Each call opens its own connection, so it sees what the forms have saved. INSERT and
        ' UPDATE statements run through the same path, and their returned table is ignored.
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=data.mdb")
            Call New Mono.Data.Sqlite.SqliteDataAdapter(sql, c).Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>
    ''' 印刷された PDF の数 (cups-pdf の出力先)
    ''' </summary>
    Public Function 印刷数() As Integer
        ' cups-pdf puts each printed job in ~/PDF. A missing folder counts as zero.
        Dim d As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF"
        If Not IO.Directory.Exists(d) Then Return 0
        Return IO.Directory.GetFiles(d, "*.pdf").Length
    End Function

    ''' <summary>
    ''' PDF が n 枚になるまで待つ (20 秒まで)
    ''' </summary>
    Public Sub 待つ(ByVal n As Integer)
        ' 100 tries of 200 ms give the 20 second limit. The assertion fails if the count falls
        ' short or overshoots.
        For i As Integer = 1 To 100
            If 印刷数() >= n Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.Equal(n, 印刷数())
    End Sub

    ''' <summary>
    ''' ボタンで印刷し、出た PDF の文字を語ごとの位置つきで返す (pdftotext -bbox)
    ''' </summary>
    Public Function 印刷して読む(ByVal b As Button) As String
        Dim d As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF"
        Dim n As Integer = 印刷数()
        ' The existing files are listed before printing so that Except can pick out the new one.
        Dim before As String() = If(n = 0, New String() {}, IO.Directory.GetFiles(d, "*.pdf"))
        b.PerformClick()
        待つ(n + 1)
        ' This pause gives the new file time to be completely written before it is read.
        Threading.Thread.Sleep(500)
        Dim f As String = IO.Directory.GetFiles(d, "*.pdf").Except(before).First()
        ' -bbox writes each word as an element that carries xMin and other coordinates, with the
        ' word as its text. The ">word<" checks and 左端 look for that form. "-" sends the output to
        ' standard output.
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return p.StandardOutput.ReadToEnd()
    End Function

    ''' <summary>
    ''' 印字した語の左端 (pt)
    ''' </summary>
    Public Function 左端(ByVal pdf As String, ByVal word As String) As Double
        ' Takes the first element whose text is exactly word and reads its xMin. With no match,
        ' the empty group makes Val return 0.
        Return Val(Text.RegularExpressions.Regex.Match(pdf, "xMin=""([\d.]+)""[^>]*>" & word & "<").Groups(1).Value)
    End Function

    ''' <summary>
    ''' 表のセル (列, 行) をマウスで押したときの表の処理を走らせる
    ''' </summary>
    Public Sub クリック(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer)
        ' The press lands 5 px inside the cell's top-left corner. OnMouseDown is protected, so it
        ' is reached by reflection, and DoEvents runs whatever focus change it queues.
        Dim r As Rectangle = grid.GetCellDisplayRectangle(col, row, False)
        GetType(DataGridView).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' 別のスレッドで動かし、例外はこちらへ投げ直す
    ''' </summary>
    Public Sub 別スレッド(ByVal body As Action)
        Dim err As Exception = Nothing
        ' An exception on the other thread would not reach the caller, so it is kept in err. Join
        ' makes the call wait.
        Dim th As New Threading.Thread(Sub()
                                           Try
                                               body()
                                           Catch ex As Exception
                                               err = ex
                                           End Try
                                       End Sub)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw err
    End Sub
End Module
