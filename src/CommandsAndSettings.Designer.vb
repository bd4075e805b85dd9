<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommandsAndSettings
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CommandsAndSettings))
        Me.UnitsGroupBox = New System.Windows.Forms.GroupBox()
        Me.MRadioButton = New System.Windows.Forms.RadioButton()
        Me.SMRadioButton = New System.Windows.Forms.RadioButton()
        Me.MMRadioButton = New System.Windows.Forms.RadioButton()
        Me.FreezoneGroupBox = New System.Windows.Forms.GroupBox()
        Me.XYZDIFFButton = New System.Windows.Forms.Button()
        Me.XYButton = New System.Windows.Forms.Button()
        Me.ZButton = New System.Windows.Forms.Button()
        Me.ScaleGroupBox = New System.Windows.Forms.GroupBox()
        Me.ToleranceGroupBox = New System.Windows.Forms.GroupBox()
        Me.XYZDIFFButtonToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.XYButtonToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZButtonToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ValuesToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ScaleToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FreezoneToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToleranceToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZDToleranceNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ZDCheckBox = New System.Windows.Forms.CheckBox()
        Me.ZUToleranceNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ZUCheckBox = New System.Windows.Forms.CheckBox()
        Me.XYToleranceNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.XYCheckBox = New System.Windows.Forms.CheckBox()
        Me.FreezoneNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ScaleNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.UnitsGroupBox.SuspendLayout()
        Me.FreezoneGroupBox.SuspendLayout()
        Me.ScaleGroupBox.SuspendLayout()
        Me.ToleranceGroupBox.SuspendLayout()
        CType(Me.ZDToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZUToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XYToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FreezoneNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScaleNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitsGroupBox
        '
        Me.UnitsGroupBox.Controls.Add(Me.MRadioButton)
        Me.UnitsGroupBox.Controls.Add(Me.SMRadioButton)
        Me.UnitsGroupBox.Controls.Add(Me.MMRadioButton)
        Me.UnitsGroupBox.Location = New System.Drawing.Point(12, 42)
        Me.UnitsGroupBox.Name = "UnitsGroupBox"
        Me.UnitsGroupBox.Size = New System.Drawing.Size(108, 110)
        Me.UnitsGroupBox.TabIndex = 0
        Me.UnitsGroupBox.TabStop = False
        Me.UnitsGroupBox.Text = "Единицы"
        Me.ValuesToolTip.SetToolTip(Me.UnitsGroupBox, "Единицы отображения отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Миллиметры и сантиметры округляются до целого." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Метры округляются до третьего знака после запятой.")
        '
        'MRadioButton
        '
        Me.MRadioButton.AutoSize = True
        Me.MRadioButton.Location = New System.Drawing.Point(8, 77)
        Me.MRadioButton.Name = "MRadioButton"
        Me.MRadioButton.Size = New System.Drawing.Size(59, 17)
        Me.MRadioButton.TabIndex = 2
        Me.MRadioButton.Text = "Метры"
        Me.ValuesToolTip.SetToolTip(Me.MRadioButton, "Единицы отображения отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Миллиметры и сантиметры округляются до целого." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Метры округляются до третьего знака после запятой.")
        Me.MRadioButton.UseVisualStyleBackColor = True
        '
        'SMRadioButton
        '
        Me.SMRadioButton.AutoSize = True
        Me.SMRadioButton.Location = New System.Drawing.Point(8, 49)
        Me.SMRadioButton.Name = "SMRadioButton"
        Me.SMRadioButton.Size = New System.Drawing.Size(88, 17)
        Me.SMRadioButton.TabIndex = 0
        Me.SMRadioButton.Text = "Сантиметры"
        Me.ValuesToolTip.SetToolTip(Me.SMRadioButton, "Единицы отображения отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Миллиметры и сантиметры округляются до целого." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Метры округляются до третьего знака после запятой.")
        Me.SMRadioButton.UseVisualStyleBackColor = True
        '
        'MMRadioButton
        '
        Me.MMRadioButton.AutoSize = True
        Me.MMRadioButton.Location = New System.Drawing.Point(8, 21)
        Me.MMRadioButton.Name = "MMRadioButton"
        Me.MMRadioButton.Size = New System.Drawing.Size(91, 17)
        Me.MMRadioButton.TabIndex = 0
        Me.MMRadioButton.Text = "Миллиметры"
        Me.ValuesToolTip.SetToolTip(Me.MMRadioButton, "Единицы отображения отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Миллиметры и сантиметры округляются до целого." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Метры округляются до третьего знака после запятой.")
        Me.MMRadioButton.UseVisualStyleBackColor = True
        '
        'FreezoneGroupBox
        '
        Me.FreezoneGroupBox.Controls.Add(Me.FreezoneNumericUpDown)
        Me.FreezoneGroupBox.Location = New System.Drawing.Point(133, 100)
        Me.FreezoneGroupBox.Name = "FreezoneGroupBox"
        Me.FreezoneGroupBox.Size = New System.Drawing.Size(139, 52)
        Me.FreezoneGroupBox.TabIndex = 2
        Me.FreezoneGroupBox.TabStop = False
        Me.FreezoneGroupBox.Text = "Свободная зона (м)"
        Me.FreezoneToolTip.SetToolTip(Me.FreezoneGroupBox, "От границы свободной зоны рисуются стрелки отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Данная настройка задаёт диаметр свободной зоны в метрах.")
        '
        'XYZDIFFButton
        '
        Me.XYZDIFFButton.BackColor = System.Drawing.SystemColors.Control
        Me.XYZDIFFButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.XYZDIFFButton.FlatAppearance.BorderSize = 0
        Me.XYZDIFFButton.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.XYZDIFFButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.XYZDIFFButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.XYZDIFFButton.Image = CType(resources.GetObject("XYZDIFFButton.Image"), System.Drawing.Image)
        Me.XYZDIFFButton.Location = New System.Drawing.Point(12, 13)
        Me.XYZDIFFButton.Name = "XYZDIFFButton"
        Me.XYZDIFFButton.Size = New System.Drawing.Size(23, 23)
        Me.XYZDIFFButton.TabIndex = 0
        Me.XYZDIFFButtonToolTip.SetToolTip(Me.XYZDIFFButton, "Обработка отклонений в плане и по высоте.")
        Me.XYZDIFFButton.UseVisualStyleBackColor = False
        '
        'XYButton
        '
        Me.XYButton.BackColor = System.Drawing.SystemColors.Control
        Me.XYButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.XYButton.FlatAppearance.BorderSize = 0
        Me.XYButton.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.XYButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.XYButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.XYButton.Image = CType(resources.GetObject("XYButton.Image"), System.Drawing.Image)
        Me.XYButton.Location = New System.Drawing.Point(41, 13)
        Me.XYButton.Name = "XYButton"
        Me.XYButton.Size = New System.Drawing.Size(23, 23)
        Me.XYButton.TabIndex = 1
        Me.XYZDIFFButtonToolTip.SetToolTip(Me.XYButton, "Обработка отклонений в плане.")
        Me.XYButton.UseVisualStyleBackColor = False
        '
        'ZButton
        '
        Me.ZButton.BackColor = System.Drawing.SystemColors.Control
        Me.ZButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.ZButton.FlatAppearance.BorderSize = 0
        Me.ZButton.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ZButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ZButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZButton.Image = CType(resources.GetObject("ZButton.Image"), System.Drawing.Image)
        Me.ZButton.Location = New System.Drawing.Point(70, 13)
        Me.ZButton.Name = "ZButton"
        Me.ZButton.Size = New System.Drawing.Size(23, 23)
        Me.ZButton.TabIndex = 2
        Me.ZButtonToolTip.SetToolTip(Me.ZButton, "Обработка отклонений по высоте.")
        Me.ZButton.UseVisualStyleBackColor = False
        '
        'ScaleGroupBox
        '
        Me.ScaleGroupBox.Controls.Add(Me.ScaleNumericUpDown)
        Me.ScaleGroupBox.Location = New System.Drawing.Point(133, 42)
        Me.ScaleGroupBox.Name = "ScaleGroupBox"
        Me.ScaleGroupBox.Size = New System.Drawing.Size(139, 54)
        Me.ScaleGroupBox.TabIndex = 1
        Me.ScaleGroupBox.TabStop = False
        Me.ScaleGroupBox.Text = "Масштаб"
        Me.ScaleToolTip.SetToolTip(Me.ScaleGroupBox, "Масштаб текста и стрелок отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Подбирается экспериментальным путем.")
        '
        'ToleranceGroupBox
        '
        Me.ToleranceGroupBox.Controls.Add(Me.ZDToleranceNumericUpDown)
        Me.ToleranceGroupBox.Controls.Add(Me.ZDCheckBox)
        Me.ToleranceGroupBox.Controls.Add(Me.ZUToleranceNumericUpDown)
        Me.ToleranceGroupBox.Controls.Add(Me.ZUCheckBox)
        Me.ToleranceGroupBox.Controls.Add(Me.XYToleranceNumericUpDown)
        Me.ToleranceGroupBox.Controls.Add(Me.XYCheckBox)
        Me.ToleranceGroupBox.Location = New System.Drawing.Point(13, 159)
        Me.ToleranceGroupBox.Name = "ToleranceGroupBox"
        Me.ToleranceGroupBox.Size = New System.Drawing.Size(259, 107)
        Me.ToleranceGroupBox.TabIndex = 5
        Me.ToleranceGroupBox.TabStop = False
        Me.ToleranceGroupBox.Text = "Допуски (м)"
        Me.ToleranceToolTip.SetToolTip(Me.ToleranceGroupBox, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        '
        'XYZDIFFButtonToolTip
        '
        Me.XYZDIFFButtonToolTip.AutoPopDelay = 5000
        Me.XYZDIFFButtonToolTip.InitialDelay = 1000
        Me.XYZDIFFButtonToolTip.ReshowDelay = 100
        '
        'XYButtonToolTip
        '
        Me.XYButtonToolTip.AutoPopDelay = 5000
        Me.XYButtonToolTip.InitialDelay = 1000
        Me.XYButtonToolTip.ReshowDelay = 100
        '
        'ZButtonToolTip
        '
        Me.ZButtonToolTip.AutoPopDelay = 5000
        Me.ZButtonToolTip.InitialDelay = 1000
        Me.ZButtonToolTip.ReshowDelay = 100
        '
        'ValuesToolTip
        '
        Me.ValuesToolTip.AutoPopDelay = 5000
        Me.ValuesToolTip.InitialDelay = 1000
        Me.ValuesToolTip.ReshowDelay = 100
        '
        'ScaleToolTip
        '
        Me.ScaleToolTip.AutoPopDelay = 5000
        Me.ScaleToolTip.InitialDelay = 1000
        Me.ScaleToolTip.ReshowDelay = 100
        '
        'FreezoneToolTip
        '
        Me.FreezoneToolTip.AutoPopDelay = 5000
        Me.FreezoneToolTip.InitialDelay = 1000
        Me.FreezoneToolTip.ReshowDelay = 100
        '
        'ToleranceToolTip
        '
        Me.ToleranceToolTip.AutoPopDelay = 5000
        Me.ToleranceToolTip.InitialDelay = 1000
        Me.ToleranceToolTip.ReshowDelay = 100
        '
        'ZDToleranceNumericUpDown
        '
        Me.ZDToleranceNumericUpDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZDToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.XYZDifferences.My.MySettings.Default, "ZDTolerance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ZDToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", Global.XYZDifferences.My.MySettings.Default, "ZDToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ZDToleranceNumericUpDown.DecimalPlaces = 3
        Me.ZDToleranceNumericUpDown.Enabled = Global.XYZDifferences.My.MySettings.Default.ZDToleranceOn
        Me.ZDToleranceNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZDToleranceNumericUpDown.Location = New System.Drawing.Point(126, 74)
        Me.ZDToleranceNumericUpDown.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ZDToleranceNumericUpDown.Name = "ZDToleranceNumericUpDown"
        Me.ZDToleranceNumericUpDown.Size = New System.Drawing.Size(127, 20)
        Me.ZDToleranceNumericUpDown.TabIndex = 3
        Me.ZDToleranceNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToleranceToolTip.SetToolTip(Me.ZDToleranceNumericUpDown, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.ZDToleranceNumericUpDown.Value = Global.XYZDifferences.My.MySettings.Default.ZDTolerance
        '
        'ZDCheckBox
        '
        Me.ZDCheckBox.AutoSize = True
        Me.ZDCheckBox.Checked = Global.XYZDifferences.My.MySettings.Default.ZDToleranceOn
        Me.ZDCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.XYZDifferences.My.MySettings.Default, "ZDToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ZDCheckBox.Location = New System.Drawing.Point(7, 77)
        Me.ZDCheckBox.Name = "ZDCheckBox"
        Me.ZDCheckBox.Size = New System.Drawing.Size(51, 17)
        Me.ZDCheckBox.TabIndex = 2
        Me.ZDCheckBox.Text = "Вниз"
        Me.ToleranceToolTip.SetToolTip(Me.ZDCheckBox, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.ZDCheckBox.UseVisualStyleBackColor = True
        '
        'ZUToleranceNumericUpDown
        '
        Me.ZUToleranceNumericUpDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZUToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.XYZDifferences.My.MySettings.Default, "ZUTolerance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ZUToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", Global.XYZDifferences.My.MySettings.Default, "ZUToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ZUToleranceNumericUpDown.DecimalPlaces = 3
        Me.ZUToleranceNumericUpDown.Enabled = Global.XYZDifferences.My.MySettings.Default.ZUToleranceOn
        Me.ZUToleranceNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZUToleranceNumericUpDown.Location = New System.Drawing.Point(126, 47)
        Me.ZUToleranceNumericUpDown.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ZUToleranceNumericUpDown.Name = "ZUToleranceNumericUpDown"
        Me.ZUToleranceNumericUpDown.Size = New System.Drawing.Size(127, 20)
        Me.ZUToleranceNumericUpDown.TabIndex = 0
        Me.ZUToleranceNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToleranceToolTip.SetToolTip(Me.ZUToleranceNumericUpDown, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.ZUToleranceNumericUpDown.Value = Global.XYZDifferences.My.MySettings.Default.ZUTolerance
        '
        'ZUCheckBox
        '
        Me.ZUCheckBox.AutoSize = True
        Me.ZUCheckBox.Checked = Global.XYZDifferences.My.MySettings.Default.ZUToleranceOn
        Me.ZUCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.XYZDifferences.My.MySettings.Default, "ZUToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ZUCheckBox.Location = New System.Drawing.Point(7, 49)
        Me.ZUCheckBox.Name = "ZUCheckBox"
        Me.ZUCheckBox.Size = New System.Drawing.Size(56, 17)
        Me.ZUCheckBox.TabIndex = 1
        Me.ZUCheckBox.Text = "Вверх"
        Me.ToleranceToolTip.SetToolTip(Me.ZUCheckBox, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.ZUCheckBox.UseVisualStyleBackColor = True
        '
        'XYToleranceNumericUpDown
        '
        Me.XYToleranceNumericUpDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.XYToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.XYZDifferences.My.MySettings.Default, "XYTolerance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.XYToleranceNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", Global.XYZDifferences.My.MySettings.Default, "XYToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.XYToleranceNumericUpDown.DecimalPlaces = 3
        Me.XYToleranceNumericUpDown.Enabled = Global.XYZDifferences.My.MySettings.Default.XYToleranceOn
        Me.XYToleranceNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.XYToleranceNumericUpDown.Location = New System.Drawing.Point(126, 20)
        Me.XYToleranceNumericUpDown.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.XYToleranceNumericUpDown.Name = "XYToleranceNumericUpDown"
        Me.XYToleranceNumericUpDown.Size = New System.Drawing.Size(127, 20)
        Me.XYToleranceNumericUpDown.TabIndex = 0
        Me.XYToleranceNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToleranceToolTip.SetToolTip(Me.XYToleranceNumericUpDown, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.XYToleranceNumericUpDown.Value = Global.XYZDifferences.My.MySettings.Default.XYTolerance
        '
        'XYCheckBox
        '
        Me.XYCheckBox.AutoSize = True
        Me.XYCheckBox.Checked = Global.XYZDifferences.My.MySettings.Default.XYToleranceOn
        Me.XYCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.XYZDifferences.My.MySettings.Default, "XYToleranceOn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.XYCheckBox.Location = New System.Drawing.Point(7, 22)
        Me.XYCheckBox.Name = "XYCheckBox"
        Me.XYCheckBox.Size = New System.Drawing.Size(66, 17)
        Me.XYCheckBox.TabIndex = 0
        Me.XYCheckBox.Text = "В плане"
        Me.ToleranceToolTip.SetToolTip(Me.XYCheckBox, "Допуски для отклонений от проектного положения." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "При превышении указанного значения допуска, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "стрелки и текст отклонений будут красного цвета." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Допуски указываются в метрах.")
        Me.XYCheckBox.UseVisualStyleBackColor = True
        '
        'FreezoneNumericUpDown
        '
        Me.FreezoneNumericUpDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.FreezoneNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.XYZDifferences.My.MySettings.Default, "Freezone", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FreezoneNumericUpDown.DecimalPlaces = 3
        Me.FreezoneNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.FreezoneNumericUpDown.Location = New System.Drawing.Point(6, 19)
        Me.FreezoneNumericUpDown.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.FreezoneNumericUpDown.Name = "FreezoneNumericUpDown"
        Me.FreezoneNumericUpDown.Size = New System.Drawing.Size(127, 20)
        Me.FreezoneNumericUpDown.TabIndex = 0
        Me.FreezoneNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FreezoneToolTip.SetToolTip(Me.FreezoneNumericUpDown, "От границы свободной зоны рисуются стрелки отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Данная настройка задаёт диаметр свободной зоны в метрах.")
        Me.FreezoneNumericUpDown.Value = Global.XYZDifferences.My.MySettings.Default.Freezone
        '
        'ScaleNumericUpDown
        '
        Me.ScaleNumericUpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ScaleNumericUpDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScaleNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", Global.XYZDifferences.My.MySettings.Default, "Scale", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ScaleNumericUpDown.DecimalPlaces = 3
        Me.ScaleNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ScaleNumericUpDown.Location = New System.Drawing.Point(6, 19)
        Me.ScaleNumericUpDown.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ScaleNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ScaleNumericUpDown.Name = "ScaleNumericUpDown"
        Me.ScaleNumericUpDown.Size = New System.Drawing.Size(127, 20)
        Me.ScaleNumericUpDown.TabIndex = 0
        Me.ScaleNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ScaleToolTip.SetToolTip(Me.ScaleNumericUpDown, "Масштаб текста и стрелок отклонений." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Подбирается экспериментальным путем.")
        Me.ScaleNumericUpDown.Value = Global.XYZDifferences.My.MySettings.Default.Scale
        '
        'CommandsAndSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(284, 278)
        Me.Controls.Add(Me.ToleranceGroupBox)
        Me.Controls.Add(Me.ZButton)
        Me.Controls.Add(Me.XYButton)
        Me.Controls.Add(Me.XYZDIFFButton)
        Me.Controls.Add(Me.FreezoneGroupBox)
        Me.Controls.Add(Me.ScaleGroupBox)
        Me.Controls.Add(Me.UnitsGroupBox)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 654)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "CommandsAndSettings"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "XYZDifferences"
        Me.UnitsGroupBox.ResumeLayout(False)
        Me.UnitsGroupBox.PerformLayout()
        Me.FreezoneGroupBox.ResumeLayout(False)
        Me.ScaleGroupBox.ResumeLayout(False)
        Me.ToleranceGroupBox.ResumeLayout(False)
        Me.ToleranceGroupBox.PerformLayout()
        CType(Me.ZDToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZUToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XYToleranceNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FreezoneNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScaleNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UnitsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SMRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MMRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ScaleNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents FreezoneGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FreezoneNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents XYToleranceNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents XYZDIFFButton As Button
    Friend WithEvents XYButton As Button
    Friend WithEvents ZButton As Button
    Friend WithEvents ScaleGroupBox As GroupBox
    Friend WithEvents ToleranceGroupBox As GroupBox
    Friend WithEvents ZDToleranceNumericUpDown As NumericUpDown
    Friend WithEvents ZDCheckBox As CheckBox
    Friend WithEvents ZUToleranceNumericUpDown As NumericUpDown
    Friend WithEvents ZUCheckBox As CheckBox
    Friend WithEvents XYCheckBox As CheckBox
    Friend WithEvents XYZDIFFButtonToolTip As ToolTip
    Friend WithEvents ZButtonToolTip As ToolTip
    Friend WithEvents XYButtonToolTip As ToolTip
    Friend WithEvents ValuesToolTip As ToolTip
    Friend WithEvents ScaleToolTip As ToolTip
    Friend WithEvents FreezoneToolTip As ToolTip
    Friend WithEvents ToleranceToolTip As ToolTip
End Class
