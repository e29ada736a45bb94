<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 伝票削除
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.削除 = New System.Windows.Forms.Button
        Me.終了 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.d1_denpyo = New System.Data.OleDb.OleDbDataAdapter
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(560, 300)
        Me.DataGridView1.TabIndex = 0
        '
        '削除
        '
        Me.削除.Location = New System.Drawing.Point(366, 324)
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(100, 30)
        Me.削除.TabIndex = 1
        Me.削除.Text = "削除"
        Me.削除.UseVisualStyleBackColor = True
        '
        '終了
        '
        Me.終了.Location = New System.Drawing.Point(472, 324)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(100, 30)
        Me.終了.TabIndex = 2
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
        Me.OleDbSelectCommand1.CommandText = "SELECT u.no AS 伝票No, u.hiduke AS 日付, k.name AS 顧客, u.kenmei AS 件名, SUM(u.kingaku) AS 金額 FROM uriage AS u LEFT JOIN kokyaku AS k ON u.kokyaku = k.code GROUP BY u.no, u.hiduke, k.name, u.kenmei ORDER BY u.no"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM `uriage` WHERE (`no` = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("no", System.Data.OleDb.OleDbType.VarWChar, 0, "no")})
        '
        'd1_denpyo
        '
        Me.d1_denpyo.SelectCommand = Me.OleDbSelectCommand1
        '
        '伝票削除
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 366)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.削除)
        Me.Controls.Add(Me.終了)
        Me.Name = "伝票削除"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "伝票削除"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 削除 As System.Windows.Forms.Button
    Friend WithEvents 終了 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents d1_denpyo As System.Data.OleDb.OleDbDataAdapter
End Class
