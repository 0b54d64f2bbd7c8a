Imports Xunit

Public Class GeometryTests

    <Fact>
    Public Sub CalculatingGivesTheAreaOrVolumeOfTheChosenShape()
        Dim form = Shown(1)
        form.Shapes.SelectedIndex = 0 ' Кубче
        form.Area.Checked = True
        form.txtInput1.Text = "2"
        form.Button1.PerformClick()
        ' Cube of side 2: area 6 × 2² = 24.
        Assert.Equal("24", form.txtRes.Text)

        form.Shapes.SelectedIndex = 3 ' Четиристенна пресечена пирамида
        form.Volume.Checked = True
        form.txtInput1.Text = "4"
        form.txtInput2.Text = "2"
        form.txtInput3.Text = "3"
        form.Button1.PerformClick()
        Assert.Equal("V =", form.OutRes.Text)
        ' Frustum of a square pyramid with sides 4 and 2 and height 3: 3/3 × (16 + 8 + 4) = 28.
        Assert.Equal("28", form.txtRes.Text)

        ' Volume stays checked from before, so the cone is measured by volume too.
        form.Shapes.SelectedIndex = 6 ' Пресечен конус
        Assert.Equal("h (височина) =", form.In1.Text)
        form.txtInput1.Text = "3"
        form.txtInput2.Text = "2"
        form.txtInput3.Text = "1"
        form.Button1.PerformClick()
        ' With h = 3 and radii 2 and 1: π × 3/3 × (4 + 2 + 1) = 7π, and 21.9905 matches 7 ×
        ' 3.1415.
        Assert.Equal("21.9905", form.txtRes.Text)
    End Sub

    <Fact>
    Public Sub SpacesInAnInputAreDroppedAndAnEmptyOneGivesNoFigure()
        Dim form = Shown(1)
        form.Shapes.SelectedIndex = 14 ' Кръг
        form.Perimeter.Checked = True
        form.txtInput1.Text = "1 000"
        form.Button1.PerformClick()
        Assert.Equal("1000", form.txtInput1.Text)
        ' Circumference 2π × 1000, which gives 6283 with π as 3.1415.
        Assert.Equal("6283", form.txtRes.Text)

        form.txtInput1.Text = ""
        form.Button1.PerformClick()
        ' An empty input reads as NaN instead of raising an error.
        Assert.Equal("NaN", form.txtRes.Text)
    End Sub

    <Fact>
    Public Sub TheShapeAndOptionEnableOnlyTheInputsTheyUseAndEmptyTheRest()
        Dim form = Shown(1)
        ' Unchecked, a shape change keeps the typed values; checked, it empties them, as the
        ' sphere case below shows.
        form.CheckBox3.Checked = False
        form.Shapes.SelectedIndex = 9 ' Трапец
        form.Perimeter.Checked = True
        Assert.Equal("d =", form.In4.Text)
        Assert.True(form.txtInput4.Enabled)
        form.txtInput1.Text = "3"
        form.txtInput4.Text = "5"

        form.Area.Checked = True
        ' A trapezoid's area needs no fourth side, so that input is disabled and emptied while the
        ' shared first input keeps its value.
        Assert.Equal("--", form.In4.Text)
        Assert.False(form.txtInput4.Enabled)
        Assert.Equal("", form.txtInput4.Text)
        Assert.Equal("3", form.txtInput1.Text)

        form.Shapes.SelectedIndex = 0 ' Кубче
        Assert.False(form.AreaFull.Enabled)
        Assert.False(form.Perimeter.Enabled)
        Assert.False(form.txtInput2.Enabled)
        Assert.Equal("3", form.txtInput1.Text)

        form.CheckBox3.Checked = True
        form.Shapes.SelectedIndex = 7 ' Сфера
        Assert.Equal("", form.txtInput1.Text)
        ' Reset because later tests reuse the same form.
        form.CheckBox3.Checked = False
    End Sub
End Class
