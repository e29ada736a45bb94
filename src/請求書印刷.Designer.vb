<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 請求書印刷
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
        Me.顧客 = New System.Windows.Forms.ComboBox
        Me.期間自 = New System.Windows.Forms.DateTimePicker
        Me.期間至 = New System.Windows.Forms.DateTimePicker
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.合計 = New System.Windows.Forms.TextBox
        Me.表示 = New System.Windows.Forms.Button
        Me.印刷 = New System.Windows.Forms.Button
        Me.終了 = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.d1_steel = New System.Data.OleDb.OleDbDataAdapter
        Me.d1_kokyaku = New System.Data.OleDb.OleDbDataAdapter
        Me.d1_seikyu = New System.Data.OleDb.OleDbDataAdapter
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
        Me.Label1.Text = "顧客"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "期間"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(210, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "～"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(300, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "合計"
        '
        '顧客
        '
        Me.顧客.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.顧客.Location = New System.Drawing.Point(60, 12)
        Me.顧客.Name = "顧客"
        Me.顧客.Size = New System.Drawing.Size(240, 20)
        Me.顧客.TabIndex = 0
        '
        '期間自
        '
        Me.期間自.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.期間自.Location = New System.Drawing.Point(60, 42)
        Me.期間自.Name = "期間自"
        Me.期間自.Size = New System.Drawing.Size(140, 19)
        Me.期間自.TabIndex = 1
        '
        '期間至
        '
        Me.期間至.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.期間至.Location = New System.Drawing.Point(230, 42)
        Me.期間至.Name = "期間至"
        Me.期間至.Size = New System.Drawing.Size(140, 19)
        Me.期間至.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 72)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(460, 190)
        Me.DataGridView1.TabIndex = 4
        '
        '合計
        '
        Me.合計.Location = New System.Drawing.Point(340, 275)
        Me.合計.Name = "合計"
        Me.合計.ReadOnly = True
        Me.合計.Size = New System.Drawing.Size(100, 19)
        Me.合計.TabIndex = 5
        Me.合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '表示
        '
        Me.表示.Location = New System.Drawing.Point(390, 40)
        Me.表示.Name = "表示"
        Me.表示.Size = New System.Drawing.Size(82, 23)
        Me.表示.TabIndex = 3
        Me.表示.Text = "表示"
        Me.表示.UseVisualStyleBackColor = True
        '
        '印刷
        '
        Me.印刷.Location = New System.Drawing.Point(266, 310)
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(100, 30)
        Me.印刷.TabIndex = 6
        Me.印刷.Text = "印刷"
        Me.印刷.UseVisualStyleBackColor = True
        '
        '終了
        '
        Me.終了.Location = New System.Drawing.Point(372, 310)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(100, 30)
        Me.終了.TabIndex = 7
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
        Me.OleDbSelectCommand2.CommandText = "SELECT code, name FROM kokyaku ORDER BY code"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT hiduke AS 日付, no AS 伝票No, kenmei AS 件名, SUM(kingaku) AS 金額 FROM uriage WHERE kokyaku = ? AND hiduke >= ? AND hiduke <= ? GROUP BY hiduke, no, kenmei ORDER BY hiduke, no"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("kokyaku", System.Data.OleDb.OleDbType.VarWChar, 0, "kokyaku"), New System.Data.OleDb.OleDbParameter("hiduke1", System.Data.OleDb.OleDbType.VarWChar, 0, "hiduke"), New System.Data.OleDb.OleDbParameter("hiduke2", System.Data.OleDb.OleDbType.VarWChar, 0, "hiduke")})
        '
        'd1_steel
        '
        Me.d1_steel.SelectCommand = Me.OleDbSelectCommand1
        '
        'd1_kokyaku
        '
        Me.d1_kokyaku.SelectCommand = Me.OleDbSelectCommand2
        '
        'd1_seikyu
        '
        Me.d1_seikyu.SelectCommand = Me.OleDbSelectCommand3
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        '
        '請求書印刷
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 352)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.顧客)
        Me.Controls.Add(Me.期間自)
        Me.Controls.Add(Me.期間至)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.合計)
        Me.Controls.Add(Me.表示)
        Me.Controls.Add(Me.印刷)
        Me.Controls.Add(Me.終了)
        Me.Name = "請求書印刷"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "請求書発行"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 顧客 As System.Windows.Forms.ComboBox
    Friend WithEvents 期間自 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 期間至 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 合計 As System.Windows.Forms.TextBox
    Friend WithEvents 表示 As System.Windows.Forms.Button
    Friend WithEvents 印刷 As System.Windows.Forms.Button
    Friend WithEvents 終了 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents d1_steel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents d1_kokyaku As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents d1_seikyu As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataSet11 As Global.伝八君.DataSet1
End Class
