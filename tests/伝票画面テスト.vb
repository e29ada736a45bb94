''' <summary>
''' Tests the slip entry form. Choosing products fills in the price, amount and total, and saving
''' writes one uriage row per filled grid line. Printing follows the saved offset and the
''' checkboxes. 入力 fills slip 12345 on a database that 新規 must already have reset. The tests then
''' read the grid, the 合計 box, the table or the printed PDF text.
''' </summary>
Public Class 伝票画面テスト

    ''' <summary>
    ''' 商品 2 つと顧客 2 人の入った data.mdb で、12345 の伝票を 2 行入れた画面。
    ''' 商品は一覧から選んだときと同じく、セルに名前が入る。
    ''' </summary>
    Public Shared Function 入力() As 伝票画面
        照会("INSERT INTO shouhin VALUES ('001', 'ＱＰマヨネーズ500G', 298), ('002', '牛乳', 198)")
        照会("INSERT INTO kokyaku VALUES ('K1', '太陽幼稚園'), ('K2', '月見保育園')")
        Dim f As New 伝票画面
        f.Show()
        f.伝票No.Text = "12345"
        f.顧客.SelectedValue = "K1"
        f.件名.Text = "延長保育分"
        ' Setting the cell to the combo item mimics a pick from the list. Row 1 stays empty, so
        ' the lines sit at grid positions 1 and 3.
        f.DataGridView1.Rows(0).Cells(0).Value = f.商品.Items(0)
        f.DataGridView1.Rows(0).Cells(1).Value = "12"
        f.DataGridView1.Rows(2).Cells(0).Value = f.商品.Items(1)
        f.DataGridView1.Rows(2).Cells(1).Value = "2"
        ' Column 4 is the remark, which is later found both in the saved row and in the print.
        f.DataGridView1.Rows(2).Cells(4).Value = "配達済"
        Return f
    End Function

    <Fact>
    Public Sub 商品を選ぶと単価と金額と合計が出る()
        新規()
        Dim f As 伝票画面 = 入力()
        Assert.Equal("ＱＰマヨネーズ500G", f.DataGridView1.Rows(0).Cells(0).Value)
        Assert.Equal(298, f.DataGridView1.Rows(0).Cells(2).Value)
        ' 空で確定した行はそのまま
        f.DataGridView1.Rows(1).Cells(0).Value = ""
        Assert.Null(f.DataGridView1.Rows(1).Cells(2).Value)
        ' The amount is quantity times price: 12 × 298 = 3576.
        Assert.Equal(3576.0, f.DataGridView1.Rows(0).Cells(3).Value)
        ' The price override gives 2 × 200 = 400, so the total is 3576 + 400 = 3976.
        f.DataGridView1.Rows(2).Cells(2).Value = "200"
        Assert.Equal("3976", f.合計.Text)
    End Sub

    <Fact>
    Public Sub 保存の後も表をクリックするとキーが表と商品のコンボに届く()
        新規()
        Dim f As 伝票画面 = 入力()
        f.保存.Focus()
        クリック(f.DataGridView1, 1, 1)
        Assert.True(f.DataGridView1.Focused)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        ' Starting an edit on a product cell must put focus into its editing control. DoEvents
        ' lets the focus change be processed first.
        f.DataGridView1.BeginEdit(True)
        Application.DoEvents()
        Assert.True(f.DataGridView1.EditingControl.Focused)
    End Sub

    <Fact>
    Public Sub 保存で行ごとに書き同じ伝票Noは断る()
        新規()
        Dim f As 伝票画面 = 入力()
        f.DataGridView1.Rows(1).Cells(0).Value = ""
        f.保存.PerformClick()
        Dim t As DataTable = 照会("SELECT * FROM uriage ORDER BY gyo")
        Assert.Equal("12345 1 " & Today.ToString("yyyy/MM/dd") & " K1 延長保育分 001 12 298 3576 ", String.Join(" ", t.Rows(0).ItemArray))
        Assert.Equal("12345 3 " & Today.ToString("yyyy/MM/dd") & " K1 延長保育分 002 2 198 396 配達済", String.Join(" ", t.Rows(1).ItemArray))
        Assert.Empty(メッセージ)
        f.保存.PerformClick()
        Assert.Contains("UNIQUE", メッセージ(0))
        ' Saving again with the same number gives a UNIQUE message. An empty 伝票No and a new form
        ' holding only a product each add one more message, three in all, and the table keeps its
        ' two lines.
        f.伝票No.Text = ""
        f.保存.PerformClick()
        f = New 伝票画面
        f.Show()
        f.伝票No.Text = "12346"
        f.DataGridView1.Rows(0).Cells(0).Value = "ＱＰマヨネーズ500G"
        f.保存.PerformClick()
        Assert.Equal(3, メッセージ.Count)
        Assert.Equal(2, 照会("SELECT * FROM uriage").Rows.Count)
    End Sub

    <Fact>
    Public Sub 印刷は補正でずれチェックを外した所は出ない()
        新規()
        照会("UPDATE steel SET koumoku = '見本市本町' WHERE code = '1'")
        照会("UPDATE steel SET koumoku = 'Tel0123' WHERE code = '2'")
        照会("UPDATE steel SET koumoku = '山田商店' WHERE code = '5'")
        Dim f As 伝票画面 = 入力()
        Dim pdf As String = 印刷して読む(f.印刷)
        For Each s As String In Split("12345 延長保育分 太陽幼稚園 見本市本町 Tel0123 山田商店 ＱＰマヨネーズ500G 牛乳 配達済")
            Assert.Contains(">" & s & "<", pdf)
        Next
        Dim x As Double = 左端(pdf, "ＱＰマヨネーズ500G")

        照会("UPDATE steel SET `x座標` = '10' WHERE code = '0'")
        f.伝票chk.Checked = False
        f.住所chk.Checked = False
        f.telchk.Checked = False
        pdf = 印刷して読む(f.印刷)
        Assert.InRange(左端(pdf, "ＱＰマヨネーズ500G") - x, 9.0, 11.0)
        Assert.Contains(">山田商店<", pdf)
        For Each s As String In Split("12345 見本市本町 Tel0123")
            Assert.DoesNotContain(">" & s & "<", pdf)
        Next
    End Sub
End Class
