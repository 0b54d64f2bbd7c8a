''' <summary>
''' Drives a geometry calculator form. For the shape picked in Form1.Shapes and the measure picked
''' by the Area, AreaFull, Volume or Perimeter option, it labels the input and result boxes and
''' computes the result. SetLabel writes the labels, enables or disables the measure options and
''' stores in txtEnable how many inputs the formula needs. It then hands off to EnableTxts, which
''' enables that many text boxes from the first one on and empties the rest. Calculate reads the
''' four boxes into the shared fields, applies the formula for the same shape index and option, and
''' writes the figure to txtRes; ReplaceChr strips spaces from the inputs.
''' </summary>
Module Module2
    ''' <summary>
    ''' Module-wide state shared by the routines below. Calculate sets inp1 to inp4 and out, and
    ''' they keep their values between calls. txtEnable carries the count of needed inputs (0 to 4)
    ''' from SetLabel to EnableTxts; it is a Double compared only against whole numbers.
    ''' </summary>
    Public inp1, inp2, inp3, inp4, out, txtEnable As Double

    Function SetLabel() As Integer
        ' Any control access that fails is skipped and execution continues with the next
        ' statement, so one failing control does not stop the remaining labels from being updated.
        On Error Resume Next

        ' Labels and the input count are reset before the Select. An unmatched shape index (for
        ' example -1 when nothing is picked), or an option that no branch handles, therefore ends
        ' with every input label at "--", the result label at "==" and txtEnable 0, which makes
        ' EnableTxts disable and empty all four boxes.
        Form1.In1.Text = "--"
        Form1.In2.Text = "--"
        Form1.In3.Text = "--"
        Form1.In4.Text = "--"
        Form1.OutRes.Text = "=="

        txtEnable = 0

        ' Each case first sets which measure options can be picked for the shape, then tests the
        ' options in separate If blocks; if more than one were checked, the last matching block
        ' wins. If the checked option is one this case disables, for instance AreaFull still
        ' checked when switching to index 0, no block matches and the reset state above stays.
        Select Case Form1.Shapes.SelectedIndex
            ' Index 0 offers surface area and volume from a single side length, so both modes set
            ' txtEnable to 1, and Calculate reads only inp1 for this index.
            Case 0
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a (страна на о-ва S=a^2) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 1
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "a (страна на о-ва S=a^2) = "
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 1
                End If

            Case 1
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "b ="
                    Form1.In3.Text = "c (h) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "b ="
                    Form1.In3.Text = "c (h) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 3
                End If

            Case 2
                ' For the pyramid indexes 2 and 3, Area and AreaFull ask for the same inputs,
                ' because Calculate's AreaFull formula is the Area formula plus the base faces.
                Form1.AreaFull.Enabled = True
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a (страна на осн-ва) ="
                    Form1.In2.Text = "k (апотема, височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.AreaFull.Checked = True Then
                    Form1.In1.Text = "a (страна на осн-ва) ="
                    Form1.In2.Text = "k (апотема, височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "a (страна на осн-ва) ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 2
                End If

            Case 3
                Form1.AreaFull.Enabled = True
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a (страна на долна осн-ва) ="
                    Form1.In2.Text = "b (страна на горна осн-ва) ="
                    Form1.In3.Text = "k (апотема, височина) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.AreaFull.Checked = True Then
                    Form1.In1.Text = "a (страна на долна осн-ва) ="
                    Form1.In2.Text = "b (страна на горна осн-ва) ="
                    Form1.In3.Text = "k (апотема, височина) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "a (страна на долна осн-ва) ="
                    Form1.In2.Text = "b (страна на горна осн-ва) ="
                    Form1.In3.Text = "k (апотема, височина) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 3
                End If

            Case 4
                Form1.AreaFull.Enabled = True
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.AreaFull.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 2
                End If

            Case 5
                Form1.AreaFull.Enabled = True
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "l (образуваща) ="
                    Form1.In2.Text = "r (радиус на основата) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.AreaFull.Checked = True Then
                    Form1.In1.Text = "l (образуваща) ="
                    Form1.In2.Text = "r (радиус на основата) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                ' For index 5 the meaning of the first box changes with the mode: In1 is the slant
                ' length in both area modes but the height for volume. Calculate's formulas for
                ' this index follow that order, so reordering these labels means reordering the
                ' inputs there too.
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "h (височина) ="
                    Form1.In2.Text = "r (радиус) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 2
                End If

            Case 6
                Form1.AreaFull.Enabled = True
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "l (образуваща) ="
                    Form1.In2.Text = "r (радиус на основата) ="
                    Form1.In3.Text = "r (радиус на горна основа) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.AreaFull.Checked = True Then
                    Form1.In1.Text = "l (образуваща) ="
                    Form1.In2.Text = "r (радиус на основата) ="
                    Form1.In3.Text = "r (радиус на горна основа) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "h (височина) ="
                    Form1.In2.Text = "r (радиус на основата) ="
                    Form1.In3.Text = "r (радиус на горна основа) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 3
                End If

            Case 7
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = False
                Form1.Volume.Enabled = True

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 1
                End If
                If Form1.Volume.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "V ="

                    txtEnable = 1
                End If

            Case 8
                Form1.AreaFull.Enabled = False
                ' Indexes 8 to 15 are plane shapes: Volume and AreaFull are disabled and Perimeter
                ' is offered instead.
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a (дължина на страна) ="
                    Form1.In2.Text = "h (ha - височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a (дължина на страна) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 1
                End If

            Case 9
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "b ="
                    Form1.In3.Text = "h (височина) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "b ="
                    Form1.In3.Text = "c ="
                    Form1.In4.Text = "d ="
                    Form1.OutRes.Text = "P ="

                    ' Index 9 perimeter is the only mode that sets txtEnable to 4, and so the only
                    ' one that leaves the fourth box enabled.
                    txtEnable = 4
                End If

            Case 10
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a, b или c (страна) ="
                    Form1.In2.Text = "h (ha, hb, или hc височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "b ="
                    Form1.In3.Text = "c ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 3
                End If

            Case 11
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a, b или c (страна) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 1
                End If

            Case 12
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "c ="
                    Form1.In2.Text = "h (височина) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a или b (страна) ="
                    Form1.In2.Text = "c ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 2
                End If

            Case 13
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "n (брой страни) ="
                    Form1.In3.Text = "p (апотема) ="
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 3
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a ="
                    Form1.In2.Text = "n (брой страни) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 2
                End If

            Case 14
                Form1.AreaFull.Enabled = False
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 1
                End If
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "r (радиус) ="
                    Form1.In2.Text = "--"
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 1
                End If

            Case 15
                Form1.AreaFull.Enabled = False
                ' Index 15 is the only case in this routine that sets Area.Enabled.
                Form1.Area.Enabled = True
                Form1.Perimeter.Enabled = True
                Form1.Volume.Enabled = False

                If Form1.Area.Checked = True Then
                    Form1.In1.Text = "a (дължина малка полуос) ="
                    Form1.In2.Text = "b (дължина голяма полуос) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "S ="

                    txtEnable = 2
                End If

                ' The two labels swap which semi-axis they name between the area and perimeter
                ' modes. Both ellipse formulas in Calculate are symmetric in inp1 and inp2, so the
                ' result does not depend on this order.
                If Form1.Perimeter.Checked = True Then
                    Form1.In1.Text = "a (дължина голяма полуос) ="
                    Form1.In2.Text = "b (дължина малка полуос) ="
                    Form1.In3.Text = "--"
                    Form1.In4.Text = "--"
                    Form1.OutRes.Text = "P ="

                    txtEnable = 2
                End If

        End Select

        ' Must run after the Select, because EnableTxts reads the txtEnable value just chosen to
        ' decide which boxes stay enabled.
        EnableTxts()

        ' When CheckBox3 is checked, every box is emptied after EnableTxts, including the enabled
        ' ones, so earlier entries are discarded each time SetLabel runs. When it is unchecked,
        ' text in boxes that stay enabled is kept.
        If Form1.CheckBox3.Checked = True Then
            Form1.txtInput1.Text = ""
            Form1.txtInput2.Text = ""
            Form1.txtInput3.Text = ""
            Form1.txtInput4.Text = ""
        End If

    End Function

    ''' <summary>
    ''' Converts the four boxes to numbers, evaluates the formula for the current shape index and
    ''' checked option, and shows it in txtRes. out is not reset here, so if no option block
    ''' matches, txtRes shows the value from the previous call.
    ''' </summary>
    Function Calculate() As Integer
        On Error Resume Next

        ' Each text-to-Double conversion uses the current culture's number format. If a box is
        ' empty or unparsable, the assignment is skipped, so that variable stays NaN and a result
        ' that uses it shows NaN rather than a figure from the previous calculation.
        inp1 = Double.NaN
        inp2 = Double.NaN
        inp3 = Double.NaN
        inp4 = Double.NaN
        inp1 = Form1.txtInput1.Text
        inp2 = Form1.txtInput2.Text
        inp3 = Form1.txtInput3.Text
        inp4 = Form1.txtInput4.Text

        ' Branches on the same index and option as SetLabel. For every pair handled here, the
        ' formula reads exactly the first txtEnable inputs that SetLabel enabled, so the boxes
        ' EnableTxts emptied, which convert to NaN, never reach a formula.
        Select Case Form1.Shapes.SelectedIndex
            Case 0 'Кубче
                If Form1.Area.Checked = True Then
                    ' Cube surface is six faces of side squared, e.g. a = 2 gives 2^2 * 6 = 24;
                    ' volume for a = 2 gives 8.
                    out = inp1 ^ 2 * 6
                End If
                If Form1.Volume.Checked = True Then
                    out = inp1 ^ 3
                End If

            Case 1 'Правоъгълен паралелепипед
                If Form1.Area.Checked = True Then
                    ' Box surface doubles the sum of the three distinct face areas: a = 2, b = 3,
                    ' c = 4 gives 2 * (6 + 8 + 12) = 52; volume for the same inputs gives 24.
                    out = 2 * ((inp1 * inp2) + (inp1 * inp3) + (inp2 * inp3))
                End If
                If Form1.Volume.Checked = True Then
                    out = inp1 * inp2 * inp3
                End If

            Case 2 'Четиристенна пирамида
                If Form1.Area.Checked = True Then
                    ' Lateral area of a square-based pyramid is four triangles of base a and
                    ' apothem k: a = 3, k = 5 gives 3 * 4 * 5 / 2 = 30, and AreaFull adds the base
                    ' 3^2 for 39.
                    out = inp1 * 4 * inp2 / 2
                End If
                If Form1.AreaFull.Checked = True Then
                    out = (inp1 * 4 * inp2 / 2) + (inp1 ^ 2)
                End If
                If Form1.Volume.Checked = True Then
                    ' Volume uses inp2 as the height, matching the relabelled second box: a = 3, h
                    ' = 5 gives 9 * 5 / 3 = 15.
                    out = inp1 ^ 2 * inp2 / 3
                End If

            Case 3 'Четиристенна пресечена пирамида
                If Form1.Area.Checked = True Then
                    ' Frustum lateral area is the sum of the two base perimeters times the
                    ' apothem, halved: a = 4, b = 2, k = 3 gives (16 + 8) * 3 / 2 = 36, and
                    ' AreaFull adds 16 + 4 for 56.
                    out = (inp1 * 4 + inp2 * 4) * inp3 / 2
                End If
                If Form1.AreaFull.Checked = True Then
                    out = (inp1 * 4 + inp2 * 4) * inp3 / 2 + inp1 ^ 2 + inp2 ^ 2
                End If
                If Form1.Volume.Checked = True Then
                    ' Math.Sqrt(inp1^2 * inp2^2) equals |a*b|, with inp3 as the height: a = 4, b =
                    ' 2, h = 3 gives 3 / 3 * (16 + 4 + 8) = 28.
                    out = inp3 / 3 * (inp1 ^ 2 + inp2 ^ 2 + Math.Sqrt(inp1 ^ 2 * inp2 ^ 2))
                End If

            Case 4 'Цилиндър
                If Form1.Area.Checked = True Then
                    ' Cylinder with 3.1415 used for pi and 6.283 for twice that: r = 1, h = 2
                    ' gives lateral area 12.566. AreaFull adds 2 * 3.1415 for 18.849, and the
                    ' volume is 6.283.
                    out = 6.283 * inp1 * inp2
                End If
                If Form1.AreaFull.Checked = True Then
                    out = (6.283 * inp1 * inp2) + (2 * (inp1 ^ 2 * 3.1415))
                End If
                If Form1.Volume.Checked = True Then
                    out = 3.1415 * inp1 ^ 2 * inp2
                End If

            Case 5 'Конус
                If Form1.Area.Checked = True Then
                    ' Cone lateral area is pi * l * r with inp1 = l and inp2 = r, and AreaFull
                    ' adds the base pi * r^2 from inp2: l = 5, r = 3 gives 47.1225, then 75.396.
                    out = 3.1415 * inp1 * inp2
                End If
                If Form1.AreaFull.Checked = True Then
                    out = 3.1415 * inp1 * inp2 + 3.1415 * inp2 ^ 2
                End If
                If Form1.Volume.Checked = True Then
                    ' Here inp1 is the height: h = 3, r = 2 gives 3 * (3.1415 * 4) / 3 = 12.566.
                    out = inp1 * (3.1415 * inp2 ^ 2) / 3
                End If

            Case 6 'Пресечен конус
                If Form1.Area.Checked = True Then
                    ' For the cone frustum, inp1 is the slant in the area modes but the height for
                    ' volume, as labelled by SetLabel; inp2 and inp3 are the two radii. Example: l
                    ' = 5 with radii 2 and 1 gives area 47.1225, and h = 3 with the same radii
                    ' gives volume 21.9905.
                    out = 3.1415 * (inp2 + inp3) * inp1
                End If
                If Form1.AreaFull.Checked = True Then
                    out = 3.1415 * (inp2 + inp3) * inp1 + 3.1415 * inp2 ^ 2 + 3.1415 * inp3 ^ 2
                End If
                If Form1.Volume.Checked = True Then
                    out = 3.1415 / 3 * inp1 * (inp2 ^ 2 + inp2 * inp3 + inp3 ^ 2)
                End If

            Case 7 'Сфера
                If Form1.Area.Checked = True Then
                    ' Sphere with r = 2: surface 4 * 3.1415 * 4 = 50.264, volume 4 * 3.1415 * 8 /
                    ' 3 ≈ 33.509.
                    out = 4 * 3.1415 * inp1 ^ 2
                End If
                If Form1.Volume.Checked = True Then
                    out = 4 * (3.1415 * inp1 ^ 3) / 3
                End If

            Case 8 'Квадрат
                If Form1.Area.Checked = True Then
                    ' Area multiplies the two boxes as labelled; perimeter uses only inp1, e.g. a
                    ' = 5 gives 20.
                    out = inp1 * inp2
                End If
                If Form1.Perimeter.Checked = True Then
                    out = inp1 * 4
                End If

            Case 9 'Трапец
                If Form1.Area.Checked = True Then
                    ' Trapezoid area is the mean of the two bases times the height: a = 6, b = 4,
                    ' h = 3 gives 15. The perimeter adds all four sides and is the only formula
                    ' that reads inp4.
                    out = (inp1 + inp2) / 2 * inp3
                End If
                If Form1.Perimeter.Checked = True Then
                    out = inp1 + inp2 + inp3 + inp4
                End If

            Case 10 'Триъгълник
                If Form1.Area.Checked = True Then
                    ' Indexes 10, 11 and 12 share the area formula side times height over two,
                    ' e.g. 6 and 4 give 12; they differ only in how the perimeter is formed.
                    out = inp1 * inp2 / 2
                End If
                If Form1.Perimeter.Checked = True Then
                    out = inp1 + inp2 + inp3
                End If

            Case 11 'Равностранен триъгълник
                If Form1.Area.Checked = True Then
                    out = inp1 * inp2 / 2
                End If
                If Form1.Perimeter.Checked = True Then
                    out = inp1 * 3
                End If

            Case 12 'Равнобедрен триъгълник
                If Form1.Area.Checked = True Then
                    out = inp1 * inp2 / 2
                End If
                If Form1.Perimeter.Checked = True Then
                    ' inp1 is counted twice for the two equal sides, plus inp2 for the base: 5 and
                    ' 6 give 16.
                    out = 2 * inp1 + inp2
                End If

            Case 13 'Правилен многоъгълник
                If Form1.Area.Checked = True Then
                    ' Regular polygon area is half the perimeter (a * n) times the apothem: a = 2,
                    ' n = 6, p = 1.732 gives 10.392, while the perimeter mode returns a * n = 12.
                    out = inp1 * inp2 / 2 * inp3
                End If
                If Form1.Perimeter.Checked = True Then
                    out = inp1 * inp2
                End If


            Case 14 'Кръг
                If Form1.Area.Checked = True Then
                    ' Circle with r = 2: area 3.1415 * 4 = 12.566, and circumference 6.283 * 2
                    ' also comes to 12.566.
                    out = 3.1415 * inp1 ^ 2
                End If
                If Form1.Perimeter.Checked = True Then
                    out = 6.283 * inp1
                End If


            Case 15 'Елипса
                If Form1.Area.Checked = True Then
                    out = 3.1415 * inp1 * inp2
                End If
                If Form1.Perimeter.Checked = True Then
                    ' Ellipse perimeter is an approximation from the two semi-axes: a = 4, b = 1
                    ' gives 3.1415 * (7.5 - 2) = 17.27825. The area for the same inputs is 12.566.
                    out = 3.1415 * (1.5 * (inp1 + inp2) - Math.Sqrt(inp1 * inp2))
                End If

        End Select

        ' The Double is turned into text in the current culture's number format, so a NaN from an
        ' empty or unparsable input used by the formula also ends up here.
        Form1.txtRes.Text = out

    End Function

    ''' <summary>
    ''' Removes every ordinary space from the four input boxes, so "1 250" becomes "1250"; tabs and
    ''' other whitespace are left. Each box is rewritten only when it contains a space. Unlike the
    ''' other routines it has no On Error Resume Next, so a failure here reaches the caller.
    ''' </summary>
    Function ReplaceChr() As Integer
        If Form1.txtInput1.Text.Contains(" ") Then Form1.txtInput1.Text = Form1.txtInput1.Text.Replace(" ", "")
        If Form1.txtInput2.Text.Contains(" ") Then Form1.txtInput2.Text = Form1.txtInput2.Text.Replace(" ", "")
        If Form1.txtInput3.Text.Contains(" ") Then Form1.txtInput3.Text = Form1.txtInput3.Text.Replace(" ", "")
        If Form1.txtInput4.Text.Contains(" ") Then Form1.txtInput4.Text = Form1.txtInput4.Text.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Turns txtEnable into box states: the first txtEnable boxes are enabled, and every box after
    ''' them is disabled and emptied. For example, 2 enables boxes 1 and 2 and empties 3 and 4,
    ''' while 4 enables all four and clears none. Enabled boxes keep their text. A value outside 0
    ''' to 4 matches no block and leaves all boxes unchanged.
    ''' </summary>
    Function EnableTxts() As Integer
        If txtEnable = 0 Then
            Form1.txtInput1.Enabled = False
            Form1.txtInput2.Enabled = False
            Form1.txtInput3.Enabled = False
            Form1.txtInput4.Enabled = False

            Form1.txtInput1.Text = ""
            Form1.txtInput2.Text = ""
            Form1.txtInput3.Text = ""
            Form1.txtInput4.Text = ""
        End If

        If txtEnable = 1 Then
            Form1.txtInput1.Enabled = True
            Form1.txtInput2.Enabled = False
            Form1.txtInput3.Enabled = False
            Form1.txtInput4.Enabled = False

            Form1.txtInput2.Text = ""
            Form1.txtInput3.Text = ""
            Form1.txtInput4.Text = ""
        End If

        If txtEnable = 2 Then
            Form1.txtInput1.Enabled = True
            Form1.txtInput2.Enabled = True
            Form1.txtInput3.Enabled = False
            Form1.txtInput4.Enabled = False

            Form1.txtInput3.Text = ""
            Form1.txtInput4.Text = ""
        End If

        If txtEnable = 3 Then
            Form1.txtInput1.Enabled = True
            Form1.txtInput2.Enabled = True
            Form1.txtInput3.Enabled = True
            Form1.txtInput4.Enabled = False

            Form1.txtInput4.Text = ""
        End If

        If txtEnable = 4 Then
            Form1.txtInput1.Enabled = True
            Form1.txtInput2.Enabled = True
            Form1.txtInput3.Enabled = True
            Form1.txtInput4.Enabled = True
        End If
    End Function

End Module
