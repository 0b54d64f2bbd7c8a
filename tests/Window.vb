Imports Xunit

' The tests share the program's one default Form1 and the modules' state, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Window
    ' Shows the default Form1 (under Xvfb) on the given tab page, as a user would open it, with
    ' numbers written in the invariant culture so that the expected texts do not hang on the machine.
    Function Shown(page As Integer) As Convertor.Form1
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Dim form = Convertor.My.MyProject.Forms.Form1
        form.Show()
        form.TabControl1.SelectedIndex = page
        Return form
    End Function
End Module
