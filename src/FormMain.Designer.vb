Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gboxTempreature = New System.Windows.Forms.GroupBox
        Me.LabTEMP = New System.Windows.Forms.Label
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.Lab_max = New System.Windows.Forms.Label
        Me.Lab_min = New System.Windows.Forms.Label
        Me.Lab_AV = New System.Windows.Forms.Label
        Me.gboxHum = New System.Windows.Forms.GroupBox
        Me.LabHUM = New System.Windows.Forms.Label
        Me.LabHUMmax = New System.Windows.Forms.Label
        Me.LabHUMMin = New System.Windows.Forms.Label
        Me.LabHUMAvg = New System.Windows.Forms.Label
        Me.gboxDew = New System.Windows.Forms.GroupBox
        Me.LabDEW = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        Me.gboxComPort = New System.Windows.Forms.GroupBox
        Me.cb_COM = New System.Windows.Forms.ComboBox
        Me.btnReading = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpSetting = New System.Windows.Forms.TabPage
        Me.tpEmail = New System.Windows.Forms.TabPage
        Me.tpLog = New System.Windows.Forms.TabPage
        Me.tpCurve = New System.Windows.Forms.TabPage
        Me.tpAbout = New System.Windows.Forms.TabPage
        Me.gboxReadInterval = New System.Windows.Forms.GroupBox
        Me.numRreadInterval = New System.Windows.Forms.NumericUpDown
        Me.gboxMeasueMode = New System.Windows.Forms.GroupBox
        Me.RB_auto = New System.Windows.Forms.RadioButton
        Me.RB_m = New System.Windows.Forms.RadioButton
        Me.gboxCalibration = New System.Windows.Forms.GroupBox
        Me.labCalibrationTEMP = New System.Windows.Forms.Label
        Me.txtTempreatureCalibration = New System.Windows.Forms.TextBox
        Me.labCalibrationHUM = New System.Windows.Forms.Label
        Me.txtHumidityCalibration = New System.Windows.Forms.TextBox
        Me.btnWriteType = New System.Windows.Forms.Button
        Me.gboxTimeFormat = New System.Windows.Forms.GroupBox
        Me.RBtime24 = New System.Windows.Forms.RadioButton
        Me.RBtime12 = New System.Windows.Forms.RadioButton
        Me.gboxDataFormat = New System.Windows.Forms.GroupBox
        Me.RBdateYMD = New System.Windows.Forms.RadioButton
        Me.RBdateMDY = New System.Windows.Forms.RadioButton
        Me.RBdateDMY = New System.Windows.Forms.RadioButton
        Me.gboxLanguage = New System.Windows.Forms.GroupBox
        Me.cboLanguageList = New System.Windows.Forms.ComboBox
        Me.gboxPlaySound = New System.Windows.Forms.GroupBox
        Me.gboxWaveTempreature = New System.Windows.Forms.GroupBox
        Me.chbWaveTempreatureEnable = New System.Windows.Forms.CheckBox
        Me.txtTempWavUpper = New System.Windows.Forms.Label
        Me.txtTempWaveUpper = New System.Windows.Forms.TextBox
        Me.labTempWavDown = New System.Windows.Forms.Label
        Me.txtTempWavLower = New System.Windows.Forms.TextBox
        Me.txtTempreatureWave = New System.Windows.Forms.TextBox
        Me.btnTempWavBrowse = New System.Windows.Forms.Button
        Me.gboxWaveHumidity = New System.Windows.Forms.GroupBox
        Me.chbWaveHumidity = New System.Windows.Forms.CheckBox
        Me.labHumWavUpper = New System.Windows.Forms.Label
        Me.txtHumWaveUpper = New System.Windows.Forms.TextBox
        Me.labHumWaveLower = New System.Windows.Forms.Label
        Me.txtHumWaveLower = New System.Windows.Forms.TextBox
        Me.txtHumidityWave = New System.Windows.Forms.TextBox
        Me.btnHumWaveBrowse = New System.Windows.Forms.Button
        Me.btnHumSave = New System.Windows.Forms.Button
        Me.gboxSenMail = New System.Windows.Forms.GroupBox
        Me.labHost = New System.Windows.Forms.Label
        Me.TBhost = New System.Windows.Forms.TextBox
        Me.labEmail = New System.Windows.Forms.Label
        Me.TBemail = New System.Windows.Forms.TextBox
        Me.labName = New System.Windows.Forms.Label
        Me.TBname = New System.Windows.Forms.TextBox
        Me.labPassword = New System.Windows.Forms.Label
        Me.TBpassword = New System.Windows.Forms.TextBox
        Me.gboxReEmail = New System.Windows.Forms.GroupBox
        Me.TBreceiveEmail = New System.Windows.Forms.TextBox
        Me.gboxPrefix = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TBprefix = New System.Windows.Forms.TextBox
        Me.gboxEmailMode = New System.Windows.Forms.GroupBox
        Me.rabSenMailStop = New System.Windows.Forms.RadioButton
        Me.rabRportSend = New System.Windows.Forms.RadioButton
        Me.rabAlarmSend = New System.Windows.Forms.RadioButton
        Me.gboxEmailInteval = New System.Windows.Forms.GroupBox
        Me.numEmail = New System.Windows.Forms.NumericUpDown
        Me.btnMailSave = New System.Windows.Forms.Button
        Me.gboxAlarm = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAlarmUperTemp = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAlarmLowerTemp = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAlarmUperHUm = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAlarmLowerHum = New System.Windows.Forms.TextBox
        Me.chbAutoTest = New System.Windows.Forms.CheckBox
        Me.gboxSeccess = New System.Windows.Forms.GroupBox
        Me.Lab_okerr = New System.Windows.Forms.Label
        Me.Lab_sendemailsubject = New System.Windows.Forms.Label
        Me.Lab_sendEmailbody = New System.Windows.Forms.Label
        Me.gboxLogMode = New System.Windows.Forms.GroupBox
        Me.RB_recording = New System.Windows.Forms.RadioButton
        Me.RB_stop = New System.Windows.Forms.RadioButton
        Me.chbShowEndRecord = New System.Windows.Forms.CheckBox
        Me.gboxSaveFile = New System.Windows.Forms.GroupBox
        Me.labFielDirectory = New System.Windows.Forms.Label
        Me.txtSaveDirectry = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnShowFolder = New System.Windows.Forms.Button
        Me.labFileNameMark = New System.Windows.Forms.Label
        Me.TBfileName = New System.Windows.Forms.TextBox
        Me.labSaveFileItem = New System.Windows.Forms.Label
        Me.cboSaveFileItems = New System.Windows.Forms.ComboBox
        Me.btnFileSaveItem = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.radLoading = New System.Windows.Forms.RadioButton
        Me.radStop = New System.Windows.Forms.RadioButton
        Me.chbtemperature = New System.Windows.Forms.CheckBox
        Me.chbHumidity = New System.Windows.Forms.CheckBox
        Me.chbDewpoint = New System.Windows.Forms.CheckBox
        Me.AxTeeCommander1 = New AxTeeChart.AxTeeCommander
        Me.AxTChart1 = New AxTeeChart.AxTChart
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.TimerReading = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_email = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFirstLoad = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ErrorProviderEmail = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.gboxTempreature.SuspendLayout()
        Me.gboxHum.SuspendLayout()
        Me.gboxDew.SuspendLayout()
        Me.gboxComPort.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpSetting.SuspendLayout()
        Me.tpEmail.SuspendLayout()
        Me.tpLog.SuspendLayout()
        Me.tpCurve.SuspendLayout()
        Me.tpAbout.SuspendLayout()
        Me.gboxReadInterval.SuspendLayout()
        Me.gboxMeasueMode.SuspendLayout()
        Me.gboxCalibration.SuspendLayout()
        Me.gboxTimeFormat.SuspendLayout()
        Me.gboxDataFormat.SuspendLayout()
        Me.gboxLanguage.SuspendLayout()
        Me.gboxPlaySound.SuspendLayout()
        Me.gboxWaveTempreature.SuspendLayout()
        Me.gboxWaveHumidity.SuspendLayout()
        Me.gboxSenMail.SuspendLayout()
        Me.gboxReEmail.SuspendLayout()
        Me.gboxPrefix.SuspendLayout()
        Me.gboxEmailMode.SuspendLayout()
        Me.gboxEmailInteval.SuspendLayout()
        Me.gboxAlarm.SuspendLayout()
        Me.gboxSeccess.SuspendLayout()
        Me.gboxLogMode.SuspendLayout()
        Me.gboxSaveFile.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.numRreadInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ErrorProviderEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gboxTempreature
        '
        Me.gboxTempreature.Controls.Add(Me.LabTEMP)
        Me.gboxTempreature.Controls.Add(Me.RB1)
        Me.gboxTempreature.Controls.Add(Me.RB2)
        Me.gboxTempreature.Controls.Add(Me.Lab_max)
        Me.gboxTempreature.Controls.Add(Me.Lab_min)
        Me.gboxTempreature.Controls.Add(Me.Lab_AV)
        Me.gboxTempreature.Location = New System.Drawing.Point(8, 8)
        Me.gboxTempreature.Name = "gboxTempreature"
        Me.gboxTempreature.Size = New System.Drawing.Size(250, 140)
        Me.gboxTempreature.TabIndex = 0
        Me.gboxTempreature.Text = "Temperature"
        '
        'LabTEMP
        '
        Me.LabTEMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTEMP.Location = New System.Drawing.Point(10, 20)
        Me.LabTEMP.Name = "LabTEMP"
        Me.LabTEMP.Size = New System.Drawing.Size(150, 36)
        Me.LabTEMP.TabIndex = 0
        Me.LabTEMP.Text = "----"
        '
        'RB1
        '
        Me.RB1.Location = New System.Drawing.Point(170, 20)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(70, 20)
        Me.RB1.TabIndex = 1
        Me.RB1.Text = "°C"
        '
        'RB2
        '
        Me.RB2.Location = New System.Drawing.Point(170, 44)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(70, 20)
        Me.RB2.TabIndex = 2
        Me.RB2.Text = "°F"
        '
        'Lab_max
        '
        Me.Lab_max.Location = New System.Drawing.Point(10, 64)
        Me.Lab_max.Name = "Lab_max"
        Me.Lab_max.Size = New System.Drawing.Size(230, 20)
        Me.Lab_max.TabIndex = 3
        Me.Lab_max.Text = "Max:"
        '
        'Lab_min
        '
        Me.Lab_min.Location = New System.Drawing.Point(10, 88)
        Me.Lab_min.Name = "Lab_min"
        Me.Lab_min.Size = New System.Drawing.Size(230, 20)
        Me.Lab_min.TabIndex = 4
        Me.Lab_min.Text = "Min:"
        '
        'Lab_AV
        '
        Me.Lab_AV.Location = New System.Drawing.Point(10, 112)
        Me.Lab_AV.Name = "Lab_AV"
        Me.Lab_AV.Size = New System.Drawing.Size(230, 20)
        Me.Lab_AV.TabIndex = 5
        Me.Lab_AV.Text = "Avg:"
        '
        'gboxHum
        '
        Me.gboxHum.Controls.Add(Me.LabHUM)
        Me.gboxHum.Controls.Add(Me.LabHUMmax)
        Me.gboxHum.Controls.Add(Me.LabHUMMin)
        Me.gboxHum.Controls.Add(Me.LabHUMAvg)
        Me.gboxHum.Location = New System.Drawing.Point(266, 8)
        Me.gboxHum.Name = "gboxHum"
        Me.gboxHum.Size = New System.Drawing.Size(220, 140)
        Me.gboxHum.TabIndex = 1
        Me.gboxHum.Text = "Humidity (%)"
        '
        'LabHUM
        '
        Me.LabHUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabHUM.Location = New System.Drawing.Point(10, 20)
        Me.LabHUM.Name = "LabHUM"
        Me.LabHUM.Size = New System.Drawing.Size(150, 36)
        Me.LabHUM.TabIndex = 0
        Me.LabHUM.Text = "----"
        '
        'LabHUMmax
        '
        Me.LabHUMmax.Location = New System.Drawing.Point(10, 64)
        Me.LabHUMmax.Name = "LabHUMmax"
        Me.LabHUMmax.Size = New System.Drawing.Size(200, 20)
        Me.LabHUMmax.TabIndex = 1
        Me.LabHUMmax.Text = "Max:"
        '
        'LabHUMMin
        '
        Me.LabHUMMin.Location = New System.Drawing.Point(10, 88)
        Me.LabHUMMin.Name = "LabHUMMin"
        Me.LabHUMMin.Size = New System.Drawing.Size(200, 20)
        Me.LabHUMMin.TabIndex = 2
        Me.LabHUMMin.Text = "Min:"
        '
        'LabHUMAvg
        '
        Me.LabHUMAvg.Location = New System.Drawing.Point(10, 112)
        Me.LabHUMAvg.Name = "LabHUMAvg"
        Me.LabHUMAvg.Size = New System.Drawing.Size(200, 20)
        Me.LabHUMAvg.TabIndex = 3
        Me.LabHUMAvg.Text = "Avg:"
        '
        'gboxDew
        '
        Me.gboxDew.Controls.Add(Me.LabDEW)
        Me.gboxDew.Location = New System.Drawing.Point(494, 8)
        Me.gboxDew.Name = "gboxDew"
        Me.gboxDew.Size = New System.Drawing.Size(130, 70)
        Me.gboxDew.TabIndex = 2
        Me.gboxDew.Text = "Dew point (°C)"
        '
        'LabDEW
        '
        Me.LabDEW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDEW.Location = New System.Drawing.Point(10, 20)
        Me.LabDEW.Name = "LabDEW"
        Me.LabDEW.Size = New System.Drawing.Size(110, 36)
        Me.LabDEW.TabIndex = 0
        Me.LabDEW.Text = "----"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(632, 18)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(140, 40)
        Me.BtnExit.TabIndex = 3
        Me.BtnExit.Text = "Exit"
        '
        'gboxComPort
        '
        Me.gboxComPort.Controls.Add(Me.cb_COM)
        Me.gboxComPort.Controls.Add(Me.btnReading)
        Me.gboxComPort.Controls.Add(Me.btnStop)
        Me.gboxComPort.Location = New System.Drawing.Point(494, 80)
        Me.gboxComPort.Name = "gboxComPort"
        Me.gboxComPort.Size = New System.Drawing.Size(278, 68)
        Me.gboxComPort.TabIndex = 4
        Me.gboxComPort.Text = "Device"
        '
        'cb_COM
        '
        Me.cb_COM.Location = New System.Drawing.Point(10, 26)
        Me.cb_COM.Name = "cb_COM"
        Me.cb_COM.Size = New System.Drawing.Size(110, 21)
        Me.cb_COM.TabIndex = 0
        '
        'btnReading
        '
        Me.btnReading.Location = New System.Drawing.Point(128, 24)
        Me.btnReading.Name = "btnReading"
        Me.btnReading.Size = New System.Drawing.Size(70, 25)
        Me.btnReading.TabIndex = 1
        Me.btnReading.Text = "Start"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(204, 24)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(66, 25)
        Me.btnStop.TabIndex = 2
        Me.btnStop.Text = "Stop"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpSetting)
        Me.TabControl1.Controls.Add(Me.tpEmail)
        Me.TabControl1.Controls.Add(Me.tpLog)
        Me.TabControl1.Controls.Add(Me.tpCurve)
        Me.TabControl1.Controls.Add(Me.tpAbout)
        Me.TabControl1.Location = New System.Drawing.Point(8, 156)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(764, 390)
        Me.TabControl1.TabIndex = 5
        '
        'tpSetting
        '
        Me.tpSetting.Controls.Add(Me.gboxReadInterval)
        Me.tpSetting.Controls.Add(Me.gboxMeasueMode)
        Me.tpSetting.Controls.Add(Me.gboxCalibration)
        Me.tpSetting.Controls.Add(Me.gboxTimeFormat)
        Me.tpSetting.Controls.Add(Me.gboxDataFormat)
        Me.tpSetting.Controls.Add(Me.gboxLanguage)
        Me.tpSetting.Controls.Add(Me.gboxPlaySound)
        Me.tpSetting.Controls.Add(Me.btnHumSave)
        Me.tpSetting.Name = "tpSetting"
        Me.tpSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSetting.Size = New System.Drawing.Size(756, 364)
        Me.tpSetting.TabIndex = 0
        Me.tpSetting.Text = "Settings"
        '
        'tpEmail
        '
        Me.tpEmail.Controls.Add(Me.gboxSenMail)
        Me.tpEmail.Controls.Add(Me.gboxReEmail)
        Me.tpEmail.Controls.Add(Me.gboxPrefix)
        Me.tpEmail.Controls.Add(Me.gboxEmailMode)
        Me.tpEmail.Controls.Add(Me.gboxEmailInteval)
        Me.tpEmail.Controls.Add(Me.btnMailSave)
        Me.tpEmail.Controls.Add(Me.gboxAlarm)
        Me.tpEmail.Controls.Add(Me.chbAutoTest)
        Me.tpEmail.Controls.Add(Me.gboxSeccess)
        Me.tpEmail.Name = "tpEmail"
        Me.tpEmail.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEmail.Size = New System.Drawing.Size(756, 364)
        Me.tpEmail.TabIndex = 1
        Me.tpEmail.Text = "E-mail"
        '
        'tpLog
        '
        Me.tpLog.Controls.Add(Me.gboxLogMode)
        Me.tpLog.Controls.Add(Me.chbShowEndRecord)
        Me.tpLog.Controls.Add(Me.gboxSaveFile)
        Me.tpLog.Controls.Add(Me.Panel2)
        Me.tpLog.Name = "tpLog"
        Me.tpLog.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLog.Size = New System.Drawing.Size(756, 364)
        Me.tpLog.TabIndex = 2
        Me.tpLog.Text = "Log"
        '
        'tpCurve
        '
        Me.tpCurve.Controls.Add(Me.Panel1)
        Me.tpCurve.Controls.Add(Me.AxTeeCommander1)
        Me.tpCurve.Controls.Add(Me.AxTChart1)
        Me.tpCurve.Name = "tpCurve"
        Me.tpCurve.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCurve.Size = New System.Drawing.Size(756, 364)
        Me.tpCurve.TabIndex = 3
        Me.tpCurve.Text = "Curve"
        '
        'tpAbout
        '
        Me.tpAbout.Controls.Add(Me.LabelProductName)
        Me.tpAbout.Controls.Add(Me.LabelVersion)
        Me.tpAbout.Name = "tpAbout"
        Me.tpAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAbout.Size = New System.Drawing.Size(756, 364)
        Me.tpAbout.TabIndex = 4
        Me.tpAbout.Text = "About"
        '
        'gboxReadInterval
        '
        Me.gboxReadInterval.Controls.Add(Me.numRreadInterval)
        Me.gboxReadInterval.Location = New System.Drawing.Point(8, 8)
        Me.gboxReadInterval.Name = "gboxReadInterval"
        Me.gboxReadInterval.Size = New System.Drawing.Size(200, 60)
        Me.gboxReadInterval.TabIndex = 0
        Me.gboxReadInterval.Text = "Read interval (s)"
        '
        'numRreadInterval
        '
        Me.numRreadInterval.Location = New System.Drawing.Point(10, 25)
        Me.numRreadInterval.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.numRreadInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRreadInterval.Name = "numRreadInterval"
        Me.numRreadInterval.Size = New System.Drawing.Size(80, 20)
        Me.numRreadInterval.TabIndex = 0
        Me.numRreadInterval.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'gboxMeasueMode
        '
        Me.gboxMeasueMode.Controls.Add(Me.RB_auto)
        Me.gboxMeasueMode.Controls.Add(Me.RB_m)
        Me.gboxMeasueMode.Location = New System.Drawing.Point(216, 8)
        Me.gboxMeasueMode.Name = "gboxMeasueMode"
        Me.gboxMeasueMode.Size = New System.Drawing.Size(200, 60)
        Me.gboxMeasueMode.TabIndex = 1
        Me.gboxMeasueMode.Text = "Measure mode"
        '
        'RB_auto
        '
        Me.RB_auto.Location = New System.Drawing.Point(10, 25)
        Me.RB_auto.Name = "RB_auto"
        Me.RB_auto.Size = New System.Drawing.Size(80, 20)
        Me.RB_auto.TabIndex = 0
        Me.RB_auto.Text = "Auto"
        '
        'RB_m
        '
        Me.RB_m.Location = New System.Drawing.Point(100, 25)
        Me.RB_m.Name = "RB_m"
        Me.RB_m.Size = New System.Drawing.Size(90, 20)
        Me.RB_m.TabIndex = 1
        Me.RB_m.Text = "Manual"
        '
        'gboxCalibration
        '
        Me.gboxCalibration.Controls.Add(Me.labCalibrationTEMP)
        Me.gboxCalibration.Controls.Add(Me.txtTempreatureCalibration)
        Me.gboxCalibration.Controls.Add(Me.labCalibrationHUM)
        Me.gboxCalibration.Controls.Add(Me.txtHumidityCalibration)
        Me.gboxCalibration.Controls.Add(Me.btnWriteType)
        Me.gboxCalibration.Location = New System.Drawing.Point(424, 8)
        Me.gboxCalibration.Name = "gboxCalibration"
        Me.gboxCalibration.Size = New System.Drawing.Size(320, 90)
        Me.gboxCalibration.TabIndex = 2
        Me.gboxCalibration.Text = "Calibration"
        '
        'labCalibrationTEMP
        '
        Me.labCalibrationTEMP.Location = New System.Drawing.Point(10, 25)
        Me.labCalibrationTEMP.Name = "labCalibrationTEMP"
        Me.labCalibrationTEMP.Size = New System.Drawing.Size(110, 20)
        Me.labCalibrationTEMP.TabIndex = 0
        Me.labCalibrationTEMP.Text = "Temperature"
        '
        'txtTempreatureCalibration
        '
        Me.txtTempreatureCalibration.Location = New System.Drawing.Point(120, 22)
        Me.txtTempreatureCalibration.Name = "txtTempreatureCalibration"
        Me.txtTempreatureCalibration.Size = New System.Drawing.Size(60, 20)
        Me.txtTempreatureCalibration.TabIndex = 1
        '
        'labCalibrationHUM
        '
        Me.labCalibrationHUM.Location = New System.Drawing.Point(10, 55)
        Me.labCalibrationHUM.Name = "labCalibrationHUM"
        Me.labCalibrationHUM.Size = New System.Drawing.Size(110, 20)
        Me.labCalibrationHUM.TabIndex = 2
        Me.labCalibrationHUM.Text = "Humidity"
        '
        'txtHumidityCalibration
        '
        Me.txtHumidityCalibration.Location = New System.Drawing.Point(120, 52)
        Me.txtHumidityCalibration.Name = "txtHumidityCalibration"
        Me.txtHumidityCalibration.Size = New System.Drawing.Size(60, 20)
        Me.txtHumidityCalibration.TabIndex = 3
        '
        'btnWriteType
        '
        Me.btnWriteType.Location = New System.Drawing.Point(200, 35)
        Me.btnWriteType.Name = "btnWriteType"
        Me.btnWriteType.Size = New System.Drawing.Size(100, 28)
        Me.btnWriteType.TabIndex = 4
        Me.btnWriteType.Text = "Write"
        '
        'gboxTimeFormat
        '
        Me.gboxTimeFormat.Controls.Add(Me.RBtime24)
        Me.gboxTimeFormat.Controls.Add(Me.RBtime12)
        Me.gboxTimeFormat.Location = New System.Drawing.Point(8, 76)
        Me.gboxTimeFormat.Name = "gboxTimeFormat"
        Me.gboxTimeFormat.Size = New System.Drawing.Size(200, 60)
        Me.gboxTimeFormat.TabIndex = 3
        Me.gboxTimeFormat.Text = "Time format"
        '
        'RBtime24
        '
        Me.RBtime24.Checked = True
        Me.RBtime24.Location = New System.Drawing.Point(10, 25)
        Me.RBtime24.Name = "RBtime24"
        Me.RBtime24.Size = New System.Drawing.Size(80, 20)
        Me.RBtime24.TabIndex = 0
        Me.RBtime24.Text = "24 h"
        '
        'RBtime12
        '
        Me.RBtime12.Location = New System.Drawing.Point(100, 25)
        Me.RBtime12.Name = "RBtime12"
        Me.RBtime12.Size = New System.Drawing.Size(80, 20)
        Me.RBtime12.TabIndex = 1
        Me.RBtime12.Text = "12 h"
        '
        'gboxDataFormat
        '
        Me.gboxDataFormat.Controls.Add(Me.RBdateYMD)
        Me.gboxDataFormat.Controls.Add(Me.RBdateMDY)
        Me.gboxDataFormat.Controls.Add(Me.RBdateDMY)
        Me.gboxDataFormat.Location = New System.Drawing.Point(216, 76)
        Me.gboxDataFormat.Name = "gboxDataFormat"
        Me.gboxDataFormat.Size = New System.Drawing.Size(200, 60)
        Me.gboxDataFormat.TabIndex = 4
        Me.gboxDataFormat.Text = "Date format"
        '
        'RBdateYMD
        '
        Me.RBdateYMD.Checked = True
        Me.RBdateYMD.Location = New System.Drawing.Point(10, 25)
        Me.RBdateYMD.Name = "RBdateYMD"
        Me.RBdateYMD.Size = New System.Drawing.Size(60, 20)
        Me.RBdateYMD.TabIndex = 0
        Me.RBdateYMD.Text = "Y/M/D"
        '
        'RBdateMDY
        '
        Me.RBdateMDY.Location = New System.Drawing.Point(70, 25)
        Me.RBdateMDY.Name = "RBdateMDY"
        Me.RBdateMDY.Size = New System.Drawing.Size(60, 20)
        Me.RBdateMDY.TabIndex = 1
        Me.RBdateMDY.Text = "M/D/Y"
        '
        'RBdateDMY
        '
        Me.RBdateDMY.Location = New System.Drawing.Point(130, 25)
        Me.RBdateDMY.Name = "RBdateDMY"
        Me.RBdateDMY.Size = New System.Drawing.Size(60, 20)
        Me.RBdateDMY.TabIndex = 2
        Me.RBdateDMY.Text = "D/M/Y"
        '
        'gboxLanguage
        '
        Me.gboxLanguage.Controls.Add(Me.cboLanguageList)
        Me.gboxLanguage.Location = New System.Drawing.Point(424, 104)
        Me.gboxLanguage.Name = "gboxLanguage"
        Me.gboxLanguage.Size = New System.Drawing.Size(320, 34)
        Me.gboxLanguage.TabIndex = 5
        Me.gboxLanguage.Text = "Language"
        '
        'cboLanguageList
        '
        Me.cboLanguageList.Location = New System.Drawing.Point(110, 9)
        Me.cboLanguageList.Name = "cboLanguageList"
        Me.cboLanguageList.Size = New System.Drawing.Size(200, 21)
        Me.cboLanguageList.TabIndex = 0
        '
        'gboxPlaySound
        '
        Me.gboxPlaySound.Controls.Add(Me.gboxWaveTempreature)
        Me.gboxPlaySound.Controls.Add(Me.gboxWaveHumidity)
        Me.gboxPlaySound.Location = New System.Drawing.Point(8, 144)
        Me.gboxPlaySound.Name = "gboxPlaySound"
        Me.gboxPlaySound.Size = New System.Drawing.Size(736, 180)
        Me.gboxPlaySound.TabIndex = 6
        Me.gboxPlaySound.Text = "Sound alarm"
        '
        'gboxWaveTempreature
        '
        Me.gboxWaveTempreature.Controls.Add(Me.chbWaveTempreatureEnable)
        Me.gboxWaveTempreature.Controls.Add(Me.txtTempWavUpper)
        Me.gboxWaveTempreature.Controls.Add(Me.txtTempWaveUpper)
        Me.gboxWaveTempreature.Controls.Add(Me.labTempWavDown)
        Me.gboxWaveTempreature.Controls.Add(Me.txtTempWavLower)
        Me.gboxWaveTempreature.Controls.Add(Me.txtTempreatureWave)
        Me.gboxWaveTempreature.Controls.Add(Me.btnTempWavBrowse)
        Me.gboxWaveTempreature.Location = New System.Drawing.Point(8, 18)
        Me.gboxWaveTempreature.Name = "gboxWaveTempreature"
        Me.gboxWaveTempreature.Size = New System.Drawing.Size(355, 155)
        Me.gboxWaveTempreature.TabIndex = 0
        Me.gboxWaveTempreature.Text = "Temperature"
        '
        'chbWaveTempreatureEnable
        '
        Me.chbWaveTempreatureEnable.Location = New System.Drawing.Point(10, 20)
        Me.chbWaveTempreatureEnable.Name = "chbWaveTempreatureEnable"
        Me.chbWaveTempreatureEnable.Size = New System.Drawing.Size(200, 20)
        Me.chbWaveTempreatureEnable.TabIndex = 0
        Me.chbWaveTempreatureEnable.Text = "Enable"
        '
        'txtTempWavUpper
        '
        Me.txtTempWavUpper.Location = New System.Drawing.Point(10, 50)
        Me.txtTempWavUpper.Name = "txtTempWavUpper"
        Me.txtTempWavUpper.Size = New System.Drawing.Size(80, 20)
        Me.txtTempWavUpper.TabIndex = 1
        Me.txtTempWavUpper.Text = "Upper"
        '
        'txtTempWaveUpper
        '
        Me.txtTempWaveUpper.Location = New System.Drawing.Point(90, 47)
        Me.txtTempWaveUpper.Name = "txtTempWaveUpper"
        Me.txtTempWaveUpper.Size = New System.Drawing.Size(60, 20)
        Me.txtTempWaveUpper.TabIndex = 2
        '
        'labTempWavDown
        '
        Me.labTempWavDown.Location = New System.Drawing.Point(170, 50)
        Me.labTempWavDown.Name = "labTempWavDown"
        Me.labTempWavDown.Size = New System.Drawing.Size(80, 20)
        Me.labTempWavDown.TabIndex = 3
        Me.labTempWavDown.Text = "Lower"
        '
        'txtTempWavLower
        '
        Me.txtTempWavLower.Location = New System.Drawing.Point(250, 47)
        Me.txtTempWavLower.Name = "txtTempWavLower"
        Me.txtTempWavLower.Size = New System.Drawing.Size(60, 20)
        Me.txtTempWavLower.TabIndex = 4
        '
        'txtTempreatureWave
        '
        Me.txtTempreatureWave.Location = New System.Drawing.Point(10, 82)
        Me.txtTempreatureWave.Name = "txtTempreatureWave"
        Me.txtTempreatureWave.Size = New System.Drawing.Size(250, 20)
        Me.txtTempreatureWave.TabIndex = 5
        '
        'btnTempWavBrowse
        '
        Me.btnTempWavBrowse.Location = New System.Drawing.Point(268, 80)
        Me.btnTempWavBrowse.Name = "btnTempWavBrowse"
        Me.btnTempWavBrowse.Size = New System.Drawing.Size(75, 24)
        Me.btnTempWavBrowse.TabIndex = 6
        Me.btnTempWavBrowse.Text = "Browse"
        '
        'gboxWaveHumidity
        '
        Me.gboxWaveHumidity.Controls.Add(Me.chbWaveHumidity)
        Me.gboxWaveHumidity.Controls.Add(Me.labHumWavUpper)
        Me.gboxWaveHumidity.Controls.Add(Me.txtHumWaveUpper)
        Me.gboxWaveHumidity.Controls.Add(Me.labHumWaveLower)
        Me.gboxWaveHumidity.Controls.Add(Me.txtHumWaveLower)
        Me.gboxWaveHumidity.Controls.Add(Me.txtHumidityWave)
        Me.gboxWaveHumidity.Controls.Add(Me.btnHumWaveBrowse)
        Me.gboxWaveHumidity.Location = New System.Drawing.Point(370, 18)
        Me.gboxWaveHumidity.Name = "gboxWaveHumidity"
        Me.gboxWaveHumidity.Size = New System.Drawing.Size(355, 155)
        Me.gboxWaveHumidity.TabIndex = 1
        Me.gboxWaveHumidity.Text = "Humidity"
        '
        'chbWaveHumidity
        '
        Me.chbWaveHumidity.Location = New System.Drawing.Point(10, 20)
        Me.chbWaveHumidity.Name = "chbWaveHumidity"
        Me.chbWaveHumidity.Size = New System.Drawing.Size(200, 20)
        Me.chbWaveHumidity.TabIndex = 0
        Me.chbWaveHumidity.Text = "Enable"
        '
        'labHumWavUpper
        '
        Me.labHumWavUpper.Location = New System.Drawing.Point(10, 50)
        Me.labHumWavUpper.Name = "labHumWavUpper"
        Me.labHumWavUpper.Size = New System.Drawing.Size(80, 20)
        Me.labHumWavUpper.TabIndex = 1
        Me.labHumWavUpper.Text = "Upper"
        '
        'txtHumWaveUpper
        '
        Me.txtHumWaveUpper.Location = New System.Drawing.Point(90, 47)
        Me.txtHumWaveUpper.Name = "txtHumWaveUpper"
        Me.txtHumWaveUpper.Size = New System.Drawing.Size(60, 20)
        Me.txtHumWaveUpper.TabIndex = 2
        '
        'labHumWaveLower
        '
        Me.labHumWaveLower.Location = New System.Drawing.Point(170, 50)
        Me.labHumWaveLower.Name = "labHumWaveLower"
        Me.labHumWaveLower.Size = New System.Drawing.Size(80, 20)
        Me.labHumWaveLower.TabIndex = 3
        Me.labHumWaveLower.Text = "Lower"
        '
        'txtHumWaveLower
        '
        Me.txtHumWaveLower.Location = New System.Drawing.Point(250, 47)
        Me.txtHumWaveLower.Name = "txtHumWaveLower"
        Me.txtHumWaveLower.Size = New System.Drawing.Size(60, 20)
        Me.txtHumWaveLower.TabIndex = 4
        '
        'txtHumidityWave
        '
        Me.txtHumidityWave.Location = New System.Drawing.Point(10, 82)
        Me.txtHumidityWave.Name = "txtHumidityWave"
        Me.txtHumidityWave.Size = New System.Drawing.Size(250, 20)
        Me.txtHumidityWave.TabIndex = 5
        '
        'btnHumWaveBrowse
        '
        Me.btnHumWaveBrowse.Location = New System.Drawing.Point(268, 80)
        Me.btnHumWaveBrowse.Name = "btnHumWaveBrowse"
        Me.btnHumWaveBrowse.Size = New System.Drawing.Size(75, 24)
        Me.btnHumWaveBrowse.TabIndex = 6
        Me.btnHumWaveBrowse.Text = "Browse"
        '
        'btnHumSave
        '
        Me.btnHumSave.Location = New System.Drawing.Point(664, 330)
        Me.btnHumSave.Name = "btnHumSave"
        Me.btnHumSave.Size = New System.Drawing.Size(80, 26)
        Me.btnHumSave.TabIndex = 7
        Me.btnHumSave.Text = "Save"
        '
        'gboxSenMail
        '
        Me.gboxSenMail.Controls.Add(Me.labHost)
        Me.gboxSenMail.Controls.Add(Me.TBhost)
        Me.gboxSenMail.Controls.Add(Me.labEmail)
        Me.gboxSenMail.Controls.Add(Me.TBemail)
        Me.gboxSenMail.Controls.Add(Me.labName)
        Me.gboxSenMail.Controls.Add(Me.TBname)
        Me.gboxSenMail.Controls.Add(Me.labPassword)
        Me.gboxSenMail.Controls.Add(Me.TBpassword)
        Me.gboxSenMail.Location = New System.Drawing.Point(8, 8)
        Me.gboxSenMail.Name = "gboxSenMail"
        Me.gboxSenMail.Size = New System.Drawing.Size(360, 136)
        Me.gboxSenMail.TabIndex = 0
        Me.gboxSenMail.Text = "Mail server"
        '
        'labHost
        '
        Me.labHost.Location = New System.Drawing.Point(10, 25)
        Me.labHost.Name = "labHost"
        Me.labHost.Size = New System.Drawing.Size(88, 20)
        Me.labHost.TabIndex = 0
        Me.labHost.Text = "SMTP host"
        '
        'TBhost
        '
        Me.TBhost.Location = New System.Drawing.Point(100, 22)
        Me.TBhost.Name = "TBhost"
        Me.TBhost.Size = New System.Drawing.Size(250, 20)
        Me.TBhost.TabIndex = 1
        '
        'labEmail
        '
        Me.labEmail.Location = New System.Drawing.Point(10, 52)
        Me.labEmail.Name = "labEmail"
        Me.labEmail.Size = New System.Drawing.Size(88, 20)
        Me.labEmail.TabIndex = 2
        Me.labEmail.Text = "Sender"
        '
        'TBemail
        '
        Me.TBemail.Location = New System.Drawing.Point(100, 49)
        Me.TBemail.Name = "TBemail"
        Me.TBemail.Size = New System.Drawing.Size(250, 20)
        Me.TBemail.TabIndex = 3
        '
        'labName
        '
        Me.labName.Location = New System.Drawing.Point(10, 79)
        Me.labName.Name = "labName"
        Me.labName.Size = New System.Drawing.Size(88, 20)
        Me.labName.TabIndex = 4
        Me.labName.Text = "User name"
        '
        'TBname
        '
        Me.TBname.Location = New System.Drawing.Point(100, 76)
        Me.TBname.Name = "TBname"
        Me.TBname.Size = New System.Drawing.Size(250, 20)
        Me.TBname.TabIndex = 5
        '
        'labPassword
        '
        Me.labPassword.Location = New System.Drawing.Point(10, 106)
        Me.labPassword.Name = "labPassword"
        Me.labPassword.Size = New System.Drawing.Size(88, 20)
        Me.labPassword.TabIndex = 6
        Me.labPassword.Text = "Password"
        '
        'TBpassword
        '
        Me.TBpassword.Location = New System.Drawing.Point(100, 103)
        Me.TBpassword.Name = "TBpassword"
        Me.TBpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TBpassword.Size = New System.Drawing.Size(250, 20)
        Me.TBpassword.TabIndex = 7
        '
        'gboxReEmail
        '
        Me.gboxReEmail.Controls.Add(Me.TBreceiveEmail)
        Me.gboxReEmail.Location = New System.Drawing.Point(8, 150)
        Me.gboxReEmail.Name = "gboxReEmail"
        Me.gboxReEmail.Size = New System.Drawing.Size(360, 50)
        Me.gboxReEmail.TabIndex = 1
        Me.gboxReEmail.Text = "Receiver"
        '
        'TBreceiveEmail
        '
        Me.TBreceiveEmail.Location = New System.Drawing.Point(10, 20)
        Me.TBreceiveEmail.Name = "TBreceiveEmail"
        Me.TBreceiveEmail.Size = New System.Drawing.Size(340, 20)
        Me.TBreceiveEmail.TabIndex = 0
        '
        'gboxPrefix
        '
        Me.gboxPrefix.Controls.Add(Me.Label6)
        Me.gboxPrefix.Controls.Add(Me.TBprefix)
        Me.gboxPrefix.Location = New System.Drawing.Point(8, 206)
        Me.gboxPrefix.Name = "gboxPrefix"
        Me.gboxPrefix.Size = New System.Drawing.Size(360, 50)
        Me.gboxPrefix.TabIndex = 2
        Me.gboxPrefix.Text = "Subject"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Prefix"
        '
        'TBprefix
        '
        Me.TBprefix.Location = New System.Drawing.Point(100, 20)
        Me.TBprefix.Name = "TBprefix"
        Me.TBprefix.Size = New System.Drawing.Size(250, 20)
        Me.TBprefix.TabIndex = 1
        '
        'gboxEmailMode
        '
        Me.gboxEmailMode.Controls.Add(Me.rabSenMailStop)
        Me.gboxEmailMode.Controls.Add(Me.rabRportSend)
        Me.gboxEmailMode.Controls.Add(Me.rabAlarmSend)
        Me.gboxEmailMode.Location = New System.Drawing.Point(376, 8)
        Me.gboxEmailMode.Name = "gboxEmailMode"
        Me.gboxEmailMode.Size = New System.Drawing.Size(180, 98)
        Me.gboxEmailMode.TabIndex = 3
        Me.gboxEmailMode.Text = "Mode"
        '
        'rabSenMailStop
        '
        Me.rabSenMailStop.Location = New System.Drawing.Point(10, 20)
        Me.rabSenMailStop.Name = "rabSenMailStop"
        Me.rabSenMailStop.Size = New System.Drawing.Size(160, 20)
        Me.rabSenMailStop.TabIndex = 0
        Me.rabSenMailStop.Text = "Stop"
        '
        'rabRportSend
        '
        Me.rabRportSend.Location = New System.Drawing.Point(10, 45)
        Me.rabRportSend.Name = "rabRportSend"
        Me.rabRportSend.Size = New System.Drawing.Size(160, 20)
        Me.rabRportSend.TabIndex = 1
        Me.rabRportSend.Text = "Report"
        '
        'rabAlarmSend
        '
        Me.rabAlarmSend.Location = New System.Drawing.Point(10, 70)
        Me.rabAlarmSend.Name = "rabAlarmSend"
        Me.rabAlarmSend.Size = New System.Drawing.Size(160, 20)
        Me.rabAlarmSend.TabIndex = 2
        Me.rabAlarmSend.Text = "Alarm"
        '
        'gboxEmailInteval
        '
        Me.gboxEmailInteval.Controls.Add(Me.numEmail)
        Me.gboxEmailInteval.Location = New System.Drawing.Point(564, 8)
        Me.gboxEmailInteval.Name = "gboxEmailInteval"
        Me.gboxEmailInteval.Size = New System.Drawing.Size(180, 58)
        Me.gboxEmailInteval.TabIndex = 4
        Me.gboxEmailInteval.Text = "Interval (min)"
        '
        'numEmail
        '
        Me.numEmail.Location = New System.Drawing.Point(10, 25)
        Me.numEmail.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.numEmail.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEmail.Name = "numEmail"
        Me.numEmail.Size = New System.Drawing.Size(80, 20)
        Me.numEmail.TabIndex = 0
        Me.numEmail.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'btnMailSave
        '
        Me.btnMailSave.Location = New System.Drawing.Point(564, 72)
        Me.btnMailSave.Name = "btnMailSave"
        Me.btnMailSave.Size = New System.Drawing.Size(180, 30)
        Me.btnMailSave.TabIndex = 5
        Me.btnMailSave.Text = "Save"
        '
        'gboxAlarm
        '
        Me.gboxAlarm.Controls.Add(Me.Label2)
        Me.gboxAlarm.Controls.Add(Me.txtAlarmUperTemp)
        Me.gboxAlarm.Controls.Add(Me.Label3)
        Me.gboxAlarm.Controls.Add(Me.txtAlarmLowerTemp)
        Me.gboxAlarm.Controls.Add(Me.Label4)
        Me.gboxAlarm.Controls.Add(Me.txtAlarmUperHUm)
        Me.gboxAlarm.Controls.Add(Me.Label5)
        Me.gboxAlarm.Controls.Add(Me.txtAlarmLowerHum)
        Me.gboxAlarm.Location = New System.Drawing.Point(376, 112)
        Me.gboxAlarm.Name = "gboxAlarm"
        Me.gboxAlarm.Size = New System.Drawing.Size(368, 88)
        Me.gboxAlarm.TabIndex = 6
        Me.gboxAlarm.Text = "Alarm limits"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Temp upper"
        '
        'txtAlarmUperTemp
        '
        Me.txtAlarmUperTemp.Location = New System.Drawing.Point(110, 22)
        Me.txtAlarmUperTemp.Name = "txtAlarmUperTemp"
        Me.txtAlarmUperTemp.Size = New System.Drawing.Size(55, 20)
        Me.txtAlarmUperTemp.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(190, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Temp lower"
        '
        'txtAlarmLowerTemp
        '
        Me.txtAlarmLowerTemp.Location = New System.Drawing.Point(290, 22)
        Me.txtAlarmLowerTemp.Name = "txtAlarmLowerTemp"
        Me.txtAlarmLowerTemp.Size = New System.Drawing.Size(55, 20)
        Me.txtAlarmLowerTemp.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Hum upper"
        '
        'txtAlarmUperHUm
        '
        Me.txtAlarmUperHUm.Location = New System.Drawing.Point(110, 52)
        Me.txtAlarmUperHUm.Name = "txtAlarmUperHUm"
        Me.txtAlarmUperHUm.Size = New System.Drawing.Size(55, 20)
        Me.txtAlarmUperHUm.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(190, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Hum lower"
        '
        'txtAlarmLowerHum
        '
        Me.txtAlarmLowerHum.Location = New System.Drawing.Point(290, 52)
        Me.txtAlarmLowerHum.Name = "txtAlarmLowerHum"
        Me.txtAlarmLowerHum.Size = New System.Drawing.Size(55, 20)
        Me.txtAlarmLowerHum.TabIndex = 7
        '
        'chbAutoTest
        '
        Me.chbAutoTest.Location = New System.Drawing.Point(376, 210)
        Me.chbAutoTest.Name = "chbAutoTest"
        Me.chbAutoTest.Size = New System.Drawing.Size(200, 20)
        Me.chbAutoTest.TabIndex = 7
        Me.chbAutoTest.Text = "Auto test"
        '
        'gboxSeccess
        '
        Me.gboxSeccess.Controls.Add(Me.Lab_okerr)
        Me.gboxSeccess.Controls.Add(Me.Lab_sendemailsubject)
        Me.gboxSeccess.Controls.Add(Me.Lab_sendEmailbody)
        Me.gboxSeccess.Location = New System.Drawing.Point(8, 262)
        Me.gboxSeccess.Name = "gboxSeccess"
        Me.gboxSeccess.Size = New System.Drawing.Size(736, 72)
        Me.gboxSeccess.TabIndex = 8
        Me.gboxSeccess.Text = "Sent"
        '
        'Lab_okerr
        '
        Me.Lab_okerr.Location = New System.Drawing.Point(10, 20)
        Me.Lab_okerr.Name = "Lab_okerr"
        Me.Lab_okerr.Size = New System.Drawing.Size(80, 20)
        Me.Lab_okerr.TabIndex = 0
        '
        'Lab_sendemailsubject
        '
        Me.Lab_sendemailsubject.Location = New System.Drawing.Point(100, 20)
        Me.Lab_sendemailsubject.Name = "Lab_sendemailsubject"
        Me.Lab_sendemailsubject.Size = New System.Drawing.Size(626, 20)
        Me.Lab_sendemailsubject.TabIndex = 1
        '
        'Lab_sendEmailbody
        '
        Me.Lab_sendEmailbody.Location = New System.Drawing.Point(100, 44)
        Me.Lab_sendEmailbody.Name = "Lab_sendEmailbody"
        Me.Lab_sendEmailbody.Size = New System.Drawing.Size(626, 20)
        Me.Lab_sendEmailbody.TabIndex = 2
        '
        'gboxLogMode
        '
        Me.gboxLogMode.Controls.Add(Me.RB_recording)
        Me.gboxLogMode.Controls.Add(Me.RB_stop)
        Me.gboxLogMode.Location = New System.Drawing.Point(8, 8)
        Me.gboxLogMode.Name = "gboxLogMode"
        Me.gboxLogMode.Size = New System.Drawing.Size(200, 50)
        Me.gboxLogMode.TabIndex = 0
        Me.gboxLogMode.Text = "Log"
        '
        'RB_recording
        '
        Me.RB_recording.Location = New System.Drawing.Point(10, 20)
        Me.RB_recording.Name = "RB_recording"
        Me.RB_recording.Size = New System.Drawing.Size(90, 20)
        Me.RB_recording.TabIndex = 0
        Me.RB_recording.Text = "Record"
        '
        'RB_stop
        '
        Me.RB_stop.Location = New System.Drawing.Point(100, 20)
        Me.RB_stop.Name = "RB_stop"
        Me.RB_stop.Size = New System.Drawing.Size(90, 20)
        Me.RB_stop.TabIndex = 1
        Me.RB_stop.Text = "Stop"
        '
        'chbShowEndRecord
        '
        Me.chbShowEndRecord.Location = New System.Drawing.Point(8, 66)
        Me.chbShowEndRecord.Name = "chbShowEndRecord"
        Me.chbShowEndRecord.Size = New System.Drawing.Size(200, 20)
        Me.chbShowEndRecord.TabIndex = 1
        Me.chbShowEndRecord.Text = "Show last record"
        '
        'gboxSaveFile
        '
        Me.gboxSaveFile.Controls.Add(Me.labFielDirectory)
        Me.gboxSaveFile.Controls.Add(Me.txtSaveDirectry)
        Me.gboxSaveFile.Controls.Add(Me.btnBrowse)
        Me.gboxSaveFile.Controls.Add(Me.btnShowFolder)
        Me.gboxSaveFile.Controls.Add(Me.labFileNameMark)
        Me.gboxSaveFile.Controls.Add(Me.TBfileName)
        Me.gboxSaveFile.Controls.Add(Me.labSaveFileItem)
        Me.gboxSaveFile.Controls.Add(Me.cboSaveFileItems)
        Me.gboxSaveFile.Controls.Add(Me.btnFileSaveItem)
        Me.gboxSaveFile.Location = New System.Drawing.Point(216, 8)
        Me.gboxSaveFile.Name = "gboxSaveFile"
        Me.gboxSaveFile.Size = New System.Drawing.Size(528, 80)
        Me.gboxSaveFile.TabIndex = 2
        Me.gboxSaveFile.Text = "CSV file"
        '
        'labFielDirectory
        '
        Me.labFielDirectory.Location = New System.Drawing.Point(10, 22)
        Me.labFielDirectory.Name = "labFielDirectory"
        Me.labFielDirectory.Size = New System.Drawing.Size(70, 20)
        Me.labFielDirectory.TabIndex = 0
        Me.labFielDirectory.Text = "Folder"
        '
        'txtSaveDirectry
        '
        Me.txtSaveDirectry.Location = New System.Drawing.Point(80, 19)
        Me.txtSaveDirectry.Name = "txtSaveDirectry"
        Me.txtSaveDirectry.Size = New System.Drawing.Size(270, 20)
        Me.txtSaveDirectry.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(356, 17)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 24)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse"
        '
        'btnShowFolder
        '
        Me.btnShowFolder.Location = New System.Drawing.Point(436, 17)
        Me.btnShowFolder.Name = "btnShowFolder"
        Me.btnShowFolder.Size = New System.Drawing.Size(85, 24)
        Me.btnShowFolder.TabIndex = 3
        Me.btnShowFolder.Text = "Show folder"
        '
        'labFileNameMark
        '
        Me.labFileNameMark.Location = New System.Drawing.Point(10, 52)
        Me.labFileNameMark.Name = "labFileNameMark"
        Me.labFileNameMark.Size = New System.Drawing.Size(70, 20)
        Me.labFileNameMark.TabIndex = 4
        Me.labFileNameMark.Text = "Mark"
        '
        'TBfileName
        '
        Me.TBfileName.Location = New System.Drawing.Point(80, 49)
        Me.TBfileName.Name = "TBfileName"
        Me.TBfileName.Size = New System.Drawing.Size(80, 20)
        Me.TBfileName.TabIndex = 5
        '
        'labSaveFileItem
        '
        Me.labSaveFileItem.Location = New System.Drawing.Point(170, 52)
        Me.labSaveFileItem.Name = "labSaveFileItem"
        Me.labSaveFileItem.Size = New System.Drawing.Size(110, 20)
        Me.labSaveFileItem.TabIndex = 6
        Me.labSaveFileItem.Text = "Records a file"
        '
        'cboSaveFileItems
        '
        Me.cboSaveFileItems.Items.AddRange(New Object() {"100", "1000", "5000", "10000"})
        Me.cboSaveFileItems.Location = New System.Drawing.Point(280, 49)
        Me.cboSaveFileItems.Name = "cboSaveFileItems"
        Me.cboSaveFileItems.Size = New System.Drawing.Size(80, 21)
        Me.cboSaveFileItems.TabIndex = 7
        '
        'btnFileSaveItem
        '
        Me.btnFileSaveItem.Location = New System.Drawing.Point(366, 47)
        Me.btnFileSaveItem.Name = "btnFileSaveItem"
        Me.btnFileSaveItem.Size = New System.Drawing.Size(75, 24)
        Me.btnFileSaveItem.TabIndex = 8
        Me.btnFileSaveItem.Text = "Save"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Location = New System.Drawing.Point(8, 94)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(736, 264)
        Me.Panel2.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.radLoading)
        Me.Panel1.Controls.Add(Me.radStop)
        Me.Panel1.Controls.Add(Me.chbtemperature)
        Me.Panel1.Controls.Add(Me.chbHumidity)
        Me.Panel1.Controls.Add(Me.chbDewpoint)
        Me.Panel1.Location = New System.Drawing.Point(8, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 30)
        Me.Panel1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(0, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Curve"
        '
        'radLoading
        '
        Me.radLoading.Location = New System.Drawing.Point(62, 5)
        Me.radLoading.Name = "radLoading"
        Me.radLoading.Size = New System.Drawing.Size(80, 20)
        Me.radLoading.TabIndex = 1
        Me.radLoading.Text = "Draw"
        '
        'radStop
        '
        Me.radStop.Location = New System.Drawing.Point(144, 5)
        Me.radStop.Name = "radStop"
        Me.radStop.Size = New System.Drawing.Size(80, 20)
        Me.radStop.TabIndex = 2
        Me.radStop.Text = "Stop"
        '
        'chbtemperature
        '
        Me.chbtemperature.Location = New System.Drawing.Point(240, 5)
        Me.chbtemperature.Name = "chbtemperature"
        Me.chbtemperature.Size = New System.Drawing.Size(110, 20)
        Me.chbtemperature.TabIndex = 3
        Me.chbtemperature.Text = "Temperature"
        '
        'chbHumidity
        '
        Me.chbHumidity.Location = New System.Drawing.Point(352, 5)
        Me.chbHumidity.Name = "chbHumidity"
        Me.chbHumidity.Size = New System.Drawing.Size(100, 20)
        Me.chbHumidity.TabIndex = 4
        Me.chbHumidity.Text = "Humidity"
        '
        'chbDewpoint
        '
        Me.chbDewpoint.Location = New System.Drawing.Point(454, 5)
        Me.chbDewpoint.Name = "chbDewpoint"
        Me.chbDewpoint.Size = New System.Drawing.Size(100, 20)
        Me.chbDewpoint.TabIndex = 5
        Me.chbDewpoint.Text = "Dew point"
        '
        'AxTeeCommander1
        '
        Me.AxTeeCommander1.Location = New System.Drawing.Point(8, 36)
        Me.AxTeeCommander1.Name = "AxTeeCommander1"
        Me.AxTeeCommander1.Size = New System.Drawing.Size(740, 24)
        Me.AxTeeCommander1.TabIndex = 1
        '
        'AxTChart1
        '
        Me.AxTChart1.Location = New System.Drawing.Point(8, 62)
        Me.AxTChart1.Name = "AxTChart1"
        Me.AxTChart1.Size = New System.Drawing.Size(740, 296)
        Me.AxTChart1.TabIndex = 2
        '
        'LabelProductName
        '
        Me.LabelProductName.Location = New System.Drawing.Point(20, 20)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(400, 20)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "TEMPerHUM"
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(20, 48)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(400, 20)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version 1.0.0.0"
        '
        'TimerReading
        '
        Me.TimerReading.Interval = 1000
        '
        'Timer_email
        '
        Me.Timer_email.Interval = 60000
        '
        'TimerFirstLoad
        '
        Me.TimerFirstLoad.Enabled = True
        Me.TimerFirstLoad.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = Me.Icon
        Me.NotifyIcon1.Text = "TEMPerHUM"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 48)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ErrorProviderEmail
        '
        Me.ErrorProviderEmail.ContainerControl = Me
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 554)
        Me.Controls.Add(Me.gboxTempreature)
        Me.Controls.Add(Me.gboxHum)
        Me.Controls.Add(Me.gboxDew)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.gboxComPort)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FormMain"
        Me.Text = "TEMPerHUM"
        Me.gboxTempreature.ResumeLayout(False)
        Me.gboxHum.ResumeLayout(False)
        Me.gboxDew.ResumeLayout(False)
        Me.gboxComPort.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpSetting.ResumeLayout(False)
        Me.tpEmail.ResumeLayout(False)
        Me.tpLog.ResumeLayout(False)
        Me.tpCurve.ResumeLayout(False)
        Me.tpAbout.ResumeLayout(False)
        Me.gboxReadInterval.ResumeLayout(False)
        Me.gboxMeasueMode.ResumeLayout(False)
        Me.gboxCalibration.ResumeLayout(False)
        Me.gboxTimeFormat.ResumeLayout(False)
        Me.gboxDataFormat.ResumeLayout(False)
        Me.gboxLanguage.ResumeLayout(False)
        Me.gboxPlaySound.ResumeLayout(False)
        Me.gboxWaveTempreature.ResumeLayout(False)
        Me.gboxWaveHumidity.ResumeLayout(False)
        Me.gboxSenMail.ResumeLayout(False)
        Me.gboxReEmail.ResumeLayout(False)
        Me.gboxPrefix.ResumeLayout(False)
        Me.gboxEmailMode.ResumeLayout(False)
        Me.gboxEmailInteval.ResumeLayout(False)
        Me.gboxAlarm.ResumeLayout(False)
        Me.gboxSeccess.ResumeLayout(False)
        Me.gboxLogMode.ResumeLayout(False)
        Me.gboxSaveFile.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.numRreadInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ErrorProviderEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TimerReading As System.Windows.Forms.Timer
    Friend WithEvents gboxTempreature As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents LabTEMP As System.Windows.Forms.Label
    Friend WithEvents Lab_min As System.Windows.Forms.Label
    Friend WithEvents Lab_max As System.Windows.Forms.Label
    Friend WithEvents Lab_AV As System.Windows.Forms.Label
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents gboxComPort As System.Windows.Forms.GroupBox
    Friend WithEvents btnReading As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents cb_COM As System.Windows.Forms.ComboBox
    Friend WithEvents LabDEW As System.Windows.Forms.Label
    Friend WithEvents gboxHum As System.Windows.Forms.GroupBox
    Friend WithEvents gboxDew As System.Windows.Forms.GroupBox
    Friend WithEvents LabHUM As System.Windows.Forms.Label
    Friend WithEvents gboxReadInterval As System.Windows.Forms.GroupBox
    Friend WithEvents LabHUMMin As System.Windows.Forms.Label
    Friend WithEvents LabHUMAvg As System.Windows.Forms.Label
    Friend WithEvents LabHUMmax As System.Windows.Forms.Label
    Friend WithEvents txtTempreatureCalibration As System.Windows.Forms.TextBox
    Friend WithEvents txtHumidityCalibration As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnHumSave As System.Windows.Forms.Button
    Friend WithEvents numRreadInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxMeasueMode As System.Windows.Forms.GroupBox
    Friend WithEvents RB_m As System.Windows.Forms.RadioButton
    Friend WithEvents RB_auto As System.Windows.Forms.RadioButton
    Friend WithEvents tpEmail As System.Windows.Forms.TabPage
    Friend WithEvents tpLog As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSetting As System.Windows.Forms.TabPage
    Friend WithEvents tpAbout As System.Windows.Forms.TabPage
    Friend WithEvents gboxLogMode As System.Windows.Forms.GroupBox
    Friend WithEvents RB_stop As System.Windows.Forms.RadioButton
    Friend WithEvents RB_recording As System.Windows.Forms.RadioButton
    Friend WithEvents gboxSenMail As System.Windows.Forms.GroupBox
    Friend WithEvents TBhost As System.Windows.Forms.TextBox
    Friend WithEvents labHost As System.Windows.Forms.Label
    Friend WithEvents labName As System.Windows.Forms.Label
    Friend WithEvents TBname As System.Windows.Forms.TextBox
    Friend WithEvents labPassword As System.Windows.Forms.Label
    Friend WithEvents TBpassword As System.Windows.Forms.TextBox
    Friend WithEvents gboxReEmail As System.Windows.Forms.GroupBox
    Friend WithEvents TBreceiveEmail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gboxEmailMode As System.Windows.Forms.GroupBox
    Friend WithEvents rabSenMailStop As System.Windows.Forms.RadioButton
    Friend WithEvents rabRportSend As System.Windows.Forms.RadioButton
    Friend WithEvents gboxEmailInteval As System.Windows.Forms.GroupBox
    Friend WithEvents numEmail As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer_email As System.Windows.Forms.Timer
    Friend WithEvents labEmail As System.Windows.Forms.Label
    Friend WithEvents TBemail As System.Windows.Forms.TextBox
End Class
