Imports Xunit

Public Class TravelTests

    <Fact>
    Public Sub EachModeComputesDistanceSpeedOrTime()
        Dim form = Shown(2)
        form.RadioButton1.Checked = True ' Път
        form.SelectUnit1.SelectedIndex = 1 ' км/ч
        form.SelectUnit2.SelectedIndex = 1 ' мин
        form.InputOption1.Value = 60
        form.InputOption2.Value = 30
        form.Button2.PerformClick()
        ' 60 km/h for 30 min: 60 × 0.5 = 30 km.
        Assert.Equal("30 км", form.txtCalculated.Text)

        form.RadioButton2.Checked = True ' Скорост
        form.SelectUnit1.SelectedIndex = 0 ' метра
        form.InputOption1.Value = 1500
        form.InputOption2.Value = 10 ' мин
        form.Button2.PerformClick()
        ' 1500 m in 10 min: 1.5 km / (1/6 h) = 9 km/h.
        Assert.Equal("9 км/ч", form.txtCalculated.Text)

        form.RadioButton3.Checked = True ' Време
        form.InputOption1.Value = 60 ' км/ч
        form.InputOption2.Value = 30 ' километра
        form.Button2.PerformClick()
        ' 30 km at 60 km/h takes 0.5 h, split into hours, minutes and seconds.
        Assert.Equal("0:30:00 часа:мин:сек", form.txtCalculated.Text)
    End Sub

    <Fact>
    Public Sub ChangingModeRefillsTheUnitListsAndZeroesTheInputsOnlyWhenAsked()
        Dim form = Shown(2)
        ' Unchecked, switching mode keeps the typed values; checked, it sets them to zero.
        form.CheckBox4.Checked = False
        form.RadioButton1.Checked = True
        form.InputOption1.Value = 5
        form.RadioButton2.Checked = True
        Assert.Equal("Скорост = ", form.lblres.Text)
        ' Speed mode fills the first list with distances, selects kilometres and shows minutes as
        ' the time unit.
        Assert.Equal(New Object() {"метра", "километра", "миля"}, form.SelectUnit1.Items.Cast(Of Object)().ToArray())
        Assert.Equal("километра", form.SelectUnit1.Text)
        Assert.Equal("мин", form.SelectUnit2.Text)
        Assert.Equal(5D, form.InputOption1.Value)

        form.CheckBox4.Checked = True
        form.RadioButton3.Checked = True
        ' Time mode moves the distance units into the second list.
        Assert.Equal("метра", form.SelectUnit2.Items(0))
        Assert.Equal(0D, form.InputOption1.Value)
        ' Reset because the next tests reuse the same form.
        form.CheckBox4.Checked = False
    End Sub

    <Fact>
    Public Sub TimeKeepsOnlyTheWholeSecondsAndShowsANoSpeedTimeAsItIs()
        Dim form = Shown(2)
        form.RadioButton3.Checked = True
        form.SelectUnit1.SelectedIndex = 1 ' км/ч
        form.SelectUnit2.SelectedIndex = 1 ' километра
        form.InputOption1.Value = 7
        form.InputOption2.Value = 1
        form.Button2.PerformClick()
        ' 1 km at 7 km/h is 514.29 s, that is 8 min 34.29 s; the fraction is dropped and minutes
        ' are not zero-padded.
        Assert.Equal("0:8:34 часа:мин:сек", form.txtCalculated.Text)

        form.SelectUnit2.SelectedIndex = 0 ' метра
        form.InputOption1.Value = 60
        form.InputOption2.Value = 993
        form.Button2.PerformClick()
        ' 0.993 km at 60 km/h is 59.58 s, which is cut to 59 rather than rounded to 60.
        Assert.Equal("0:0:59 часа:мин:сек", form.txtCalculated.Text)

        form.InputOption1.Value = 0
        form.Button2.PerformClick()
        ' Zero speed divides to infinity, which is printed unchanged.
        Assert.Equal("Infinity часа:мин:сек", form.txtCalculated.Text)
    End Sub
End Class
