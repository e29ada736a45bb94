Namespace My

    Partial Friend Class MyApplication

        'メインフォームはメニュー
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.伝八君.menu
        End Sub
    End Class
End Namespace
