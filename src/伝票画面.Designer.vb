<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 伝票画面
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.伝票No = New System.Windows.Forms.TextBox
        Me.日付 = New System.Windows.Forms.DateTimePicker
        Me.顧客 = New System.Windows.Forms.ComboBox
        Me.件名 = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.商品 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.単価 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.備考 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計 = New System.Windows.Forms.TextBox
        Me.伝票chk = New System.Windows.Forms.CheckBox
        Me.日付chk = New System.Windows.Forms.CheckBox
        Me.合計chk = New System.Windows.Forms.CheckBox
        Me.telchk = New System.Windows.Forms.CheckBox
        Me.住所chk = New System.Windows.Forms.CheckBox
        Me.保存 = New System.Windows.Forms.Button
        Me.印刷 = New System.Windows.Forms.Button
        Me.終了 = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.d1_steel = New System.Data.OleDb.OleDbDataAdapter
        Me.d1_shouhin = New System.Data.OleDb.OleDbDataAdapter
        Me.d1_kokyaku = New System.Data.OleDb.OleDbDataAdapter
        Me.d1_uriage = New System.Data.OleDb.OleDbDataAdapter
        Me.DataSet11 = New Global.伝八君.DataSet1
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "伝票No"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "日付"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "顧客"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "件名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 298)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "合計"
        '
        '伝票No
        '
        Me.伝票No.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.伝票No.Location = New System.Drawing.Point(70, 12)
        Me.伝票No.Name = "伝票No"
        Me.伝票No.Size = New System.Drawing.Size(120, 19)
        Me.伝票No.TabIndex = 0
        '
        '日付
        '
        Me.日付.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.日付.Location = New System.Drawing.Point(260, 12)
        Me.日付.Name = "日付"
        Me.日付.Size = New System.Drawing.Size(140, 19)
        Me.日付.TabIndex = 1
        '
        '顧客
        '
        Me.顧客.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.顧客.Location = New System.Drawing.Point(70, 42)
        Me.顧客.Name = "顧客"
        Me.顧客.Size = New System.Drawing.Size(240, 20)
        Me.顧客.TabIndex = 2
        '
        '件名
        '
        Me.件名.Location = New System.Drawing.Point(70, 72)
        Me.件名.Name = "件名"
        Me.件名.Size = New System.Drawing.Size(240, 19)
        Me.件名.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.商品, Me.数量, Me.単価, Me.金額, Me.備考})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 102)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(600, 184)
        Me.DataGridView1.TabIndex = 4
        '
        '商品
        '
        Me.商品.HeaderText = "商品"
        Me.商品.Name = "商品"
        Me.商品.Width = 200
        '
        '数量
        '
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        Me.数量.Width = 60
        '
        '単価
        '
        Me.単価.HeaderText = "単価"
        Me.単価.Name = "単価"
        Me.単価.Width = 70
        '
        '金額
        '
        Me.金額.HeaderText = "金額"
        Me.金額.Name = "金額"
        Me.金額.ReadOnly = True
        Me.金額.Width = 80
        '
        '備考
        '
        Me.備考.HeaderText = "備考"
        Me.備考.Name = "備考"
        Me.備考.Width = 120
        '
        '合計
        '
        Me.合計.Location = New System.Drawing.Point(370, 295)
        Me.合計.Name = "合計"
        Me.合計.ReadOnly = True
        Me.合計.Size = New System.Drawing.Size(100, 19)
        Me.合計.TabIndex = 5
        Me.合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '伝票chk
        '
        Me.伝票chk.AutoSize = True
        Me.伝票chk.Location = New System.Drawing.Point(440, 12)
        Me.伝票chk.Name = "伝票chk"
        Me.伝票chk.TabIndex = 6
        Me.伝票chk.Text = "伝票Noを印刷"
        '
        '日付chk
        '
        Me.日付chk.AutoSize = True
        Me.日付chk.Location = New System.Drawing.Point(440, 30)
        Me.日付chk.Name = "日付chk"
        Me.日付chk.TabIndex = 7
        Me.日付chk.Text = "日付を印刷"
        '
        '合計chk
        '
        Me.合計chk.AutoSize = True
        Me.合計chk.Location = New System.Drawing.Point(440, 48)
        Me.合計chk.Name = "合計chk"
        Me.合計chk.TabIndex = 8
        Me.合計chk.Text = "合計を印刷"
        '
        'telchk
        '
        Me.telchk.AutoSize = True
        Me.telchk.Location = New System.Drawing.Point(440, 66)
        Me.telchk.Name = "telchk"
        Me.telchk.TabIndex = 9
        Me.telchk.Text = "TEL・FAXを印刷"
        '
        '住所chk
        '
        Me.住所chk.AutoSize = True
        Me.住所chk.Location = New System.Drawing.Point(440, 84)
        Me.住所chk.Name = "住所chk"
        Me.住所chk.TabIndex = 10
        Me.住所chk.Text = "住所を印刷"
        '
        '保存
        '
        Me.保存.Location = New System.Drawing.Point(300, 330)
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(100, 30)
        Me.保存.TabIndex = 11
        Me.保存.Text = "保存"
        Me.保存.UseVisualStyleBackColor = True
        '
        '印刷
        '
        Me.印刷.Location = New System.Drawing.Point(406, 330)
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(100, 30)
        Me.印刷.TabIndex = 12
        Me.印刷.Text = "印刷"
        Me.印刷.UseVisualStyleBackColor = True
        '
        '終了
        '
        Me.終了.Location = New System.Drawing.Point(512, 330)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(100, 30)
        Me.終了.TabIndex = 13
        Me.終了.Text = "終了"
        Me.終了.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\data.mdb;Persist Sec" & _
            "urity Info=True"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT code, x座標, y座標, koumoku, font_n, font_s FROM steel ORDER BY code"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT code, name, tanka FROM shouhin ORDER BY code"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT code, name FROM kokyaku ORDER BY code"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `uriage` (`no`, `gyo`, `hiduke`, `kokyaku`, `kenmei`, `shouhin`, `suuryou`, `tanka`, `kingaku`, `bikou`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("no", System.Data.OleDb.OleDbType.VarWChar, 0, "no"), New System.Data.OleDb.OleDbParameter("gyo", System.Data.OleDb.OleDbType.[Integer], 0, "gyo"), New System.Data.OleDb.OleDbParameter("hiduke", System.Data.OleDb.OleDbType.VarWChar, 0, "hiduke"), New System.Data.OleDb.OleDbParameter("kokyaku", System.Data.OleDb.OleDbType.VarWChar, 0, "kokyaku"), New System.Data.OleDb.OleDbParameter("kenmei", System.Data.OleDb.OleDbType.VarWChar, 0, "kenmei"), New System.Data.OleDb.OleDbParameter("shouhin", System.Data.OleDb.OleDbType.VarWChar, 0, "shouhin"), New System.Data.OleDb.OleDbParameter("suuryou", System.Data.OleDb.OleDbType.[Integer], 0, "suuryou"), New System.Data.OleDb.OleDbParameter("tanka", System.Data.OleDb.OleDbType.[Integer], 0, "tanka"), New System.Data.OleDb.OleDbParameter("kingaku", System.Data.OleDb.OleDbType.[Integer], 0, "kingaku"), New System.Data.OleDb.OleDbParameter("bikou", System.Data.OleDb.OleDbType.VarWChar, 0, "bikou")})
        '
        'd1_steel
        '
        Me.d1_steel.SelectCommand = Me.OleDbSelectCommand1
        '
        'd1_shouhin
        '
        Me.d1_shouhin.SelectCommand = Me.OleDbSelectCommand2
        '
        'd1_kokyaku
        '
        Me.d1_kokyaku.SelectCommand = Me.OleDbSelectCommand3
        '
        'd1_uriage
        '
        Me.d1_uriage.InsertCommand = Me.OleDbInsertCommand1
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        '
        '伝票画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 372)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.伝票No)
        Me.Controls.Add(Me.日付)
        Me.Controls.Add(Me.顧客)
        Me.Controls.Add(Me.件名)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.合計)
        Me.Controls.Add(Me.伝票chk)
        Me.Controls.Add(Me.日付chk)
        Me.Controls.Add(Me.合計chk)
        Me.Controls.Add(Me.telchk)
        Me.Controls.Add(Me.住所chk)
        Me.Controls.Add(Me.保存)
        Me.Controls.Add(Me.印刷)
        Me.Controls.Add(Me.終了)
        Me.Name = "伝票画面"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "売上入力（納品書 ウ-３３３Ｎ）"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 伝票No As System.Windows.Forms.TextBox
    Friend WithEvents 日付 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 顧客 As System.Windows.Forms.ComboBox
    Friend WithEvents 件名 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 商品 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 単価 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 備考 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計 As System.Windows.Forms.TextBox
    Friend WithEvents 伝票chk As System.Windows.Forms.CheckBox
    Friend WithEvents 日付chk As System.Windows.Forms.CheckBox
    Friend WithEvents 合計chk As System.Windows.Forms.CheckBox
    Friend WithEvents telchk As System.Windows.Forms.CheckBox
    Friend WithEvents 住所chk As System.Windows.Forms.CheckBox
    Friend WithEvents 保存 As System.Windows.Forms.Button
    Friend WithEvents 印刷 As System.Windows.Forms.Button
    Friend WithEvents 終了 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents d1_steel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents d1_shouhin As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents d1_kokyaku As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents d1_uriage As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataSet11 As Global.伝八君.DataSet1
End Class
