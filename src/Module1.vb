''' <summary>
''' Holds print flags and layout numbers that forms share, plus three helpers. 一括保存 saves one
''' DataSet table through an adapter in a single transaction and accepts the row changes only after
''' the commit. 行追加 appends a blank row to a bound DataTable and starts editing it in the grid.
''' スタンプ描画 draws the stamp rows that the address and TEL flags allow, and it overwrites the shared
''' position and font fields as it goes.
''' </summary>
Module Module1
    ''' <summary>
    ''' Print options shared across forms. Every part prints by default except 印刷オプション_ドラflg.
    ''' </summary>
    Public 印刷オプション_伝票flg As Boolean = True
    Public 印刷オプション_日付flg As Boolean = True
    Public 印刷オプション_合計flg As Boolean = True
    Public 印刷オプション_telflg As Boolean = True
    Public 印刷オプション_住所flg As Boolean = True
    Public 印刷オプション_ドラflg As Boolean = False

    Public hiduke_pflg As Boolean = False
    Public kokyaku_pflg As Boolean = False
    Public print_pflg2 As Boolean = False
    Public add_y, tel1_y, tel2_y, hojyo_y, tenmei_y As Double
    Public add_x, tel1_x, tel2_x, hojyo_x, tenmei_x As Double
    Public add, tel1, tel2, hojyo, tenmei As String
    Public x座標, y座標 As Double
    Public font_name As String
    Public font_size As Integer

    ''' <summary>
    ''' Layout positions shared across forms. all_x and all_y shift everything and start at zero.
    ''' </summary>
    Public all_x As Double = 0 '全体移動
    Public all_y As Double = 0
    Public all_xt As Double = 1 '全体移動
    Public all_yt As Double = 4
    Public x0 As Double = 30
    Public x1 As Double = 48
    Public x2 As Double = 21
    Public x3 As Double = 20.5
    Public x3_pit As Double = 4
    Public x4 As Double = 42
    Public y0 As Double = 50.5
    Public y1 As Double = 8

    ''' <summary>
    ''' 表の変更を一つのトランザクションで書く。どこかで断られたら何も書かず、データベースのメッセージを出す。
    ''' </summary>
    Public Sub 一括保存(ByVal da As OleDbDataAdapter, ByVal ds As DataSet, ByVal table As String)
        ' The connection comes from UpdateCommand, or from InsertCommand when UpdateCommand is
        ' Nothing, so one of the two must be set. The other commands must use this same connection
        ' to join the transaction.
        Dim cn As OleDbConnection = If(da.UpdateCommand, da.InsertCommand).Connection
        Dim tr As OleDbTransaction
        Dim c As OleDbCommand

        cn.Open()
        tr = cn.BeginTransaction()
        For Each c In New OleDbCommand() {da.InsertCommand, da.UpdateCommand, da.DeleteCommand}
            If Not c Is Nothing Then c.Transaction = tr
        Next
        Try
            ' 失敗したときに行の変更が残るように、確定は書き終えてから
            da.AcceptChangesDuringUpdate = False
            da.Update(ds, table)
            tr.Commit()
            ' This runs only after a successful commit, so rows are marked unchanged only once the
            ' database holds them.
            ds.Tables(table).AcceptChanges()
        Catch ex As Exception
            tr.Rollback()
            MessageBox.Show(ex.Message)
        End Try
        ' This line is reached after both success and failure, because the Catch does not rethrow.
        cn.Close()
    End Sub

    ''' <summary>
    ''' 表に空の行を足し、その行のコードのセルから入力を始める (Mono では '*' の行が空の行を表に残すので、こちらで足す)。
    ''' </summary>
    Public Sub 行追加(ByVal grid As DataGridView, ByVal table As DataTable)
        Dim r As DataRow = table.NewRow()
        Dim g As DataGridViewRow
        table.Rows.Add(r)
        For Each g In grid.Rows
            ' The new row is found by identity rather than taken as the last grid row, because a
            ' sorted view may place it elsewhere.
            If g.DataBoundItem.Row Is r Then grid.CurrentCell = g.Cells(0)
        Next
        grid.Focus()
        ' Passing True selects the cell's whole text, so typing replaces it.
        grid.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' スタンプ (steel の 1～5 行) をそれぞれの位置 (mm) とフォントで、全体移動 dx, dy を足して描く。
    ''' 住所flg が切れていれば住所 (1 行)、telflg が切れていれば TEL と FAX (2, 3 行) は描かない。
    ''' </summary>
    Public Sub スタンプ描画(ByVal g As Graphics, ByVal steel As DataTable, ByVal dx As Double, ByVal dy As Double)
        Dim r As DataRow
        For Each r In steel.Rows
            If r("code") = "0" Then Continue For
            If r("code") = "1" And Not 印刷オプション_住所flg Then Continue For
            If (r("code") = "2" Or r("code") = "3") And Not 印刷オプション_telflg Then Continue For
            ' Val reads only the leading number and gives 0 when there is none. For example,
            ' "12.5mm" gives 12.5, and with dx = 1 the string is drawn at x 13.5.
            x座標 = Val(r("x座標"))
            y座標 = Val(r("y座標"))
            font_name = r("font_n")
            font_size = Val(r("font_s"))
            ' Appending "" makes a DBNull koumoku draw as an empty string instead of failing.
            g.DrawString(r("koumoku") & "", New Font(font_name, font_size), Brushes.Black, dx + x座標, dy + y座標)
        Next
    End Sub
End Module
