<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 商品メンテ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.終了 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        '終了
        '
        Me.終了.Location = New System.Drawing.Point(12, 12)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(100, 23)
        Me.終了.TabIndex = 0
        Me.終了.Text = "終了"
        Me.終了.UseVisualStyleBackColor = True
        '
        '商品メンテ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 200)
        Me.Controls.Add(Me.終了)
        Me.Name = "商品メンテ"
        Me.Text = "商品メンテ"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 終了 As System.Windows.Forms.Button
End Class
