Namespace My
    'Visual Basic アプリケーション フレームワークの設定です。起動時のメイン フォームを指定します。
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Sdtimer_Tool.Form1
        End Sub
    End Class
End Namespace
