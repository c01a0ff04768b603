<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SETUP_SCREEN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CLEAN_PROBE_ENABLED = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CLEAN_PROBE = New System.Windows.Forms.NumericUpDown
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Logger_time = New System.Windows.Forms.DateTimePicker
        Me.Logger_date = New System.Windows.Forms.DateTimePicker
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.EC_25_Button = New System.Windows.Forms.RadioButton
        Me.EC_20_Button = New System.Windows.Forms.RadioButton
        Me.EC_none_Button = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Sensor_List = New System.Windows.Forms.GroupBox
        Me.TURB_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX3_BUTTON = New System.Windows.Forms.RadioButton
        Me.ORP_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX6_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX5_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX4_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX2_BUTTON = New System.Windows.Forms.RadioButton
        Me.PH_BUTTON = New System.Windows.Forms.RadioButton
        Me.AUX1_BUTTON = New System.Windows.Forms.RadioButton
        Me.BARO_BUTTON = New System.Windows.Forms.RadioButton
        Me.DO_BUTTON = New System.Windows.Forms.RadioButton
        Me.DEPTH_BUTTON = New System.Windows.Forms.RadioButton
        Me.EC_BUTTON = New System.Windows.Forms.RadioButton
        Me.TEMP_BUTTON = New System.Windows.Forms.RadioButton
        Me.Log_event_units = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Log_event_amount = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Log_event_hours = New System.Windows.Forms.NumericUpDown
        Me.Log_event_minutes = New System.Windows.Forms.NumericUpDown
        Me.Log_event_enabled = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Log_hours = New System.Windows.Forms.NumericUpDown
        Me.Log_minutes = New System.Windows.Forms.NumericUpDown
        Me.Update_button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Actual_clean = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Logger_Date_Box = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Logger_Time_Box = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.EC_correction = New System.Windows.Forms.TextBox
        Me.Actual_minutes = New System.Windows.Forms.TextBox
        Me.Actual_hours = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Actual_enabled = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Actual_amount = New System.Windows.Forms.TextBox
        Me.Actual_event_minutes = New System.Windows.Forms.TextBox
        Me.Actual_event_hours = New System.Windows.Forms.TextBox
        Me.Actual_sensor = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.EXIT_BUTTON = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        CType(Me.CLEAN_PROBE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Sensor_List.SuspendLayout()
        CType(Me.Log_event_amount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Log_event_hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Log_event_minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Log_hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Log_minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.CLEAN_PROBE_ENABLED)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CLEAN_PROBE)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Log_hours)
        Me.GroupBox2.Controls.Add(Me.Log_minutes)
        Me.GroupBox2.Location = New System.Drawing.Point(327, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(222, 477)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "New Settings"
        '
        'CLEAN_PROBE_ENABLED
        '
        Me.CLEAN_PROBE_ENABLED.AutoSize = True
        Me.CLEAN_PROBE_ENABLED.Enabled = False
        Me.CLEAN_PROBE_ENABLED.Location = New System.Drawing.Point(172, 61)
        Me.CLEAN_PROBE_ENABLED.Name = "CLEAN_PROBE_ENABLED"
        Me.CLEAN_PROBE_ENABLED.Size = New System.Drawing.Size(40, 17)
        Me.CLEAN_PROBE_ENABLED.TabIndex = 18
        Me.CLEAN_PROBE_ENABLED.Text = "On"
        Me.CLEAN_PROBE_ENABLED.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(22, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Clean Every:"
        '
        'CLEAN_PROBE
        '
        Me.CLEAN_PROBE.Enabled = False
        Me.CLEAN_PROBE.Location = New System.Drawing.Point(91, 58)
        Me.CLEAN_PROBE.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.CLEAN_PROBE.Name = "CLEAN_PROBE"
        Me.CLEAN_PROBE.Size = New System.Drawing.Size(43, 20)
        Me.CLEAN_PROBE.TabIndex = 16
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Logger_time)
        Me.GroupBox5.Controls.Add(Me.Logger_date)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 399)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(190, 70)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Time and Date"
        '
        'Logger_time
        '
        Me.Logger_time.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Logger_time.Location = New System.Drawing.Point(5, 19)
        Me.Logger_time.Name = "Logger_time"
        Me.Logger_time.ShowUpDown = True
        Me.Logger_time.Size = New System.Drawing.Size(101, 20)
        Me.Logger_time.TabIndex = 3
        '
        'Logger_date
        '
        Me.Logger_date.Location = New System.Drawing.Point(5, 44)
        Me.Logger_date.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.Logger_date.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.Logger_date.Name = "Logger_date"
        Me.Logger_date.Size = New System.Drawing.Size(182, 20)
        Me.Logger_date.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.EC_25_Button)
        Me.GroupBox4.Controls.Add(Me.EC_20_Button)
        Me.GroupBox4.Controls.Add(Me.EC_none_Button)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 352)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(190, 43)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "EC Correction"
        '
        'EC_25_Button
        '
        Me.EC_25_Button.AutoSize = True
        Me.EC_25_Button.Checked = True
        Me.EC_25_Button.Location = New System.Drawing.Point(117, 19)
        Me.EC_25_Button.Name = "EC_25_Button"
        Me.EC_25_Button.Size = New System.Drawing.Size(44, 17)
        Me.EC_25_Button.TabIndex = 13
        Me.EC_25_Button.TabStop = True
        Me.EC_25_Button.Text = "25C"
        Me.EC_25_Button.UseVisualStyleBackColor = True
        '
        'EC_20_Button
        '
        Me.EC_20_Button.AutoSize = True
        Me.EC_20_Button.Location = New System.Drawing.Point(70, 19)
        Me.EC_20_Button.Name = "EC_20_Button"
        Me.EC_20_Button.Size = New System.Drawing.Size(44, 17)
        Me.EC_20_Button.TabIndex = 12
        Me.EC_20_Button.Text = "20C"
        Me.EC_20_Button.UseVisualStyleBackColor = True
        '
        'EC_none_Button
        '
        Me.EC_none_Button.AutoSize = True
        Me.EC_none_Button.Location = New System.Drawing.Point(15, 19)
        Me.EC_none_Button.Name = "EC_none_Button"
        Me.EC_none_Button.Size = New System.Drawing.Size(51, 17)
        Me.EC_none_Button.TabIndex = 11
        Me.EC_none_Button.Text = "None"
        Me.EC_none_Button.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Sensor_List)
        Me.GroupBox3.Controls.Add(Me.Log_event_units)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Log_event_amount)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Log_event_hours)
        Me.GroupBox3.Controls.Add(Me.Log_event_minutes)
        Me.GroupBox3.Controls.Add(Me.Log_event_enabled)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(17, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(191, 256)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Event Logging"
        '
        'Sensor_List
        '
        Me.Sensor_List.Controls.Add(Me.TURB_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX3_BUTTON)
        Me.Sensor_List.Controls.Add(Me.ORP_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX6_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX5_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX4_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX2_BUTTON)
        Me.Sensor_List.Controls.Add(Me.PH_BUTTON)
        Me.Sensor_List.Controls.Add(Me.AUX1_BUTTON)
        Me.Sensor_List.Controls.Add(Me.BARO_BUTTON)
        Me.Sensor_List.Controls.Add(Me.DO_BUTTON)
        Me.Sensor_List.Controls.Add(Me.DEPTH_BUTTON)
        Me.Sensor_List.Controls.Add(Me.EC_BUTTON)
        Me.Sensor_List.Controls.Add(Me.TEMP_BUTTON)
        Me.Sensor_List.Location = New System.Drawing.Point(6, 42)
        Me.Sensor_List.Name = "Sensor_List"
        Me.Sensor_List.Size = New System.Drawing.Size(180, 104)
        Me.Sensor_List.TabIndex = 18
        Me.Sensor_List.TabStop = False
        Me.Sensor_List.Text = "Check"
        '
        'TURB_BUTTON
        '
        Me.TURB_BUTTON.AutoSize = True
        Me.TURB_BUTTON.Location = New System.Drawing.Point(9, 81)
        Me.TURB_BUTTON.Name = "TURB_BUTTON"
        Me.TURB_BUTTON.Size = New System.Drawing.Size(47, 17)
        Me.TURB_BUTTON.TabIndex = 14
        Me.TURB_BUTTON.Text = "Turb"
        Me.TURB_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX3_BUTTON
        '
        Me.AUX3_BUTTON.AutoSize = True
        Me.AUX3_BUTTON.Location = New System.Drawing.Point(121, 16)
        Me.AUX3_BUTTON.Name = "AUX3_BUTTON"
        Me.AUX3_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX3_BUTTON.TabIndex = 13
        Me.AUX3_BUTTON.Text = "AUX3"
        Me.AUX3_BUTTON.UseVisualStyleBackColor = True
        '
        'ORP_BUTTON
        '
        Me.ORP_BUTTON.AutoSize = True
        Me.ORP_BUTTON.Location = New System.Drawing.Point(65, 16)
        Me.ORP_BUTTON.Name = "ORP_BUTTON"
        Me.ORP_BUTTON.Size = New System.Drawing.Size(48, 17)
        Me.ORP_BUTTON.TabIndex = 12
        Me.ORP_BUTTON.Text = "ORP"
        Me.ORP_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX6_BUTTON
        '
        Me.AUX6_BUTTON.AutoSize = True
        Me.AUX6_BUTTON.Location = New System.Drawing.Point(121, 64)
        Me.AUX6_BUTTON.Name = "AUX6_BUTTON"
        Me.AUX6_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX6_BUTTON.TabIndex = 10
        Me.AUX6_BUTTON.Text = "AUX6"
        Me.AUX6_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX5_BUTTON
        '
        Me.AUX5_BUTTON.AutoSize = True
        Me.AUX5_BUTTON.Location = New System.Drawing.Point(121, 48)
        Me.AUX5_BUTTON.Name = "AUX5_BUTTON"
        Me.AUX5_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX5_BUTTON.TabIndex = 9
        Me.AUX5_BUTTON.Text = "AUX5"
        Me.AUX5_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX4_BUTTON
        '
        Me.AUX4_BUTTON.AutoSize = True
        Me.AUX4_BUTTON.Location = New System.Drawing.Point(121, 32)
        Me.AUX4_BUTTON.Name = "AUX4_BUTTON"
        Me.AUX4_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX4_BUTTON.TabIndex = 8
        Me.AUX4_BUTTON.Text = "AUX4"
        Me.AUX4_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX2_BUTTON
        '
        Me.AUX2_BUTTON.AutoSize = True
        Me.AUX2_BUTTON.Location = New System.Drawing.Point(65, 81)
        Me.AUX2_BUTTON.Name = "AUX2_BUTTON"
        Me.AUX2_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX2_BUTTON.TabIndex = 7
        Me.AUX2_BUTTON.Text = "AUX2"
        Me.AUX2_BUTTON.UseVisualStyleBackColor = True
        '
        'PH_BUTTON
        '
        Me.PH_BUTTON.AutoSize = True
        Me.PH_BUTTON.Location = New System.Drawing.Point(9, 64)
        Me.PH_BUTTON.Name = "PH_BUTTON"
        Me.PH_BUTTON.Size = New System.Drawing.Size(39, 17)
        Me.PH_BUTTON.TabIndex = 6
        Me.PH_BUTTON.Text = "pH"
        Me.PH_BUTTON.UseVisualStyleBackColor = True
        '
        'AUX1_BUTTON
        '
        Me.AUX1_BUTTON.AutoSize = True
        Me.AUX1_BUTTON.Location = New System.Drawing.Point(65, 65)
        Me.AUX1_BUTTON.Name = "AUX1_BUTTON"
        Me.AUX1_BUTTON.Size = New System.Drawing.Size(53, 17)
        Me.AUX1_BUTTON.TabIndex = 5
        Me.AUX1_BUTTON.Text = "AUX1"
        Me.AUX1_BUTTON.UseVisualStyleBackColor = True
        '
        'BARO_BUTTON
        '
        Me.BARO_BUTTON.AutoSize = True
        Me.BARO_BUTTON.Location = New System.Drawing.Point(9, 48)
        Me.BARO_BUTTON.Name = "BARO_BUTTON"
        Me.BARO_BUTTON.Size = New System.Drawing.Size(47, 17)
        Me.BARO_BUTTON.TabIndex = 4
        Me.BARO_BUTTON.Text = "Baro"
        Me.BARO_BUTTON.UseVisualStyleBackColor = True
        '
        'DO_BUTTON
        '
        Me.DO_BUTTON.AutoSize = True
        Me.DO_BUTTON.Location = New System.Drawing.Point(65, 49)
        Me.DO_BUTTON.Name = "DO_BUTTON"
        Me.DO_BUTTON.Size = New System.Drawing.Size(41, 17)
        Me.DO_BUTTON.TabIndex = 3
        Me.DO_BUTTON.Text = "DO"
        Me.DO_BUTTON.UseVisualStyleBackColor = True
        '
        'DEPTH_BUTTON
        '
        Me.DEPTH_BUTTON.AutoSize = True
        Me.DEPTH_BUTTON.Location = New System.Drawing.Point(9, 32)
        Me.DEPTH_BUTTON.Name = "DEPTH_BUTTON"
        Me.DEPTH_BUTTON.Size = New System.Drawing.Size(54, 17)
        Me.DEPTH_BUTTON.TabIndex = 2
        Me.DEPTH_BUTTON.Text = "Depth"
        Me.DEPTH_BUTTON.UseVisualStyleBackColor = True
        '
        'EC_BUTTON
        '
        Me.EC_BUTTON.AutoSize = True
        Me.EC_BUTTON.Location = New System.Drawing.Point(65, 33)
        Me.EC_BUTTON.Name = "EC_BUTTON"
        Me.EC_BUTTON.Size = New System.Drawing.Size(39, 17)
        Me.EC_BUTTON.TabIndex = 1
        Me.EC_BUTTON.Text = "EC"
        Me.EC_BUTTON.UseVisualStyleBackColor = True
        '
        'TEMP_BUTTON
        '
        Me.TEMP_BUTTON.AutoSize = True
        Me.TEMP_BUTTON.Checked = True
        Me.TEMP_BUTTON.Location = New System.Drawing.Point(9, 16)
        Me.TEMP_BUTTON.Name = "TEMP_BUTTON"
        Me.TEMP_BUTTON.Size = New System.Drawing.Size(52, 17)
        Me.TEMP_BUTTON.TabIndex = 0
        Me.TEMP_BUTTON.TabStop = True
        Me.TEMP_BUTTON.Text = "Temp"
        Me.TEMP_BUTTON.UseVisualStyleBackColor = True
        '
        'Log_event_units
        '
        Me.Log_event_units.AutoSize = True
        Me.Log_event_units.Location = New System.Drawing.Point(138, 228)
        Me.Log_event_units.Name = "Log_event_units"
        Me.Log_event_units.Size = New System.Drawing.Size(15, 13)
        Me.Log_event_units.TabIndex = 17
        Me.Log_event_units.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "greater than:"
        '
        'Log_event_amount
        '
        Me.Log_event_amount.Location = New System.Drawing.Point(87, 226)
        Me.Log_event_amount.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Log_event_amount.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Log_event_amount.Name = "Log_event_amount"
        Me.Log_event_amount.Size = New System.Drawing.Size(49, 20)
        Me.Log_event_amount.TabIndex = 15
        Me.Log_event_amount.ThousandsSeparator = True
        Me.Log_event_amount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "and log data if there is a change"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Every:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(115, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Minutes"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(63, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Hours"
        '
        'Log_event_hours
        '
        Me.Log_event_hours.Location = New System.Drawing.Point(57, 165)
        Me.Log_event_hours.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.Log_event_hours.Name = "Log_event_hours"
        Me.Log_event_hours.Size = New System.Drawing.Size(50, 20)
        Me.Log_event_hours.TabIndex = 10
        Me.Log_event_hours.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Log_event_minutes
        '
        Me.Log_event_minutes.Location = New System.Drawing.Point(121, 165)
        Me.Log_event_minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Log_event_minutes.Name = "Log_event_minutes"
        Me.Log_event_minutes.Size = New System.Drawing.Size(38, 20)
        Me.Log_event_minutes.TabIndex = 9
        '
        'Log_event_enabled
        '
        Me.Log_event_enabled.AutoSize = True
        Me.Log_event_enabled.Location = New System.Drawing.Point(16, 19)
        Me.Log_event_enabled.Name = "Log_event_enabled"
        Me.Log_event_enabled.Size = New System.Drawing.Size(137, 17)
        Me.Log_event_enabled.TabIndex = 8
        Me.Log_event_enabled.Text = "Event Logging Enabled"
        Me.Log_event_enabled.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Log Data Every:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(171, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Minutes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(108, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Hours"
        '
        'Log_hours
        '
        Me.Log_hours.Location = New System.Drawing.Point(110, 32)
        Me.Log_hours.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.Log_hours.Name = "Log_hours"
        Me.Log_hours.Size = New System.Drawing.Size(50, 20)
        Me.Log_hours.TabIndex = 2
        Me.Log_hours.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Log_minutes
        '
        Me.Log_minutes.Location = New System.Drawing.Point(174, 32)
        Me.Log_minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.Log_minutes.Name = "Log_minutes"
        Me.Log_minutes.Size = New System.Drawing.Size(38, 20)
        Me.Log_minutes.TabIndex = 0
        '
        'Update_button
        '
        Me.Update_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update_button.Location = New System.Drawing.Point(244, 275)
        Me.Update_button.Name = "Update_button"
        Me.Update_button.Size = New System.Drawing.Size(74, 32)
        Me.Update_button.TabIndex = 3
        Me.Update_button.Text = "<< Update"
        Me.Update_button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Actual_clean)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Logger_Date_Box)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Logger_Time_Box)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.EC_correction)
        Me.GroupBox1.Controls.Add(Me.Actual_minutes)
        Me.GroupBox1.Controls.Add(Me.Actual_hours)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 169)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 323)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Existing Settings"
        '
        'Actual_clean
        '
        Me.Actual_clean.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_clean.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_clean.Location = New System.Drawing.Point(119, 51)
        Me.Actual_clean.Name = "Actual_clean"
        Me.Actual_clean.Size = New System.Drawing.Size(20, 13)
        Me.Actual_clean.TabIndex = 42
        Me.Actual_clean.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Clean Probe Every:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(65, 296)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Date:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Logger_Date_Box
        '
        Me.Logger_Date_Box.BackColor = System.Drawing.SystemColors.Info
        Me.Logger_Date_Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Logger_Date_Box.CausesValidation = False
        Me.Logger_Date_Box.Location = New System.Drawing.Point(97, 296)
        Me.Logger_Date_Box.Name = "Logger_Date_Box"
        Me.Logger_Date_Box.ReadOnly = True
        Me.Logger_Date_Box.Size = New System.Drawing.Size(81, 13)
        Me.Logger_Date_Box.TabIndex = 39
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(64, 277)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 13)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "Time:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Logger_Time_Box
        '
        Me.Logger_Time_Box.BackColor = System.Drawing.SystemColors.Info
        Me.Logger_Time_Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Logger_Time_Box.CausesValidation = False
        Me.Logger_Time_Box.Location = New System.Drawing.Point(97, 277)
        Me.Logger_Time_Box.Name = "Logger_Time_Box"
        Me.Logger_Time_Box.ReadOnly = True
        Me.Logger_Time_Box.Size = New System.Drawing.Size(81, 13)
        Me.Logger_Time_Box.TabIndex = 37
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 256)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "EC Ref Temp:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EC_correction
        '
        Me.EC_correction.BackColor = System.Drawing.SystemColors.Info
        Me.EC_correction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_correction.CausesValidation = False
        Me.EC_correction.Location = New System.Drawing.Point(96, 256)
        Me.EC_correction.Name = "EC_correction"
        Me.EC_correction.ReadOnly = True
        Me.EC_correction.Size = New System.Drawing.Size(81, 13)
        Me.EC_correction.TabIndex = 35
        '
        'Actual_minutes
        '
        Me.Actual_minutes.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_minutes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_minutes.Location = New System.Drawing.Point(171, 31)
        Me.Actual_minutes.Name = "Actual_minutes"
        Me.Actual_minutes.Size = New System.Drawing.Size(32, 13)
        Me.Actual_minutes.TabIndex = 16
        Me.Actual_minutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Actual_hours
        '
        Me.Actual_hours.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_hours.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_hours.Location = New System.Drawing.Point(119, 31)
        Me.Actual_hours.Name = "Actual_hours"
        Me.Actual_hours.Size = New System.Drawing.Size(32, 13)
        Me.Actual_hours.TabIndex = 15
        Me.Actual_hours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Actual_enabled)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Actual_amount)
        Me.GroupBox6.Controls.Add(Me.Actual_event_minutes)
        Me.GroupBox6.Controls.Add(Me.Actual_event_hours)
        Me.GroupBox6.Controls.Add(Me.Actual_sensor)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(189, 178)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Event Logging"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(100, 147)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 13)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "%"
        '
        'Actual_enabled
        '
        Me.Actual_enabled.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_enabled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_enabled.Location = New System.Drawing.Point(89, 34)
        Me.Actual_enabled.Name = "Actual_enabled"
        Me.Actual_enabled.Size = New System.Drawing.Size(63, 13)
        Me.Actual_enabled.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Event Logging"
        '
        'Actual_amount
        '
        Me.Actual_amount.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_amount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_amount.Location = New System.Drawing.Point(80, 146)
        Me.Actual_amount.Name = "Actual_amount"
        Me.Actual_amount.Size = New System.Drawing.Size(21, 13)
        Me.Actual_amount.TabIndex = 21
        Me.Actual_amount.Text = " "
        Me.Actual_amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Actual_event_minutes
        '
        Me.Actual_event_minutes.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_event_minutes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_event_minutes.Location = New System.Drawing.Point(110, 103)
        Me.Actual_event_minutes.Name = "Actual_event_minutes"
        Me.Actual_event_minutes.Size = New System.Drawing.Size(32, 13)
        Me.Actual_event_minutes.TabIndex = 20
        Me.Actual_event_minutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Actual_event_hours
        '
        Me.Actual_event_hours.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_event_hours.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_event_hours.Location = New System.Drawing.Point(53, 103)
        Me.Actual_event_hours.Name = "Actual_event_hours"
        Me.Actual_event_hours.Size = New System.Drawing.Size(32, 13)
        Me.Actual_event_hours.TabIndex = 19
        Me.Actual_event_hours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Actual_sensor
        '
        Me.Actual_sensor.BackColor = System.Drawing.SystemColors.Info
        Me.Actual_sensor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Actual_sensor.Location = New System.Drawing.Point(53, 61)
        Me.Actual_sensor.Name = "Actual_sensor"
        Me.Actual_sensor.Size = New System.Drawing.Size(96, 13)
        Me.Actual_sensor.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "greater than:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "and log data if there is a change"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Every:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(107, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Minutes"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(50, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Hours"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Check"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(29, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Log Data Every:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(168, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Minutes"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(116, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Hours"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 57600
        Me.SerialPort1.ReadBufferSize = 64000
        Me.SerialPort1.ReadTimeout = 5000
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 140)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Setup Instructions"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(34, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(230, 96)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "The existing Logger settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are displayed in the " & _
            "box below." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To alt" & _
            "er the settings, select new " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "values in the right h" & _
            "and panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then click the 'Update' button."
        '
        'EXIT_BUTTON
        '
        Me.EXIT_BUTTON.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EXIT_BUTTON.Location = New System.Drawing.Point(244, 469)
        Me.EXIT_BUTTON.Name = "EXIT_BUTTON"
        Me.EXIT_BUTTON.Size = New System.Drawing.Size(74, 23)
        Me.EXIT_BUTTON.TabIndex = 7
        Me.EXIT_BUTTON.Text = "Exit"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(145, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Logs"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(135, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Logs"
        '
        'SETUP_SCREEN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 504)
        Me.Controls.Add(Me.EXIT_BUTTON)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Update_button)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SETUP_SCREEN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AquaLogger Setup"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CLEAN_PROBE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Sensor_List.ResumeLayout(False)
        Me.Sensor_List.PerformLayout()
        CType(Me.Log_event_amount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Log_event_hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Log_event_minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Log_hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Log_minutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Update_button As System.Windows.Forms.Button
    Friend WithEvents Log_hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Log_minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Log_event_hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Log_event_minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Log_event_enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Log_event_units As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Log_event_amount As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EC_25_Button As System.Windows.Forms.RadioButton
    Friend WithEvents EC_20_Button As System.Windows.Forms.RadioButton
    Friend WithEvents EC_none_Button As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Actual_minutes As System.Windows.Forms.TextBox
    Friend WithEvents Actual_hours As System.Windows.Forms.TextBox
    Friend WithEvents Actual_event_minutes As System.Windows.Forms.TextBox
    Friend WithEvents Actual_event_hours As System.Windows.Forms.TextBox
    Friend WithEvents Actual_sensor As System.Windows.Forms.TextBox
    Friend WithEvents Actual_amount As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents EC_correction As System.Windows.Forms.TextBox
    Friend WithEvents Actual_enabled As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Logger_time As System.Windows.Forms.DateTimePicker
    Friend WithEvents Logger_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EXIT_BUTTON As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Logger_Date_Box As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Logger_Time_Box As System.Windows.Forms.TextBox
    Friend WithEvents Sensor_List As System.Windows.Forms.GroupBox
    Friend WithEvents AUX2_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents PH_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents AUX1_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents BARO_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents DO_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents DEPTH_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents EC_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents TEMP_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents AUX6_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents AUX5_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents AUX4_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents AUX3_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents ORP_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CLEAN_PROBE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Actual_clean As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CLEAN_PROBE_ENABLED As System.Windows.Forms.CheckBox
    Friend WithEvents TURB_BUTTON As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
