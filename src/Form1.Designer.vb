Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.UPLOAD = New System.Windows.Forms.Button()
        Me.SAVE_EXCEL = New System.Windows.Forms.Button()
        Me.SAVE_RAW_DATA = New System.Windows.Forms.Button()
        Me.SAVE_AS_TEXT = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.OPEN_FILE = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckAllBox = New System.Windows.Forms.CheckBox()
        Me.BARO_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TEMP_CheckBox = New System.Windows.Forms.CheckBox()
        Me.PH_CheckBox = New System.Windows.Forms.CheckBox()
        Me.DO_PC_Checkbox = New System.Windows.Forms.CheckBox()
        Me.RES_CheckBox = New System.Windows.Forms.CheckBox()
        Me.EC_CheckBox = New System.Windows.Forms.CheckBox()
        Me.MV_CheckBox = New System.Windows.Forms.CheckBox()
        Me.ORP_CheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Depth_CheckBox = New System.Windows.Forms.CheckBox()
        Me.LOGGER_SETUP = New System.Windows.Forms.Button()
        Me.CLEAR_MEMORY_button = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Est_life_box = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Batt_condition_box = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Mem_free_box = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Mem_used_box = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DO_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX5_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX4_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX3_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX2_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX1_CheckBox = New System.Windows.Forms.CheckBox()
        Me.AUX6_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Ammonia_Checkbox = New System.Windows.Forms.CheckBox()
        Me.SSG_CheckBox = New System.Windows.Forms.CheckBox()
        Me.SAL_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TDS_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TURB_CHECKBOX = New System.Windows.Forms.CheckBox()
        Me.CLEAN_STAT_BOX = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FILE_NAME_BOX = New System.Windows.Forms.TextBox()
        Me.PH4_CAL_BOX = New System.Windows.Forms.TextBox()
        Me.DO_CAL_100_BOX = New System.Windows.Forms.TextBox()
        Me.DO_ZERO_CAL_BOX = New System.Windows.Forms.TextBox()
        Me.EC_NOTE_BOX = New System.Windows.Forms.TextBox()
        Me.EC_CAL_BOX = New System.Windows.Forms.TextBox()
        Me.PH7_CAL_BOX = New System.Windows.Forms.TextBox()
        Me.ORP_CAL_BOX = New System.Windows.Forms.TextBox()
        Me.AUX5_P3 = New System.Windows.Forms.TextBox()
        Me.AUX5_P1 = New System.Windows.Forms.TextBox()
        Me.AUX5_P2 = New System.Windows.Forms.TextBox()
        Me.AUX4_P3 = New System.Windows.Forms.TextBox()
        Me.AUX4_P1 = New System.Windows.Forms.TextBox()
        Me.AUX4_P2 = New System.Windows.Forms.TextBox()
        Me.AUX3_P3 = New System.Windows.Forms.TextBox()
        Me.AUX3_P1 = New System.Windows.Forms.TextBox()
        Me.AUX3_P2 = New System.Windows.Forms.TextBox()
        Me.AUX2_P3 = New System.Windows.Forms.TextBox()
        Me.AUX2_P1 = New System.Windows.Forms.TextBox()
        Me.AUX2_P2 = New System.Windows.Forms.TextBox()
        Me.AUX1_P3 = New System.Windows.Forms.TextBox()
        Me.AUX1_P1 = New System.Windows.Forms.TextBox()
        Me.AUX1_P2 = New System.Windows.Forms.TextBox()
        Me.AUX6_P3 = New System.Windows.Forms.TextBox()
        Me.AUX6_P1 = New System.Windows.Forms.TextBox()
        Me.AUX6_P2 = New System.Windows.Forms.TextBox()
        Me.TURB_RANGE_CAL_DATE_BOX = New System.Windows.Forms.TextBox()
        Me.TURB_ZERO_CAL_DATE_BOX = New System.Windows.Forms.TextBox()
        Me.MV_BOX = New System.Windows.Forms.TextBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DEPTH_BOX = New System.Windows.Forms.TextBox()
        Me.Depth_Label = New System.Windows.Forms.Label()
        Me.BARO_BOX = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TEMP_BOX = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PH_BOX = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ORP_BOX = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DO_BOX = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DO_PC_BOX = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RES_BOX = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.EC_BOX = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CLEAN_STAT_TITLE = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.AUX5_OUT = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.AUX5_TYPE = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.AUX4_OUT = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.AUX4_TYPE = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.AUX3_OUT = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.AUX3_TYPE = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.AUX2_OUT = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.AUX2_TYPE = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.AUX1_OUT = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.AUX1_TYPE = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.AUX6_OUT = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.AUX6_TYPE = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AUX7_OUT = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.SSG_BOX = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SAL_BOX = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TDS_BOX = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TURB_BOX = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UPLOAD
        '
        Me.UPLOAD.BackColor = System.Drawing.Color.Gainsboro
        Me.UPLOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPLOAD.Location = New System.Drawing.Point(691, 394)
        Me.UPLOAD.Name = "UPLOAD"
        Me.UPLOAD.Size = New System.Drawing.Size(104, 60)
        Me.UPLOAD.TabIndex = 0
        Me.UPLOAD.Text = "Upload Data From Logger"
        Me.ToolTip1.SetToolTip(Me.UPLOAD, "Connect a Logger and upload logged data")
        Me.UPLOAD.UseVisualStyleBackColor = False
        '
        'SAVE_EXCEL
        '
        Me.SAVE_EXCEL.BackColor = System.Drawing.Color.Gainsboro
        Me.SAVE_EXCEL.Location = New System.Drawing.Point(812, 394)
        Me.SAVE_EXCEL.Name = "SAVE_EXCEL"
        Me.SAVE_EXCEL.Size = New System.Drawing.Size(105, 60)
        Me.SAVE_EXCEL.TabIndex = 2
        Me.SAVE_EXCEL.Text = "Export as Excel File"
        Me.ToolTip1.SetToolTip(Me.SAVE_EXCEL, "Export all checked data in Microsoft Excel format for use in spreadsheets")
        Me.SAVE_EXCEL.UseVisualStyleBackColor = False
        '
        'SAVE_RAW_DATA
        '
        Me.SAVE_RAW_DATA.BackColor = System.Drawing.Color.Gainsboro
        Me.SAVE_RAW_DATA.Location = New System.Drawing.Point(691, 534)
        Me.SAVE_RAW_DATA.Name = "SAVE_RAW_DATA"
        Me.SAVE_RAW_DATA.Size = New System.Drawing.Size(104, 60)
        Me.SAVE_RAW_DATA.TabIndex = 3
        Me.SAVE_RAW_DATA.Text = "Save as Raw Data"
        Me.ToolTip1.SetToolTip(Me.SAVE_RAW_DATA, "Save all data in Logger Raw Data Format for later recall")
        Me.SAVE_RAW_DATA.UseVisualStyleBackColor = False
        '
        'SAVE_AS_TEXT
        '
        Me.SAVE_AS_TEXT.BackColor = System.Drawing.Color.Gainsboro
        Me.SAVE_AS_TEXT.Location = New System.Drawing.Point(812, 465)
        Me.SAVE_AS_TEXT.Name = "SAVE_AS_TEXT"
        Me.SAVE_AS_TEXT.Size = New System.Drawing.Size(105, 60)
        Me.SAVE_AS_TEXT.TabIndex = 4
        Me.SAVE_AS_TEXT.Text = "Export as Text Report"
        Me.ToolTip1.SetToolTip(Me.SAVE_AS_TEXT, "Export all checked data as a text report for use in documents" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Be sure to fill in the Report Header boxes")
        Me.SAVE_AS_TEXT.UseVisualStyleBackColor = False
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(6, 26)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(184, 304)
        Me.CheckedListBox1.TabIndex = 5
        Me.CheckedListBox1.ThreeDCheckBoxes = True
        Me.ToolTip8.SetToolTip(Me.CheckedListBox1, "Highlight a date & time to view the logged data." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click the checkbox to include a da" & _
                "ta set for export.")
        '
        'OPEN_FILE
        '
        Me.OPEN_FILE.BackColor = System.Drawing.Color.Gainsboro
        Me.OPEN_FILE.Location = New System.Drawing.Point(691, 465)
        Me.OPEN_FILE.Name = "OPEN_FILE"
        Me.OPEN_FILE.Size = New System.Drawing.Size(104, 60)
        Me.OPEN_FILE.TabIndex = 6
        Me.OPEN_FILE.Text = "Open Raw Data File"
        Me.ToolTip1.SetToolTip(Me.OPEN_FILE, "Open an existing Logger Raw Data file stored on this computer")
        Me.OPEN_FILE.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CheckAllBox
        '
        Me.CheckAllBox.AutoSize = True
        Me.CheckAllBox.Location = New System.Drawing.Point(21, 18)
        Me.CheckAllBox.Name = "CheckAllBox"
        Me.CheckAllBox.Size = New System.Drawing.Size(130, 17)
        Me.CheckAllBox.TabIndex = 27
        Me.CheckAllBox.Text = "Check / Un-Check All"
        Me.ToolTip1.SetToolTip(Me.CheckAllBox, "Check or UnCheck all items in the list below")
        Me.CheckAllBox.UseVisualStyleBackColor = True
        '
        'BARO_CheckBox
        '
        Me.BARO_CheckBox.AutoSize = True
        Me.BARO_CheckBox.Checked = True
        Me.BARO_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BARO_CheckBox.Location = New System.Drawing.Point(173, 38)
        Me.BARO_CheckBox.Name = "BARO_CheckBox"
        Me.BARO_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.BARO_CheckBox.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.BARO_CheckBox, "Check box to include this data in exports")
        Me.BARO_CheckBox.UseVisualStyleBackColor = True
        '
        'TEMP_CheckBox
        '
        Me.TEMP_CheckBox.AutoSize = True
        Me.TEMP_CheckBox.Checked = True
        Me.TEMP_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TEMP_CheckBox.Location = New System.Drawing.Point(173, 19)
        Me.TEMP_CheckBox.Name = "TEMP_CheckBox"
        Me.TEMP_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.TEMP_CheckBox.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.TEMP_CheckBox, "Check box to include this data in exports")
        Me.TEMP_CheckBox.UseVisualStyleBackColor = True
        '
        'PH_CheckBox
        '
        Me.PH_CheckBox.AutoSize = True
        Me.PH_CheckBox.Checked = True
        Me.PH_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PH_CheckBox.Location = New System.Drawing.Point(194, 21)
        Me.PH_CheckBox.Name = "PH_CheckBox"
        Me.PH_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.PH_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.PH_CheckBox, "Check box to include this data in exports")
        Me.PH_CheckBox.UseVisualStyleBackColor = True
        '
        'DO_PC_Checkbox
        '
        Me.DO_PC_Checkbox.AutoSize = True
        Me.DO_PC_Checkbox.Checked = True
        Me.DO_PC_Checkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DO_PC_Checkbox.Location = New System.Drawing.Point(194, 21)
        Me.DO_PC_Checkbox.Name = "DO_PC_Checkbox"
        Me.DO_PC_Checkbox.Size = New System.Drawing.Size(15, 14)
        Me.DO_PC_Checkbox.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.DO_PC_Checkbox, "Check box to include this data in exports")
        Me.DO_PC_Checkbox.UseVisualStyleBackColor = True
        '
        'RES_CheckBox
        '
        Me.RES_CheckBox.AutoSize = True
        Me.RES_CheckBox.Checked = True
        Me.RES_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RES_CheckBox.Location = New System.Drawing.Point(194, 39)
        Me.RES_CheckBox.Name = "RES_CheckBox"
        Me.RES_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.RES_CheckBox.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.RES_CheckBox, "Check box to include this data in exports")
        Me.RES_CheckBox.UseVisualStyleBackColor = True
        '
        'EC_CheckBox
        '
        Me.EC_CheckBox.AutoSize = True
        Me.EC_CheckBox.Checked = True
        Me.EC_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EC_CheckBox.Location = New System.Drawing.Point(194, 20)
        Me.EC_CheckBox.Name = "EC_CheckBox"
        Me.EC_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.EC_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.EC_CheckBox, "Check box to include this data in exports")
        Me.EC_CheckBox.UseVisualStyleBackColor = True
        '
        'MV_CheckBox
        '
        Me.MV_CheckBox.AutoSize = True
        Me.MV_CheckBox.Location = New System.Drawing.Point(194, 41)
        Me.MV_CheckBox.Name = "MV_CheckBox"
        Me.MV_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.MV_CheckBox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.MV_CheckBox, "Check box to include this data in exports")
        Me.MV_CheckBox.UseVisualStyleBackColor = True
        '
        'ORP_CheckBox
        '
        Me.ORP_CheckBox.AutoSize = True
        Me.ORP_CheckBox.Checked = True
        Me.ORP_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ORP_CheckBox.Location = New System.Drawing.Point(193, 98)
        Me.ORP_CheckBox.Name = "ORP_CheckBox"
        Me.ORP_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.ORP_CheckBox.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.ORP_CheckBox, "Check box to include this data in exports")
        Me.ORP_CheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.TextBox4)
        Me.GroupBox9.Controls.Add(Me.TextBox3)
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 406)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(201, 98)
        Me.GroupBox9.TabIndex = 48
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Report Header"
        Me.ToolTip1.SetToolTip(Me.GroupBox9, "This information will be included at the top of your Text Report")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1, 71)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = " Site name:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Logger S/N:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = " Operator:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(66, 68)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(66, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(124, 13)
        Me.TextBox3.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Logger Serial Number")
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(66, 15)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(124, 20)
        Me.TextBox2.TabIndex = 0
        '
        'Depth_CheckBox
        '
        Me.Depth_CheckBox.AutoSize = True
        Me.Depth_CheckBox.Checked = True
        Me.Depth_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Depth_CheckBox.Location = New System.Drawing.Point(173, 58)
        Me.Depth_CheckBox.Name = "Depth_CheckBox"
        Me.Depth_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.Depth_CheckBox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Depth_CheckBox, "Check box to include this data in exports")
        Me.Depth_CheckBox.UseVisualStyleBackColor = True
        '
        'LOGGER_SETUP
        '
        Me.LOGGER_SETUP.BackColor = System.Drawing.Color.Gainsboro
        Me.LOGGER_SETUP.Location = New System.Drawing.Point(812, 535)
        Me.LOGGER_SETUP.Name = "LOGGER_SETUP"
        Me.LOGGER_SETUP.Size = New System.Drawing.Size(105, 60)
        Me.LOGGER_SETUP.TabIndex = 1
        Me.LOGGER_SETUP.Text = "Logger" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setup"
        Me.ToolTip1.SetToolTip(Me.LOGGER_SETUP, "Open the Logger Setup Screen")
        Me.LOGGER_SETUP.UseVisualStyleBackColor = False
        '
        'CLEAR_MEMORY_button
        '
        Me.CLEAR_MEMORY_button.Location = New System.Drawing.Point(69, 104)
        Me.CLEAR_MEMORY_button.Name = "CLEAR_MEMORY_button"
        Me.CLEAR_MEMORY_button.Size = New System.Drawing.Size(92, 29)
        Me.CLEAR_MEMORY_button.TabIndex = 40
        Me.CLEAR_MEMORY_button.Text = "Clear Memory"
        Me.ToolTip1.SetToolTip(Me.CLEAR_MEMORY_button, "Clear the Logger Memory")
        Me.CLEAR_MEMORY_button.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CLEAR_MEMORY_button)
        Me.GroupBox7.Controls.Add(Me.Est_life_box)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Batt_condition_box)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Mem_free_box)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Mem_used_box)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Location = New System.Drawing.Point(691, 243)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(226, 143)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Logger Status"
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "Indicates amount of Memory and Battery remaining in days usage")
        '
        'Est_life_box
        '
        Me.Est_life_box.BackColor = System.Drawing.SystemColors.Info
        Me.Est_life_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Est_life_box.CausesValidation = False
        Me.Est_life_box.Location = New System.Drawing.Point(111, 77)
        Me.Est_life_box.Name = "Est_life_box"
        Me.Est_life_box.ReadOnly = True
        Me.Est_life_box.Size = New System.Drawing.Size(92, 13)
        Me.Est_life_box.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.Est_life_box, "Estimated battery life assuming NEW BATTERIES and current logging settings")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(23, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Max Battery Life:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Batt_condition_box
        '
        Me.Batt_condition_box.BackColor = System.Drawing.SystemColors.Info
        Me.Batt_condition_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Batt_condition_box.CausesValidation = False
        Me.Batt_condition_box.Location = New System.Drawing.Point(111, 58)
        Me.Batt_condition_box.Name = "Batt_condition_box"
        Me.Batt_condition_box.ReadOnly = True
        Me.Batt_condition_box.Size = New System.Drawing.Size(92, 13)
        Me.Batt_condition_box.TabIndex = 36
        Me.ToolTip9.SetToolTip(Me.Batt_condition_box, "Current battery voltage")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 58)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "  Battery Voltage:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mem_free_box
        '
        Me.Mem_free_box.BackColor = System.Drawing.SystemColors.Info
        Me.Mem_free_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mem_free_box.CausesValidation = False
        Me.Mem_free_box.Location = New System.Drawing.Point(112, 39)
        Me.Mem_free_box.Name = "Mem_free_box"
        Me.Mem_free_box.ReadOnly = True
        Me.Mem_free_box.Size = New System.Drawing.Size(91, 13)
        Me.Mem_free_box.TabIndex = 33
        Me.ToolTip9.SetToolTip(Me.Mem_free_box, "Number of logging days remaining with existing settings")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Memory Remaining:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mem_used_box
        '
        Me.Mem_used_box.BackColor = System.Drawing.SystemColors.Info
        Me.Mem_used_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mem_used_box.CausesValidation = False
        Me.Mem_used_box.Location = New System.Drawing.Point(112, 20)
        Me.Mem_used_box.Name = "Mem_used_box"
        Me.Mem_used_box.ReadOnly = True
        Me.Mem_used_box.Size = New System.Drawing.Size(91, 13)
        Me.Mem_used_box.TabIndex = 30
        Me.ToolTip9.SetToolTip(Me.Mem_used_box, "Number of records stored in logger")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(26, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 13)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Records Stored:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DO_CheckBox
        '
        Me.DO_CheckBox.AutoSize = True
        Me.DO_CheckBox.Checked = True
        Me.DO_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DO_CheckBox.Location = New System.Drawing.Point(194, 41)
        Me.DO_CheckBox.Name = "DO_CheckBox"
        Me.DO_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.DO_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.DO_CheckBox, "Check box to include this data in exports")
        Me.DO_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX5_CheckBox
        '
        Me.AUX5_CheckBox.AutoSize = True
        Me.AUX5_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX5_CheckBox.Name = "AUX5_CheckBox"
        Me.AUX5_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX5_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX5_CheckBox, "Check box to include this data in exports")
        Me.AUX5_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX4_CheckBox
        '
        Me.AUX4_CheckBox.AutoSize = True
        Me.AUX4_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX4_CheckBox.Name = "AUX4_CheckBox"
        Me.AUX4_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX4_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX4_CheckBox, "Check box to include this data in exports")
        Me.AUX4_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX3_CheckBox
        '
        Me.AUX3_CheckBox.AutoSize = True
        Me.AUX3_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX3_CheckBox.Name = "AUX3_CheckBox"
        Me.AUX3_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX3_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX3_CheckBox, "Check box to include this data in exports")
        Me.AUX3_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX2_CheckBox
        '
        Me.AUX2_CheckBox.AutoSize = True
        Me.AUX2_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX2_CheckBox.Name = "AUX2_CheckBox"
        Me.AUX2_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX2_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX2_CheckBox, "Check box to include this data in exports")
        Me.AUX2_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX1_CheckBox
        '
        Me.AUX1_CheckBox.AutoSize = True
        Me.AUX1_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX1_CheckBox.Name = "AUX1_CheckBox"
        Me.AUX1_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX1_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX1_CheckBox, "Check box to include this data in exports")
        Me.AUX1_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX6_CheckBox
        '
        Me.AUX6_CheckBox.AutoSize = True
        Me.AUX6_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.AUX6_CheckBox.Name = "AUX6_CheckBox"
        Me.AUX6_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX6_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX6_CheckBox, "Check box to include this data in exports")
        Me.AUX6_CheckBox.UseVisualStyleBackColor = True
        '
        'Ammonia_Checkbox
        '
        Me.Ammonia_Checkbox.AutoSize = True
        Me.Ammonia_Checkbox.Location = New System.Drawing.Point(194, 83)
        Me.Ammonia_Checkbox.Name = "Ammonia_Checkbox"
        Me.Ammonia_Checkbox.Size = New System.Drawing.Size(15, 14)
        Me.Ammonia_Checkbox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Ammonia_Checkbox, "Check box to include this data in exports")
        Me.Ammonia_Checkbox.UseVisualStyleBackColor = True
        '
        'SSG_CheckBox
        '
        Me.SSG_CheckBox.AutoSize = True
        Me.SSG_CheckBox.Checked = True
        Me.SSG_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SSG_CheckBox.Location = New System.Drawing.Point(194, 64)
        Me.SSG_CheckBox.Name = "SSG_CheckBox"
        Me.SSG_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SSG_CheckBox.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.SSG_CheckBox, "Check box to include this data in exports" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.SSG_CheckBox.UseVisualStyleBackColor = True
        '
        'SAL_CheckBox
        '
        Me.SAL_CheckBox.AutoSize = True
        Me.SAL_CheckBox.Checked = True
        Me.SAL_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SAL_CheckBox.Location = New System.Drawing.Point(194, 43)
        Me.SAL_CheckBox.Name = "SAL_CheckBox"
        Me.SAL_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SAL_CheckBox.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.SAL_CheckBox, "Check box to include this data in exports" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.SAL_CheckBox.UseVisualStyleBackColor = True
        '
        'TDS_CheckBox
        '
        Me.TDS_CheckBox.AutoSize = True
        Me.TDS_CheckBox.Checked = True
        Me.TDS_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TDS_CheckBox.Location = New System.Drawing.Point(194, 25)
        Me.TDS_CheckBox.Name = "TDS_CheckBox"
        Me.TDS_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.TDS_CheckBox.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.TDS_CheckBox, "Check box to include this data in exports")
        Me.TDS_CheckBox.UseVisualStyleBackColor = True
        '
        'TURB_CHECKBOX
        '
        Me.TURB_CHECKBOX.AutoSize = True
        Me.TURB_CHECKBOX.Location = New System.Drawing.Point(194, 15)
        Me.TURB_CHECKBOX.Name = "TURB_CHECKBOX"
        Me.TURB_CHECKBOX.Size = New System.Drawing.Size(15, 14)
        Me.TURB_CHECKBOX.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.TURB_CHECKBOX, resources.GetString("TURB_CHECKBOX.ToolTip"))
        Me.TURB_CHECKBOX.UseVisualStyleBackColor = True
        '
        'CLEAN_STAT_BOX
        '
        Me.CLEAN_STAT_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.CLEAN_STAT_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CLEAN_STAT_BOX.Location = New System.Drawing.Point(83, 339)
        Me.CLEAN_STAT_BOX.Name = "CLEAN_STAT_BOX"
        Me.CLEAN_STAT_BOX.ReadOnly = True
        Me.CLEAN_STAT_BOX.Size = New System.Drawing.Size(105, 13)
        Me.CLEAN_STAT_BOX.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.CLEAN_STAT_BOX, "Logger Serial Number")
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 57600
        Me.SerialPort1.ReadBufferSize = 1024000
        Me.SerialPort1.ReadTimeout = 5000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip8
        '
        Me.ToolTip8.AutomaticDelay = 1000
        Me.ToolTip8.AutoPopDelay = 15000
        Me.ToolTip8.InitialDelay = 1000
        Me.ToolTip8.IsBalloon = True
        Me.ToolTip8.ReshowDelay = 200
        Me.ToolTip8.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip8.ToolTipTitle = "Uploaded Data"
        '
        'ToolTip9
        '
        Me.ToolTip9.AutomaticDelay = 1000
        Me.ToolTip9.IsBalloon = True
        Me.ToolTip9.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'FILE_NAME_BOX
        '
        Me.FILE_NAME_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.FILE_NAME_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FILE_NAME_BOX.CausesValidation = False
        Me.FILE_NAME_BOX.Location = New System.Drawing.Point(12, 600)
        Me.FILE_NAME_BOX.Name = "FILE_NAME_BOX"
        Me.FILE_NAME_BOX.ReadOnly = True
        Me.FILE_NAME_BOX.Size = New System.Drawing.Size(673, 13)
        Me.FILE_NAME_BOX.TabIndex = 31
        Me.ToolTip9.SetToolTip(Me.FILE_NAME_BOX, "Name of current raw data file")
        '
        'PH4_CAL_BOX
        '
        Me.PH4_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH4_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH4_CAL_BOX.CausesValidation = False
        Me.PH4_CAL_BOX.Location = New System.Drawing.Point(125, 79)
        Me.PH4_CAL_BOX.Name = "PH4_CAL_BOX"
        Me.PH4_CAL_BOX.ReadOnly = True
        Me.PH4_CAL_BOX.Size = New System.Drawing.Size(81, 13)
        Me.PH4_CAL_BOX.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.PH4_CAL_BOX, "Date of last successful calibration")
        '
        'DO_CAL_100_BOX
        '
        Me.DO_CAL_100_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_CAL_100_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_CAL_100_BOX.CausesValidation = False
        Me.DO_CAL_100_BOX.Location = New System.Drawing.Point(125, 81)
        Me.DO_CAL_100_BOX.Name = "DO_CAL_100_BOX"
        Me.DO_CAL_100_BOX.ReadOnly = True
        Me.DO_CAL_100_BOX.Size = New System.Drawing.Size(81, 13)
        Me.DO_CAL_100_BOX.TabIndex = 25
        Me.ToolTip9.SetToolTip(Me.DO_CAL_100_BOX, "Date of last successful calibration")
        '
        'DO_ZERO_CAL_BOX
        '
        Me.DO_ZERO_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_ZERO_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_ZERO_CAL_BOX.CausesValidation = False
        Me.DO_ZERO_CAL_BOX.Location = New System.Drawing.Point(125, 62)
        Me.DO_ZERO_CAL_BOX.Name = "DO_ZERO_CAL_BOX"
        Me.DO_ZERO_CAL_BOX.ReadOnly = True
        Me.DO_ZERO_CAL_BOX.Size = New System.Drawing.Size(81, 13)
        Me.DO_ZERO_CAL_BOX.TabIndex = 24
        Me.ToolTip9.SetToolTip(Me.DO_ZERO_CAL_BOX, "Date of last successful calibration")
        '
        'EC_NOTE_BOX
        '
        Me.EC_NOTE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_NOTE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_NOTE_BOX.CausesValidation = False
        Me.EC_NOTE_BOX.Location = New System.Drawing.Point(125, 77)
        Me.EC_NOTE_BOX.Name = "EC_NOTE_BOX"
        Me.EC_NOTE_BOX.ReadOnly = True
        Me.EC_NOTE_BOX.Size = New System.Drawing.Size(81, 13)
        Me.EC_NOTE_BOX.TabIndex = 33
        Me.ToolTip9.SetToolTip(Me.EC_NOTE_BOX, "Conductivity reading temperature reference details")
        '
        'EC_CAL_BOX
        '
        Me.EC_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_CAL_BOX.CausesValidation = False
        Me.EC_CAL_BOX.Location = New System.Drawing.Point(125, 58)
        Me.EC_CAL_BOX.Name = "EC_CAL_BOX"
        Me.EC_CAL_BOX.ReadOnly = True
        Me.EC_CAL_BOX.Size = New System.Drawing.Size(81, 13)
        Me.EC_CAL_BOX.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.EC_CAL_BOX, "Date of last successful calibration")
        '
        'PH7_CAL_BOX
        '
        Me.PH7_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH7_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH7_CAL_BOX.CausesValidation = False
        Me.PH7_CAL_BOX.Location = New System.Drawing.Point(126, 60)
        Me.PH7_CAL_BOX.Name = "PH7_CAL_BOX"
        Me.PH7_CAL_BOX.ReadOnly = True
        Me.PH7_CAL_BOX.Size = New System.Drawing.Size(80, 13)
        Me.PH7_CAL_BOX.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.PH7_CAL_BOX, "Date of last successful calibration")
        '
        'ORP_CAL_BOX
        '
        Me.ORP_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.ORP_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ORP_CAL_BOX.CausesValidation = False
        Me.ORP_CAL_BOX.Location = New System.Drawing.Point(125, 117)
        Me.ORP_CAL_BOX.Name = "ORP_CAL_BOX"
        Me.ORP_CAL_BOX.ReadOnly = True
        Me.ORP_CAL_BOX.Size = New System.Drawing.Size(80, 13)
        Me.ORP_CAL_BOX.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.ORP_CAL_BOX, "Date of last successful calibration")
        '
        'AUX5_P3
        '
        Me.AUX5_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P3.CausesValidation = False
        Me.AUX5_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX5_P3.Name = "AUX5_P3"
        Me.AUX5_P3.ReadOnly = True
        Me.AUX5_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX5_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX5_P3, "Date of last successful calibration")
        '
        'AUX5_P1
        '
        Me.AUX5_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P1.CausesValidation = False
        Me.AUX5_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX5_P1.Name = "AUX5_P1"
        Me.AUX5_P1.ReadOnly = True
        Me.AUX5_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX5_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX5_P1, "Date of last successful calibration")
        '
        'AUX5_P2
        '
        Me.AUX5_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P2.CausesValidation = False
        Me.AUX5_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX5_P2.Name = "AUX5_P2"
        Me.AUX5_P2.ReadOnly = True
        Me.AUX5_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX5_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX5_P2, "Date of last successful calibration")
        '
        'AUX4_P3
        '
        Me.AUX4_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P3.CausesValidation = False
        Me.AUX4_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX4_P3.Name = "AUX4_P3"
        Me.AUX4_P3.ReadOnly = True
        Me.AUX4_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX4_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX4_P3, "Date of last successful calibration")
        '
        'AUX4_P1
        '
        Me.AUX4_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P1.CausesValidation = False
        Me.AUX4_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX4_P1.Name = "AUX4_P1"
        Me.AUX4_P1.ReadOnly = True
        Me.AUX4_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX4_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX4_P1, "Date of last successful calibration")
        '
        'AUX4_P2
        '
        Me.AUX4_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P2.CausesValidation = False
        Me.AUX4_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX4_P2.Name = "AUX4_P2"
        Me.AUX4_P2.ReadOnly = True
        Me.AUX4_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX4_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX4_P2, "Date of last successful calibration")
        '
        'AUX3_P3
        '
        Me.AUX3_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P3.CausesValidation = False
        Me.AUX3_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX3_P3.Name = "AUX3_P3"
        Me.AUX3_P3.ReadOnly = True
        Me.AUX3_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX3_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX3_P3, "Date of last successful calibration")
        '
        'AUX3_P1
        '
        Me.AUX3_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P1.CausesValidation = False
        Me.AUX3_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX3_P1.Name = "AUX3_P1"
        Me.AUX3_P1.ReadOnly = True
        Me.AUX3_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX3_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX3_P1, "Date of last successful calibration")
        '
        'AUX3_P2
        '
        Me.AUX3_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P2.CausesValidation = False
        Me.AUX3_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX3_P2.Name = "AUX3_P2"
        Me.AUX3_P2.ReadOnly = True
        Me.AUX3_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX3_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX3_P2, "Date of last successful calibration")
        '
        'AUX2_P3
        '
        Me.AUX2_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P3.CausesValidation = False
        Me.AUX2_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX2_P3.Name = "AUX2_P3"
        Me.AUX2_P3.ReadOnly = True
        Me.AUX2_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX2_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX2_P3, "Date of last successful calibration")
        '
        'AUX2_P1
        '
        Me.AUX2_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P1.CausesValidation = False
        Me.AUX2_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX2_P1.Name = "AUX2_P1"
        Me.AUX2_P1.ReadOnly = True
        Me.AUX2_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX2_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX2_P1, "Date of last successful calibration")
        '
        'AUX2_P2
        '
        Me.AUX2_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P2.CausesValidation = False
        Me.AUX2_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX2_P2.Name = "AUX2_P2"
        Me.AUX2_P2.ReadOnly = True
        Me.AUX2_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX2_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX2_P2, "Date of last successful calibration")
        '
        'AUX1_P3
        '
        Me.AUX1_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P3.CausesValidation = False
        Me.AUX1_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX1_P3.Name = "AUX1_P3"
        Me.AUX1_P3.ReadOnly = True
        Me.AUX1_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX1_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX1_P3, "Date of last successful calibration")
        '
        'AUX1_P1
        '
        Me.AUX1_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P1.CausesValidation = False
        Me.AUX1_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX1_P1.Name = "AUX1_P1"
        Me.AUX1_P1.ReadOnly = True
        Me.AUX1_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX1_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX1_P1, "Date of last successful calibration")
        '
        'AUX1_P2
        '
        Me.AUX1_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P2.CausesValidation = False
        Me.AUX1_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX1_P2.Name = "AUX1_P2"
        Me.AUX1_P2.ReadOnly = True
        Me.AUX1_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX1_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX1_P2, "Date of last successful calibration")
        '
        'AUX6_P3
        '
        Me.AUX6_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P3.CausesValidation = False
        Me.AUX6_P3.Location = New System.Drawing.Point(122, 93)
        Me.AUX6_P3.Name = "AUX6_P3"
        Me.AUX6_P3.ReadOnly = True
        Me.AUX6_P3.Size = New System.Drawing.Size(81, 13)
        Me.AUX6_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX6_P3, "Date of last successful calibration")
        '
        'AUX6_P1
        '
        Me.AUX6_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P1.CausesValidation = False
        Me.AUX6_P1.Location = New System.Drawing.Point(122, 53)
        Me.AUX6_P1.Name = "AUX6_P1"
        Me.AUX6_P1.ReadOnly = True
        Me.AUX6_P1.Size = New System.Drawing.Size(81, 13)
        Me.AUX6_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX6_P1, "Date of last successful calibration")
        '
        'AUX6_P2
        '
        Me.AUX6_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P2.CausesValidation = False
        Me.AUX6_P2.Location = New System.Drawing.Point(122, 73)
        Me.AUX6_P2.Name = "AUX6_P2"
        Me.AUX6_P2.ReadOnly = True
        Me.AUX6_P2.Size = New System.Drawing.Size(81, 13)
        Me.AUX6_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX6_P2, "Date of last successful calibration")
        '
        'TURB_RANGE_CAL_DATE_BOX
        '
        Me.TURB_RANGE_CAL_DATE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_RANGE_CAL_DATE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_RANGE_CAL_DATE_BOX.CausesValidation = False
        Me.TURB_RANGE_CAL_DATE_BOX.Location = New System.Drawing.Point(125, 52)
        Me.TURB_RANGE_CAL_DATE_BOX.Name = "TURB_RANGE_CAL_DATE_BOX"
        Me.TURB_RANGE_CAL_DATE_BOX.ReadOnly = True
        Me.TURB_RANGE_CAL_DATE_BOX.Size = New System.Drawing.Size(81, 13)
        Me.TURB_RANGE_CAL_DATE_BOX.TabIndex = 25
        Me.ToolTip9.SetToolTip(Me.TURB_RANGE_CAL_DATE_BOX, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du derni" & _
                "er étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreiche" & _
                "n Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la última calibrac" & _
                "ión satisfactoria")
        '
        'TURB_ZERO_CAL_DATE_BOX
        '
        Me.TURB_ZERO_CAL_DATE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_ZERO_CAL_DATE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_ZERO_CAL_DATE_BOX.CausesValidation = False
        Me.TURB_ZERO_CAL_DATE_BOX.Location = New System.Drawing.Point(125, 33)
        Me.TURB_ZERO_CAL_DATE_BOX.Name = "TURB_ZERO_CAL_DATE_BOX"
        Me.TURB_ZERO_CAL_DATE_BOX.ReadOnly = True
        Me.TURB_ZERO_CAL_DATE_BOX.Size = New System.Drawing.Size(81, 13)
        Me.TURB_ZERO_CAL_DATE_BOX.TabIndex = 24
        Me.ToolTip9.SetToolTip(Me.TURB_ZERO_CAL_DATE_BOX, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du derni" & _
                "er étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreiche" & _
                "n Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la última calibrac" & _
                "ión satisfactoria")
        '
        'MV_BOX
        '
        Me.MV_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.MV_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MV_BOX.CausesValidation = False
        Me.MV_BOX.Location = New System.Drawing.Point(125, 41)
        Me.MV_BOX.Name = "MV_BOX"
        Me.MV_BOX.ReadOnly = True
        Me.MV_BOX.Size = New System.Drawing.Size(62, 13)
        Me.MV_BOX.TabIndex = 36
        '
        'ToolTip2
        '
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip2.ToolTipTitle = "Contact us"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(699, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 109)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox1, " www.loggervendor.example")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Depth_CheckBox)
        Me.GroupBox1.Controls.Add(Me.DEPTH_BOX)
        Me.GroupBox1.Controls.Add(Me.Depth_Label)
        Me.GroupBox1.Controls.Add(Me.BARO_CheckBox)
        Me.GroupBox1.Controls.Add(Me.BARO_BOX)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TEMP_CheckBox)
        Me.GroupBox1.Controls.Add(Me.TEMP_BOX)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.GroupBox1.Location = New System.Drawing.Point(12, 508)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(201, 86)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Environment Sensors"
        '
        'DEPTH_BOX
        '
        Me.DEPTH_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DEPTH_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DEPTH_BOX.CausesValidation = False
        Me.DEPTH_BOX.Location = New System.Drawing.Point(105, 58)
        Me.DEPTH_BOX.Name = "DEPTH_BOX"
        Me.DEPTH_BOX.ReadOnly = True
        Me.DEPTH_BOX.Size = New System.Drawing.Size(60, 13)
        Me.DEPTH_BOX.TabIndex = 36
        '
        'Depth_Label
        '
        Me.Depth_Label.AutoSize = True
        Me.Depth_Label.Location = New System.Drawing.Point(38, 58)
        Me.Depth_Label.Name = "Depth_Label"
        Me.Depth_Label.Size = New System.Drawing.Size(65, 13)
        Me.Depth_Label.TabIndex = 35
        Me.Depth_Label.Text = "      DEPTH:"
        Me.Depth_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BARO_BOX
        '
        Me.BARO_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.BARO_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BARO_BOX.CausesValidation = False
        Me.BARO_BOX.Location = New System.Drawing.Point(105, 38)
        Me.BARO_BOX.Name = "BARO_BOX"
        Me.BARO_BOX.ReadOnly = True
        Me.BARO_BOX.Size = New System.Drawing.Size(60, 13)
        Me.BARO_BOX.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(63, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "BARO:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TEMP_BOX
        '
        Me.TEMP_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TEMP_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TEMP_BOX.CausesValidation = False
        Me.TEMP_BOX.Location = New System.Drawing.Point(104, 19)
        Me.TEMP_BOX.Name = "TEMP_BOX"
        Me.TEMP_BOX.ReadOnly = True
        Me.TEMP_BOX.Size = New System.Drawing.Size(62, 13)
        Me.TEMP_BOX.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(63, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "TEMP:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(102, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "pH:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PH_BOX
        '
        Me.PH_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH_BOX.CausesValidation = False
        Me.PH_BOX.Location = New System.Drawing.Point(125, 22)
        Me.PH_BOX.Name = "PH_BOX"
        Me.PH_BOX.ReadOnly = True
        Me.PH_BOX.Size = New System.Drawing.Size(62, 13)
        Me.PH_BOX.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(58, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "pH 4.01 Cal:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ORP_CheckBox)
        Me.GroupBox3.Controls.Add(Me.ORP_BOX)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ORP_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.MV_CheckBox)
        Me.GroupBox3.Controls.Add(Me.MV_BOX)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.PH7_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.PH_CheckBox)
        Me.GroupBox3.Controls.Add(Me.PH4_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PH_BOX)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(227, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(226, 143)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "pH / ORP (REDOX) Electrode"
        '
        'ORP_BOX
        '
        Me.ORP_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.ORP_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ORP_BOX.CausesValidation = False
        Me.ORP_BOX.Location = New System.Drawing.Point(124, 98)
        Me.ORP_BOX.Name = "ORP_BOX"
        Me.ORP_BOX.ReadOnly = True
        Me.ORP_BOX.Size = New System.Drawing.Size(62, 13)
        Me.ORP_BOX.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(44, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "ORP (REDOX):"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(26, 117)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "ORP (REDOX) Cal:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(87, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "pHmV:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(58, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "pH 7.00 Cal:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DO_CheckBox)
        Me.GroupBox4.Controls.Add(Me.DO_BOX)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.DO_PC_Checkbox)
        Me.GroupBox4.Controls.Add(Me.DO_CAL_100_BOX)
        Me.GroupBox4.Controls.Add(Me.DO_ZERO_CAL_BOX)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.DO_PC_BOX)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(227, 243)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DO Electrode"
        '
        'DO_BOX
        '
        Me.DO_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_BOX.CausesValidation = False
        Me.DO_BOX.Location = New System.Drawing.Point(125, 40)
        Me.DO_BOX.Name = "DO_BOX"
        Me.DO_BOX.ReadOnly = True
        Me.DO_BOX.Size = New System.Drawing.Size(62, 13)
        Me.DO_BOX.TabIndex = 28
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(66, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 13)
        Me.Label30.TabIndex = 27
        Me.Label30.Text = "DO (mg/L):"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(71, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "100% Cal:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(75, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Zero Cal:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DO_PC_BOX
        '
        Me.DO_PC_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_PC_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_PC_BOX.CausesValidation = False
        Me.DO_PC_BOX.Location = New System.Drawing.Point(125, 21)
        Me.DO_PC_BOX.Name = "DO_PC_BOX"
        Me.DO_PC_BOX.ReadOnly = True
        Me.DO_PC_BOX.Size = New System.Drawing.Size(62, 13)
        Me.DO_PC_BOX.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(52, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "DO(% Air Sat):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.EC_NOTE_BOX)
        Me.GroupBox5.Controls.Add(Me.RES_CheckBox)
        Me.GroupBox5.Controls.Add(Me.RES_BOX)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.EC_CheckBox)
        Me.GroupBox5.Controls.Add(Me.EC_CAL_BOX)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.EC_BOX)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Location = New System.Drawing.Point(227, 360)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(226, 107)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "EC Electrode"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(52, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "EC Ref Temp:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RES_BOX
        '
        Me.RES_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.RES_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RES_BOX.CausesValidation = False
        Me.RES_BOX.Location = New System.Drawing.Point(104, 39)
        Me.RES_BOX.Name = "RES_BOX"
        Me.RES_BOX.ReadOnly = True
        Me.RES_BOX.Size = New System.Drawing.Size(83, 13)
        Me.RES_BOX.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(73, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "RES:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(99, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Cal:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EC_BOX
        '
        Me.EC_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_BOX.CausesValidation = False
        Me.EC_BOX.Location = New System.Drawing.Point(104, 20)
        Me.EC_BOX.Name = "EC_BOX"
        Me.EC_BOX.ReadOnly = True
        Me.EC_BOX.Size = New System.Drawing.Size(83, 13)
        Me.EC_BOX.TabIndex = 26
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(81, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "EC:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(27, 185)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(137, 24)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 41
        Me.ProgressBar1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(27, 118)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(137, 61)
        Me.TextBox1.TabIndex = 43
        Me.TextBox1.Text = "Uploading xxxx of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " YYYY Records"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Silver
        Me.GroupBox8.Controls.Add(Me.CLEAN_STAT_TITLE)
        Me.GroupBox8.Controls.Add(Me.CLEAN_STAT_BOX)
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.TextBox1)
        Me.GroupBox8.Controls.Add(Me.ProgressBar1)
        Me.GroupBox8.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox8.Location = New System.Drawing.Point(12, 41)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(201, 359)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Uploaded Data"
        '
        'CLEAN_STAT_TITLE
        '
        Me.CLEAN_STAT_TITLE.AutoSize = True
        Me.CLEAN_STAT_TITLE.Location = New System.Drawing.Point(1, 339)
        Me.CLEAN_STAT_TITLE.Name = "CLEAN_STAT_TITLE"
        Me.CLEAN_STAT_TITLE.Size = New System.Drawing.Size(84, 13)
        Me.CLEAN_STAT_TITLE.TabIndex = 46
        Me.CLEAN_STAT_TITLE.Text = "Cleaning Status:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(24, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(123, 13)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "Tag         Date        Time"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.AUX5_P3)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.AUX5_OUT)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.AUX5_P1)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.AUX5_CheckBox)
        Me.GroupBox14.Controls.Add(Me.AUX5_P2)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Controls.Add(Me.AUX5_TYPE)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(459, 477)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(226, 117)
        Me.GroupBox14.TabIndex = 58
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "AUX 5 Electrode"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(55, 93)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(61, 13)
        Me.Label51.TabIndex = 38
        Me.Label51.Text = "Point 3 Cal:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX5_OUT
        '
        Me.AUX5_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_OUT.CausesValidation = False
        Me.AUX5_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX5_OUT.Name = "AUX5_OUT"
        Me.AUX5_OUT.ReadOnly = True
        Me.AUX5_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX5_OUT.TabIndex = 36
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(74, 33)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 13)
        Me.Label52.TabIndex = 35
        Me.Label52.Text = "Output:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(55, 53)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 13)
        Me.Label53.TabIndex = 33
        Me.Label53.Text = "Point 1 Cal:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(55, 73)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 13)
        Me.Label54.TabIndex = 26
        Me.Label54.Text = "Point 2 Cal:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX5_TYPE
        '
        Me.AUX5_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_TYPE.CausesValidation = False
        Me.AUX5_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX5_TYPE.Name = "AUX5_TYPE"
        Me.AUX5_TYPE.ReadOnly = True
        Me.AUX5_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX5_TYPE.TabIndex = 24
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(82, 14)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(34, 13)
        Me.Label55.TabIndex = 23
        Me.Label55.Text = "Type:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.AUX4_P3)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.AUX4_OUT)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.AUX4_P1)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.AUX4_CheckBox)
        Me.GroupBox13.Controls.Add(Me.AUX4_P2)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.AUX4_TYPE)
        Me.GroupBox13.Controls.Add(Me.Label50)
        Me.GroupBox13.Location = New System.Drawing.Point(459, 360)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(226, 110)
        Me.GroupBox13.TabIndex = 57
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "AUX 4 Electrode"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(55, 93)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "Point 3 Cal:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX4_OUT
        '
        Me.AUX4_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_OUT.CausesValidation = False
        Me.AUX4_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX4_OUT.Name = "AUX4_OUT"
        Me.AUX4_OUT.ReadOnly = True
        Me.AUX4_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX4_OUT.TabIndex = 36
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(74, 33)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(42, 13)
        Me.Label47.TabIndex = 35
        Me.Label47.Text = "Output:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(55, 53)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "Point 1 Cal:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(55, 73)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 26
        Me.Label49.Text = "Point 2 Cal:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX4_TYPE
        '
        Me.AUX4_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_TYPE.CausesValidation = False
        Me.AUX4_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX4_TYPE.Name = "AUX4_TYPE"
        Me.AUX4_TYPE.ReadOnly = True
        Me.AUX4_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX4_TYPE.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(82, 14)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "Type:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.AUX3_P3)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Controls.Add(Me.AUX3_OUT)
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.AUX3_P1)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.AUX3_CheckBox)
        Me.GroupBox12.Controls.Add(Me.AUX3_P2)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.AUX3_TYPE)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Location = New System.Drawing.Point(459, 243)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox12.TabIndex = 56
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "AUX 3 Electrode"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(55, 93)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 13)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Point 3 Cal:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX3_OUT
        '
        Me.AUX3_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_OUT.CausesValidation = False
        Me.AUX3_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX3_OUT.Name = "AUX3_OUT"
        Me.AUX3_OUT.ReadOnly = True
        Me.AUX3_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX3_OUT.TabIndex = 36
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(74, 33)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 13)
        Me.Label42.TabIndex = 35
        Me.Label42.Text = "Output:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(55, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 13)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "Point 1 Cal:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(55, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 13)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Point 2 Cal:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX3_TYPE
        '
        Me.AUX3_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_TYPE.CausesValidation = False
        Me.AUX3_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX3_TYPE.Name = "AUX3_TYPE"
        Me.AUX3_TYPE.ReadOnly = True
        Me.AUX3_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX3_TYPE.TabIndex = 24
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(82, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 13)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Type:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.AUX2_P3)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.AUX2_OUT)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.AUX2_P1)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.AUX2_CheckBox)
        Me.GroupBox11.Controls.Add(Me.AUX2_P2)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.AUX2_TYPE)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Location = New System.Drawing.Point(459, 127)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox11.TabIndex = 55
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "AUX 2 Electrode"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(55, 93)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "Point 3 Cal:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX2_OUT
        '
        Me.AUX2_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_OUT.CausesValidation = False
        Me.AUX2_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX2_OUT.Name = "AUX2_OUT"
        Me.AUX2_OUT.ReadOnly = True
        Me.AUX2_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX2_OUT.TabIndex = 36
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(74, 33)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 13)
        Me.Label37.TabIndex = 35
        Me.Label37.Text = "Output:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(55, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 13)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "Point 1 Cal:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(55, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 13)
        Me.Label39.TabIndex = 26
        Me.Label39.Text = "Point 2 Cal:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX2_TYPE
        '
        Me.AUX2_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_TYPE.CausesValidation = False
        Me.AUX2_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX2_TYPE.Name = "AUX2_TYPE"
        Me.AUX2_TYPE.ReadOnly = True
        Me.AUX2_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX2_TYPE.TabIndex = 24
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(82, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "Type:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.AUX1_P3)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.AUX1_OUT)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.AUX1_P1)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.AUX1_CheckBox)
        Me.GroupBox10.Controls.Add(Me.AUX1_P2)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.AUX1_TYPE)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Location = New System.Drawing.Point(459, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox10.TabIndex = 54
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "AUX 1 Electrode"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(55, 93)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 13)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "Point 3 Cal:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX1_OUT
        '
        Me.AUX1_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_OUT.CausesValidation = False
        Me.AUX1_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX1_OUT.Name = "AUX1_OUT"
        Me.AUX1_OUT.ReadOnly = True
        Me.AUX1_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX1_OUT.TabIndex = 36
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(74, 33)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 13)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Output:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(55, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 13)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Point 1 Cal:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(55, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 13)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "Point 2 Cal:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX1_TYPE
        '
        Me.AUX1_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_TYPE.CausesValidation = False
        Me.AUX1_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX1_TYPE.Name = "AUX1_TYPE"
        Me.AUX1_TYPE.ReadOnly = True
        Me.AUX1_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX1_TYPE.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(82, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "Type:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(55, 93)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(61, 13)
        Me.Label56.TabIndex = 38
        Me.Label56.Text = "Point 3 Cal:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX6_OUT
        '
        Me.AUX6_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_OUT.CausesValidation = False
        Me.AUX6_OUT.Location = New System.Drawing.Point(122, 33)
        Me.AUX6_OUT.Name = "AUX6_OUT"
        Me.AUX6_OUT.ReadOnly = True
        Me.AUX6_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX6_OUT.TabIndex = 36
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(74, 33)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(42, 13)
        Me.Label57.TabIndex = 35
        Me.Label57.Text = "Output:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(55, 53)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(61, 13)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = "Point 1 Cal:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.AUX6_P3)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.AUX6_OUT)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.AUX6_P1)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.AUX6_CheckBox)
        Me.GroupBox15.Controls.Add(Me.AUX6_P2)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.AUX6_TYPE)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Location = New System.Drawing.Point(691, 127)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox15.TabIndex = 59
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "AUX 6 Electrode"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(55, 73)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(61, 13)
        Me.Label59.TabIndex = 26
        Me.Label59.Text = "Point 2 Cal:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX6_TYPE
        '
        Me.AUX6_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_TYPE.CausesValidation = False
        Me.AUX6_TYPE.Location = New System.Drawing.Point(125, 14)
        Me.AUX6_TYPE.Name = "AUX6_TYPE"
        Me.AUX6_TYPE.ReadOnly = True
        Me.AUX6_TYPE.Size = New System.Drawing.Size(62, 13)
        Me.AUX6_TYPE.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(82, 14)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 23
        Me.Label60.Text = "Type:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Ammonia_Checkbox)
        Me.GroupBox6.Controls.Add(Me.AUX7_OUT)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.SSG_CheckBox)
        Me.GroupBox6.Controls.Add(Me.SSG_BOX)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.SAL_CheckBox)
        Me.GroupBox6.Controls.Add(Me.SAL_BOX)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.TDS_CheckBox)
        Me.GroupBox6.Controls.Add(Me.TDS_BOX)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Location = New System.Drawing.Point(227, 477)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(226, 117)
        Me.GroupBox6.TabIndex = 60
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calculated"
        '
        'AUX7_OUT
        '
        Me.AUX7_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX7_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX7_OUT.CausesValidation = False
        Me.AUX7_OUT.Location = New System.Drawing.Point(128, 81)
        Me.AUX7_OUT.Name = "AUX7_OUT"
        Me.AUX7_OUT.ReadOnly = True
        Me.AUX7_OUT.Size = New System.Drawing.Size(60, 13)
        Me.AUX7_OUT.TabIndex = 36
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(71, 83)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 13)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "Ammonia:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SSG_BOX
        '
        Me.SSG_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.SSG_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SSG_BOX.CausesValidation = False
        Me.SSG_BOX.Location = New System.Drawing.Point(128, 62)
        Me.SSG_BOX.Name = "SSG_BOX"
        Me.SSG_BOX.ReadOnly = True
        Me.SSG_BOX.Size = New System.Drawing.Size(60, 13)
        Me.SSG_BOX.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(94, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "SSG:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SAL_BOX
        '
        Me.SAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.SAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SAL_BOX.CausesValidation = False
        Me.SAL_BOX.Location = New System.Drawing.Point(128, 43)
        Me.SAL_BOX.Name = "SAL_BOX"
        Me.SAL_BOX.ReadOnly = True
        Me.SAL_BOX.Size = New System.Drawing.Size(60, 13)
        Me.SAL_BOX.TabIndex = 30
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(95, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "SAL:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TDS_BOX
        '
        Me.TDS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TDS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TDS_BOX.CausesValidation = False
        Me.TDS_BOX.Location = New System.Drawing.Point(96, 24)
        Me.TDS_BOX.Name = "TDS_BOX"
        Me.TDS_BOX.ReadOnly = True
        Me.TDS_BOX.Size = New System.Drawing.Size(92, 13)
        Me.TDS_BOX.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(60, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "TDS:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TURB_CHECKBOX)
        Me.GroupBox2.Controls.Add(Me.TURB_RANGE_CAL_DATE_BOX)
        Me.GroupBox2.Controls.Add(Me.TURB_ZERO_CAL_DATE_BOX)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TURB_BOX)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(227, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 73)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Turb Electrode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "TURB 1000 Cal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "TURB Zero Cal:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TURB_BOX
        '
        Me.TURB_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_BOX.CausesValidation = False
        Me.TURB_BOX.Location = New System.Drawing.Point(125, 14)
        Me.TURB_BOX.Name = "TURB_BOX"
        Me.TURB_BOX.ReadOnly = True
        Me.TURB_BOX.Size = New System.Drawing.Size(61, 13)
        Me.TURB_BOX.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(84, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "TURB:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Interval = 150
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(924, 621)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FILE_NAME_BOX)
        Me.Controls.Add(Me.CheckAllBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.OPEN_FILE)
        Me.Controls.Add(Me.SAVE_AS_TEXT)
        Me.Controls.Add(Me.SAVE_RAW_DATA)
        Me.Controls.Add(Me.SAVE_EXCEL)
        Me.Controls.Add(Me.LOGGER_SETUP)
        Me.Controls.Add(Me.UPLOAD)
        Me.Controls.Add(Me.GroupBox8)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "LoggerLink: AquaLogger Utility V 2.04"
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
