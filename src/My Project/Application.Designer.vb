Namespace My

  'アプリケーションの起動: Form1 をメイン フォームにします。
  Partial Friend Class MyApplication

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Protected Overrides Sub OnCreateMainForm()
      Me.MainForm = Global.UnityScriptEditor.Form1
    End Sub
  End Class
End Namespace
