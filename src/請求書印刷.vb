''' <summary>
''' Invoice screen. The user picks a customer and a date range, which defaults to this month so far.
''' 表示 fills 一覧 through d1_seikyu and totals its 金額 column into 合計, and 印刷 prints that list on plain
''' paper. Printing uses 一覧 and 合計 as last shown but the customer name and dates as currently set,
''' so 表示 must be pressed again after changing them and before printing.
''' </summary>
Public Class 請求書印刷

    '表示した伝票の一覧 (日付, 伝票No, 件名, 金額)
    Dim 一覧 As New DataTable

    Private Sub 請求書印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1_steel.Fill(DataSet11, "steel")
        d1_kokyaku.Fill(DataSet11, "kokyaku")
        顧客.DataSource = DataSet11.kokyaku
        顧客.DisplayMember = "name"
        顧客.ValueMember = "code"
        顧客.SelectedIndex = -1

        '期間は今月の 1 日から今日まで
        期間自.Value = New Date(Today.Year, Today.Month, 1)
        期間至.Value = Today
    End Sub

    ''' <summary>
    ''' 選んだ顧客の、期間内の伝票ごとの金額 (行の合計) と、その合計を出す。
    ''' </summary>
    Private Sub 表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 表示.Click
        Dim r As DataRow
        Dim kei As Integer

        一覧.Clear()
        合計.Text = ""
        ' Because the list and total are cleared before this check, a missing customer also leaves
        ' them empty.
        If 顧客.SelectedIndex < 0 Then
            MessageBox.Show("顧客を選んでください")
            Exit Sub
        End If

        ' OleDb parameters are matched by position, so customer, from date and to date must follow
        ' the order of the select command's markers. The dates go in as yyyy/MM/dd text, the same
        ' form 伝票画面 saves.
        d1_seikyu.SelectCommand.Parameters(0).Value = 顧客.SelectedValue
        d1_seikyu.SelectCommand.Parameters(1).Value = 期間自.Value.ToString("yyyy/MM/dd")
        d1_seikyu.SelectCommand.Parameters(2).Value = 期間至.Value.ToString("yyyy/MM/dd")
        d1_seikyu.Fill(一覧)
        DataGridView1.DataSource = 一覧

        For Each r In 一覧.Rows
            kei += r("金額")
        Next
        合計.Text = kei
    End Sub

    Private Sub 印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷.Click
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' 白紙に請求書: 宛名、期間、伝票の一覧、合計とスタンプ。
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics
        Dim r As DataRow
        ' y starts 60 mm down and each slip moves it 7 mm. For example, the third slip prints at
        ' 74, and after three slips the total prints at 84.
        Dim y As Double = 60
        g = e.Graphics
        g.PageUnit = GraphicsUnit.Millimeter

        g.DrawString("請求書", New Font("ＭＳ 明朝", 24), Brushes.Black, 85, 10)
        g.DrawString(顧客.Text & "　様", New Font("ＭＳ 明朝", 16), Brushes.Black, 20, 30)
        g.DrawString(期間自.Value.ToString("yyyy/MM/dd") & "～" & 期間至.Value.ToString("yyyy/MM/dd"), New Font("ＭＳ 明朝", 12), Brushes.Black, 20, 45)
        スタンプ描画(g, DataSet11.steel, 0, 10)

        For Each r In 一覧.Rows
            g.DrawString(r("日付"), New Font("ＭＳ 明朝", 12), Brushes.Black, 20, y)
            g.DrawString(r("伝票No"), New Font("ＭＳ 明朝", 12), Brushes.Black, 50, y)
            g.DrawString(r("件名") & "", New Font("ＭＳ 明朝", 12), Brushes.Black, 80, y)
            g.DrawString(Format(r("金額"), "#,##0"), New Font("ＭＳ 明朝", 12), Brushes.Black, 160, y)
            y += 7
        Next
        g.DrawString("合計", New Font("ＭＳ 明朝", 12), Brushes.Black, 130, y + 3)
        ' The total is read back from the text box with Val, so an empty total prints as 0.
        g.DrawString(Format(Val(合計.Text), "#,##0"), New Font("ＭＳ 明朝", 12), Brushes.Black, 160, y + 3)
    End Sub

    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click
        Me.Close()
    End Sub
End Class
