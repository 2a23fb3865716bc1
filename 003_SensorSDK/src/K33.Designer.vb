<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K33
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.btn_disconnect = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lbl_batt = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_analog = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btn_test = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_abc_val = New System.Windows.Forms.TextBox()
        Me.btn_abc = New System.Windows.Forms.Button()
        Me.lbl_rh = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.radio_air = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.lbl_temp = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_CO2 = New System.Windows.Forms.Label()
        Me.lbl_Static1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.units2 = New System.Windows.Forms.Label()
        Me.units1 = New System.Windows.Forms.Label()
        Me.led_type = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.led_shape = New System.Windows.Forms.ComboBox()
        Me.led_low = New System.Windows.Forms.TextBox()
        Me.led_high = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.heart_save = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.heart_value = New System.Windows.Forms.TextBox()
        Me.heart_enable = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pump_save = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pump_length = New System.Windows.Forms.TextBox()
        Me.pump_enable = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.chk_debug = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btn_get = New System.Windows.Forms.Button()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.list_logs = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_est_period = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_warmup_period = New System.Windows.Forms.TextBox()
        Me.btn_warmup_period = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btn_sync = New System.Windows.Forms.Button()
        Me.lbl_time = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_jumper = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_log = New System.Windows.Forms.TextBox()
        Me.log_set = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbl_model = New System.Windows.Forms.Label()
        Me.lbl_serial = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.alarm_save = New System.Windows.Forms.Button()
        Me.txt_co2_high = New System.Windows.Forms.TextBox()
        Me.txt_temp_high = New System.Windows.Forms.TextBox()
        Me.txt_temp_low = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 432)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Sensor Status: "
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Location = New System.Drawing.Point(98, 432)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(73, 13)
        Me.lbl_status.TabIndex = 18
        Me.lbl_status.Text = "Disconnected"
        '
        'btn_disconnect
        '
        Me.btn_disconnect.Location = New System.Drawing.Point(446, 422)
        Me.btn_disconnect.Name = "btn_disconnect"
        Me.btn_disconnect.Size = New System.Drawing.Size(75, 23)
        Me.btn_disconnect.TabIndex = 17
        Me.btn_disconnect.Text = "Disconnect"
        Me.btn_disconnect.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(16, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(513, 404)
        Me.TabControl1.TabIndex = 16
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbl_batt)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.lbl_analog)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.btn_test)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.lbl_rh)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.lbl_temp)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.lbl_CO2)
        Me.TabPage1.Controls.Add(Me.lbl_Static1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(505, 378)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lbl_batt
        '
        Me.lbl_batt.AutoSize = True
        Me.lbl_batt.Location = New System.Drawing.Point(188, 128)
        Me.lbl_batt.Name = "lbl_batt"
        Me.lbl_batt.Size = New System.Drawing.Size(0, 13)
        Me.lbl_batt.TabIndex = 26
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(331, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "V"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(100, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Battery Voltage:"
        '
        'lbl_analog
        '
        Me.lbl_analog.AutoSize = True
        Me.lbl_analog.Location = New System.Drawing.Point(188, 104)
        Me.lbl_analog.Name = "lbl_analog"
        Me.lbl_analog.Size = New System.Drawing.Size(0, 13)
        Me.lbl_analog.TabIndex = 23
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(331, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "V"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(144, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "AnIn4:"
        '
        'btn_test
        '
        Me.btn_test.Location = New System.Drawing.Point(355, 178)
        Me.btn_test.Name = "btn_test"
        Me.btn_test.Size = New System.Drawing.Size(144, 23)
        Me.btn_test.TabIndex = 20
        Me.btn_test.Text = "Initiate Test Measurement"
        Me.btn_test.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(327, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 31)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "ppm"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(330, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "C"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(330, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "%"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.txt_abc_val)
        Me.GroupBox5.Controls.Add(Me.btn_abc)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 268)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(493, 74)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ABC Config"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(187, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 52)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "The ABC is set in hours. Set to 0 to disable. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disable this in situations where the CO2 level" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is not close to 40" & _
            "0ppm. You will need to perform" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manual calibrations to ensure sen" & _
            "sor accuracy"
        '
        'txt_abc_val
        '
        Me.txt_abc_val.Location = New System.Drawing.Point(6, 34)
        Me.txt_abc_val.Name = "txt_abc_val"
        Me.txt_abc_val.Size = New System.Drawing.Size(100, 20)
        Me.txt_abc_val.TabIndex = 1
        '
        'btn_abc
        '
        Me.btn_abc.Location = New System.Drawing.Point(112, 33)
        Me.btn_abc.Name = "btn_abc"
        Me.btn_abc.Size = New System.Drawing.Size(69, 20)
        Me.btn_abc.TabIndex = 0
        Me.btn_abc.Text = "Set Value"
        Me.btn_abc.UseVisualStyleBackColor = True
        '
        'lbl_rh
        '
        Me.lbl_rh.AutoSize = True
        Me.lbl_rh.Location = New System.Drawing.Point(188, 53)
        Me.lbl_rh.Name = "lbl_rh"
        Me.lbl_rh.Size = New System.Drawing.Size(0, 13)
        Me.lbl_rh.TabIndex = 8
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.radio_air)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 207)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(493, 53)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calibration"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 27)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Calibrate"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'radio_air
        '
        Me.radio_air.AutoSize = True
        Me.radio_air.Checked = True
        Me.radio_air.Location = New System.Drawing.Point(308, 24)
        Me.radio_air.Name = "radio_air"
        Me.radio_air.Size = New System.Drawing.Size(115, 17)
        Me.radio_air.TabIndex = 8
        Me.radio_air.TabStop = True
        Me.radio_air.Text = "400ppm Air Source"
        Me.radio_air.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(200, 24)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.Text = "Nitrogen Source"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'lbl_temp
        '
        Me.lbl_temp.AutoSize = True
        Me.lbl_temp.Location = New System.Drawing.Point(188, 78)
        Me.lbl_temp.Name = "lbl_temp"
        Me.lbl_temp.Size = New System.Drawing.Size(0, 13)
        Me.lbl_temp.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(132, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Humidity:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(145, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Temp:"
        '
        'lbl_CO2
        '
        Me.lbl_CO2.AutoSize = True
        Me.lbl_CO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CO2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_CO2.Location = New System.Drawing.Point(186, 12)
        Me.lbl_CO2.Name = "lbl_CO2"
        Me.lbl_CO2.Size = New System.Drawing.Size(29, 31)
        Me.lbl_CO2.TabIndex = 4
        Me.lbl_CO2.Text = "0"
        '
        'lbl_Static1
        '
        Me.lbl_Static1.AutoSize = True
        Me.lbl_Static1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Static1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Static1.Location = New System.Drawing.Point(6, 12)
        Me.lbl_Static1.Name = "lbl_Static1"
        Me.lbl_Static1.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Static1.TabIndex = 2
        Me.lbl_Static1.Text = "CO2 Reading:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(505, 378)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Outputs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label32)
        Me.GroupBox8.Controls.Add(Me.units2)
        Me.GroupBox8.Controls.Add(Me.units1)
        Me.GroupBox8.Controls.Add(Me.led_type)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.led_shape)
        Me.GroupBox8.Controls.Add(Me.led_low)
        Me.GroupBox8.Controls.Add(Me.led_high)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.Button5)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 103)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(491, 163)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "LED Config - Updated Firmware Only"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(432, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "LEDs may be configured for any range of values and have a wide variety of graph s" & _
            "hapes."
        '
        'units2
        '
        Me.units2.AutoSize = True
        Me.units2.Location = New System.Drawing.Point(198, 134)
        Me.units2.Name = "units2"
        Me.units2.Size = New System.Drawing.Size(27, 13)
        Me.units2.TabIndex = 9
        Me.units2.Text = "ppm"
        '
        'units1
        '
        Me.units1.AutoSize = True
        Me.units1.Location = New System.Drawing.Point(198, 100)
        Me.units1.Name = "units1"
        Me.units1.Size = New System.Drawing.Size(27, 13)
        Me.units1.TabIndex = 8
        Me.units1.Text = "ppm"
        '
        'led_type
        '
        Me.led_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.led_type.FormattingEnabled = True
        Me.led_type.Items.AddRange(New Object() {"CO2", "Temp", "RH", "MR", "Ana1"})
        Me.led_type.Location = New System.Drawing.Point(276, 107)
        Me.led_type.Name = "led_type"
        Me.led_type.Size = New System.Drawing.Size(79, 21)
        Me.led_type.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(246, 91)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(111, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Parameter to Measure"
        '
        'led_shape
        '
        Me.led_shape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.led_shape.FormattingEnabled = True
        Me.led_shape.Items.AddRange(New Object() {"Value > High Limit - Goes High; Value < Low Limit - Goes Low", "Value < Low Limit - Goes High; Value > High Limit - Goes Low", "Low Limit < Value < High Limit - Output High, else Low", "Low Limit < Value < High Limit - Output Low, else High"})
        Me.led_shape.Location = New System.Drawing.Point(73, 65)
        Me.led_shape.Name = "led_shape"
        Me.led_shape.Size = New System.Drawing.Size(282, 21)
        Me.led_shape.TabIndex = 3
        '
        'led_low
        '
        Me.led_low.Location = New System.Drawing.Point(138, 131)
        Me.led_low.Name = "led_low"
        Me.led_low.Size = New System.Drawing.Size(54, 20)
        Me.led_low.TabIndex = 7
        '
        'led_high
        '
        Me.led_high.Location = New System.Drawing.Point(138, 97)
        Me.led_high.Name = "led_high"
        Me.led_high.Size = New System.Drawing.Size(54, 20)
        Me.led_high.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(70, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(117, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Shape of Output Graph"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(72, 134)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Low Value:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(70, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "High Value:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(309, 134)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(46, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Save"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(28, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "LED"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"LED1", "LED2", "LED3", "LED4"})
        Me.ListBox1.Location = New System.Drawing.Point(9, 65)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(42, 56)
        Me.ListBox1.TabIndex = 0
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(485, 144)
        Me.ShapeContainer1.TabIndex = 11
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 60
        Me.LineShape1.X2 = 59
        Me.LineShape1.Y1 = 31
        Me.LineShape1.Y2 = 132
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.heart_save)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.heart_value)
        Me.GroupBox7.Controls.Add(Me.heart_enable)
        Me.GroupBox7.Location = New System.Drawing.Point(256, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(243, 87)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Heartbeat Config"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 46)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(205, 26)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "This will cause LED1 to blink for 3ms with " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a period specifed between " & _
            "0-255s"
        '
        'heart_save
        '
        Me.heart_save.Location = New System.Drawing.Point(159, 14)
        Me.heart_save.Name = "heart_save"
        Me.heart_save.Size = New System.Drawing.Size(75, 23)
        Me.heart_save.TabIndex = 7
        Me.heart_save.Text = "Save"
        Me.heart_save.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(125, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "s"
        '
        'heart_value
        '
        Me.heart_value.Location = New System.Drawing.Point(75, 16)
        Me.heart_value.Name = "heart_value"
        Me.heart_value.Size = New System.Drawing.Size(44, 20)
        Me.heart_value.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.heart_value, "This will be the period of time between the 3ms pulse of the heartbeat LED.")
        '
        'heart_enable
        '
        Me.heart_enable.AutoSize = True
        Me.heart_enable.Location = New System.Drawing.Point(8, 18)
        Me.heart_enable.Name = "heart_enable"
        Me.heart_enable.Size = New System.Drawing.Size(59, 17)
        Me.heart_enable.TabIndex = 4
        Me.heart_enable.Text = "Enable"
        Me.heart_enable.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.pump_save)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.pump_length)
        Me.GroupBox6.Controls.Add(Me.pump_enable)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(238, 87)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Pump (Out1) Config"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(210, 26)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "This will activate OC Out1 for the specified " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "seconds before taking a measu" & _
            "rement."
        '
        'pump_save
        '
        Me.pump_save.Location = New System.Drawing.Point(157, 15)
        Me.pump_save.Name = "pump_save"
        Me.pump_save.Size = New System.Drawing.Size(75, 23)
        Me.pump_save.TabIndex = 3
        Me.pump_save.Text = "Save"
        Me.pump_save.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(123, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(12, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "s"
        '
        'pump_length
        '
        Me.pump_length.Location = New System.Drawing.Point(73, 17)
        Me.pump_length.Name = "pump_length"
        Me.pump_length.Size = New System.Drawing.Size(44, 20)
        Me.pump_length.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pump_length, "This is how long OUT1 will be activated prior to a measurement being taken.")
        '
        'pump_enable
        '
        Me.pump_enable.AutoSize = True
        Me.pump_enable.Location = New System.Drawing.Point(6, 19)
        Me.pump_enable.Name = "pump_enable"
        Me.pump_enable.Size = New System.Drawing.Size(59, 17)
        Me.pump_enable.TabIndex = 0
        Me.pump_enable.Text = "Enable"
        Me.pump_enable.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(505, 378)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Sensor Logs"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.chk_debug)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.ProgressBar1)
        Me.GroupBox3.Controls.Add(Me.btn_get)
        Me.GroupBox3.Controls.Add(Me.btn_clear)
        Me.GroupBox3.Controls.Add(Me.btn_save)
        Me.GroupBox3.Controls.Add(Me.list_logs)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 119)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(490, 228)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Logfile Management"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(6, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(376, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "For syncing and easy download please use our included log manager program."
        '
        'chk_debug
        '
        Me.chk_debug.AutoSize = True
        Me.chk_debug.Location = New System.Drawing.Point(373, 197)
        Me.chk_debug.Name = "chk_debug"
        Me.chk_debug.Size = New System.Drawing.Size(111, 17)
        Me.chk_debug.TabIndex = 6
        Me.chk_debug.Text = "Create Debug File"
        Me.chk_debug.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(409, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "View Log"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 160)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(477, 23)
        Me.ProgressBar1.TabIndex = 4
        '
        'btn_get
        '
        Me.btn_get.Location = New System.Drawing.Point(409, 73)
        Me.btn_get.Name = "btn_get"
        Me.btn_get.Size = New System.Drawing.Size(75, 23)
        Me.btn_get.TabIndex = 3
        Me.btn_get.Text = "Get Logs"
        Me.btn_get.UseVisualStyleBackColor = True
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(409, 44)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(75, 23)
        Me.btn_clear.TabIndex = 2
        Me.btn_clear.Text = "Clear Logs"
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Enabled = False
        Me.btn_save.Location = New System.Drawing.Point(409, 131)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 1
        Me.btn_save.Text = "Save Log"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'list_logs
        '
        Me.list_logs.FormattingEnabled = True
        Me.list_logs.Location = New System.Drawing.Point(7, 44)
        Me.list_logs.Name = "list_logs"
        Me.list_logs.Size = New System.Drawing.Size(396, 108)
        Me.list_logs.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_est_period)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txt_warmup_period)
        Me.GroupBox2.Controls.Add(Me.btn_warmup_period)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.btn_sync)
        Me.GroupBox2.Controls.Add(Me.lbl_time)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbl_jumper)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txt_log)
        Me.GroupBox2.Controls.Add(Me.log_set)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 100)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Log Parameters"
        '
        'txt_est_period
        '
        Me.txt_est_period.AutoSize = True
        Me.txt_est_period.Location = New System.Drawing.Point(321, 31)
        Me.txt_est_period.Name = "txt_est_period"
        Me.txt_est_period.Size = New System.Drawing.Size(13, 13)
        Me.txt_est_period.TabIndex = 13
        Me.txt_est_period.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(321, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 13)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Estimated Log Period:"
        Me.ToolTip1.SetToolTip(Me.Label36, "Does not take battery life into account.")
        '
        'txt_warmup_period
        '
        Me.txt_warmup_period.Location = New System.Drawing.Point(6, 74)
        Me.txt_warmup_period.Name = "txt_warmup_period"
        Me.txt_warmup_period.Size = New System.Drawing.Size(60, 20)
        Me.txt_warmup_period.TabIndex = 11
        '
        'btn_warmup_period
        '
        Me.btn_warmup_period.Location = New System.Drawing.Point(70, 72)
        Me.btn_warmup_period.Name = "btn_warmup_period"
        Me.btn_warmup_period.Size = New System.Drawing.Size(45, 23)
        Me.btn_warmup_period.TabIndex = 10
        Me.btn_warmup_period.Text = "Set"
        Me.btn_warmup_period.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 55)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(129, 13)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "Warmup Period (seconds)"
        Me.ToolTip1.SetToolTip(Me.Label35, "How long the sensor will pause before taking the first measurement.")
        '
        'btn_sync
        '
        Me.btn_sync.Location = New System.Drawing.Point(263, 31)
        Me.btn_sync.Name = "btn_sync"
        Me.btn_sync.Size = New System.Drawing.Size(45, 20)
        Me.btn_sync.TabIndex = 8
        Me.btn_sync.Text = "Sync"
        Me.btn_sync.UseVisualStyleBackColor = True
        '
        'lbl_time
        '
        Me.lbl_time.AutoSize = True
        Me.lbl_time.Location = New System.Drawing.Point(140, 35)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(21, 13)
        Me.lbl_time.TabIndex = 6
        Me.lbl_time.Text = "Off"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(136, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Sensor Time:"
        '
        'lbl_jumper
        '
        Me.lbl_jumper.AutoSize = True
        Me.lbl_jumper.Location = New System.Drawing.Point(136, 74)
        Me.lbl_jumper.Name = "lbl_jumper"
        Me.lbl_jumper.Size = New System.Drawing.Size(21, 13)
        Me.lbl_jumper.TabIndex = 4
        Me.lbl_jumper.Text = "Off"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(136, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Current Jumper Status:"
        Me.ToolTip1.SetToolTip(Me.Label7, "This coorosponds to the enable logging switch on the side of box units.")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Log Interval (seconds)"
        '
        'txt_log
        '
        Me.txt_log.Location = New System.Drawing.Point(6, 32)
        Me.txt_log.Name = "txt_log"
        Me.txt_log.Size = New System.Drawing.Size(60, 20)
        Me.txt_log.TabIndex = 1
        '
        'log_set
        '
        Me.log_set.Location = New System.Drawing.Point(70, 30)
        Me.log_set.Name = "log_set"
        Me.log_set.Size = New System.Drawing.Size(45, 23)
        Me.log_set.TabIndex = 0
        Me.log_set.Text = "Set"
        Me.log_set.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.lbl_model)
        Me.TabPage4.Controls.Add(Me.lbl_serial)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(505, 378)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "Sensor Information"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 349)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(225, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Restore to Factory Settings"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbl_model
        '
        Me.lbl_model.AutoSize = True
        Me.lbl_model.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_model.Location = New System.Drawing.Point(195, 66)
        Me.lbl_model.Name = "lbl_model"
        Me.lbl_model.Size = New System.Drawing.Size(0, 31)
        Me.lbl_model.TabIndex = 3
        '
        'lbl_serial
        '
        Me.lbl_serial.AutoSize = True
        Me.lbl_serial.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_serial.Location = New System.Drawing.Point(195, 13)
        Me.lbl_serial.Name = "lbl_serial"
        Me.lbl_serial.Size = New System.Drawing.Size(0, 31)
        Me.lbl_serial.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 31)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Sensor Model: "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(68, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(133, 31)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Meter ID: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.alarm_save)
        Me.GroupBox1.Controls.Add(Me.txt_co2_high)
        Me.GroupBox1.Controls.Add(Me.txt_temp_high)
        Me.GroupBox1.Controls.Add(Me.txt_temp_low)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(658, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(492, 98)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "K33 Logger Platform Alarms"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(279, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(204, 26)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "These values only set flags in memory. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Currently have no physical implementation"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(240, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "C"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(240, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 13)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "C"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(240, 71)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "ppm"
        '
        'alarm_save
        '
        Me.alarm_save.Location = New System.Drawing.Point(408, 65)
        Me.alarm_save.Name = "alarm_save"
        Me.alarm_save.Size = New System.Drawing.Size(75, 23)
        Me.alarm_save.TabIndex = 6
        Me.alarm_save.Text = "Save"
        Me.alarm_save.UseVisualStyleBackColor = True
        '
        'txt_co2_high
        '
        Me.txt_co2_high.Location = New System.Drawing.Point(134, 68)
        Me.txt_co2_high.Name = "txt_co2_high"
        Me.txt_co2_high.Size = New System.Drawing.Size(100, 20)
        Me.txt_co2_high.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_co2_high, "A CO2 value in ppm.")
        '
        'txt_temp_high
        '
        Me.txt_temp_high.Location = New System.Drawing.Point(134, 40)
        Me.txt_temp_high.Name = "txt_temp_high"
        Me.txt_temp_high.Size = New System.Drawing.Size(100, 20)
        Me.txt_temp_high.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_temp_high, "A high temperature value in C")
        '
        'txt_temp_low
        '
        Me.txt_temp_low.Location = New System.Drawing.Point(134, 13)
        Me.txt_temp_low.Name = "txt_temp_low"
        Me.txt_temp_low.Size = New System.Drawing.Size(100, 20)
        Me.txt_temp_low.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_temp_low, "A lower temperature value in C.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "CO2 Alarm High:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Temperature Alarm High:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Temperature Alarm Low:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button3)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox10.Location = New System.Drawing.Point(353, 272)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(146, 100)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "I2C/MODBUS ADDRESS"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(51, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Save"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(6, 19)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown2.TabIndex = 0
        '
        'K33
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.btn_disconnect)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "K33"
        Me.Text = "K33 Logger Platform"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents btn_disconnect As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_abc_val As System.Windows.Forms.TextBox
    Friend WithEvents btn_abc As System.Windows.Forms.Button
    Friend WithEvents lbl_rh As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents radio_air As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_temp As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_CO2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Static1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_get As System.Windows.Forms.Button
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents list_logs As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_sync As System.Windows.Forms.Button
    Friend WithEvents lbl_time As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_jumper As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_log As System.Windows.Forms.TextBox
    Friend WithEvents log_set As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents alarm_save As System.Windows.Forms.Button
    Friend WithEvents txt_co2_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_temp_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_temp_low As System.Windows.Forms.TextBox
    Friend WithEvents chk_debug As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_model As System.Windows.Forms.Label
    Friend WithEvents lbl_serial As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_test As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents heart_save As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents heart_value As System.Windows.Forms.TextBox
    Friend WithEvents heart_enable As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents pump_save As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pump_length As System.Windows.Forms.TextBox
    Friend WithEvents pump_enable As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_analog As System.Windows.Forms.Label
    Friend WithEvents lbl_batt As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents led_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents led_low As System.Windows.Forms.TextBox
    Friend WithEvents led_high As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents led_shape As System.Windows.Forms.ComboBox
    Friend WithEvents units2 As System.Windows.Forms.Label
    Friend WithEvents units1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txt_est_period As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_warmup_period As System.Windows.Forms.TextBox
    Friend WithEvents btn_warmup_period As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
End Class
