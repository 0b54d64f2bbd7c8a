''' <summary>
''' Routes the form's events to its conversion, geometry and travel routines. Editing the value,
''' unit, rounding check box or decimal count re-runs Convert then FormatText; changing the shape or
''' the area, full-area, perimeter or volume choice relabels the inputs through SetLabel; the two
''' buttons compute on demand. Load's selections raise these same events, so labels and results are
''' set before any input.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DecimalList.SelectedIndex = 2
        Unit.SelectedIndex = 0
        Shapes.SelectedIndex = 0
        Area.Checked = True
        RadioButton1.Checked = True
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged, Unit.SelectedIndexChanged, NOption.CheckedChanged, DecimalList.SelectedIndexChanged
        Convert()
        FormatText()
    End Sub

    Private Sub Shapes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Shapes.SelectedIndexChanged, Area.CheckedChanged, AreaFull.CheckedChanged, Perimeter.CheckedChanged, Volume.CheckedChanged
        SetLabel()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Spaces are removed from the inputs first, so "1 000" is computed as 1000.
        ReplaceChr()
        Calculate()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' The check skips the event raised when this button is being cleared.
        If RadioButton1.Checked = True Then SetLbl1()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then SetLbl2()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then SetLbl3()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If RadioButton1.Checked = True Then
            CalcWay()
        ElseIf RadioButton2.Checked = True Then
            CalcSpeed()
        ElseIf RadioButton3.Checked = True Then
            CalcTime()
        End If
    End Sub
End Class
