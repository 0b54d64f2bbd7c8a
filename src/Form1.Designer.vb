<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Unit = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.NOption = New System.Windows.Forms.CheckBox()
        Me.DecimalList = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Shapes = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Area = New System.Windows.Forms.RadioButton()
        Me.AreaFull = New System.Windows.Forms.RadioButton()
        Me.Perimeter = New System.Windows.Forms.RadioButton()
        Me.Volume = New System.Windows.Forms.RadioButton()
        Me.In1 = New System.Windows.Forms.Label()
        Me.In2 = New System.Windows.Forms.Label()
        Me.In3 = New System.Windows.Forms.Label()
        Me.In4 = New System.Windows.Forms.Label()
        Me.OutRes = New System.Windows.Forms.Label()
        Me.txtInput1 = New System.Windows.Forms.TextBox()
        Me.txtInput2 = New System.Windows.Forms.TextBox()
        Me.txtInput3 = New System.Windows.Forms.TextBox()
        Me.txtInput4 = New System.Windows.Forms.TextBox()
        Me.txtRes = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.lblinp1 = New System.Windows.Forms.Label()
        Me.lblinp2 = New System.Windows.Forms.Label()
        Me.lblres = New System.Windows.Forms.Label()
        Me.InputOption1 = New System.Windows.Forms.NumericUpDown()
        Me.InputOption2 = New System.Windows.Forms.NumericUpDown()
        Me.SelectUnit1 = New System.Windows.Forms.ComboBox()
        Me.SelectUnit2 = New System.Windows.Forms.ComboBox()
        Me.txtCalculated = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.InputOption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputOption2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Unit)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.NOption)
        Me.TabPage1.Controls.Add(Me.DecimalList)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Мерни единици"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Стойност :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(95, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 20)
        '
        'Unit
        '
        Me.Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Unit.Items.AddRange(New Object() {"нанометър", "микрометър", "милиметър", "сантиметър", "метър", "километър", "инч", "фут", "ярд", "миля", "морска миля", "светлинна година", "--------------------", _
            "милиграм", "грам", "килограм", "тон", "нютон", "паунд (LB)", "тройунция", "--------------------", _
            "м/сек", "км/ч", "миля/ч", "възел (ktn)", "Mach", "--------------------", _
            "кв. м", "декар (дка)", "хектар", "--------------------", _
            "ват", "киловат", "мегават", "конска сила (К.С.)", "--------------------", _
            "физическа атмосфера", "техническа атмосфера", "бар", "PSI", "мм Hg стълб", "килопаскал (kPa)", "хектопаскал (hPa)", "кг/кв. см", "кг/кв. м", "--------------------", _
            "милилитър (мл)", "куб. см", "литър (л)", "куб. м", "галон английски", "галон американски", "галон американски насипни в-ва", "барел английски", "барел американски", "барел американски насипни в-ва", "--------------------", _
            "°C", "°F", "°K", "--------------------", _
            "байт (B)", "килобайт (KB)", "мегабайт (MB)", "гигабайт (GB)", "терабайт (TB)", "килобит (Kbit)", "мегабит (Mbit)", "гигабит (Gbit)", "--------------------", _
            "секунди", "минути", "часа", "дни"})
        Me.Unit.Location = New System.Drawing.Point(255, 12)
        Me.Unit.MaxDropDownItems = 20
        Me.Unit.Name = "Unit"
        Me.Unit.Size = New System.Drawing.Size(250, 21)
        '
        'TextBox2 to TextBox9
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(493, 20)
        Me.TextBox3.Location = New System.Drawing.Point(12, 71)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(493, 20)
        Me.TextBox4.Location = New System.Drawing.Point(12, 97)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(493, 20)
        Me.TextBox5.Location = New System.Drawing.Point(12, 123)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(493, 20)
        Me.TextBox6.Location = New System.Drawing.Point(12, 149)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(493, 20)
        Me.TextBox7.Location = New System.Drawing.Point(12, 175)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(493, 20)
        Me.TextBox8.Location = New System.Drawing.Point(12, 201)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(493, 20)
        Me.TextBox9.Location = New System.Drawing.Point(12, 227)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(493, 20)
        '
        'NOption
        '
        Me.NOption.Location = New System.Drawing.Point(12, 260)
        Me.NOption.Name = "NOption"
        Me.NOption.Size = New System.Drawing.Size(120, 24)
        Me.NOption.Text = "Закръгляне до"
        '
        'DecimalList
        '
        Me.DecimalList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DecimalList.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.DecimalList.Location = New System.Drawing.Point(135, 261)
        Me.DecimalList.Name = "DecimalList"
        Me.DecimalList.Size = New System.Drawing.Size(50, 21)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(190, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.Text = "знака след запетаята"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Shapes)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.In1)
        Me.TabPage2.Controls.Add(Me.In2)
        Me.TabPage2.Controls.Add(Me.In3)
        Me.TabPage2.Controls.Add(Me.In4)
        Me.TabPage2.Controls.Add(Me.OutRes)
        Me.TabPage2.Controls.Add(Me.txtInput1)
        Me.TabPage2.Controls.Add(Me.txtInput2)
        Me.TabPage2.Controls.Add(Me.txtInput3)
        Me.TabPage2.Controls.Add(Me.txtInput4)
        Me.TabPage2.Controls.Add(Me.txtRes)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.CheckBox3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Геометрия"
        '
        'Shapes
        '
        Me.Shapes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Shapes.Items.AddRange(New Object() {"Кубче", "Правоъгълен паралелепипед", "Четиристенна пирамида", "Четиристенна пресечена пирамида", "Цилиндър", "Конус", "Пресечен конус", "Сфера", _
            "Квадрат", "Трапец", "Триъгълник", "Равностранен триъгълник", "Равнобедрен триъгълник", "Правилен многоъгълник", "Кръг", "Елипса"})
        Me.Shapes.Location = New System.Drawing.Point(12, 12)
        Me.Shapes.MaxDropDownItems = 16
        Me.Shapes.Name = "Shapes"
        Me.Shapes.Size = New System.Drawing.Size(250, 21)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Area)
        Me.GroupBox1.Controls.Add(Me.AreaFull)
        Me.GroupBox1.Controls.Add(Me.Perimeter)
        Me.GroupBox1.Controls.Add(Me.Volume)
        Me.GroupBox1.Location = New System.Drawing.Point(280, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 75)
        Me.GroupBox1.Text = "Изчисли"
        '
        'Area
        '
        Me.Area.Location = New System.Drawing.Point(10, 18)
        Me.Area.Name = "Area"
        Me.Area.Size = New System.Drawing.Size(140, 24)
        Me.Area.Text = "Лице (повърхнина)"
        '
        'AreaFull
        '
        Me.AreaFull.Location = New System.Drawing.Point(150, 18)
        Me.AreaFull.Name = "AreaFull"
        Me.AreaFull.Size = New System.Drawing.Size(140, 24)
        Me.AreaFull.Text = "Пълна повърхнина"
        '
        'Perimeter
        '
        Me.Perimeter.Location = New System.Drawing.Point(10, 44)
        Me.Perimeter.Name = "Perimeter"
        Me.Perimeter.Size = New System.Drawing.Size(140, 24)
        Me.Perimeter.Text = "Периметър"
        '
        'Volume
        '
        Me.Volume.Location = New System.Drawing.Point(150, 44)
        Me.Volume.Name = "Volume"
        Me.Volume.Size = New System.Drawing.Size(140, 24)
        Me.Volume.Text = "Обем"
        '
        'In1 to In4, OutRes
        '
        Me.In1.Location = New System.Drawing.Point(12, 100)
        Me.In1.Name = "In1"
        Me.In1.Size = New System.Drawing.Size(260, 20)
        Me.In2.Location = New System.Drawing.Point(12, 130)
        Me.In2.Name = "In2"
        Me.In2.Size = New System.Drawing.Size(260, 20)
        Me.In3.Location = New System.Drawing.Point(12, 160)
        Me.In3.Name = "In3"
        Me.In3.Size = New System.Drawing.Size(260, 20)
        Me.In4.Location = New System.Drawing.Point(12, 190)
        Me.In4.Name = "In4"
        Me.In4.Size = New System.Drawing.Size(260, 20)
        Me.OutRes.Location = New System.Drawing.Point(12, 230)
        Me.OutRes.Name = "OutRes"
        Me.OutRes.Size = New System.Drawing.Size(260, 20)
        '
        'txtInput1 to txtInput4, txtRes
        '
        Me.txtInput1.Location = New System.Drawing.Point(280, 97)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(150, 20)
        Me.txtInput2.Location = New System.Drawing.Point(280, 127)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(150, 20)
        Me.txtInput3.Location = New System.Drawing.Point(280, 157)
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(150, 20)
        Me.txtInput4.Location = New System.Drawing.Point(280, 187)
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(150, 20)
        Me.txtRes.Location = New System.Drawing.Point(280, 227)
        Me.txtRes.Name = "txtRes"
        Me.txtRes.ReadOnly = True
        Me.txtRes.Size = New System.Drawing.Size(150, 20)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(445, 225)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 24)
        Me.Button1.Text = "Изчисли"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 265)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(400, 24)
        Me.CheckBox3.Text = "Изчисти полетата при смяна на фигурата"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.lblinp1)
        Me.TabPage3.Controls.Add(Me.lblinp2)
        Me.TabPage3.Controls.Add(Me.lblres)
        Me.TabPage3.Controls.Add(Me.InputOption1)
        Me.TabPage3.Controls.Add(Me.InputOption2)
        Me.TabPage3.Controls.Add(Me.SelectUnit1)
        Me.TabPage3.Controls.Add(Me.SelectUnit2)
        Me.TabPage3.Controls.Add(Me.txtCalculated)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.CheckBox4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Път, скорост, време"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 50)
        Me.GroupBox2.Text = "Изчисли"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton1.Text = "Път"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton2.Text = "Скорост"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(270, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton3.Text = "Време"
        '
        'lblinp1, lblinp2, lblres
        '
        Me.lblinp1.Location = New System.Drawing.Point(12, 80)
        Me.lblinp1.Name = "lblinp1"
        Me.lblinp1.Size = New System.Drawing.Size(130, 20)
        Me.lblinp2.Location = New System.Drawing.Point(12, 115)
        Me.lblinp2.Name = "lblinp2"
        Me.lblinp2.Size = New System.Drawing.Size(130, 20)
        Me.lblres.Location = New System.Drawing.Point(12, 160)
        Me.lblres.Name = "lblres"
        Me.lblres.Size = New System.Drawing.Size(130, 20)
        '
        'InputOption1, InputOption2
        '
        Me.InputOption1.DecimalPlaces = 2
        Me.InputOption1.Location = New System.Drawing.Point(150, 78)
        Me.InputOption1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.InputOption1.Name = "InputOption1"
        Me.InputOption1.Size = New System.Drawing.Size(120, 20)
        Me.InputOption2.DecimalPlaces = 2
        Me.InputOption2.Location = New System.Drawing.Point(150, 113)
        Me.InputOption2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.InputOption2.Name = "InputOption2"
        Me.InputOption2.Size = New System.Drawing.Size(120, 20)
        '
        'SelectUnit1, SelectUnit2
        '
        Me.SelectUnit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectUnit1.Location = New System.Drawing.Point(280, 78)
        Me.SelectUnit1.Name = "SelectUnit1"
        Me.SelectUnit1.Size = New System.Drawing.Size(130, 21)
        Me.SelectUnit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectUnit2.Location = New System.Drawing.Point(280, 113)
        Me.SelectUnit2.Name = "SelectUnit2"
        Me.SelectUnit2.Size = New System.Drawing.Size(130, 21)
        '
        'txtCalculated
        '
        Me.txtCalculated.Location = New System.Drawing.Point(150, 157)
        Me.txtCalculated.Name = "txtCalculated"
        Me.txtCalculated.ReadOnly = True
        Me.txtCalculated.Size = New System.Drawing.Size(260, 20)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(420, 155)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 24)
        Me.Button2.Text = "Изчисли"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 200)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(400, 24)
        Me.CheckBox4.Text = "Нулирай стойностите при смяна"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(600, 330)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Form1"
        Me.Text = "Конвертор"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.InputOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputOption2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Unit As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents NOption As System.Windows.Forms.CheckBox
    Friend WithEvents DecimalList As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Shapes As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Area As System.Windows.Forms.RadioButton
    Friend WithEvents AreaFull As System.Windows.Forms.RadioButton
    Friend WithEvents Perimeter As System.Windows.Forms.RadioButton
    Friend WithEvents Volume As System.Windows.Forms.RadioButton
    Friend WithEvents In1 As System.Windows.Forms.Label
    Friend WithEvents In2 As System.Windows.Forms.Label
    Friend WithEvents In3 As System.Windows.Forms.Label
    Friend WithEvents In4 As System.Windows.Forms.Label
    Friend WithEvents OutRes As System.Windows.Forms.Label
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRes As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents lblinp1 As System.Windows.Forms.Label
    Friend WithEvents lblinp2 As System.Windows.Forms.Label
    Friend WithEvents lblres As System.Windows.Forms.Label
    Friend WithEvents InputOption1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents InputOption2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SelectUnit1 As System.Windows.Forms.ComboBox
    Friend WithEvents SelectUnit2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtCalculated As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
End Class
