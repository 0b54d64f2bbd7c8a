Imports Xunit

Public Class UnitConversionTests

    <Fact>
    Public Sub TypingAValueConvertsItIntoTheOtherUnits()
        Dim form = Shown(0)
        ' Rounding is turned off because the shared form may keep it from an earlier test.
        form.NOption.Checked = False
        form.Unit.SelectedIndex = 70 ' секунди
        form.TextBox1.Text = "3725"
        ' 3725 s = 3600 + 120 + 5, shown as hours, minutes and seconds without padding.
        Assert.Equal("1:2:5 часа:мин:сек", form.TextBox2.Text)
        ' 3725 / 60 is shown to the full 15 significant digits of a Double.
        Assert.Equal("62.0833333333333 минути", form.TextBox3.Text)

        form.Unit.SelectedIndex = 57 ' °C
        form.TextBox1.Text = "100"
        Assert.Equal("212 °F", form.TextBox2.Text)
        Assert.Equal("373.15 °K", form.TextBox3.Text)
        ' Temperature has two targets, so the third result box stays empty.
        Assert.Equal("", form.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub EmptyInputKeepsTheBoxesWhileASeparatorOrANonNumberClearsTheResults()
        Dim form = Shown(0)
        form.NOption.Checked = False
        form.Unit.SelectedIndex = 57 ' °C
        form.TextBox1.Text = "100"
        form.TextBox1.Text = ""
        ' An empty value leaves the previous results in place.
        Assert.Equal("212 °F", form.TextBox2.Text)

        form.TextBox1.Text = "abc"
        ' A non-number gives an empty figure but keeps the unit names.
        Assert.Equal(" °F", form.TextBox2.Text)
        Assert.Equal(" °K", form.TextBox3.Text)

        form.TextBox1.Text = "100"
        ' Choosing a separator entry in the unit list blanks the results.
        form.Unit.SelectedIndex = 60 ' separator
        Assert.Equal("", form.TextBox2.Text)
        Assert.Equal("", form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub RoundingShowsTheChosenDecimalsAndUncheckingItShowsTheFullResult()
        Dim form = Shown(0)
        form.NOption.Checked = False
        form.Unit.SelectedIndex = 6 ' инч
        form.TextBox1.Text = "12"
        ' Unrounded, 12 inches shows as 0.9999999996 feet rather than 1.
        Assert.Equal("0.9999999996 фут", form.TextBox7.Text)

        form.DecimalList.SelectedIndex = 2
        form.NOption.Checked = True
        Assert.Equal("1.00 фут", form.TextBox7.Text)
        ' Two decimals also add group separators: 12 in = 304.8 mm = 304,800,000 nm.
        Assert.Equal("304,800,000.00 нанометра", form.TextBox2.Text)

        form.DecimalList.SelectedIndex = 0
        ' Index 0 rounds to whole numbers.
        Assert.Equal("1 фут", form.TextBox7.Text)

        form.NOption.Checked = False
        Assert.Equal("0.9999999996 фут", form.TextBox7.Text)
    End Sub

    <Fact>
    Public Sub AreaAndNewtonResultsSitWithTheirLabelsAndRoundingKeepsTextResultsAsWritten()
        Dim form = Shown(0)
        form.NOption.Checked = False
        form.TextBox1.Text = "1"
        form.Unit.SelectedIndex = 29 ' хектар
        ' 1 ha = 10,000 m², so 10¹⁰ mm², 10⁸ cm², 0.01 km² and 10 decares.
        Assert.Equal(New String() {"10000000000 кв.мм.", "100000000 кв.см", "10000 кв.м", "0.01 кв.км", "10 дка"},
                     {form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text, form.TextBox6.Text})
        form.Unit.SelectedIndex = 28 ' декар
        Assert.Equal("0.1 хектар", form.TextBox6.Text)

        form.Unit.SelectedIndex = 14 ' грам
        ' 1 g weighs 0.0098067 N; the newton result lands in a different box for each unit, as the
        ' next asserts show.
        Assert.Equal("0.0098067 нютон", form.TextBox6.Text)
        form.Unit.SelectedIndex = 15 ' килограм
        Assert.Equal("9.806652 нютон", form.TextBox6.Text)
        form.Unit.SelectedIndex = 16 ' тон
        Assert.Equal("9806.652 нютон", form.TextBox5.Text)
        form.Unit.SelectedIndex = 18 ' паунд
        Assert.Equal("4.4482258 нютон", form.TextBox7.Text)

        form.DecimalList.SelectedIndex = 2
        form.NOption.Checked = True
        form.Unit.SelectedIndex = 70 ' секунди
        form.TextBox1.Text = "3725"
        Assert.Equal("1:2:5 часа:мин:сек", form.TextBox2.Text)
        ' Rounding applies to numeric results only; the time text stays as written.
        Assert.Equal("62.08 минути", form.TextBox3.Text)
        Assert.Equal("", form.TextBox4.Text)
    End Sub
End Class
