''' <summary>
''' Slip entry and printing screen. Load fills shouhin and kokyaku, puts product names into the 商品
''' combo column, binds the customer combo by code and creates seven blank lines. The print-option
''' boxes are copied from the 印刷オプション_ flags on load and write back to them on every change. Editing
''' chains through CellValueChanged: a chosen product sets the price, the price recomputes the
''' amount, and the amount recomputes the total. 保存 writes the filled lines to uriage; 印刷 reloads
''' steel for the offset before PrintPage lays text out in millimetres.
''' </summary>
Public Class 伝票画面

    Private Sub 伝票画面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1_shouhin.Fill(DataSet11, "shouhin")
        d1_kokyaku.Fill(DataSet11, "kokyaku")

        '商品は名前で選ぶ (セルには選んだ名前が入る)。顧客の一覧は読み込んでからつなぐ
        Dim r As DataRow
        For Each r In DataSet11.shouhin.Rows
            商品.Items.Add(r("name"))
        Next
        顧客.DataSource = DataSet11.kokyaku
        顧客.DisplayMember = "name"
        顧客.ValueMember = "code"
        顧客.SelectedIndex = -1

        '伝票は 7 行
        DataGridView1.Rows.Add(7)

        伝票chk.Checked = 印刷オプション_伝票flg
        日付chk.Checked = 印刷オプション_日付flg
        合計chk.Checked = 印刷オプション_合計flg
        telchk.Checked = 印刷オプション_telflg
        住所chk.Checked = 印刷オプション_住所flg
    End Sub

    ''' <summary>
    ''' One handler serves all five boxes. Only the flag matching sender is copied, and PrintPage
    ''' reads those flags, so a change takes effect on the next print.
    ''' </summary>
    Private Sub 印刷オプション_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 伝票chk.CheckedChanged, 日付chk.CheckedChanged, 合計chk.CheckedChanged, telchk.CheckedChanged, 住所chk.CheckedChanged
        If sender Is 伝票chk Then 印刷オプション_伝票flg = 伝票chk.Checked
        If sender Is 日付chk Then 印刷オプション_日付flg = 日付chk.Checked
        If sender Is 合計chk Then 印刷オプション_合計flg = 合計chk.Checked
        If sender Is telchk Then 印刷オプション_telflg = telchk.Checked
        If sender Is 住所chk Then 印刷オプション_住所flg = 住所chk.Checked
    End Sub

    ''' <summary>
    ''' 商品を選ぶと単価を商品メンテの値にし、数量か単価が変わると金額 = 数量×単価、金額が変わると合計を出し直す。
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A negative row index comes from a header cell, which holds no line values.
        If e.RowIndex < 0 Then Exit Sub
        Dim 行 As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        Dim gyo As DataGridViewRow
        Dim kei As Integer

        Select Case e.ColumnIndex
            Case 0
                ' The product cell holds the chosen name. & "" turns an empty cell into "", so the
                ' lookup finds no row and the price is left as it was. Setting the price cell
                ' raises this event again for column 2, which updates the amount.
                If Not 商品行(行.Cells(0).Value & "") Is Nothing Then 行.Cells(2).Value = 商品行(行.Cells(0).Value & "")("tanka")
            Case 1, 2
                行.Cells(3).Value = Val(行.Cells(1).Value & "") * Val(行.Cells(2).Value & "")
            Case 3
                ' The total is re-summed over every grid line on each amount change, so blank
                ' lines add 0.
                For Each gyo In DataGridView1.Rows
                    kei += Val(gyo.Cells(3).Value & "")
                Next
                合計.Text = kei
        End Select
    End Sub

    ''' <summary>
    ''' キーを表と商品のコンボに届ける (Windows では元から届く)。Mono ではコンボにフォーカスが移らず ↓ が行の移動になり、
    ''' ボタンを押した後は表をクリックしてもキーがボタンに行く。
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' BeginInvoke delays Focus until this handler and the grid's own handling have finished,
        ' so the combo ends up holding the focus.
        If TypeOf e.Control Is ComboBox Then Me.BeginInvoke(New MethodInvoker(AddressOf e.Control.Focus))
    End Sub

    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' 商品名の行 (商品メンテの一覧から)。ないときは Nothing
    ''' </summary>
    Private Function 商品行(ByVal name As String) As DataRow
        Dim r As DataRow
        ' Linear search by name in which the first match wins, so duplicate product names all
        ' resolve to the earlier row's price and code.
        For Each r In DataSet11.shouhin.Rows
            If r("name") & "" = name Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' 商品を選んだ行を 1 行ずつ uriage に書く。伝票No が使われていればデータベースが断る。
    ''' </summary>
    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click
        Dim i As Integer

        ' Or evaluates both sides. Either a blank slip number or no chosen customer stops the save
        ' before anything is written.
        If 伝票No.Text = "" Or 顧客.SelectedIndex < 0 Then
            MessageBox.Show("伝票Noと顧客を入れてください")
            Exit Sub
        End If

        ' uriage is cleared before the loop and again after 一括保存, so the adapter sees just this
        ' slip's lines.
        DataSet11.uriage.Clear()
        ' The saved line number is the grid position plus 1, so a blank line leaves a gap. For
        ' example, rows 0 and 2 filled are saved as gyo 1 and 3.
        For i = 0 To 6
            With DataGridView1.Rows(i)
                If .Cells(0).Value & "" = "" Then Continue For
                ' The date is stored as yyyy/MM/dd text and the customer as its code from
                ' ValueMember. The product name in cell 0 is turned back into its code with 商品行.
                DataSet11.uriage.Rows.Add(伝票No.Text, i + 1, 日付.Value.ToString("yyyy/MM/dd"), 顧客.SelectedValue, 件名.Text, _
                    商品行(.Cells(0).Value)("code"), Val(.Cells(1).Value & ""), Val(.Cells(2).Value & ""), Val(.Cells(3).Value & ""), .Cells(4).Value)
            End With
        Next
        一括保存(d1_uriage, DataSet11, "uriage")
        DataSet11.uriage.Clear()
    End Sub

    Private Sub 印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷.Click
        ' 印字合わせで保存した補正 (0 行) を読み直す
        DataSet11.steel.Clear()
        ' Clearing first means Rows(0) below is the freshly read first row, picking up offsets
        ' saved since Load.
        d1_steel.Fill(DataSet11, "steel")
        ' all_x and all_y are also used by the スタンプ preview. Every printed position adds them, so
        ' one offset shifts the whole slip.
        all_x = DataSet11.steel.Rows(0)("x座標")
        all_y = DataSet11.steel.Rows(0)("y座標")

        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' 納品書の用紙に、PrintDocument4_PrintPage の見本と同じ位置で入力した伝票を印字する。
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics
        Dim gyo As Integer
        g = e.Graphics
        ' All positions below are millimetres from the page origin plus the offset. For example,
        ' with all_x = 2 the slip number is drawn at x = 164.
        g.PageUnit = GraphicsUnit.Millimeter

        If 印刷オプション_日付flg Then
            ' Only the two-digit year, month and day are printed, placed 13 mm apart.
            g.DrawString(日付.Value.ToString("yy"), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 79, all_y + 9)
            g.DrawString(日付.Value.ToString("MM"), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 92, all_y + 9)
            g.DrawString(日付.Value.ToString("dd"), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 105, all_y + 9)
        End If
        If 印刷オプション_伝票flg Then
            g.DrawString(伝票No.Text, New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + 162, all_y + 7.5)
        End If

        ' 右寄せ pads each string to the same 30-byte width, so a shorter subject or customer name
        ' starts further right.
        g.DrawString(右寄せ(件名.Text), New Font("ＭＳ 明朝", 13), Brushes.Black, all_x + 25, all_y + 22)
        g.DrawString(右寄せ(顧客.Text), New Font("ＭＳ 明朝", 16), Brushes.Black, all_x + 5, all_y + 29)

        スタンプ描画(g, DataSet11.steel, all_x, all_y)

        ' 行 n は y0 + y1 * n
        For gyo = 0 To 6
            With DataGridView1.Rows(gyo)
                If .Cells(0).Value & "" = "" Then Continue For
                ' x0 to x4 and y0 to y1 are layout values shared with the preview. Each column
                ' starts at the sum of the widths before it; for example, the price starts at x0 +
                ' x1 + x2.
                g.DrawString(.Cells(0).Value, New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0, all_y + y0 + y1 * gyo)
                ' Prefixing ten spaces and keeping the rightmost 7 characters right-aligns the
                ' quantity in a 7-character field. For example, 12 becomes five spaces then 12,
                ' and longer values lose their leading characters.
                g.DrawString(Microsoft.VisualBasic.Right("          " & .Cells(1).Value, 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1, all_y + y0 + y1 * gyo)
                g.DrawString(Microsoft.VisualBasic.Right("          " & .Cells(2).Value, 7), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2, all_y + y0 + y1 * gyo)
                金額印字(g, .Cells(3).Value, y0 + y1 * gyo)
                g.DrawString(.Cells(4).Value & "", New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + x4, all_y + y0 + y1 * gyo)
            End With
        Next

        '合計は 7 行目
        If 印刷オプション_合計flg Then 金額印字(g, 合計.Text, y0 + y1 * 7)
    End Sub

    ''' <summary>
    ''' 金額を 8 文字に右寄せし、1 文字ずつ x3_pit おきに置く。
    ''' </summary>
    Private Sub 金額印字(ByVal g As Graphics, ByVal kingaku As String, ByVal y As Double)
        Dim str_s As String
        Dim moji_s As Integer
        ' Right-aligns into 8 characters. For example, 4500 becomes four spaces then 4500, so the
        ' digits of every line and the total fall in the same x3_pit columns. Longer amounts keep
        ' only their last 8 characters.
        str_s = Microsoft.VisualBasic.Right("        " & kingaku, 8)
        For moji_s = 1 To 8
            ' Each character is drawn in its own slot, so a space prints nothing but still takes
            ' its column.
            g.DrawString(Microsoft.VisualBasic.Mid(str_s, moji_s, 1), New Font("ＭＳ 明朝", 12), Brushes.Black, all_x + x0 + x1 + x2 + x3 + (moji_s - 1) * x3_pit, all_y + y)
        Next
    End Sub

    ''' <summary>
    ''' Shift-JIS で 30 バイトの右端にそろえる (全角は 2 バイト)。
    ''' </summary>
    Private Function 右寄せ(ByVal str As String) As String
        Dim moji As Integer
        ' In Shift-JIS, full-width characters count 2 bytes and ASCII characters 1. For example,
        ' 山田商店 is 8 bytes and gets 22 spaces, while text over 30 bytes gets no padding instead of
        ' a negative count.
        moji = System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(str)
        Return Space(Math.Max(30 - moji, 0)) & str
    End Function

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
