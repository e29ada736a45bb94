<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class スタンプ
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.表示 = New System.Windows.Forms.Button
        Me.保存 = New System.Windows.Forms.Button
        Me.終了 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.d1_steel = New System.Data.OleDb.OleDbDataAdapter
        Me.DataSet11 = New Global.伝八君.DataSet1
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(546, 368)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 410)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(546, 150)
        Me.DataGridView1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 390)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "1:住所　2:TEL　3:FAX　4:補助　5:店名　（X・Y座標は mm）"
        '
        '表示
        '
        Me.表示.Location = New System.Drawing.Point(570, 410)
        Me.表示.Name = "表示"
        Me.表示.Size = New System.Drawing.Size(100, 30)
        Me.表示.TabIndex = 2
        Me.表示.Text = "画面表示"
        Me.表示.UseVisualStyleBackColor = True
        '
        '保存
        '
        Me.保存.Location = New System.Drawing.Point(570, 450)
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(100, 30)
        Me.保存.TabIndex = 3
        Me.保存.Text = "保存"
        Me.保存.UseVisualStyleBackColor = True
        '
        '終了
        '
        Me.終了.Location = New System.Drawing.Point(570, 530)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(100, 30)
        Me.終了.TabIndex = 4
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
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE `steel` SET `x座標` = ?, `y座標` = ?, `koumoku` = ?, `font_n` = ?, `font_s` = ? WHERE (`code` = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("x座標", System.Data.OleDb.OleDbType.VarWChar, 0, "x座標"), New System.Data.OleDb.OleDbParameter("y座標", System.Data.OleDb.OleDbType.VarWChar, 0, "y座標"), New System.Data.OleDb.OleDbParameter("koumoku", System.Data.OleDb.OleDbType.VarWChar, 0, "koumoku"), New System.Data.OleDb.OleDbParameter("font_n", System.Data.OleDb.OleDbType.VarWChar, 0, "font_n"), New System.Data.OleDb.OleDbParameter("font_s", System.Data.OleDb.OleDbType.VarWChar, 0, "font_s"), New System.Data.OleDb.OleDbParameter("Original_code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "code", System.Data.DataRowVersion.Original, Nothing)})
        '
        'd1_steel
        '
        Me.d1_steel.SelectCommand = Me.OleDbSelectCommand1
        Me.d1_steel.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        '
        'スタンプ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 572)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.表示)
        Me.Controls.Add(Me.保存)
        Me.Controls.Add(Me.終了)
        Me.Name = "スタンプ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "スタンプ作成"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 表示 As System.Windows.Forms.Button
    Friend WithEvents 保存 As System.Windows.Forms.Button
    Friend WithEvents 終了 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents d1_steel As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataSet11 As Global.伝八君.DataSet1
End Class
