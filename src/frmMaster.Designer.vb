Partial Class frmMaster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtParaPrgVersion = New System.Windows.Forms.TextBox()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrpPara = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GrpParaSettingGeneral = New System.Windows.Forms.GroupBox()
        Me.GrpParaAdjustCh2 = New System.Windows.Forms.GroupBox()
        Me.LblParaAdjust2Ch2Unit = New System.Windows.Forms.Label()
        Me.LblParaAdjust1Ch2Unit = New System.Windows.Forms.Label()
        Me.TxtParaAdjust2Ch2 = New System.Windows.Forms.TextBox()
        Me.LblParaAdjust2Ch2 = New System.Windows.Forms.Label()
        Me.TxtParaAdjust1Ch2 = New System.Windows.Forms.TextBox()
        Me.LblParaAdjust1Ch2 = New System.Windows.Forms.Label()
        Me.GrpParaFileSetting = New System.Windows.Forms.GroupBox()
        Me.TxtParaFileNr = New System.Windows.Forms.TextBox()
        Me.LblParaFileNr = New System.Windows.Forms.Label()
        Me.LblParaFilePath = New System.Windows.Forms.Label()
        Me.BtnParaDir = New System.Windows.Forms.Button()
        Me.TxtParaFilePath = New System.Windows.Forms.TextBox()
        Me.LblParaFileInfo = New System.Windows.Forms.Label()
        Me.ComboParaLanguage = New System.Windows.Forms.ComboBox()
        Me.GrpParaSettingMeasure = New System.Windows.Forms.GroupBox()
        Me.TxtMotorInterval = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblPara4Motor = New System.Windows.Forms.Label()
        Me.LblPara2Motor = New System.Windows.Forms.Label()
        Me.LblParaInterface = New System.Windows.Forms.Label()
        Me.TxtPara2Motor = New System.Windows.Forms.TextBox()
        Me.ComboCOM = New System.Windows.Forms.ComboBox()
        Me.TxtPara1Motor = New System.Windows.Forms.TextBox()
        Me.LblPara3Motor = New System.Windows.Forms.Label()
        Me.LblPara1Motor = New System.Windows.Forms.Label()
        Me.LblParaStopp3 = New System.Windows.Forms.Label()
        Me.TxtParaInterval = New System.Windows.Forms.ComboBox()
        Me.LblParaStopp3Unit = New System.Windows.Forms.Label()
        Me.LblParaIntervalUnit = New System.Windows.Forms.Label()
        Me.LblParaStopp1Unit = New System.Windows.Forms.Label()
        Me.LblParaInterval = New System.Windows.Forms.Label()
        Me.TxtParaStopp2 = New System.Windows.Forms.TextBox()
        Me.TxtParaStopp1 = New System.Windows.Forms.TextBox()
        Me.LblParaStopp2 = New System.Windows.Forms.Label()
        Me.LblParaStopp1 = New System.Windows.Forms.Label()
        Me.GrpParaAdjust = New System.Windows.Forms.GroupBox()
        Me.LblParaAdjust2Unit = New System.Windows.Forms.Label()
        Me.LblParaAdjust1Unit = New System.Windows.Forms.Label()
        Me.TxtParaAdjust2 = New System.Windows.Forms.TextBox()
        Me.LblParaAdjust2 = New System.Windows.Forms.Label()
        Me.TxtParaAdjust1 = New System.Windows.Forms.TextBox()
        Me.LblParaAdjust1 = New System.Windows.Forms.Label()
        Me.LblParaLanguage = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GrpCh1 = New System.Windows.Forms.GroupBox()
        Me.RBtnCh1Method3 = New System.Windows.Forms.RadioButton()
        Me.LblMethode = New System.Windows.Forms.Label()
        Me.TxtCh1StartForce = New System.Windows.Forms.TextBox()
        Me.TxtCh1MotorState = New System.Windows.Forms.RadioButton()
        Me.LblCh1StartForce = New System.Windows.Forms.Label()
        Me.LblMotorState = New System.Windows.Forms.Label()
        Me.TxtCh1ProdForce = New System.Windows.Forms.RadioButton()
        Me.LblCh1ProdForce = New System.Windows.Forms.Label()
        Me.RBtnCh1Method2 = New System.Windows.Forms.RadioButton()
        Me.RBtnCh1Method1 = New System.Windows.Forms.RadioButton()
        Me.BtnCh1StopTest = New System.Windows.Forms.Button()
        Me.BtnCh1StartTest = New System.Windows.Forms.Button()
        Me.TxtCh1TestTime = New System.Windows.Forms.RadioButton()
        Me.TxtCh1ProdTemp = New System.Windows.Forms.RadioButton()
        Me.TxtCh1StateMeasure = New System.Windows.Forms.RadioButton()
        Me.TxtCh1StateHeat = New System.Windows.Forms.RadioButton()
        Me.LblCh1LogFile = New System.Windows.Forms.Label()
        Me.TxtCh1LogFile = New System.Windows.Forms.TextBox()
        Me.LblCh1StateHeat = New System.Windows.Forms.Label()
        Me.LblCh1StateMeasure = New System.Windows.Forms.Label()
        Me.CheckCh1Temp = New System.Windows.Forms.CheckBox()
        Me.CheckCh1Heat = New System.Windows.Forms.CheckBox()
        Me.ChartCh1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LblCh1ProdTemp = New System.Windows.Forms.Label()
        Me.LblCh1TestTime = New System.Windows.Forms.Label()
        Me.TxtCh1GelTime = New System.Windows.Forms.TextBox()
        Me.LblCh1GelTime = New System.Windows.Forms.Label()
        Me.TxtCh1TestQuant = New System.Windows.Forms.TextBox()
        Me.LblCh1TestQuant = New System.Windows.Forms.Label()
        Me.TxtCh1MixRatio = New System.Windows.Forms.TextBox()
        Me.LblCh1MixRatio = New System.Windows.Forms.Label()
        Me.TxtCh1TestStart = New System.Windows.Forms.TextBox()
        Me.LblCh1TestStart = New System.Windows.Forms.Label()
        Me.TxtCh1TestDate = New System.Windows.Forms.TextBox()
        Me.LblCh1TestDate = New System.Windows.Forms.Label()
        Me.TxtCh1ChargeNr = New System.Windows.Forms.TextBox()
        Me.LblCh1ChargeNr = New System.Windows.Forms.Label()
        Me.TxtCh1TestNr = New System.Windows.Forms.TextBox()
        Me.LblCh1TestNr = New System.Windows.Forms.Label()
        Me.TxtCh1Product = New System.Windows.Forms.TextBox()
        Me.LblCh1Product = New System.Windows.Forms.Label()
        Me.GrpCh1TempHeat = New System.Windows.Forms.GroupBox()
        Me.TxtCh1Alarm = New System.Windows.Forms.RadioButton()
        Me.LblCh1Alarm = New System.Windows.Forms.Label()
        Me.TxtCh1SetHeatSV1 = New System.Windows.Forms.TextBox()
        Me.TxtCh1tTmax = New System.Windows.Forms.TextBox()
        Me.LblCh1tTmax = New System.Windows.Forms.Label()
        Me.BtnCh1SetHeatSV1 = New System.Windows.Forms.Button()
        Me.TxtCh1Tmax = New System.Windows.Forms.TextBox()
        Me.LblCh1Tmax = New System.Windows.Forms.Label()
        Me.TxtCh1StartTemp = New System.Windows.Forms.TextBox()
        Me.LblCh1StartTemp = New System.Windows.Forms.Label()
        Me.LblCh1GetHeatSV1 = New System.Windows.Forms.Label()
        Me.TxtCh1GetHeatSV1 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GrpCh2 = New System.Windows.Forms.GroupBox()
        Me.TxtCh2GelForce = New System.Windows.Forms.RadioButton()
        Me.TxtCh2GelTime = New System.Windows.Forms.RadioButton()
        Me.TxtCh2GelTemp = New System.Windows.Forms.RadioButton()
        Me.LblCh2Start = New System.Windows.Forms.Label()
        Me.BtnCh2StartGel = New System.Windows.Forms.Button()
        Me.LblToTimeMeas = New System.Windows.Forms.Label()
        Me.CmbToGelTimeMeas = New System.Windows.Forms.ComboBox()
        Me.CmbToIdleTimeMeas = New System.Windows.Forms.ComboBox()
        Me.TxtCh2StartForce = New System.Windows.Forms.TextBox()
        Me.TxtCh2MotorState = New System.Windows.Forms.RadioButton()
        Me.LblCh2StartForce = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCh2IdleForce = New System.Windows.Forms.RadioButton()
        Me.LblCh2ProdForce = New System.Windows.Forms.Label()
        Me.RBtnCh2Method2 = New System.Windows.Forms.RadioButton()
        Me.RBtnCh2Method1 = New System.Windows.Forms.RadioButton()
        Me.BtnCh2StopTest = New System.Windows.Forms.Button()
        Me.BtnCh2StartIdle = New System.Windows.Forms.Button()
        Me.TxtCh2IdleTime = New System.Windows.Forms.RadioButton()
        Me.TxtCh2IdleTemp = New System.Windows.Forms.RadioButton()
        Me.TxtCh2StateMeasure = New System.Windows.Forms.RadioButton()
        Me.TxtCh2StateHeat = New System.Windows.Forms.RadioButton()
        Me.LblCh2LogFile = New System.Windows.Forms.Label()
        Me.TxtCh2LogFile = New System.Windows.Forms.TextBox()
        Me.LblCh2StateHeat = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckCh2Temp = New System.Windows.Forms.CheckBox()
        Me.CheckCh2Heat = New System.Windows.Forms.CheckBox()
        Me.ChartCh2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LblCh2ProdTemp = New System.Windows.Forms.Label()
        Me.LblCh2TestTime = New System.Windows.Forms.Label()
        Me.TxtCh2TestQuant = New System.Windows.Forms.TextBox()
        Me.LblCh2TestQuant = New System.Windows.Forms.Label()
        Me.TxtCh2TestStart = New System.Windows.Forms.TextBox()
        Me.LblCh2TestStart = New System.Windows.Forms.Label()
        Me.TxtCh2TestDate = New System.Windows.Forms.TextBox()
        Me.LblCh2TestDate = New System.Windows.Forms.Label()
        Me.TxtCh2Product = New System.Windows.Forms.TextBox()
        Me.LblCh2Product = New System.Windows.Forms.Label()
        Me.GrpCh2TempHeat = New System.Windows.Forms.GroupBox()
        Me.TxtCh2Alarm = New System.Windows.Forms.RadioButton()
        Me.LblCh2Alarm = New System.Windows.Forms.Label()
        Me.TxtCh2SetHeatSV1 = New System.Windows.Forms.TextBox()
        Me.TxtCh2tTmax = New System.Windows.Forms.TextBox()
        Me.LblCh2tTmax = New System.Windows.Forms.Label()
        Me.BtnCh2SetHeatSV1 = New System.Windows.Forms.Button()
        Me.TxtCh2Tmax = New System.Windows.Forms.TextBox()
        Me.LblCh2Tmax = New System.Windows.Forms.Label()
        Me.TxtCh2StartTemp = New System.Windows.Forms.TextBox()
        Me.LblCh2StartTemp = New System.Windows.Forms.Label()
        Me.LblCh2GetHeatSV1 = New System.Windows.Forms.Label()
        Me.TxtCh2GetHeatSV1 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChartLogForce = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GrpProtokoll = New System.Windows.Forms.GroupBox()
        Me.BtnProtDel = New System.Windows.Forms.Button()
        Me.BtnProtDeSelect = New System.Windows.Forms.Button()
        Me.BtnProtShow = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxInterfaceCh2 = New System.Windows.Forms.GroupBox()
        Me.GrpBoxGetValue2 = New System.Windows.Forms.GroupBox()
        Me.btnCorr1valCh2 = New System.Windows.Forms.Button()
        Me.btnPVvalCh2 = New System.Windows.Forms.Button()
        Me.btnSVvalCh2 = New System.Windows.Forms.Button()
        Me.GrpBoxSetValue2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.TxtValue2 = New System.Windows.Forms.TextBox()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.btnMotorON = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.btnCorr = New System.Windows.Forms.Button()
        Me.btnMotorOFF = New System.Windows.Forms.Button()
        Me.GrpBoxChart = New System.Windows.Forms.GroupBox()
        Me.btnGelPt = New System.Windows.Forms.Button()
        Me.btnMeasuringPt = New System.Windows.Forms.Button()
        Me.TxtValueHeat = New System.Windows.Forms.TextBox()
        Me.GrpBoxInterfaceCh1 = New System.Windows.Forms.GroupBox()
        Me.GrpBoxGetValue = New System.Windows.Forms.GroupBox()
        Me.btnEV2 = New System.Windows.Forms.Button()
        Me.btnCorr2val = New System.Windows.Forms.Button()
        Me.btnEV1 = New System.Windows.Forms.Button()
        Me.btnCorr1val = New System.Windows.Forms.Button()
        Me.btnPV2 = New System.Windows.Forms.Button()
        Me.btnSVval = New System.Windows.Forms.Button()
        Me.btnPV1 = New System.Windows.Forms.Button()
        Me.GrpBoxSetValue = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.TxtValue = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnSV = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnCorr2 = New System.Windows.Forms.Button()
        Me.btnCorr1 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BtnParaCheckInterface = New System.Windows.Forms.Button()
        Me.TxtParaInterfaceState = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrpPara.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpParaSettingGeneral.SuspendLayout()
        Me.GrpParaAdjustCh2.SuspendLayout()
        Me.GrpParaFileSetting.SuspendLayout()
        Me.GrpParaSettingMeasure.SuspendLayout()
        Me.GrpParaAdjust.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GrpCh1.SuspendLayout()
        CType(Me.ChartCh1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCh1TempHeat.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GrpCh2.SuspendLayout()
        CType(Me.ChartCh2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCh2TempHeat.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.ChartLogForce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GrpProtokoll.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBoxInterfaceCh2.SuspendLayout()
        Me.GrpBoxGetValue2.SuspendLayout()
        Me.GrpBoxSetValue2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GrpBoxChart.SuspendLayout()
        Me.GrpBoxInterfaceCh1.SuspendLayout()
        Me.GrpBoxGetValue.SuspendLayout()
        Me.GrpBoxSetValue.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtParaPrgVersion
        '
        Me.TxtParaPrgVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaPrgVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtParaPrgVersion.Enabled = False
        Me.TxtParaPrgVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaPrgVersion.Location = New System.Drawing.Point(783, 611)
        Me.TxtParaPrgVersion.Name = "TxtParaPrgVersion"
        Me.TxtParaPrgVersion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtParaPrgVersion.Size = New System.Drawing.Size(125, 20)
        Me.TxtParaPrgVersion.TabIndex = 0
        Me.TxtParaPrgVersion.Text = "Version: 2020.01.26"
        Me.TxtParaPrgVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Controls.Add(Me.TabPage7)
        Me.TabControl.Controls.Add(Me.TabPage8)
        Me.TabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.Location = New System.Drawing.Point(12, 6)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(899, 598)
        Me.TabControl.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.GrpPara)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(891, 572)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings / Parameters"
        '
        'GrpPara
        '
        Me.GrpPara.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpPara.Controls.Add(Me.PictureBox1)
        Me.GrpPara.Controls.Add(Me.GrpParaSettingGeneral)
        Me.GrpPara.Location = New System.Drawing.Point(7, 6)
        Me.GrpPara.Name = "GrpPara"
        Me.GrpPara.Size = New System.Drawing.Size(880, 556)
        Me.GrpPara.TabIndex = 1
        Me.GrpPara.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = Global.WindowsApplication_GARDARIA.My.Resources.Resources.ValdeNia_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(357, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(517, 115)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GrpParaSettingGeneral
        '
        Me.GrpParaSettingGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpParaSettingGeneral.Controls.Add(Me.GrpParaAdjustCh2)
        Me.GrpParaSettingGeneral.Controls.Add(Me.GrpParaFileSetting)
        Me.GrpParaSettingGeneral.Controls.Add(Me.ComboParaLanguage)
        Me.GrpParaSettingGeneral.Controls.Add(Me.GrpParaSettingMeasure)
        Me.GrpParaSettingGeneral.Controls.Add(Me.GrpParaAdjust)
        Me.GrpParaSettingGeneral.Controls.Add(Me.LblParaLanguage)
        Me.GrpParaSettingGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpParaSettingGeneral.Location = New System.Drawing.Point(9, 141)
        Me.GrpParaSettingGeneral.Name = "GrpParaSettingGeneral"
        Me.GrpParaSettingGeneral.Size = New System.Drawing.Size(864, 395)
        Me.GrpParaSettingGeneral.TabIndex = 0
        Me.GrpParaSettingGeneral.TabStop = False
        Me.GrpParaSettingGeneral.Text = "General Device Settings"
        '
        'GrpParaAdjustCh2
        '
        Me.GrpParaAdjustCh2.Controls.Add(Me.LblParaAdjust2Ch2Unit)
        Me.GrpParaAdjustCh2.Controls.Add(Me.LblParaAdjust1Ch2Unit)
        Me.GrpParaAdjustCh2.Controls.Add(Me.TxtParaAdjust2Ch2)
        Me.GrpParaAdjustCh2.Controls.Add(Me.LblParaAdjust2Ch2)
        Me.GrpParaAdjustCh2.Controls.Add(Me.TxtParaAdjust1Ch2)
        Me.GrpParaAdjustCh2.Controls.Add(Me.LblParaAdjust1Ch2)
        Me.GrpParaAdjustCh2.Location = New System.Drawing.Point(7, 115)
        Me.GrpParaAdjustCh2.Name = "GrpParaAdjustCh2"
        Me.GrpParaAdjustCh2.Size = New System.Drawing.Size(335, 72)
        Me.GrpParaAdjustCh2.TabIndex = 10
        Me.GrpParaAdjustCh2.TabStop = False
        Me.GrpParaAdjustCh2.Text = "Sensor correction Ch2"
        '
        'LblParaAdjust2Ch2Unit
        '
        Me.LblParaAdjust2Ch2Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust2Ch2Unit.AutoSize = True
        Me.LblParaAdjust2Ch2Unit.Location = New System.Drawing.Point(311, 48)
        Me.LblParaAdjust2Ch2Unit.Name = "LblParaAdjust2Ch2Unit"
        Me.LblParaAdjust2Ch2Unit.Size = New System.Drawing.Size(14, 13)
        Me.LblParaAdjust2Ch2Unit.TabIndex = 9
        Me.LblParaAdjust2Ch2Unit.Text = "F"
        Me.LblParaAdjust2Ch2Unit.Visible = False
        '
        'LblParaAdjust1Ch2Unit
        '
        Me.LblParaAdjust1Ch2Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust1Ch2Unit.AutoSize = True
        Me.LblParaAdjust1Ch2Unit.Location = New System.Drawing.Point(311, 20)
        Me.LblParaAdjust1Ch2Unit.Name = "LblParaAdjust1Ch2Unit"
        Me.LblParaAdjust1Ch2Unit.Size = New System.Drawing.Size(14, 13)
        Me.LblParaAdjust1Ch2Unit.TabIndex = 8
        Me.LblParaAdjust1Ch2Unit.Text = "F"
        '
        'TxtParaAdjust2Ch2
        '
        Me.TxtParaAdjust2Ch2.BackColor = System.Drawing.SystemColors.Control
        Me.TxtParaAdjust2Ch2.Enabled = False
        Me.TxtParaAdjust2Ch2.Location = New System.Drawing.Point(203, 45)
        Me.TxtParaAdjust2Ch2.Name = "TxtParaAdjust2Ch2"
        Me.TxtParaAdjust2Ch2.Size = New System.Drawing.Size(90, 20)
        Me.TxtParaAdjust2Ch2.TabIndex = 7
        Me.TxtParaAdjust2Ch2.TabStop = False
        Me.TxtParaAdjust2Ch2.Visible = False
        '
        'LblParaAdjust2Ch2
        '
        Me.LblParaAdjust2Ch2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust2Ch2.AutoSize = True
        Me.LblParaAdjust2Ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaAdjust2Ch2.Location = New System.Drawing.Point(7, 48)
        Me.LblParaAdjust2Ch2.Name = "LblParaAdjust2Ch2"
        Me.LblParaAdjust2Ch2.Size = New System.Drawing.Size(102, 13)
        Me.LblParaAdjust2Ch2.TabIndex = 6
        Me.LblParaAdjust2Ch2.Text = "Sensor correction 2:"
        Me.LblParaAdjust2Ch2.Visible = False
        '
        'TxtParaAdjust1Ch2
        '
        Me.TxtParaAdjust1Ch2.BackColor = System.Drawing.SystemColors.Control
        Me.TxtParaAdjust1Ch2.Enabled = False
        Me.TxtParaAdjust1Ch2.Location = New System.Drawing.Point(203, 17)
        Me.TxtParaAdjust1Ch2.Name = "TxtParaAdjust1Ch2"
        Me.TxtParaAdjust1Ch2.Size = New System.Drawing.Size(90, 20)
        Me.TxtParaAdjust1Ch2.TabIndex = 5
        Me.TxtParaAdjust1Ch2.TabStop = False
        '
        'LblParaAdjust1Ch2
        '
        Me.LblParaAdjust1Ch2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust1Ch2.AutoSize = True
        Me.LblParaAdjust1Ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaAdjust1Ch2.Location = New System.Drawing.Point(7, 20)
        Me.LblParaAdjust1Ch2.Name = "LblParaAdjust1Ch2"
        Me.LblParaAdjust1Ch2.Size = New System.Drawing.Size(165, 13)
        Me.LblParaAdjust1Ch2.TabIndex = 2
        Me.LblParaAdjust1Ch2.Text = "Sensor correction 1 - probe force:"
        '
        'GrpParaFileSetting
        '
        Me.GrpParaFileSetting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpParaFileSetting.Controls.Add(Me.TxtParaFileNr)
        Me.GrpParaFileSetting.Controls.Add(Me.LblParaFileNr)
        Me.GrpParaFileSetting.Controls.Add(Me.LblParaFilePath)
        Me.GrpParaFileSetting.Controls.Add(Me.BtnParaDir)
        Me.GrpParaFileSetting.Controls.Add(Me.TxtParaFilePath)
        Me.GrpParaFileSetting.Controls.Add(Me.LblParaFileInfo)
        Me.GrpParaFileSetting.Location = New System.Drawing.Point(7, 279)
        Me.GrpParaFileSetting.Name = "GrpParaFileSetting"
        Me.GrpParaFileSetting.Size = New System.Drawing.Size(846, 95)
        Me.GrpParaFileSetting.TabIndex = 4
        Me.GrpParaFileSetting.TabStop = False
        Me.GrpParaFileSetting.Text = "Log File Locations"
        '
        'TxtParaFileNr
        '
        Me.TxtParaFileNr.Enabled = False
        Me.TxtParaFileNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaFileNr.Location = New System.Drawing.Point(519, 50)
        Me.TxtParaFileNr.Name = "TxtParaFileNr"
        Me.TxtParaFileNr.Size = New System.Drawing.Size(114, 20)
        Me.TxtParaFileNr.TabIndex = 6
        Me.TxtParaFileNr.Visible = False
        '
        'LblParaFileNr
        '
        Me.LblParaFileNr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaFileNr.AutoSize = True
        Me.LblParaFileNr.Enabled = False
        Me.LblParaFileNr.Location = New System.Drawing.Point(349, 53)
        Me.LblParaFileNr.Name = "LblParaFileNr"
        Me.LblParaFileNr.Size = New System.Drawing.Size(124, 13)
        Me.LblParaFileNr.TabIndex = 11
        Me.LblParaFileNr.Text = "Ongoing test number"
        Me.LblParaFileNr.Visible = False
        '
        'LblParaFilePath
        '
        Me.LblParaFilePath.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaFilePath.AutoSize = True
        Me.LblParaFilePath.Location = New System.Drawing.Point(349, 26)
        Me.LblParaFilePath.Name = "LblParaFilePath"
        Me.LblParaFilePath.Size = New System.Drawing.Size(168, 13)
        Me.LblParaFilePath.TabIndex = 10
        Me.LblParaFilePath.Text = "Measurement data directory:"
        '
        'BtnParaDir
        '
        Me.BtnParaDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnParaDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnParaDir.Location = New System.Drawing.Point(755, 49)
        Me.BtnParaDir.Name = "BtnParaDir"
        Me.BtnParaDir.Size = New System.Drawing.Size(80, 22)
        Me.BtnParaDir.TabIndex = 7
        Me.BtnParaDir.Text = "Directory"
        Me.BtnParaDir.UseVisualStyleBackColor = True
        '
        'TxtParaFilePath
        '
        Me.TxtParaFilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaFilePath.Location = New System.Drawing.Point(519, 23)
        Me.TxtParaFilePath.Name = "TxtParaFilePath"
        Me.TxtParaFilePath.Size = New System.Drawing.Size(315, 20)
        Me.TxtParaFilePath.TabIndex = 5
        Me.TxtParaFilePath.Text = "C:\"
        '
        'LblParaFileInfo
        '
        Me.LblParaFileInfo.AutoSize = True
        Me.LblParaFileInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaFileInfo.Location = New System.Drawing.Point(8, 26)
        Me.LblParaFileInfo.Name = "LblParaFileInfo"
        Me.LblParaFileInfo.Size = New System.Drawing.Size(314, 39)
        Me.LblParaFileInfo.TabIndex = 1
        Me.LblParaFileInfo.Text = "The measured / computed data for each measurement will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be saved in the log file. For example, this File can view with" & _
            " Excel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and print."
        '
        'ComboParaLanguage
        '
        Me.ComboParaLanguage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboParaLanguage.Enabled = False
        Me.ComboParaLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboParaLanguage.FormattingEnabled = True
        Me.ComboParaLanguage.Items.AddRange(New Object() {"English / Englisch", "Deutsch / German"})
        Me.ComboParaLanguage.Location = New System.Drawing.Point(17, 221)
        Me.ComboParaLanguage.Name = "ComboParaLanguage"
        Me.ComboParaLanguage.Size = New System.Drawing.Size(324, 21)
        Me.ComboParaLanguage.TabIndex = 4
        Me.ComboParaLanguage.Visible = False
        '
        'GrpParaSettingMeasure
        '
        Me.GrpParaSettingMeasure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtMotorInterval)
        Me.GrpParaSettingMeasure.Controls.Add(Me.Label1)
        Me.GrpParaSettingMeasure.Controls.Add(Me.Label3)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblPara4Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblPara2Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaInterface)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtPara2Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.ComboCOM)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtPara1Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblPara3Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblPara1Motor)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaStopp3)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtParaInterval)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaStopp3Unit)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaIntervalUnit)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaStopp1Unit)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaInterval)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtParaStopp2)
        Me.GrpParaSettingMeasure.Controls.Add(Me.TxtParaStopp1)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaStopp2)
        Me.GrpParaSettingMeasure.Controls.Add(Me.LblParaStopp1)
        Me.GrpParaSettingMeasure.Location = New System.Drawing.Point(348, 37)
        Me.GrpParaSettingMeasure.Name = "GrpParaSettingMeasure"
        Me.GrpParaSettingMeasure.Size = New System.Drawing.Size(505, 236)
        Me.GrpParaSettingMeasure.TabIndex = 3
        Me.GrpParaSettingMeasure.TabStop = False
        Me.GrpParaSettingMeasure.Text = "Measurement adjustment"
        '
        'TxtMotorInterval
        '
        Me.TxtMotorInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMotorInterval.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMotorInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMotorInterval.FormattingEnabled = True
        Me.TxtMotorInterval.Items.AddRange(New Object() {"0", "10", "15", "20", "25", "30"})
        Me.TxtMotorInterval.Location = New System.Drawing.Point(367, 67)
        Me.TxtMotorInterval.Name = "TxtMotorInterval"
        Me.TxtMotorInterval.Size = New System.Drawing.Size(91, 21)
        Me.TxtMotorInterval.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(464, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Sec."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Motor on/off interval (at Method 3)"
        '
        'LblPara4Motor
        '
        Me.LblPara4Motor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPara4Motor.AutoSize = True
        Me.LblPara4Motor.Location = New System.Drawing.Point(478, 209)
        Me.LblPara4Motor.Name = "LblPara4Motor"
        Me.LblPara4Motor.Size = New System.Drawing.Size(16, 13)
        Me.LblPara4Motor.TabIndex = 14
        Me.LblPara4Motor.Text = "%"
        '
        'LblPara2Motor
        '
        Me.LblPara2Motor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPara2Motor.AutoSize = True
        Me.LblPara2Motor.Location = New System.Drawing.Point(478, 186)
        Me.LblPara2Motor.Name = "LblPara2Motor"
        Me.LblPara2Motor.Size = New System.Drawing.Size(16, 13)
        Me.LblPara2Motor.TabIndex = 13
        Me.LblPara2Motor.Text = "%"
        '
        'LblParaInterface
        '
        Me.LblParaInterface.AutoSize = True
        Me.LblParaInterface.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaInterface.Location = New System.Drawing.Point(8, 20)
        Me.LblParaInterface.Name = "LblParaInterface"
        Me.LblParaInterface.Size = New System.Drawing.Size(49, 13)
        Me.LblParaInterface.TabIndex = 9
        Me.LblParaInterface.Text = "Interface"
        '
        'TxtPara2Motor
        '
        Me.TxtPara2Motor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPara2Motor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPara2Motor.Location = New System.Drawing.Point(367, 206)
        Me.TxtPara2Motor.Name = "TxtPara2Motor"
        Me.TxtPara2Motor.Size = New System.Drawing.Size(91, 20)
        Me.TxtPara2Motor.TabIndex = 12
        Me.TxtPara2Motor.Text = "5"
        '
        'ComboCOM
        '
        Me.ComboCOM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCOM.FormattingEnabled = True
        Me.ComboCOM.Location = New System.Drawing.Point(367, 17)
        Me.ComboCOM.Name = "ComboCOM"
        Me.ComboCOM.Size = New System.Drawing.Size(91, 21)
        Me.ComboCOM.TabIndex = 8
        '
        'TxtPara1Motor
        '
        Me.TxtPara1Motor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPara1Motor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPara1Motor.Location = New System.Drawing.Point(367, 183)
        Me.TxtPara1Motor.Name = "TxtPara1Motor"
        Me.TxtPara1Motor.Size = New System.Drawing.Size(91, 20)
        Me.TxtPara1Motor.TabIndex = 11
        Me.TxtPara1Motor.Text = "85"
        '
        'LblPara3Motor
        '
        Me.LblPara3Motor.AutoSize = True
        Me.LblPara3Motor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPara3Motor.Location = New System.Drawing.Point(6, 209)
        Me.LblPara3Motor.Name = "LblPara3Motor"
        Me.LblPara3Motor.Size = New System.Drawing.Size(131, 13)
        Me.LblPara3Motor.TabIndex = 10
        Me.LblPara3Motor.Text = "Motor Stopp at Force drop"
        '
        'LblPara1Motor
        '
        Me.LblPara1Motor.AutoSize = True
        Me.LblPara1Motor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPara1Motor.Location = New System.Drawing.Point(6, 186)
        Me.LblPara1Motor.Name = "LblPara1Motor"
        Me.LblPara1Motor.Size = New System.Drawing.Size(291, 13)
        Me.LblPara1Motor.TabIndex = 9
        Me.LblPara1Motor.Text = "Motor Stopp at Force Max. Level / Gel Pt. Interval Method 3"
        '
        'LblParaStopp3
        '
        Me.LblParaStopp3.AutoSize = True
        Me.LblParaStopp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaStopp3.Location = New System.Drawing.Point(6, 157)
        Me.LblParaStopp3.Name = "LblParaStopp3"
        Me.LblParaStopp3.Size = New System.Drawing.Size(124, 13)
        Me.LblParaStopp3.TabIndex = 8
        Me.LblParaStopp3.Text = "In minutes after Gel-Time"
        '
        'TxtParaInterval
        '
        Me.TxtParaInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaInterval.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParaInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaInterval.FormattingEnabled = True
        Me.TxtParaInterval.Items.AddRange(New Object() {"1", "3", "5", "10"})
        Me.TxtParaInterval.Location = New System.Drawing.Point(367, 42)
        Me.TxtParaInterval.Name = "TxtParaInterval"
        Me.TxtParaInterval.Size = New System.Drawing.Size(91, 21)
        Me.TxtParaInterval.TabIndex = 1
        '
        'LblParaStopp3Unit
        '
        Me.LblParaStopp3Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaStopp3Unit.AutoSize = True
        Me.LblParaStopp3Unit.Location = New System.Drawing.Point(467, 157)
        Me.LblParaStopp3Unit.Name = "LblParaStopp3Unit"
        Me.LblParaStopp3Unit.Size = New System.Drawing.Size(31, 13)
        Me.LblParaStopp3Unit.TabIndex = 6
        Me.LblParaStopp3Unit.Text = "Min."
        '
        'LblParaIntervalUnit
        '
        Me.LblParaIntervalUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaIntervalUnit.AutoSize = True
        Me.LblParaIntervalUnit.Location = New System.Drawing.Point(464, 47)
        Me.LblParaIntervalUnit.Name = "LblParaIntervalUnit"
        Me.LblParaIntervalUnit.Size = New System.Drawing.Size(33, 13)
        Me.LblParaIntervalUnit.TabIndex = 7
        Me.LblParaIntervalUnit.Text = "Sec."
        '
        'LblParaStopp1Unit
        '
        Me.LblParaStopp1Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaStopp1Unit.AutoSize = True
        Me.LblParaStopp1Unit.Location = New System.Drawing.Point(474, 105)
        Me.LblParaStopp1Unit.Name = "LblParaStopp1Unit"
        Me.LblParaStopp1Unit.Size = New System.Drawing.Size(20, 13)
        Me.LblParaStopp1Unit.TabIndex = 5
        Me.LblParaStopp1Unit.Text = "°C"
        '
        'LblParaInterval
        '
        Me.LblParaInterval.AutoSize = True
        Me.LblParaInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaInterval.Location = New System.Drawing.Point(8, 45)
        Me.LblParaInterval.Name = "LblParaInterval"
        Me.LblParaInterval.Size = New System.Drawing.Size(93, 13)
        Me.LblParaInterval.TabIndex = 4
        Me.LblParaInterval.Text = "Measuring interval"
        '
        'TxtParaStopp2
        '
        Me.TxtParaStopp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaStopp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaStopp2.Location = New System.Drawing.Point(367, 150)
        Me.TxtParaStopp2.Name = "TxtParaStopp2"
        Me.TxtParaStopp2.Size = New System.Drawing.Size(91, 20)
        Me.TxtParaStopp2.TabIndex = 3
        Me.TxtParaStopp2.Text = "2"
        '
        'TxtParaStopp1
        '
        Me.TxtParaStopp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaStopp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaStopp1.Location = New System.Drawing.Point(367, 102)
        Me.TxtParaStopp1.Name = "TxtParaStopp1"
        Me.TxtParaStopp1.Size = New System.Drawing.Size(91, 20)
        Me.TxtParaStopp1.TabIndex = 2
        Me.TxtParaStopp1.Text = "10"
        '
        'LblParaStopp2
        '
        Me.LblParaStopp2.AutoSize = True
        Me.LblParaStopp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaStopp2.Location = New System.Drawing.Point(6, 141)
        Me.LblParaStopp2.Name = "LblParaStopp2"
        Me.LblParaStopp2.Size = New System.Drawing.Size(20, 13)
        Me.LblParaStopp2.TabIndex = 1
        Me.LblParaStopp2.Text = "Or"
        '
        'LblParaStopp1
        '
        Me.LblParaStopp1.AutoSize = True
        Me.LblParaStopp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaStopp1.Location = New System.Drawing.Point(6, 99)
        Me.LblParaStopp1.Name = "LblParaStopp1"
        Me.LblParaStopp1.Size = New System.Drawing.Size(323, 39)
        Me.LblParaStopp1.TabIndex = 0
        Me.LblParaStopp1.Text = "The measuring process is automatically completed with decreasing " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from the " & _
            "Probe temperature. Specify the difference of temperature " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tmax to stop measuring."
        '
        'GrpParaAdjust
        '
        Me.GrpParaAdjust.Controls.Add(Me.LblParaAdjust2Unit)
        Me.GrpParaAdjust.Controls.Add(Me.LblParaAdjust1Unit)
        Me.GrpParaAdjust.Controls.Add(Me.TxtParaAdjust2)
        Me.GrpParaAdjust.Controls.Add(Me.LblParaAdjust2)
        Me.GrpParaAdjust.Controls.Add(Me.TxtParaAdjust1)
        Me.GrpParaAdjust.Controls.Add(Me.LblParaAdjust1)
        Me.GrpParaAdjust.Location = New System.Drawing.Point(7, 37)
        Me.GrpParaAdjust.Name = "GrpParaAdjust"
        Me.GrpParaAdjust.Size = New System.Drawing.Size(335, 72)
        Me.GrpParaAdjust.TabIndex = 2
        Me.GrpParaAdjust.TabStop = False
        Me.GrpParaAdjust.Text = "Sensor correction Ch1"
        '
        'LblParaAdjust2Unit
        '
        Me.LblParaAdjust2Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust2Unit.AutoSize = True
        Me.LblParaAdjust2Unit.Location = New System.Drawing.Point(311, 48)
        Me.LblParaAdjust2Unit.Name = "LblParaAdjust2Unit"
        Me.LblParaAdjust2Unit.Size = New System.Drawing.Size(18, 13)
        Me.LblParaAdjust2Unit.TabIndex = 9
        Me.LblParaAdjust2Unit.Text = "'C"
        '
        'LblParaAdjust1Unit
        '
        Me.LblParaAdjust1Unit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust1Unit.AutoSize = True
        Me.LblParaAdjust1Unit.Location = New System.Drawing.Point(311, 20)
        Me.LblParaAdjust1Unit.Name = "LblParaAdjust1Unit"
        Me.LblParaAdjust1Unit.Size = New System.Drawing.Size(18, 13)
        Me.LblParaAdjust1Unit.TabIndex = 8
        Me.LblParaAdjust1Unit.Text = "'C"
        '
        'TxtParaAdjust2
        '
        Me.TxtParaAdjust2.BackColor = System.Drawing.SystemColors.Control
        Me.TxtParaAdjust2.Enabled = False
        Me.TxtParaAdjust2.Location = New System.Drawing.Point(203, 45)
        Me.TxtParaAdjust2.Name = "TxtParaAdjust2"
        Me.TxtParaAdjust2.Size = New System.Drawing.Size(90, 20)
        Me.TxtParaAdjust2.TabIndex = 7
        Me.TxtParaAdjust2.TabStop = False
        '
        'LblParaAdjust2
        '
        Me.LblParaAdjust2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust2.AutoSize = True
        Me.LblParaAdjust2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaAdjust2.Location = New System.Drawing.Point(7, 48)
        Me.LblParaAdjust2.Name = "LblParaAdjust2"
        Me.LblParaAdjust2.Size = New System.Drawing.Size(164, 13)
        Me.LblParaAdjust2.TabIndex = 6
        Me.LblParaAdjust2.Text = "Sensor correction 2 - probe temp:"
        '
        'TxtParaAdjust1
        '
        Me.TxtParaAdjust1.BackColor = System.Drawing.SystemColors.Control
        Me.TxtParaAdjust1.Enabled = False
        Me.TxtParaAdjust1.Location = New System.Drawing.Point(203, 17)
        Me.TxtParaAdjust1.Name = "TxtParaAdjust1"
        Me.TxtParaAdjust1.Size = New System.Drawing.Size(90, 20)
        Me.TxtParaAdjust1.TabIndex = 5
        Me.TxtParaAdjust1.TabStop = False
        '
        'LblParaAdjust1
        '
        Me.LblParaAdjust1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblParaAdjust1.AutoSize = True
        Me.LblParaAdjust1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaAdjust1.Location = New System.Drawing.Point(7, 20)
        Me.LblParaAdjust1.Name = "LblParaAdjust1"
        Me.LblParaAdjust1.Size = New System.Drawing.Size(146, 13)
        Me.LblParaAdjust1.TabIndex = 2
        Me.LblParaAdjust1.Text = "Sensor correction 1 - heating:"
        '
        'LblParaLanguage
        '
        Me.LblParaLanguage.AutoSize = True
        Me.LblParaLanguage.Enabled = False
        Me.LblParaLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParaLanguage.Location = New System.Drawing.Point(14, 205)
        Me.LblParaLanguage.Name = "LblParaLanguage"
        Me.LblParaLanguage.Size = New System.Drawing.Size(63, 13)
        Me.LblParaLanguage.TabIndex = 2
        Me.LblParaLanguage.Text = "Language"
        Me.LblParaLanguage.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.GrpCh1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(891, 572)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Measurement"
        '
        'GrpCh1
        '
        Me.GrpCh1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCh1.Controls.Add(Me.RBtnCh1Method3)
        Me.GrpCh1.Controls.Add(Me.LblMethode)
        Me.GrpCh1.Controls.Add(Me.TxtCh1StartForce)
        Me.GrpCh1.Controls.Add(Me.TxtCh1MotorState)
        Me.GrpCh1.Controls.Add(Me.LblCh1StartForce)
        Me.GrpCh1.Controls.Add(Me.LblMotorState)
        Me.GrpCh1.Controls.Add(Me.TxtCh1ProdForce)
        Me.GrpCh1.Controls.Add(Me.LblCh1ProdForce)
        Me.GrpCh1.Controls.Add(Me.RBtnCh1Method2)
        Me.GrpCh1.Controls.Add(Me.RBtnCh1Method1)
        Me.GrpCh1.Controls.Add(Me.BtnCh1StopTest)
        Me.GrpCh1.Controls.Add(Me.BtnCh1StartTest)
        Me.GrpCh1.Controls.Add(Me.TxtCh1TestTime)
        Me.GrpCh1.Controls.Add(Me.TxtCh1ProdTemp)
        Me.GrpCh1.Controls.Add(Me.TxtCh1StateMeasure)
        Me.GrpCh1.Controls.Add(Me.TxtCh1StateHeat)
        Me.GrpCh1.Controls.Add(Me.LblCh1LogFile)
        Me.GrpCh1.Controls.Add(Me.TxtCh1LogFile)
        Me.GrpCh1.Controls.Add(Me.LblCh1StateHeat)
        Me.GrpCh1.Controls.Add(Me.LblCh1StateMeasure)
        Me.GrpCh1.Controls.Add(Me.CheckCh1Temp)
        Me.GrpCh1.Controls.Add(Me.CheckCh1Heat)
        Me.GrpCh1.Controls.Add(Me.ChartCh1)
        Me.GrpCh1.Controls.Add(Me.LblCh1ProdTemp)
        Me.GrpCh1.Controls.Add(Me.LblCh1TestTime)
        Me.GrpCh1.Controls.Add(Me.TxtCh1GelTime)
        Me.GrpCh1.Controls.Add(Me.LblCh1GelTime)
        Me.GrpCh1.Controls.Add(Me.TxtCh1TestQuant)
        Me.GrpCh1.Controls.Add(Me.LblCh1TestQuant)
        Me.GrpCh1.Controls.Add(Me.TxtCh1MixRatio)
        Me.GrpCh1.Controls.Add(Me.LblCh1MixRatio)
        Me.GrpCh1.Controls.Add(Me.TxtCh1TestStart)
        Me.GrpCh1.Controls.Add(Me.LblCh1TestStart)
        Me.GrpCh1.Controls.Add(Me.TxtCh1TestDate)
        Me.GrpCh1.Controls.Add(Me.LblCh1TestDate)
        Me.GrpCh1.Controls.Add(Me.TxtCh1ChargeNr)
        Me.GrpCh1.Controls.Add(Me.LblCh1ChargeNr)
        Me.GrpCh1.Controls.Add(Me.TxtCh1TestNr)
        Me.GrpCh1.Controls.Add(Me.LblCh1TestNr)
        Me.GrpCh1.Controls.Add(Me.TxtCh1Product)
        Me.GrpCh1.Controls.Add(Me.LblCh1Product)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
