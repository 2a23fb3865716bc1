<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K22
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
        Me.components = New System.ComponentModel.Container
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_status = New System.Windows.Forms.Label
        Me.btn_disconnect = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gph_co2 = New ZedGraph.ZedGraphControl
        Me.lbl_CO2 = New System.Windows.Forms.Label
        Me.lbl_Static1 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txt_url = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt_file_path = New System.Windows.Forms.TextBox
        Me.btn_browse = New System.Windows.Forms.Button
        Me.btn_datalog_start = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lbl_model = New System.Windows.Forms.Label
        Me.lbl_serial = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 409)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Sensor Status: "
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Location = New System.Drawing.Point(94, 409)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(73, 13)
        Me.lbl_status.TabIndex = 22
        Me.lbl_status.Text = "Disconnected"
        '
        'btn_disconnect
        '
        Me.btn_disconnect.Location = New System.Drawing.Point(442, 399)
        Me.btn_disconnect.Name = "btn_disconnect"
        Me.btn_disconnect.Size = New System.Drawing.Size(75, 23)
        Me.btn_disconnect.TabIndex = 21
        Me.btn_disconnect.Text = "Disconnect"
        Me.btn_disconnect.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(513, 381)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gph_co2)
        Me.TabPage1.Controls.Add(Me.lbl_CO2)
        Me.TabPage1.Controls.Add(Me.lbl_Static1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(505, 355)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gph_co2
        '
        Me.gph_co2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gph_co2.Location = New System.Drawing.Point(6, 49)
        Me.gph_co2.Name = "gph_co2"
        Me.gph_co2.ScrollGrace = 0
        Me.gph_co2.ScrollMaxX = 0
        Me.gph_co2.ScrollMaxY = 0
        Me.gph_co2.ScrollMaxY2 = 0
        Me.gph_co2.ScrollMinX = 0
        Me.gph_co2.ScrollMinY = 0
        Me.gph_co2.ScrollMinY2 = 0
        Me.gph_co2.Size = New System.Drawing.Size(493, 300)
        Me.gph_co2.TabIndex = 24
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
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Controls.Add(Me.btn_datalog_start)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(505, 355)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Datalogging"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txt_url)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 127)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(441, 57)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "URL to POST to"
        '
        'txt_url
        '
        Me.txt_url.Location = New System.Drawing.Point(10, 23)
        Me.txt_url.Name = "txt_url"
        Me.txt_url.Size = New System.Drawing.Size(414, 20)
        Me.txt_url.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(254, 39)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "This function allows you to write to a CSV file or to a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "web application " & _
            "via POST the CO2 value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " along with the current computer time code."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txt_file_path)
        Me.GroupBox6.Controls.Add(Me.btn_browse)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 67)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(444, 54)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "File"
        '
        'txt_file_path
        '
        Me.txt_file_path.Location = New System.Drawing.Point(6, 19)
        Me.txt_file_path.Name = "txt_file_path"
        Me.txt_file_path.Size = New System.Drawing.Size(340, 20)
        Me.txt_file_path.TabIndex = 0
        '
        'btn_browse
        '
        Me.btn_browse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_browse.Location = New System.Drawing.Point(352, 17)
        Me.btn_browse.Name = "btn_browse"
        Me.btn_browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_browse.TabIndex = 1
        Me.btn_browse.Text = "Browse"
        Me.btn_browse.UseVisualStyleBackColor = True
        '
        'btn_datalog_start
        '
        Me.btn_datalog_start.Location = New System.Drawing.Point(342, 27)
        Me.btn_datalog_start.Name = "btn_datalog_start"
        Me.btn_datalog_start.Size = New System.Drawing.Size(70, 25)
        Me.btn_datalog_start.TabIndex = 2
        Me.btn_datalog_start.Text = "Start"
        Me.btn_datalog_start.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.lbl_model)
        Me.TabPage2.Controls.Add(Me.lbl_serial)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(505, 355)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Sensor Information"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(195, 31)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Sensor Model: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Meter ID: "
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button3)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox10.Location = New System.Drawing.Point(353, 249)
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
        'K22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.btn_disconnect)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "K22"
        Me.Text = "K22"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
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
    Friend WithEvents lbl_CO2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Static1 As System.Windows.Forms.Label
    Friend WithEvents gph_co2 As ZedGraph.ZedGraphControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_url As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_file_path As System.Windows.Forms.TextBox
    Friend WithEvents btn_browse As System.Windows.Forms.Button
    Friend WithEvents btn_datalog_start As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_model As System.Windows.Forms.Label
    Friend WithEvents lbl_serial As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
End Class
