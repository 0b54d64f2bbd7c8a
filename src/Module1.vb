''' <summary>
''' Converts the number typed into Form1.TextBox1 into up to eight other values and writes each one,
''' with its label, into TextBox2 through TextBox9. The calculation is chosen by
''' Form1.Unit.SelectedIndex. Convert does the arithmetic on the input text and stores each result
''' and its label in paired module-level string fields. FormatText reads those same fields back,
''' rounds them to the number of decimals in Form1.DecimalList, and rewrites the boxes. The shared
''' fields are the only link between the two functions, so FormatText always shows the most recent
''' Convert and has to be called after it.
''' </summary>
Module Module1

    ''' <summary>
    ''' A single As clause applies to every name in the list, so all of these are String. Units
    ''' holds the raw input text. Slot n pairs Res n (the result as text) with unitname n (its
    ''' label) and is shown in TextBox n+1. DecimalNumber n receives a copy of Res n inside
    ''' FormatText. The arithmetic later in this module works on these strings only through implicit
    ''' String and Double conversions.
    ''' </summary>
    Public Units, Res1, Res2, Res3, Res4, Res5, Res6, Res7, Res8, unitname1, unitname2, unitname3, unitname4, unitname5, unitname6, unitname7, unitname8, DecimalNumber1, DecimalNumber2, DecimalNumber3, DecimalNumber4, DecimalNumber5, DecimalNumber6, DecimalNumber7, DecimalNumber8, DecOption As String
    ''' <summary>
    ''' Fills Res1–Res8 and unitname1–unitname8 for the selected conversion, then writes all eight
    ''' boxes as result plus label. A conversion with fewer than eight results leaves its higher
    ''' slots empty, so those boxes come out blank.
    ''' </summary>
    Function Convert() As Integer
        ' Every slot is cleared before the case runs. A case with fewer results then leaves its
        ' unused slots empty instead of keeping values from the previous conversion. For example,
        ' switching from a pressure case (eight results) to the light-year case (one result) would
        ' otherwise leave seven stale pressure values in TextBox3–TextBox9.
        Res1 = ""
        Res2 = ""
        Res3 = ""
        Res4 = ""
        Res5 = ""
        Res6 = ""
        Res7 = ""
        Res8 = ""
        ' Labels are cleared with the results, so an unused slot writes "" & "" and its box ends
        ' up empty.
        unitname1 = ""
        unitname2 = ""
        unitname3 = ""
        unitname4 = ""
        unitname5 = ""
        unitname6 = ""
        unitname7 = ""
        unitname8 = ""

        ' With an empty input, nothing is written to the boxes and they keep their previous text.
        ' The fields were already cleared above, so a FormatText call after this finds only empty
        ' slots and leaves the boxes unchanged too.
        If Form1.TextBox1.Text <> "" Then
            ' Units keeps the text exactly as typed. Each arithmetic line below converts it to
            ' Double with the current culture's number rules. The Double result is converted back
            ' to text when it is assigned to a Res field.
            Units = Form1.TextBox1.Text  'Retrieve from textbox1
            ' From here to the end of the function, a statement that raises is skipped and
            ' execution goes on with the next one. With input such as "abc", every Res assignment
            ' fails and stays "", but the label assignments still run. The boxes then show only
            ' labels, such as " мм".
            On Error Resume Next
            ' An index with no matching Case sets nothing, and all eight boxes are emptied through
            ' the cleared fields. This covers 12, 20, 26, 30, 35, 45, 56, 60, 69, anything above
            ' 73, and -1. Going by their labels, the handled indices fall into groups: length
            ' 0–11, mass 13–19, speed 21–25, area 27–29, power 31–34, pressure 36–44, volume
            ' 46–55, temperature 57–59, data size 61–68 and time 70–73.
            Select Case Form1.Unit.SelectedIndex
                Case 0 'Convert FROM MICRONS
                    ' Each result is the input scaled by a fixed factor. Small or large results
                    ' are stored in exponent form. For input 1, Res4 = 1 / 1000000000 is stored as
                    ' the text "1E-09", so TextBox5 shows "1E-09 м" until FormatText rounds it.
                    Res1 = Units / 1000 'Micrometers
                    Res2 = Units / 1000000 'Millimeters
                    Res3 = Units / 10000000 'Centimeters
                    Res4 = Units / 1000000000 'Meters
                    ' For input 1000000, Res5 = 1000000 * 0.00000003937007874 = 0.03937007874.
                    Res5 = Units * 0.00000003937007874 'Inch
                    Res6 = Units * 0.000000003280839895 'Feet
                    unitname1 = " микрометра"
                    unitname2 = " мм"
                    unitname3 = " см"
                    unitname4 = " м"
                    unitname5 = " инч"
                    unitname6 = " фут"
                Case 1 'FROM NANOMETERS
                    Res1 = Units * 1000 'Micrometers
                    Res2 = Units * 0.001 'Millimeters
                    Res3 = Units * 0.0001 'Centimeters
                    Res4 = Units * 0.000001 'Meters
                    Res5 = Units * 0.0000393701 'Inch
                    Res6 = Units * 0.0000032808 'Feet
                    unitname1 = " нанометра"
                    unitname2 = " мм"
                    unitname3 = " см"
                    unitname4 = " м"
                    unitname5 = " инч"
                    unitname6 = " фут"

                Case 2 'FROM MILIMETERS
                    ' Cases that produce seven results leave Res8 and unitname8 at "", so TextBox9
                    ' stays blank.
                    Res1 = Units * 1000000 'Nanometers
                    Res2 = Units * 1000 'Micrometers
                    Res3 = Units * 0.1 ' Centimeters
                    Res4 = Units * 0.001 'Meters
                    Res5 = Units * 0.000001 'Kilometers
                    Res6 = Units * 0.0393700787 'Inches
                    Res7 = Units * 0.0032808399 'Feet
                    unitname1 = " нанометра"
                    unitname2 = " микрометра"
                    unitname3 = " см"
                    unitname4 = " м"
                    unitname5 = " км"
                    unitname6 = " инч"
                    unitname7 = " фут"

                Case 3 'FROM CENTIMETERS
                    Res1 = Units * 10000000  'Nanometers
                    Res2 = Units * 10000     'Micrometers
                    Res3 = Units * 10        'Milimeters
                    Res4 = Units * 0.01      'Meters
                    Res5 = Units * 0.00001   'Kilometers
                    Res6 = Units * 0.3937007874 'Inch
                    Res7 = Units * 0.032808399  'Feet
                    unitname1 = " нанометра"
                    unitname2 = " микрометра"
                    unitname3 = " мм"
                    unitname4 = " м"
                    unitname5 = " км"
                    unitname6 = " инч"
                    unitname7 = " фут"

                Case 4 'FROM DECIMETER
                    ' This case and the other eight-result length cases fill every slot. Their
                    ' labels are listed in the same order as the Res assignments above them.
                    Res1 = Units * 1000               'Millimetres
                    Res2 = Units * 100                'Centimetres
                    Res3 = Units * 0.001              'Kilometres
                    Res4 = Units * 0.0006213712       'Miles
                    Res5 = Units * 0.0005399568       'Nautical Miles
                    Res6 = Units * 39.37007874        'Inches
                    Res7 = Units * 3.280839895        'Feet
                    Res8 = Units * 1.0936132983       'Yards
                    unitname1 = " мм"
                    unitname2 = " см"
                    unitname3 = " км"
                    unitname4 = " миля"
                    unitname5 = " м. миля"
                    unitname6 = " инч"
                    unitname7 = " фут"
                    unitname8 = " ярд"

                Case 5 'FROM METER
                    Res1 = Units * 1000000            'Millimetres
                    Res2 = Units * 100000             'Centimetres
                    Res3 = Units * 1000               'Metres
                    Res4 = Units * 39370.07874        'Inches
                    Res5 = Units * 3280.839895        'Feet
                    Res6 = Units * 0.6213711922       'Miles
                    Res7 = Units * 0.5399568035       'Nautical Miles
                    Res8 = Units * 1093.6132983       'Yards
                    unitname1 = " мм"
                    unitname2 = " см"
                    unitname3 = " м"
                    unitname4 = " инч"
                    unitname5 = " фут"
                    unitname6 = " миля"
                    unitname7 = " м. миля"
                    unitname8 = " ярд"

                Case 6 'FROM INCH
                    Res1 = Units * 25400000                     'Nanometers
                    Res2 = Units * 25400                        'Micrometers
                    Res3 = Units * 25.4                         'Millimeters
                    Res4 = Units * 2.54                         'Centimeters
                    Res5 = Units * 0.0254                       'Meters
                    Res6 = Units * 0.0833333333                 'Feet
                    Res7 = Units * 0.0277777778                 'Yards
                    unitname1 = " нанометра"
                    unitname2 = " микрометра"
                    unitname3 = " мм"
                    unitname4 = " см"
                    unitname5 = " м"
                    unitname6 = " фут"
                    unitname7 = " ярд"

                Case 7 'FROM FEET
                    Res1 = Units * 304800000                    'Nanometers
                    Res2 = Units * 304800                       'Micrometers
                    Res3 = Units * 304.8                        'Millimeters
                    Res4 = Units * 0.3048                       'Meters
                    Res5 = Units * 0.0003048                    'Kilometers
                    Res6 = Units * 12                           'Inches
                    Res7 = Units * 0.3333333333                 'Yards
                    unitname1 = " нанометра"
                    unitname2 = " микрометра"
                    unitname3 = " мм"
                    unitname4 = " м"
                    unitname5 = " км"
                    unitname6 = " инч"
                    unitname7 = " ярд"

                Case 8 'FROM YARD
                    Res1 = Units * 914.4                        'Millimeters
                    Res2 = Units * 91.44                        'Centimeters
                    Res3 = Units * 0.9144                       'Meters
                    Res4 = Units * 0.0009144                    'Kilometers
                    Res5 = Units * 36                           'Inches
                    Res6 = Units * 3                            'Feet
                    Res7 = Units * 0.0005681818                 'Miles
                    Res8 = Units * 0.0004937365                 'Nautical Miles
                    unitname1 = " мм"
                    unitname2 = " см"
                    unitname3 = " м"
                    unitname4 = " км"
                    unitname5 = " инч"
                    unitname6 = " фут"
                    unitname7 = " миля"
                    unitname8 = " м. миля"

                Case 9 'FROM MILE
                    Res1 = Units * 160934.4                     'Centimeters
                    Res2 = Units * 1609.344                     'Meters
                    Res3 = Units * 1.609344                     'Kilometers
                    Res4 = Units * 0.8689762419                 'Nautical miles
                    Res5 = Units * 5280                         'Feet
                    Res6 = Units * 1760                         'Yards
                    unitname1 = " см"
                    unitname2 = " м"
                    unitname3 = " км"
                    unitname4 = " м. миля"
                    unitname5 = " фут"
                    unitname6 = " ярд"

                Case 10 'FROM NAUTICAL MILE
                    Res1 = Units * 185200                       'Centimeters
                    Res2 = Units * 1852                         'Meters
                    Res3 = Units * 1.852                        'Kilometers
                    Res4 = Units * 1.150779448                  'Miles
                    Res5 = Units * 6076.1154856                 'Feet
                    Res6 = Units * 2025.3718285                 'Yards
                    unitname1 = " см"
                    unitname2 = " м"
                    unitname3 = " км"
                    unitname4 = " миля"
                    unitname5 = " фут"
                    unitname6 = " ярд"

                Case 11 'FROM LIGHT YEAR
                    ' The only length case with a single result, so TextBox3–TextBox9 are emptied.
                    ' Input 1 gives 9460530000000. Input 1000 gives 9.46053E+15, which is stored
                    ' in exponent form because the value reaches 16 digits.
                    Res1 = Units * 9.46053E+12       'Kilometers
                    unitname1 = " км"

                Case 13 'FROM GRAM
                    ' The mass cases follow the same pattern as length: one multiplier per slot,
                    ' with the label assigned to the slot of the same number.
                    Res1 = Units * 1000         'Micrograms
                    Res2 = Units * 0.001        'kG
                    Res3 = Units * 0.000001     'Tons
                    Res4 = Units * 0.000009806652 'Newton
                    Res5 = Units * 0.0000022046  'Pound
                    Res6 = Units * 0.005        'Carats
                    Res7 = Units * 0.0000321507 'Troy Ounces
                    unitname1 = " микрограм"
                    unitname2 = " гр"
                    unitname3 = " кг"
                    unitname4 = " нютон"
                    unitname5 = " паунд (LB)"
                    unitname6 = " карат"
                    unitname7 = " тройунция"

                Case 14 'FROM MILLIGRAM
                    Res1 = Units * 1000000      'Micrograms
                    Res2 = Units * 1000
                    Res3 = Units * 0.001
                    Res4 = Units * 0.000001
                    Res5 = Units * 0.0098067
                    Res6 = Units * 0.002204621
                    Res7 = Units * 5
                    Res8 = Units * 0.0321507474
                    unitname1 = " микрограм"
                    unitname2 = " милиграм"
                    unitname3 = " кг"
                    unitname4 = " тон"
                    unitname5 = " нютон"
                    unitname6 = " паунд (LB)"
                    unitname7 = " карат"
                    unitname8 = " тройунция"
                Case 15 ''FROM KILOGRAM
                    Res1 = Units * 1000000000    'Micrograms
                    Res2 = Units * 1000000
                    Res3 = Units * 1000 'gm
                    Res4 = Units * 0.001 'tons
                    Res5 = Units * 9.806652000000001 ' Newton
                    Res6 = Units * 2.204621 ' Pounds
                    Res7 = Units * 5000 'carats
                    Res8 = Units * 32.150747396 'troy ounces
                    unitname1 = " микрограм"
                    unitname2 = " милиграм"
                    unitname3 = " гр"
                    unitname4 = " тон"
                    unitname5 = " нютон"
                    unitname6 = " паунд (LB)"
                    unitname7 = " карат"
                    unitname8 = " тройунция"

                Case 16 'FROM TONS
                    Res1 = Units * 1000000000 'micrograms
                    Res2 = Units * 1000000 'milligrams
                    Res3 = Units * 1000 'kilograms
                    Res4 = Units * 9806.651999999999 'newtons
                    Res5 = Units * 2204.621 'pounds
                    Res6 = Units * 5000000 'carats
                    Res7 = Units * 32150.747396 'troy ounces
                    unitname1 = " милиграм"
                    unitname2 = " гр"
                    unitname3 = " кг"
                    unitname4 = " нютон"
                    unitname5 = " паунд (LB)"
                    unitname6 = " карат"
                    unitname7 = " тройунция"

                Case 17 'FROM NEWTON
                    ' Each line multiplies by the constant first and then divides by 1000. For
                    ' input 1, Res1 = 101971600500 / 1000 = 101971600.5 and Res3 = 101971.6005 /
                    ' 1000 = 101.9716005.
                    Res1 = Units * 101971600500 / 1000 'Micrograms
                    Res2 = Units * 101971600.5 / 1000 'Milligrams
                    Res3 = Units * 101971.6005 / 1000 'Grams
                    Res4 = Units * 101.97160050000001 / 1000 'Kilograms
                    Res5 = Units * 0.1019716005 / 1000 'Tons
                    Res6 = Units * 224.80873187 / 1000 'Pounds
                    unitname1 = " микрограм"
                    unitname2 = " милиграм"
                    unitname3 = " гр"
                    unitname4 = " кг"
                    unitname5 = " тон"
                    unitname6 = " паунд (LB)"

                Case 18 'FROM LB or PUUNDS
                    Res1 = Units * 453592703.69000006 'Micrograms
                    Res2 = Units * 453592.70369000005 'Milligrams
                    Res3 = Units * 453.59270369000006 ' Grams
                    Res4 = Units * 0.4535927037 ' Kilograms
                    Res5 = Units * 0.0004535927 ' Tons
                    Res6 = Units * 4.4482258 ' Newtons
                    Res7 = Units * 2267.9635184000003 ' Karats
                    Res8 = Units * 14.583344437000001 'Troy Ounces
                    unitname1 = " микрограм"
                    unitname2 = " милиграм"
                    unitname3 = " гр"
                    unitname4 = " кг"
                    unitname5 = " тон"
                    unitname6 = " нютон"
                    unitname7 = " карат"
                    unitname8 = " тройунция"
                Case 19 'FROM KARAT
                    Res1 = Units * 31103476 'Micrograms
                    Res2 = Units * 31103.476 'Milligrams
                    Res3 = Units * 31.103476 ' Grams
                    Res4 = Units * 0.031103476 ' Kilograms
                    Res5 = Units * 0.0685713764 ' Pounds
                    Res6 = Units * 155.51738 ' Troy Ounces
                    unitname1 = " микрограм"
                    unitname2 = " милиграм"
                    unitname3 = " гр"
                    unitname4 = " кг"
                    unitname5 = " паунд (LB)"
                    unitname6 = " карат"

                Case 21 'FROM km/h
                    ' All speed cases scale the input through the same four constants: 3.6,
                    ' 0.6214, 1.85 and 1225.044. Each case multiplies or divides by one of these
                    ' and then by another. For input 10, Res1 = 36, Res2 = 36 * 0.6214 = 22.3704
                    ' and Res3 = 36 / 1.85 ≈ 19.459.
                    Res1 = Units * 3.6                                          'm/seconds
                    Res2 = Units * 3.6 * 0.6214                                 'milers/hour  
                    Res3 = Units * 3.6 / 1.85                                   'knots  
                    Res4 = Units * 3.6 / 1225.044                               'Mach number 
                    unitname1 = " км/ч"
                    unitname2 = " миля/ч"
                    unitname3 = " възела (ktn)"
                    unitname4 = " Mach показател"
                Case 22 'FROM m/s
                    Res1 = Units / 3.6
                    Res2 = Units * 0.6214                                       'milers/hour  
                    Res3 = Units / 1.85                                         'knots  
                    Res4 = Units / 1225.044                                     'Mach number 
                    unitname1 = " м/сек"
                    unitname2 = " миля/час"
                    unitname3 = " възела (ktn)"
                    unitname4 = " Mach показател"

                Case 23 'FROM mile/hour
                    Res1 = Units * 1.6093 / 3.6
                    Res2 = Units * 1.6093
                    Res3 = Units * 1.6093 / 1.85
                    Res4 = Units * 1.6093 / 1225.044
                    unitname1 = " м/сек"
                    unitname2 = " км/час"
                    unitname3 = " възела (ktn)"
                    unitname4 = " Mach показател"
                Case 24 'FROM narutical miles/h
                    Res1 = Units * 1.85 / 3.6
                    Res2 = Units * 1.85 * 0.6214
                    Res3 = Units * 1.85
                    Res4 = Units * 1.85 / 1225.044
                    unitname1 = " м/сек"
                    unitname2 = " миля/час"
                    unitname3 = " км/ч"
                    unitname4 = " Mach показател"
                Case 25 'FROM mach number/h
                    ' For input 1, Res1 = 1225.044 / 3.6 = 340.29 and Res2 = 1225.044.
                    Res1 = Units * 1225.044 / 3.6
                    Res2 = Units * 1225.044
                    Res3 = Units * 1225.044 / 1.85
                    Res4 = Units * 1225.044 * 0.6214
                    unitname1 = " м/сек"
                    unitname2 = " км/ч"
                    unitname3 = " възела (ktn)"
                    unitname4 = " миля/час"
                Case 27 'FROM mm2
                    ' The area cases produce five results, so TextBox7–TextBox9 are emptied.
                    Res1 = Units * 1000000
                    Res2 = Units * 10000
                    Res3 = Units * 0.000001
                    Res4 = Units * 0.001
                    Res5 = Units * 0.0001
                    unitname1 = " кв.мм."
                    unitname2 = " кв.см"
                    unitname3 = " кв.км"
                    unitname4 = " дка"
                    unitname5 = " хектар"
                Case 28 'FROM cm2
                    Res1 = Units * 1000000000
                    Res2 = Units * 10000000
                    Res3 = Units * 1000
                    Res4 = Units * 0.001
                    Res5 = Units * 0.1
                    unitname1 = " кв.мм."
                    unitname2 = " кв.см"
                    unitname3 = " кв.м."
                    unitname4 = " кв.км"
                    unitname5 = " хектар"
                Case 29 ' from meters2
                    Res1 = Units * 10000000000
                    Res2 = Units * 100000000
                    Res3 = Units * 10000
                    Res4 = Units * 0.01
                    Res5 = Units * 10
                    unitname1 = " кв.мм."
                    unitname2 = " кв.см"
                    unitname3 = " кв.м"
                    unitname4 = " кв.км"
                    unitname5 = " дка"
                Case 31 'FROM kW
                    Res1 = Units * 0.001
                    Res2 = Units * 0.000001
                    ' The power cases produce three results. For input 1000, Res1 = 1, Res2 =
                    ' 0.001 and Res3 = 1.36.
                    Res3 = Units * 0.00136 ' Horsepowers
                    unitname1 = " киловат"
                    unitname2 = " мегават"
                    unitname3 = " К.С."
                Case 32 'FROM Watt
                    Res1 = Units * 1000  'kw
                    Res2 = Units * 0.001 ' meg
                    Res3 = Units * 1.3586 ' Horsepowers
                    unitname1 = " ват"
                    unitname2 = " мегават"
                    unitname3 = " К.С."
                Case 33 'FROM Mkw
                    Res1 = Units * 1000000 'Watt
                    Res2 = Units * 1000 'Kw
                    Res3 = Units * 1358.6000000000001 ' Horsepowers
                    unitname1 = " ват"
                    unitname2 = " киловат"
                    unitname3 = " К.С."
                Case 34 'FROM Horsewvers
                    Res1 = Units * 745.69 ' watt
                    Res2 = Units * 0.7457 'kw
                    Res3 = Units * 0.000745
                    unitname1 = " ват"
                    unitname2 = " киловат"
                    unitname3 = " мегават"
                Case 36 'FROM pascals
                    ' Every pressure case fills all eight slots. Its labels follow the order of
                    ' its Res lines, and that order differs between cases, so a given box does not
                    ' always show the same unit.
                    Res1 = Units * 101324.99658
                    Res2 = Units * 101.32499658
                    Res3 = Units * 760.00211972 ' mm Hg Column
                    Res4 = Units * 1.0332272022 ' kg/cm2
                    Res5 = Units * 10332.272022 ' kg/m2
                    Res6 = Units * 1.0332272022 ' Technical atmosphere
                    Res7 = Units * 1.0132499658 ' Bar
                    Res8 = Units * 14.695944457000001 'PSI
                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (KPa)"
                    unitname3 = " мм Hg стълб"
                    unitname4 = " кг/см2"
                    unitname5 = " кг/м2"
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 37 'from kPascals
                    Res1 = Units * 98066.520482 ' Pa
                    Res2 = Units * 98.066520482
                    Res3 = Units * 735.56147006 ' mm Hg Column
                    ' Multiplying by 1 still sends the text through a numeric conversion. The
                    ' stored result is therefore the normalised number, not the typed text: input
                    ' "002" shows as 2.
                    Res4 = Units * 1 ' kg/cm2
                    Res5 = Units * 10000 ' kg/m2
                    Res6 = Units * 0.9678413401
                    Res7 = Units * 0.9806652048 ' Bar
                    Res8 = Units * 14.223342578 ' PSI
                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (KPa)"
                    unitname3 = " мм Hg стълб"
                    unitname4 = " кг/см2"
                    unitname5 = " кг/м2"
                    unitname6 = " физическа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 38 'from Kg/m2
                    Res1 = Units * 100000
                    Res2 = Units * 100
                    Res3 = Units * 750.0638
                    Res4 = Units * 1.019716
                    Res5 = Units * 10197.16
                    Res6 = Units * 0.9869233
                    Res7 = Units * 1.019716
                    Res8 = Units * 14.50377

                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (KPa)"
                    unitname3 = " мм Hg стълб"
                    unitname4 = " кг/см2"
                    unitname5 = " кг/м2"
                    unitname6 = " физическа атм."
                    unitname7 = " техническа атм."
                    unitname8 = " PSI"
                Case 39 ' FROM psi
                    Res1 = Units * 6894.7590868 ' Pa
                    Res2 = Units * 6.8947590868 ' kPa
                    Res3 = Units * 51.715092007 ' mm Hg Column
                    Res4 = Units * 0.0703069616 ' kP
                    Res5 = Units * 703.0696156900001 ' kg/m2
                    Res6 = Units * 0.0680459839
                    Res7 = Units * 0.0703069616
                    Res8 = Units * 0.0689475909
                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (KPa)"
                    unitname3 = " мм Hg стълб"
                    unitname4 = " кг/см2"
                    unitname5 = " кг/м2"
                    unitname6 = " физическа атм."
                    unitname7 = " техническа атм."
                    unitname8 = " бар"
                Case 40 ' FROM mm Hg  column
                    Res1 = Units * 133.32199208
                    Res2 = Units * 0.1333219921
                    Res3 = Units * 0.0013595057
                    Res4 = Units * 13.595056847
                    Res5 = Units * 0.0013157858
                    Res6 = Units * 0.0013595057 'Technical atmosphere'
                    Res7 = Units * 0.0013332199 'bar'
                    Res8 = Units * 0.0193367151
                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (KPa)"
                    unitname3 = " кг/кв. см"
                    unitname4 = " кг/кв. м"
                    unitname5 = " физическа атм."
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 41 'FROM Kg/m2
                    Res1 = Units * 1000
                    Res2 = Units * 7.500638
                    Res3 = Units * 0.01019716
                    Res4 = Units * 101.9716
                    Res5 = Units * 0.009869233
                    Res6 = Units * 0.01019716
                    Res7 = Units * 0.01
                    Res8 = Units * 0.1450377
                    unitname1 = " паскал (Pa)"
                    unitname2 = " мм Hg стълб"
                    unitname3 = " кг/кв. см"
                    unitname4 = " кг/кв. м"
                    unitname5 = " физическа атм."
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 42 'FROM techni atm
                    Res1 = Units * 100
                    Res2 = Units * 0.7500638
                    Res3 = Units * 0.001019716
                    Res4 = Units * 10.19716
                    Res5 = Units * 0.0009869233
                    Res6 = Units * 0.001019716
                    Res7 = Units * 0.001
                    Res8 = Units * 0.01450377

                    unitname1 = " паскал (Pa)"
                    unitname2 = " мм Hg стълб"
                    unitname3 = " кг/кв. см"
                    unitname4 = " кг/кв. м"
                    unitname5 = " физическа атм."
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 43 'FROM Kg/m2
                    Res1 = Units * 98066.520482
                    Res2 = Units * 98.066520482
                    Res3 = Units * 10000
                    Res4 = Units * 735.56147006
                    Res5 = Units * 0.9678413401
                    Res6 = Units * 1
                    Res7 = Units * 0.9806652048
                    Res8 = Units * 14.223342578

                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (kPa)"
                    unitname3 = " кг/кв. м"
                    unitname4 = " мм Hg стълб"
                    unitname5 = " физическа атм."
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"
                Case 44 ' FROM bar 
                    Res1 = Units * 9.8066520482
                    Res2 = Units * 0.009806652
                    Res3 = Units * 0.0001
                    Res4 = Units * 0.073556147
                    Res5 = Units * 0.0000967841
                    Res6 = Units * 0.0001
                    Res7 = Units * 0.0000980665
                    Res8 = Units * 0.0014223343

                    unitname1 = " паскал (Pa)"
                    unitname2 = " килопаскал (kPa)"
                    unitname3 = " кг/кв. см"
                    unitname4 = " мм Hg стълб"
                    unitname5 = " физическа атм."
                    unitname6 = " техническа атм."
                    unitname7 = " бар"
                    unitname8 = " PSI"

                Case 46 ' FROM liters
                    ' Dividing by 1 normalises the input the same way as multiplying by 1 does in
                    ' the pressure case.
                    Res1 = Units / 1 'cm3
                    Res2 = Units / 1000 'dm3
                    Res3 = Units / 1000000 'm3
                    Res4 = Units * 0.0002199688 ' Gallon (En.)
                    Res5 = Units * 0.0002641722 ' Gallon (US)
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " галон английски"
                    unitname5 = " галон американски"
                Case 47 ' FROM cm3
                    Res1 = Units / 1 'cm3
                    Res2 = Units / 1000 'dm3
                    Res3 = Units / 1000000 'm3
                    Res4 = Units * 0.0002199688 ' Gallon (En.)
                    Res5 = Units * 0.0002641722 ' Gallon (US)
                    unitname1 = " мл"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " галон английски"
                    unitname5 = " галон американски"

                Case 48 'FROM cub m
                    ' Res1 and Res2 use the same factor, so TextBox2 and TextBox3 show the same
                    ' number under different labels.
                    Res1 = Units * 1000
                    Res2 = Units * 1000
                    Res3 = Units * 1
                    Res4 = Units * 0.001
                    Res5 = Units * 0.2199688
                    Res6 = Units * 0.2641722
                    Res7 = Units * 0.2270208

                    unitname1 = " мл"
                    unitname2 = " куб. см"
                    unitname3 = " куб. дцм"
                    unitname4 = " куб. м"
                    unitname5 = " галон английски"
                    unitname6 = " галон американски"
                    unitname7 = " галон американски насипни в-ва"

                Case 49 'FROM gallons(US)
                    Res1 = Units * 1000000 'cm3
                    Res2 = Units * 1000
                    Res3 = Units * 219.9688
                    Res4 = Units * 264.1722
                    Res5 = Units * 227.0208

                    Res6 = Units * 6.110602
                    Res7 = Units * 6.289813
                    Res8 = Units * 8.648492
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " галон английски"
                    unitname4 = " галон американски"
                    unitname5 = " галон американски насипни в-ва"
                    unitname6 = " барел английски"
                    unitname7 = " барел американски"
                    unitname8 = " барел американски насипни в-ва"

                Case 50 ' FROM gallons(En)
                    Res1 = Units * 4546.099265 '< - - cm3
                    Res2 = Units * 4.546099265 '<- -liters
                    Res3 = Units * 0.0045460993
                    Res4 = Units * 1.2009530442 ' gallons US
                    Res5 = Units * 1.032059092 '- Gallons US dry
                    Res6 = Units * 0.0277794033 '- Barrels En.
                    Res7 = Units * 0.0285941143 '- Barrels US 
                    Res8 = Units * 0.0393169031 '- Barrels US dry

                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " галон американски"
                    unitname5 = " галон американски насипни в-ва"
                    unitname6 = " барел английски"
                    unitname7 = " барел американски"
                    unitname8 = " барел американски насипни в-ва"

                Case 51 'FROM Galon(US)
                    Res1 = Units * 3785.4096683999996
                    Res2 = Units * 3.7854096684
                    Res3 = Units * 0.0037854097
                    Res4 = Units * 0.8326720223 'gallon (EN)
                    Res5 = Units * 0.8593667312
                    Res6 = Units * 0.0231311319
                    Res7 = Units * 0.0238095189
                    Res8 = Units * 0.0327380852
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " галон английски"
                    unitname5 = " галон американски насипни в-ва"
                    unitname6 = " барел английски"
                    unitname7 = " барел американски"
                    unitname8 = " барел американски насипни в-ва"

                Case 52 'FROM Galon(US) - dry
                    Res1 = Units * 4404.8827244 '- cm3
                    Res2 = Units * 4.4048827244 ' - liter
                    Res3 = Units * 0.0044048827
                    Res4 = Units * 1.16364756 '- gallon (En.)
                    Res5 = Units * 0.968936767 '- Gallon (US)
                    Res6 = Units * 0.0277058886 '- Barrel (En.)
                    Res7 = Units * 0.038095593 '- Barrel (US)
                    Res8 = Units * 0.0269164852 'Barrel US - dry

                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " галон американски"
                    unitname5 = " галон английски"
                    unitname6 = " барел американски"
                    unitname7 = " барел американски насипни в-ва"
                    unitname8 = " барел английски"

                Case 53 ' FROM Barrel
                    Res1 = Units * 163649.99717
                    Res2 = Units * 163.64999717
                    Res3 = Units * 0.1636499972
                    Res4 = Units * 1.0293278796 ' Barrels (US)
                    Res5 = Units * 1.4153256913
                    Res6 = Units * 35.997893497
                    Res7 = Units * 43.231779782000004
                    Res8 = Units * 37.151953277000004
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " барел американски"
                    unitname5 = " барел американски насипни в-ва"
                    unitname6 = " галон английски"
                    unitname7 = " галон американски"
                    unitname8 = " галон американски насипни в-ва"

                Case 54 ' FROM Barrel (US)
                    Res1 = Units * 158987.23857
                    Res2 = Units * 158.98723857
                    Res3 = Units * 0.1589872386
                    Res4 = Units * 1.3749998609
                    Res5 = Units * 0.971507738
                    Res6 = Units * 42.000008585 'gallon
                    Res7 = Units * 36.09341009 'gallon (US)
                    Res8 = Units * 34.972232084 'gallon (US) - dry
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " барел американски насипни в-ва"
                    unitname5 = " барел английски"
                    unitname6 = " галон американски"
                    unitname7 = " галон американски насипни в-ва"
                    unitname8 = " галон английски"

                Case 55 ' Barrel (US) - dry
                    Res1 = Units * 115627.0943 ' cm3
                    Res2 = Units * 115.6270943 ' liters
                    Res3 = Units * 0.1156270943 ' m3
                    Res4 = Units * 0.7272728009 ' gallon
                    Res5 = Units * 0.7065511537 'gallon (US)
                    Res6 = Units * 30.54546388 'gallon (US) - dry
                    Res7 = Units * 26.249755449 'Barrel (En.)
                    Res8 = Units * 25.43435318
                    unitname1 = " куб. см"
                    unitname2 = " л"
                    unitname3 = " куб. м"
                    unitname4 = " барел американски"
                    unitname5 = " барел английски"
                    unitname6 = " галон американски"
                    unitname7 = " галон американски насипни в-ва"
                    unitname8 = " галон английски"
                Case 57 'From Celsius to Fehrenheit, Kelvin
                    ' The +40 and -40 shift lets one scale factor do the conversion. 100 gives
                    ' ((100 + 40) / 5) * 9 - 40 = 28 * 9 - 40 = 212. Because one operand is
                    ' numeric, + adds here rather than joining strings.
                    Res1 = ((Units + 40) / 5) * 9 - 40 'Fehrenheit
                    ' 100 + 273.15 = 373.15.
                    Res2 = Units + 273.15 'Kelvin
                    unitname1 = " °F"
                    unitname2 = " °K"
                Case 58 'From Fehrenheit to Celcius
                    ' This is the inverse of the formula above. 212 gives ((212 + 40) * 5) / 9 -
                    ' 40 = 1260 / 9 - 40 = 100.
                    Res1 = ((Units + 40) * 5) / 9 - 40
                    unitname1 = " °C"
                Case 59 ' From Kelvin to Celsius
                    ' 300 gives 26.85. Negative results, such as 0 giving -273.15, are kept as
                    ' they are.
                    Res1 = Units - 273.15
                    unitname1 = " °C"
                Case 61 'FROM bytes
                    ' Byte multiples use 1024. Input 2048 gives 16384, 2 and 0.001953125 for the
                    ' three slots.
                    Res1 = Units * 8
                    Res2 = Units / 1024
                    Res3 = Units / 1048576
                    unitname1 = " Bit"
                    unitname2 = " KB"
                    unitname3 = " MB"
                Case 62 'FROM bits
                    Res1 = Units * 8192
                    Res2 = Units * 8 / 1024
                    Res3 = Units * 1024
                    Res4 = Units / 1024
                    Res5 = Units / 1048576
                    unitname1 = " Bit"
                    unitname2 = " Mbit"
                    unitname3 = " B"
                    unitname4 = " MB"
                    unitname5 = " GB"
                Case 63 'FROM kilobytes
                    Res1 = Units * 8388608
                    Res2 = Units * 8
                    Res3 = Units * 1048576
                    Res4 = Units * 1024
                    Res5 = Units / 1024
                    Res6 = Units / 1048576
                    unitname1 = " Bit"
                    unitname2 = " Mbit"
                    unitname3 = " B"
                    unitname4 = " KB"
                    unitname5 = " GB"
                    unitname6 = " TB"
                Case 64 'FROM megabytes
                    Res1 = Units * 1024 * 8388608
                    Res2 = Units * 8192
                    Res3 = Units * 1073741824
                    Res4 = Units * 1048576
                    Res5 = Units * 1024
                    Res6 = Units / 1024
                    unitname1 = " Bit"
                    unitname2 = " Mbit"
                    unitname3 = " B"
                    unitname4 = " KB"
                    unitname5 = " MB"
                    unitname6 = " TB"
                Case 65  'FROM gigabytes
                    ' The constants are 8 × 1024^4, 1024^4, 1024^3, 1024^2 and 1024. For input 1,
                    ' Res1 is 8796093022208, which still prints in full digits because it has
                    ' fewer than 16 digits.
                    Res1 = Units * 8796093022208
                    Res2 = Units * 8388608
                    Res3 = Units * 1099511627776
                    Res4 = Units * 1073741824
                    Res5 = Units * 1048576
                    Res6 = Units * 1024
                    unitname1 = " Bit"
                    unitname2 = " Mbit"
                    unitname3 = " B"
                    unitname4 = " KB"
                    unitname5 = " MB"
                    unitname6 = " GB"
                Case 66 ' from kibibytes
                    ' This case mixes factors of 1024, 128 and 8192. Res5 divides by 1048576 and
                    ' then by 8, which is the same as dividing by 8388608.
                    Res1 = Units * 1024
                    Res2 = Units / 1024
                    Res3 = Units * 128
                    Res4 = Units / 8192
                    Res5 = Units / 1048576 / 8
                    unitname1 = " Bit"
                    unitname2 = " Mbit"
                    unitname3 = " B"
                    unitname4 = " MB"
                    unitname5 = " GB"
                Case 67 ' FROM mebibytes
                    Res1 = Units * 1024 * 1024
                    Res2 = Units * 1024
                    Res3 = Units / 1024
                    Res4 = Units * 131072
                    Res5 = Units / 8
                    Res6 = Units / 8192
                    unitname1 = " Bit"
                    unitname2 = " Kbit"
                    unitname3 = " Gbit"
                    unitname4 = " B"
                    unitname5 = " MB"
                    unitname6 = " GB"
                Case 68 'FROM gibibytes
                    Res1 = Units * 1073741824
                    Res2 = Units * 1048576
                    Res3 = Units * 1024
                    Res4 = Units * 134217728
                    Res5 = Units * 128
                    Res6 = Units * 0.125
                    unitname1 = " Bit"
                    unitname2 = " Kbit"
                    unitname3 = " Mbit"
                    unitname4 = " B"
                    unitname5 = " MB"
                    unitname6 = " GB"
                Case 70 'FROM час:минута:секунда
                    ' All three variables are Double. Each time case declares its own copy, scoped
                    ' to that Case block.
                    Dim v1, ostatuk1, ostatuk2 As Double

                    ' Fix drops the fraction of each quotient, so 59.6 seconds stays 0 minutes. For
                    ' example, 3725 seconds gives 1 hour, (3725 - 3600) / 60 = 2 minutes and 3725
                    ' - 3720 = 5 seconds, shown as "1:2:5". The fields are not zero-padded.
                    v1 = Fix(Units / 3600)
                    ostatuk1 = Fix((Units - v1 * 3600) / 60)
                    ' The seconds remainder keeps any fraction, because no Fix is applied to it.
                    ' Input 100.5 gives 0 hours, 1 minute and 40.5 seconds, shown as "0:1:40.5".
                    ostatuk2 = Units - (v1 * 3600 + ostatuk1 * 60)
                    ' & turns each Double into text. Fix truncates toward zero, so negative input
                    ' puts a sign on every field: -3725 gives "-1:-2:-5".
                    Res1 = v1 & ":" & ostatuk1 & ":" & ostatuk2

                    Units = Form1.TextBox1.Text
                    ' For 3725 seconds this is 62.0833… minutes.
                    Res2 = Units / 60
                    unitname1 = " часа:мин:сек"
                    unitname2 = " минути"
                Case 71 'FROM минути
                    Dim v1, ostatuk1, ostatuk2 As Double

                    ' The minutes are turned into seconds so that the same hour/minute/second
                    ' split as case 70 can be reused. This overwrites Units with the product
                    ' converted back to text.
                    Units = Units * 60
                    v1 = Fix(Units / 3600)
                    ostatuk1 = Fix((Units - v1 * 3600) / 60)
                    ' For 90 minutes, Units becomes 5400. That splits into v1 = 1, ostatuk1 =
                    ' Fix(1800 / 60) = 30 and ostatuk2 = 0, so Res1 is "1:30:0".
                    ostatuk2 = Units - (v1 * 3600 + ostatuk1 * 60)
                    Res1 = v1 & ":" & ostatuk1 & ":" & ostatuk2

                    ' Units now holds seconds, so the original input is read again. Without this,
                    ' Res2 would be 5400 * 60 instead of 90 * 60 = 5400.
                    Units = Form1.TextBox1.Text
                    Res2 = Units * 60
                    unitname1 = " часа:мин:сек"
                    unitname2 = " секунди"
                Case 72 ' FROM часа
                    Dim v1, ostatuk1, ostatuk2 As Double

                    ' Hours are converted to seconds before the split. 1.5 hours becomes 5400
                    ' seconds, which gives "1:30:0".
                    Units = Units * 3600
                    v1 = Fix(Units / 3600)
                    ostatuk1 = Fix((Units - v1 * 3600) / 60)
                    ostatuk2 = Units - (v1 * 3600 + ostatuk1 * 60)
                    Res1 = v1 & ":" & ostatuk1 & ":" & ostatuk2

                    ' The input is read again for the same reason as in the minutes case. For 1.5
                    ' hours, Res2 = 5400 seconds and Res3 = 90 minutes.
                    Units = Form1.TextBox1.Text
                    Res2 = Units * 3600
                    Res3 = Units * 60
                    unitname1 = " часа:мин:сек"
                    unitname2 = " секунди"
                    unitname3 = " минути"
                Case 73 'FROM дни
                    Dim v1, ostatuk1, ostatuk2 As Double

                    ' Days are converted to seconds, but the split stops at hours. 2 days becomes
                    ' 172800 seconds, which gives "48:0:0" and not a day count.
                    Units = Units * 86400
                    v1 = Fix(Units / 3600)
                    ostatuk1 = Fix((Units - v1 * 3600) / 60)
                    ostatuk2 = Units - (v1 * 3600 + ostatuk1 * 60)
                    Res1 = v1 & ":" & ostatuk1 & ":" & ostatuk2

                    Units = Form1.TextBox1.Text
                    ' For 2 days, Res2 = 172800 seconds and Res3 = 2880 minutes.
                    Res2 = Units * 24 * 3600
                    Res3 = Units * 24 * 60
                    unitname1 = " часа:мин:сек"
                    unitname2 = " секунди"
                    unitname3 = " минути"
            End Select
            ' Each box gets its result followed by its label. These lines run for every index,
            ' including those with no Case, so all eight boxes are rewritten whenever the input is
            ' not empty.
            Form1.TextBox2.Text = Res1 & unitname1
            Form1.TextBox3.Text = Res2 & unitname2
            Form1.TextBox4.Text = Res3 & unitname3
            Form1.TextBox5.Text = Res4 & unitname4
            Form1.TextBox6.Text = Res5 & unitname5
            Form1.TextBox7.Text = Res6 & unitname6
            Form1.TextBox8.Text = Res7 & unitname7
            ' TextBox9 is filled only by cases that set Res8. Every other case blanks it through
            ' the cleared fields.
            Form1.TextBox9.Text = Res8 & unitname8
        End If

    End Function

    ''' <summary>
    ''' Re-displays the results stored by the last Convert, rounded to the number of decimals chosen
    ''' in DecimalList. Each of the eight slots is handled on its own, so a failure in one slot does
    ''' not stop the others.
    ''' </summary>
    Function FormatText() As Integer
        ' With NOption unchecked, this function changes nothing, and the boxes keep the unrounded
        ' text that Convert wrote.
        If Form1.NOption.Checked = True Then
            ' A Res that is not a number, such as the h:m:s text or an empty slot, makes
            ' FormatNumber raise. The assignment is then skipped, and the box keeps the text that
            ' Convert wrote, label included.
            On Error Resume Next
            ' The copy passes the result text to FormatNumber, which parses it as a number.
            ' Exponent text parses too: with 2 decimals, "1E-09" becomes "0.00" and the box shows
            ' "0.00 м".
            DecimalNumber1 = Res1
            ' FormatNumber converts the decimals text to an integer and uses the current culture's
            ' separators and grouping. For example, 3.280839895 with 2 decimals shows 3.28.
            ' The label is added after formatting because the text with the label attached is no
            ' longer a number FormatNumber could read, in the same statement so that it is skipped
            ' with it.
            Form1.TextBox2.Text = FormatNumber(DecimalNumber1, Form1.DecimalList.Text) & unitname1
            DecimalNumber2 = Res2
            ' If DecimalList.Text is not a whole number, every FormatNumber call raises. All eight
            ' statements are then skipped, and every box keeps Convert's text.
            Form1.TextBox3.Text = FormatNumber(DecimalNumber2, Form1.DecimalList.Text) & unitname2
            DecimalNumber3 = Res3
            Form1.TextBox4.Text = FormatNumber(DecimalNumber3, Form1.DecimalList.Text) & unitname3
            DecimalNumber4 = Res4
            Form1.TextBox5.Text = FormatNumber(DecimalNumber4, Form1.DecimalList.Text) & unitname4
            DecimalNumber5 = Res5
            Form1.TextBox6.Text = FormatNumber(DecimalNumber5, Form1.DecimalList.Text) & unitname5
            DecimalNumber6 = Res6
            ' Slots are independent. In the Celsius case, slots 1 and 2 are rounded while slots
            ' 3–8 are empty and skipped, so their boxes stay blank.
            Form1.TextBox7.Text = FormatNumber(DecimalNumber6, Form1.DecimalList.Text) & unitname6
            DecimalNumber7 = Res7
            Form1.TextBox8.Text = FormatNumber(DecimalNumber7, Form1.DecimalList.Text) & unitname7
            ' In every case with fewer than eight results, Res8 is "", so this statement and the
            ' next are skipped and TextBox9 keeps the empty text from Convert.
            DecimalNumber8 = Res8
            Form1.TextBox9.Text = FormatNumber(DecimalNumber8, Form1.DecimalList.Text) & unitname8
        End If
    End Function

End Module
