Namespace My

    ' The compiler's My template supplies Sub Main under MyType WindowsForms; it runs this
    ' application, whose main form is the default instance of Form1.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Convertor.Form1
        End Sub
    End Class
End Namespace
