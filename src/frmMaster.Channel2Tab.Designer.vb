Imports System.Diagnostics

Imports System.Data.OleDb
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting     ' VS2010: add reference to System.Windows.Forms.DataVisualization.dll


Partial Public Class frmMaster
    Inherits System.Windows.Forms.Form

    '*******************************************************
    '*******************************************************
    '* Component initializations                                          
    '*******************************************************
    '*******************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.CmbToGelTimeMeas.TabIndex = 69
        Me.CmbToGelTimeMeas.Text = "30"

        '
        ' CmbToIdleTimeMeas
        '
        Me.CmbToIdleTimeMeas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbToIdleTimeMeas.FormattingEnabled = True
        Me.CmbToIdleTimeMeas.Items.AddRange(New Object() {"30", "60", "120", "180"})
        Me.CmbToIdleTimeMeas.Location = New System.Drawing.Point(76, 37)
        Me.CmbToIdleTimeMeas.Name = "CmbToIdleTimeMeas"
        Me.CmbToIdleTimeMeas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbToIdleTimeMeas.Size = New System.Drawing.Size(72, 21)
        Me.CmbToIdleTimeMeas.TabIndex = 68
        Me.CmbToIdleTimeMeas.Text = "30"
        '
        ' TxtCh2StartForce
        '
        Me.TxtCh2StartForce.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2StartForce.Enabled = False
        Me.TxtCh2StartForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2StartForce.Location = New System.Drawing.Point(412, 86)
        Me.TxtCh2StartForce.Name = "TxtCh2StartForce"
        Me.TxtCh2StartForce.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2StartForce.TabIndex = 59
        Me.TxtCh2StartForce.TabStop = False
        '
        'TxtCh2MotorState
        '
        Me.TxtCh2MotorState.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2MotorState.AutoSize = True
        Me.TxtCh2MotorState.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2MotorState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2MotorState.Location = New System.Drawing.Point(6, 353)
        Me.TxtCh2MotorState.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh2MotorState.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh2MotorState.Name = "TxtCh2MotorState"
        Me.TxtCh2MotorState.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh2MotorState.TabIndex = 67
        Me.TxtCh2MotorState.UseVisualStyleBackColor = False
        '
        ' LblCh2StartForce
        '
        Me.LblCh2StartForce.AutoSize = True
        Me.LblCh2StartForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2StartForce.Location = New System.Drawing.Point(333, 90)
        Me.LblCh2StartForce.Name = "LblCh2StartForce"
        Me.LblCh2StartForce.Size = New System.Drawing.Size(79, 13)
        Me.LblCh2StartForce.TabIndex = 60
        Me.LblCh2StartForce.Text = "Start Force [%]:"
        '
        ' Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 337)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Motor State:"
        '
        ' TxtCh2IdleForce
        '
        Me.TxtCh2IdleForce.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2IdleForce.AutoSize = True
        Me.TxtCh2IdleForce.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2IdleForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2IdleForce.ForeColor = System.Drawing.Color.Green
        Me.TxtCh2IdleForce.Location = New System.Drawing.Point(221, 36)
        Me.TxtCh2IdleForce.MaximumSize = New System.Drawing.Size(50, 22)
        Me.TxtCh2IdleForce.MinimumSize = New System.Drawing.Size(50, 20)
        Me.TxtCh2IdleForce.Name = "TxtCh2IdleForce"
        Me.TxtCh2IdleForce.Size = New System.Drawing.Size(50, 20)
        Me.TxtCh2IdleForce.TabIndex = 65
        Me.TxtCh2IdleForce.UseVisualStyleBackColor = False
        '
        ' LblCh2ProdForce
        '
        Me.LblCh2ProdForce.AutoSize = True
        Me.LblCh2ProdForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2ProdForce.ForeColor = System.Drawing.Color.Green
        Me.LblCh2ProdForce.Location = New System.Drawing.Point(230, 17)
        Me.LblCh2ProdForce.Name = "LblCh2ProdForce"
        Me.LblCh2ProdForce.Size = New System.Drawing.Size(34, 13)
        Me.LblCh2ProdForce.TabIndex = 64
        Me.LblCh2ProdForce.Text = "Force"
        '
        ' RBtnCh2Method2
        '
        Me.RBtnCh2Method2.AutoSize = True
        Me.RBtnCh2Method2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCh2Method2.Location = New System.Drawing.Point(216, 89)
        Me.RBtnCh2Method2.Name = "RBtnCh2Method2"
        Me.RBtnCh2Method2.Size = New System.Drawing.Size(114, 17)
        Me.RBtnCh2Method2.TabIndex = 63
        Me.RBtnCh2Method2.Text = "Measure Method 2"
        Me.RBtnCh2Method2.UseVisualStyleBackColor = True
        '
        ' RBtnCh2Method1
        '
        Me.RBtnCh2Method1.AutoSize = True
        Me.RBtnCh2Method1.Checked = True
        Me.RBtnCh2Method1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCh2Method1.Location = New System.Drawing.Point(99, 89)
        Me.RBtnCh2Method1.Name = "RBtnCh2Method1"
        Me.RBtnCh2Method1.Size = New System.Drawing.Size(114, 17)
        Me.RBtnCh2Method1.TabIndex = 62
        Me.RBtnCh2Method1.TabStop = True
        Me.RBtnCh2Method1.Text = "Measure Method 1"
        Me.RBtnCh2Method1.UseVisualStyleBackColor = True
        '
        ' BtnCh2StopTest
        '
        Me.BtnCh2StopTest.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCh2StopTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh2StopTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh2StopTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCh2StopTest.Location = New System.Drawing.Point(6, 84)
        Me.BtnCh2StopTest.Name = "BtnCh2StopTest"
        Me.BtnCh2StopTest.Size = New System.Drawing.Size(64, 22)
        Me.BtnCh2StopTest.TabIndex = 61
        Me.BtnCh2StopTest.Tag = ""
        Me.BtnCh2StopTest.Text = "Stop"
        Me.BtnCh2StopTest.UseVisualStyleBackColor = False
        '
        ' BtnCh2StartIdle
        '
        Me.BtnCh2StartIdle.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCh2StartIdle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh2StartIdle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh2StartIdle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCh2StartIdle.Location = New System.Drawing.Point(6, 38)
        Me.BtnCh2StartIdle.Name = "BtnCh2StartIdle"
        Me.BtnCh2StartIdle.Size = New System.Drawing.Size(64, 22)
        Me.BtnCh2StartIdle.TabIndex = 9
        Me.BtnCh2StartIdle.Text = "Idle"
        Me.BtnCh2StartIdle.UseVisualStyleBackColor = False
        '
        ' TxtCh2IdleTime
        '
        Me.TxtCh2IdleTime.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2IdleTime.AutoSize = True
        Me.TxtCh2IdleTime.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2IdleTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2IdleTime.Location = New System.Drawing.Point(152, 36)
        Me.TxtCh2IdleTime.MaximumSize = New System.Drawing.Size(65, 22)
        Me.TxtCh2IdleTime.MinimumSize = New System.Drawing.Size(65, 20)
        Me.TxtCh2IdleTime.Name = "TxtCh2IdleTime"
        Me.TxtCh2IdleTime.Size = New System.Drawing.Size(65, 20)
        Me.TxtCh2IdleTime.TabIndex = 60
        Me.TxtCh2IdleTime.UseVisualStyleBackColor = False
        '
        ' TxtCh2IdleTemp
        '
        Me.TxtCh2IdleTemp.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2IdleTemp.AutoSize = True
        Me.TxtCh2IdleTemp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2IdleTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2IdleTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCh2IdleTemp.Location = New System.Drawing.Point(274, 36)
        Me.TxtCh2IdleTemp.MaximumSize = New System.Drawing.Size(50, 22)
        Me.TxtCh2IdleTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.TxtCh2IdleTemp.Name = "TxtCh2IdleTemp"
        Me.TxtCh2IdleTemp.Size = New System.Drawing.Size(50, 20)
        Me.TxtCh2IdleTemp.TabIndex = 59
        Me.TxtCh2IdleTemp.UseVisualStyleBackColor = False
        '
        ' TxtCh2StateMeasure
        '
        Me.TxtCh2StateMeasure.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2StateMeasure.AutoSize = True
        Me.TxtCh2StateMeasure.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2StateMeasure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2StateMeasure.Location = New System.Drawing.Point(6, 308)
        Me.TxtCh2StateMeasure.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh2StateMeasure.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh2StateMeasure.Name = "TxtCh2StateMeasure"
        Me.TxtCh2StateMeasure.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh2StateMeasure.TabIndex = 58
        Me.TxtCh2StateMeasure.UseVisualStyleBackColor = False
        '
        ' TxtCh2StateHeat
        '
        Me.TxtCh2StateHeat.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2StateHeat.AutoSize = True
        Me.TxtCh2StateHeat.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2StateHeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2StateHeat.Location = New System.Drawing.Point(6, 264)
        Me.TxtCh2StateHeat.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh2StateHeat.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh2StateHeat.Name = "TxtCh2StateHeat"
        Me.TxtCh2StateHeat.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh2StateHeat.TabIndex = 57
        Me.TxtCh2StateHeat.UseVisualStyleBackColor = False
        '
        ' LblCh2LogFile
        '
        Me.LblCh2LogFile.AutoSize = True
        Me.LblCh2LogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2LogFile.Location = New System.Drawing.Point(6, 136)
        Me.LblCh2LogFile.Name = "LblCh2LogFile"
        Me.LblCh2LogFile.Size = New System.Drawing.Size(50, 13)
        Me.LblCh2LogFile.TabIndex = 56
        Me.LblCh2LogFile.Text = "Log. File:"
        '
        ' TxtCh2LogFile
        '
        Me.TxtCh2LogFile.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2LogFile.Enabled = False
        Me.TxtCh2LogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2LogFile.Location = New System.Drawing.Point(99, 133)
        Me.TxtCh2LogFile.Name = "TxtCh2LogFile"
        Me.TxtCh2LogFile.Size = New System.Drawing.Size(382, 20)
        Me.TxtCh2LogFile.TabIndex = 55
        '
        ' LblCh2StateHeat
        '
        Me.LblCh2StateHeat.AutoSize = True
        Me.LblCh2StateHeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2StateHeat.Location = New System.Drawing.Point(6, 248)
        Me.LblCh2StateHeat.Name = "LblCh2StateHeat"
        Me.LblCh2StateHeat.Size = New System.Drawing.Size(75, 13)
        Me.LblCh2StateHeat.TabIndex = 54
        Me.LblCh2StateHeat.Text = "Heating State:"
        '
        ' Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 292)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Measuring State:"
        '
        ' CheckCh2Temp
        '
        Me.CheckCh2Temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckCh2Temp.AutoSize = True
        Me.CheckCh2Temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCh2Temp.Location = New System.Drawing.Point(492, 15)
        Me.CheckCh2Temp.Name = "CheckCh2Temp"
        Me.CheckCh2Temp.Size = New System.Drawing.Size(142, 17)
        Me.CheckCh2Temp.TabIndex = 15
        Me.CheckCh2Temp.Text = "With Probe Temperature"
        Me.CheckCh2Temp.UseVisualStyleBackColor = True
        '
        ' CheckCh2Heat
        '
        Me.CheckCh2Heat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckCh2Heat.AutoSize = True
        Me.CheckCh2Heat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCh2Heat.Location = New System.Drawing.Point(651, 15)
        Me.CheckCh2Heat.Name = "CheckCh2Heat"
        Me.CheckCh2Heat.Size = New System.Drawing.Size(88, 17)
        Me.CheckCh2Heat.TabIndex = 16
        Me.CheckCh2Heat.Text = "With Heating"
        Me.CheckCh2Heat.UseVisualStyleBackColor = True
        '
        'ChartCh2
        '
        Me.ChartCh2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartCh2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChartCh2.BorderlineColor = System.Drawing.Color.DarkGray
        Me.ChartCh2.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisX.MinorTickMark.Enabled = True
        ChartArea1.AxisX.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisX.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea1.AxisX.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea1.AxisX.ScrollBar.Size = 15.0R
        ChartArea1.AxisX.Title = "Measuring Time [Min.]"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX2.LabelStyle.Enabled = False
        ChartArea1.AxisX2.MajorGrid.Enabled = False
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Blue
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisY.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisY.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea1.AxisY.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea1.AxisY.ScrollBar.Size = 15.0R
        ChartArea1.AxisY.Title = "Temperature [°C]"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea1.AxisY2.Interval = 10.0R
        ChartArea1.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Green
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.MajorGrid.Interval = 10.0R
        ChartArea1.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Green
        ChartArea1.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.YellowGreen
        ChartArea1.AxisY2.Maximum = 100.0R
        ChartArea1.AxisY2.Minimum = 0R
        ChartArea1.AxisY2.MinorGrid.Interval = 5.0R
        ChartArea1.AxisY2.MinorGrid.LineColor = System.Drawing.Color.Lime
        ChartArea1.AxisY2.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea1.AxisY2.Title = "Force [%]"
        ChartArea1.AxisY2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.Green
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea1.CursorX.Interval = 0R
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorX.LineColor = System.Drawing.Color.Firebrick
        ChartArea1.CursorX.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea1.CursorY.Interval = 0R
        ChartArea1.CursorY.LineColor = System.Drawing.Color.Firebrick
        ChartArea1.CursorY.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 86.0!
        ChartArea1.InnerPlotPosition.Width = 86.0!
        ChartArea1.InnerPlotPosition.X = 5.0!
        ChartArea1.InnerPlotPosition.Y = 2.0!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 90.0!
        ChartArea1.Position.Width = 96.0!
        ChartArea1.Position.X = 4.0!
        ChartArea1.Position.Y = 3.0!
        Me.ChartCh2.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend1.MaximumAutoSize = 40.0!
        Legend1.Name = "Legend1"
        Me.ChartCh2.Legends.Add(Legend1)
        Me.ChartCh2.Location = New System.Drawing.Point(99, 157)
        Me.ChartCh2.Name = "ChartCh2"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Color = System.Drawing.Color.Blue
        Series1.Legend = "Legend1"
        Series1.LegendText = "Temperature"
        Series1.Name = "Series0"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Color = System.Drawing.Color.Green
        Series2.Legend = "Legend1"
        Series2.LegendText = "Force"
        Series2.Name = "Series1"
        Series2.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Red
        Series3.Legend = "Legend1"
        Series3.LegendText = "Gel Pt."
        Series3.Name = "Series2"
        Series3.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series3.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Color = System.Drawing.Color.DarkGreen
        Series4.Legend = "Legend1"
        Series4.LegendText = "Gel Pt. calibrated"
        Series4.Name = "Series4"
        Series4.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series4.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ChartCh2.Series.Add(Series1)
        Me.ChartCh2.Series.Add(Series2)
        Me.ChartCh2.Series.Add(Series3)
        Me.ChartCh2.Series.Add(Series4)
        Me.ChartCh2.Size = New System.Drawing.Size(766, 386)
        Me.ChartCh2.TabIndex = 24
        Me.ChartCh2.TabStop = False
        Me.ChartCh2.Text = "Chart1"
        '
        ' LblCh2ProdTemp
        '
        Me.LblCh2ProdTemp.AutoSize = True
        Me.LblCh2ProdTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2ProdTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCh2ProdTemp.Location = New System.Drawing.Point(281, 17)
        Me.LblCh2ProdTemp.Name = "LblCh2ProdTemp"
        Me.LblCh2ProdTemp.Size = New System.Drawing.Size(37, 13)
        Me.LblCh2ProdTemp.TabIndex = 44
        Me.LblCh2ProdTemp.Text = "Temp."
        '
        ' LblCh2TestTime
        '
        Me.LblCh2TestTime.AutoSize = True
        Me.LblCh2TestTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2TestTime.Location = New System.Drawing.Point(151, 16)
        Me.LblCh2TestTime.Name = "LblCh2TestTime"
        Me.LblCh2TestTime.Size = New System.Drawing.Size(71, 13)
        Me.LblCh2TestTime.TabIndex = 42
        Me.LblCh2TestTime.Text = "Elapsed Time"
        '
        ' TxtCh2TestQuant
        '
        Me.TxtCh2TestQuant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2TestQuant.Location = New System.Drawing.Point(412, 14)
        Me.TxtCh2TestQuant.Name = "TxtCh2TestQuant"
        Me.TxtCh2TestQuant.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2TestQuant.TabIndex = 5
        Me.TxtCh2TestQuant.Text = "..."
        Me.TxtCh2TestQuant.Visible = False
        '
        ' LblCh2TestQuant
        '
        Me.LblCh2TestQuant.AutoSize = True
        Me.LblCh2TestQuant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2TestQuant.Location = New System.Drawing.Point(333, 17)
        Me.LblCh2TestQuant.Name = "LblCh2TestQuant"
        Me.LblCh2TestQuant.Size = New System.Drawing.Size(73, 13)
        Me.LblCh2TestQuant.TabIndex = 29
        Me.LblCh2TestQuant.Text = "Test Quantity:"
        Me.LblCh2TestQuant.Visible = False
        '
        ' TxtCh2TestStart
        '
        Me.TxtCh2TestStart.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2TestStart.Enabled = False
        Me.TxtCh2TestStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2TestStart.Location = New System.Drawing.Point(412, 61)
        Me.TxtCh2TestStart.Name = "TxtCh2TestStart"
        Me.TxtCh2TestStart.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2TestStart.TabIndex = 7
        Me.TxtCh2TestStart.TabStop = False
        '
        ' LblCh2TestStart
        '
        Me.LblCh2TestStart.AutoSize = True
        Me.LblCh2TestStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2TestStart.Location = New System.Drawing.Point(334, 64)
        Me.LblCh2TestStart.Name = "LblCh2TestStart"
        Me.LblCh2TestStart.Size = New System.Drawing.Size(58, 13)
        Me.LblCh2TestStart.TabIndex = 23
        Me.LblCh2TestStart.Text = "Start Time:"
        '
        ' TxtCh2TestDate
        '
        Me.TxtCh2TestDate.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2TestDate.Enabled = False
        Me.TxtCh2TestDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2TestDate.Location = New System.Drawing.Point(412, 37)
        Me.TxtCh2TestDate.Name = "TxtCh2TestDate"
        Me.TxtCh2TestDate.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2TestDate.TabIndex = 6
        Me.TxtCh2TestDate.TabStop = False
        '
        ' LblCh2TestDate
        '
        Me.LblCh2TestDate.AutoSize = True
        Me.LblCh2TestDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2TestDate.Location = New System.Drawing.Point(335, 40)
        Me.LblCh2TestDate.Name = "LblCh2TestDate"
        Me.LblCh2TestDate.Size = New System.Drawing.Size(57, 13)
        Me.LblCh2TestDate.TabIndex = 19
        Me.LblCh2TestDate.Text = "Test Date:"
        '
        ' TxtCh2Product
        '
        Me.TxtCh2Product.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCh2Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2Product.Location = New System.Drawing.Point(99, 111)
        Me.TxtCh2Product.Name = "TxtCh2Product"
        Me.TxtCh2Product.Size = New System.Drawing.Size(382, 20)
        Me.TxtCh2Product.TabIndex = 1
        '
        ' LblCh2Product
        '
        Me.LblCh2Product.AutoSize = True
        Me.LblCh2Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2Product.Location = New System.Drawing.Point(6, 114)
        Me.LblCh2Product.Name = "LblCh2Product"
        Me.LblCh2Product.Size = New System.Drawing.Size(38, 13)
        Me.LblCh2Product.TabIndex = 1
        Me.LblCh2Product.Text = "Probe:"
        '
        ' GrpCh2TempHeat
        '
        Me.GrpCh2TempHeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2Alarm)
        Me.GrpCh2TempHeat.Controls.Add(Me.LblCh2Alarm)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2SetHeatSV1)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2tTmax)
        Me.GrpCh2TempHeat.Controls.Add(Me.LblCh2tTmax)
        Me.GrpCh2TempHeat.Controls.Add(Me.BtnCh2SetHeatSV1)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2Tmax)
        Me.GrpCh2TempHeat.Controls.Add(Me.LblCh2Tmax)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2StartTemp)
        Me.GrpCh2TempHeat.Controls.Add(Me.LblCh2StartTemp)
        Me.GrpCh2TempHeat.Controls.Add(Me.LblCh2GetHeatSV1)
        Me.GrpCh2TempHeat.Controls.Add(Me.TxtCh2GetHeatSV1)
        Me.GrpCh2TempHeat.Location = New System.Drawing.Point(492, 41)
        Me.GrpCh2TempHeat.Name = "GrpCh2TempHeat"
        Me.GrpCh2TempHeat.Size = New System.Drawing.Size(374, 112)
        Me.GrpCh2TempHeat.TabIndex = 50
        Me.GrpCh2TempHeat.TabStop = False
        Me.GrpCh2TempHeat.Text = "Probe Temperature / Heating"
        '
        ' TxtCh2Alarm
        '
        Me.TxtCh2Alarm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2Alarm.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2Alarm.AutoSize = True
        Me.TxtCh2Alarm.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2Alarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2Alarm.Location = New System.Drawing.Point(140, 69)
        Me.TxtCh2Alarm.MaximumSize = New System.Drawing.Size(71, 22)
        Me.TxtCh2Alarm.MinimumSize = New System.Drawing.Size(71, 20)
        Me.TxtCh2Alarm.Name = "TxtCh2Alarm"
        Me.TxtCh2Alarm.Size = New System.Drawing.Size(71, 20)
        Me.TxtCh2Alarm.TabIndex = 58
        Me.TxtCh2Alarm.TabStop = True
        Me.TxtCh2Alarm.UseVisualStyleBackColor = False
        '
        ' LblCh2Alarm
        '
        Me.LblCh2Alarm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh2Alarm.AutoSize = True
        Me.LblCh2Alarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2Alarm.Location = New System.Drawing.Point(8, 73)
        Me.LblCh2Alarm.Name = "LblCh2Alarm"
        Me.LblCh2Alarm.Size = New System.Drawing.Size(76, 13)
        Me.LblCh2Alarm.TabIndex = 39
        Me.LblCh2Alarm.Text = "Alarm Heating:"
        '
        ' TxtCh2SetHeatSV1
        '
        Me.TxtCh2SetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2SetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2SetHeatSV1.Location = New System.Drawing.Point(310, 20)
        Me.TxtCh2SetHeatSV1.MaxLength = 5
        Me.TxtCh2SetHeatSV1.Name = "TxtCh2SetHeatSV1"
        Me.TxtCh2SetHeatSV1.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh2SetHeatSV1.TabIndex = 4
        '
        'TxtCh2tTmax
        '
        Me.TxtCh2tTmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2tTmax.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2tTmax.Enabled = False
        Me.TxtCh2tTmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2tTmax.Location = New System.Drawing.Point(310, 70)
        Me.TxtCh2tTmax.Name = "TxtCh2tTmax"
        Me.TxtCh2tTmax.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh2tTmax.TabIndex = 7
        Me.TxtCh2tTmax.TabStop = False
        '
        ' LblCh2tTmax
        '
        Me.LblCh2tTmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh2tTmax.AutoSize = True
        Me.LblCh2tTmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2tTmax.Location = New System.Drawing.Point(225, 73)
        Me.LblCh2tTmax.Name = "LblCh2tTmax"
        Me.LblCh2tTmax.Size = New System.Drawing.Size(51, 13)
        Me.LblCh2tTmax.TabIndex = 37
        Me.LblCh2tTmax.Text = "t (T max):"
        '
        ' BtnCh2SetHeatSV1
        '
        Me.BtnCh2SetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCh2SetHeatSV1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh2SetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh2SetHeatSV1.Location = New System.Drawing.Point(225, 18)
        Me.BtnCh2SetHeatSV1.Name = "BtnCh2SetHeatSV1"
        Me.BtnCh2SetHeatSV1.Size = New System.Drawing.Size(80, 22)
        Me.BtnCh2SetHeatSV1.TabIndex = 5
        Me.BtnCh2SetHeatSV1.Text = "SET SV1 ['C]"
        Me.BtnCh2SetHeatSV1.UseVisualStyleBackColor = True
        '
        ' TxtCh2Tmax
        '
        Me.TxtCh2Tmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2Tmax.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2Tmax.Enabled = False
        Me.TxtCh2Tmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2Tmax.Location = New System.Drawing.Point(310, 45)
        Me.TxtCh2Tmax.Name = "TxtCh2Tmax"
        Me.TxtCh2Tmax.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh2Tmax.TabIndex = 6
        Me.TxtCh2Tmax.TabStop = False
        '
        ' LblCh2Tmax
        '
        Me.LblCh2Tmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh2Tmax.AutoSize = True
        Me.LblCh2Tmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2Tmax.Location = New System.Drawing.Point(225, 48)
        Me.LblCh2Tmax.Name = "LblCh2Tmax"
        Me.LblCh2Tmax.Size = New System.Drawing.Size(62, 13)
        Me.LblCh2Tmax.TabIndex = 33
        Me.LblCh2Tmax.Text = "T max in 'C:"
        '
        ' TxtCh2StartTemp
        '
        Me.TxtCh2StartTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2StartTemp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2StartTemp.Enabled = False
        Me.TxtCh2StartTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2StartTemp.Location = New System.Drawing.Point(141, 45)
        Me.TxtCh2StartTemp.Name = "TxtCh2StartTemp"
        Me.TxtCh2StartTemp.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2StartTemp.TabIndex = 2
        Me.TxtCh2StartTemp.TabStop = False
        '
        ' LblCh2StartTemp
        '
        Me.LblCh2StartTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh2StartTemp.AutoSize = True
        Me.LblCh2StartTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2StartTemp.Location = New System.Drawing.Point(8, 48)
        Me.LblCh2StartTemp.Name = "LblCh2StartTemp"
        Me.LblCh2StartTemp.Size = New System.Drawing.Size(83, 13)
        Me.LblCh2StartTemp.TabIndex = 31
        Me.LblCh2StartTemp.Text = "Start Temp. ['C]:"
        '
        ' LblCh2GetHeatSV1
        '
        Me.LblCh2GetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh2GetHeatSV1.AutoSize = True
        Me.LblCh2GetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2GetHeatSV1.Location = New System.Drawing.Point(8, 25)
        Me.LblCh2GetHeatSV1.Name = "LblCh2GetHeatSV1"
        Me.LblCh2GetHeatSV1.Size = New System.Drawing.Size(121, 13)
        Me.LblCh2GetHeatSV1.TabIndex = 27
        Me.LblCh2GetHeatSV1.Text = "Heating Temp. SV1 ['C]:"
        '
        ' TxtCh2GetHeatSV1
        '
        Me.TxtCh2GetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh2GetHeatSV1.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2GetHeatSV1.Enabled = False
        Me.TxtCh2GetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2GetHeatSV1.Location = New System.Drawing.Point(141, 20)
        Me.TxtCh2GetHeatSV1.Name = "TxtCh2GetHeatSV1"
        Me.TxtCh2GetHeatSV1.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh2GetHeatSV1.TabIndex = 1
        Me.TxtCh2GetHeatSV1.TabStop = False
        '
        ' TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(891, 572)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "Selected Measurement"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.ChartLogForce)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(885, 553)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Measurement"
        '
        'ChartLogForce
        '
        Me.ChartLogForce.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartLogForce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChartLogForce.BorderlineColor = System.Drawing.Color.DarkGray
        Me.ChartLogForce.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea2.AxisX.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisX.MinorTickMark.Enabled = True
        ChartArea2.AxisX.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea2.AxisX.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea2.AxisX.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea2.AxisX.ScrollBar.Size = 15.0R
        ChartArea2.AxisX.Title = "Measuring Time [Min.]"
        ChartArea2.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisX2.LabelStyle.Enabled = False
        ChartArea2.AxisX2.MajorGrid.Enabled = False
        ChartArea2.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Blue
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.AxisY.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea2.AxisY.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea2.AxisY.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea2.AxisY.ScrollBar.Size = 15.0R
        ChartArea2.AxisY.Title = "Temperature [°C]"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea2.AxisY2.Interval = 10.0R
        ChartArea2.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Green
        ChartArea2.AxisY2.MajorGrid.Enabled = False
        ChartArea2.AxisY2.MajorGrid.Interval = 10.0R
        ChartArea2.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Green
        ChartArea2.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.YellowGreen
        ChartArea2.AxisY2.Maximum = 100.0R
        ChartArea2.AxisY2.Minimum = 0R
        ChartArea2.AxisY2.MinorGrid.Interval = 5.0R
        ChartArea2.AxisY2.MinorGrid.LineColor = System.Drawing.Color.Lime
        ChartArea2.AxisY2.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea2.AxisY2.Title = "Force [%]"
        ChartArea2.AxisY2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        ChartArea2.AxisY2.TitleForeColor = System.Drawing.Color.Green
        ChartArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea2.CursorX.Interval = 0R
        ChartArea2.CursorX.IsUserEnabled = True
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorX.LineColor = System.Drawing.Color.Firebrick
        ChartArea2.CursorX.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea2.CursorY.Interval = 0R
        ChartArea2.CursorY.LineColor = System.Drawing.Color.Firebrick
        ChartArea2.CursorY.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea2.InnerPlotPosition.Auto = False
        ChartArea2.InnerPlotPosition.Height = 86.0!
        ChartArea2.InnerPlotPosition.Width = 86.0!
        ChartArea2.InnerPlotPosition.X = 5.0!
        ChartArea2.InnerPlotPosition.Y = 2.0!
        ChartArea2.Name = "ChartArea1"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 90.0!
        ChartArea2.Position.Width = 96.0!
        ChartArea2.Position.X = 4.0!
        ChartArea2.Position.Y = 3.0!
        Me.ChartLogForce.ChartAreas.Add(ChartArea2)
        Legend2.BackColor = System.Drawing.Color.Transparent
        Legend2.DockedToChartArea = "ChartArea1"
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend2.MaximumAutoSize = 80.0!
        Legend2.Name = "Legend1"
        Me.ChartLogForce.Legends.Add(Legend2)
        Me.ChartLogForce.Location = New System.Drawing.Point(6, 19)
        Me.ChartLogForce.Name = "ChartLogForce"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Color = System.Drawing.Color.Blue
        Series5.Legend = "Legend1"
        Series5.LegendText = "Temperature"
        Series5.Name = "Series0"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Color = System.Drawing.Color.Green
        Series6.Legend = "Legend1"
        Series6.LegendText = "Force"
        Series6.Name = "Series1"
        Series6.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series6.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Red
        Series7.Legend = "Legend1"
        Series7.LegendText = "Gel Pt."
        Series7.Name = "Series2"
        Series7.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series7.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ChartLogForce.Series.Add(Series5)
        Me.ChartLogForce.Series.Add(Series6)
        Me.ChartLogForce.Series.Add(Series7)
        Me.ChartLogForce.Size = New System.Drawing.Size(873, 517)
        Me.ChartLogForce.TabIndex = 25
        Me.ChartLogForce.TabStop = False
        Me.ChartLogForce.Text = "Chart1"
        '
        ' TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.GrpProtokoll)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(891, 572)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Log Data"
        '
        ' GrpProtokoll
        '
        Me.GrpProtokoll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpProtokoll.Controls.Add(Me.BtnProtDel)
        Me.GrpProtokoll.Controls.Add(Me.BtnProtDeSelect)
        Me.GrpProtokoll.Controls.Add(Me.BtnProtShow)
        Me.GrpProtokoll.Controls.Add(Me.DataGridView1)
        Me.GrpProtokoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpProtokoll.Location = New System.Drawing.Point(7, 6)
        Me.GrpProtokoll.Name = "GrpProtokoll"
        Me.GrpProtokoll.Size = New System.Drawing.Size(871, 550)
        Me.GrpProtokoll.TabIndex = 1
        Me.GrpProtokoll.TabStop = False
        Me.GrpProtokoll.Text = "Log Data"
        '
        'BtnProtDel
        '
        Me.BtnProtDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProtDel.ForeColor = System.Drawing.Color.Firebrick
        Me.BtnProtDel.Location = New System.Drawing.Point(92, 20)
        Me.BtnProtDel.Name = "BtnProtDel"
        Me.BtnProtDel.Size = New System.Drawing.Size(80, 22)
        Me.BtnProtDel.TabIndex = 10
        Me.BtnProtDel.Text = "Delete"
        Me.BtnProtDel.UseVisualStyleBackColor = True
        '
        'BtnProtDeSelect
        '
        Me.BtnProtDeSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProtDeSelect.Location = New System.Drawing.Point(6, 20)
        Me.BtnProtDeSelect.Name = "BtnProtDeSelect"
        Me.BtnProtDeSelect.Size = New System.Drawing.Size(80, 22)
        Me.BtnProtDeSelect.TabIndex = 9
        Me.BtnProtDeSelect.Text = "Deselect"
        Me.BtnProtDeSelect.UseVisualStyleBackColor = True
        '
        'BtnProtShow
        '
        Me.BtnProtShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProtShow.Location = New System.Drawing.Point(178, 20)
        Me.BtnProtShow.Name = "BtnProtShow"
        Me.BtnProtShow.Size = New System.Drawing.Size(80, 22)
        Me.BtnProtShow.TabIndex = 8
        Me.BtnProtShow.Text = "Show"
        Me.BtnProtShow.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightGray
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.Location = New System.Drawing.Point(6, 48)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Size = New System.Drawing.Size(860, 496)
        Me.DataGridView1.TabIndex = 1
        '
        ' TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.GroupBox8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(891, 572)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Entwicklungstests"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.GroupBoxInterfaceCh2)
        Me.GroupBox8.Controls.Add(Me.GrpBoxChart)
        Me.GroupBox8.Controls.Add(Me.GrpBoxInterfaceCh1)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(871, 550)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Entwicklungstests"
        '
        ' GroupBoxInterfaceCh2
        '
        Me.GroupBoxInterfaceCh2.Controls.Add(Me.GrpBoxGetValue2)
        Me.GroupBoxInterfaceCh2.Controls.Add(Me.GrpBoxSetValue2)
        Me.GroupBoxInterfaceCh2.ForeColor = System.Drawing.Color.Green
        Me.GroupBoxInterfaceCh2.Location = New System.Drawing.Point(7, 210)
        Me.GroupBoxInterfaceCh2.Name = "GroupBoxInterfaceCh2"
        Me.GroupBoxInterfaceCh2.Size = New System.Drawing.Size(462, 175)
        Me.GroupBoxInterfaceCh2.TabIndex = 15
        Me.GroupBoxInterfaceCh2.TabStop = False
        Me.GroupBoxInterfaceCh2.Text = "Interface-Test Ch2 (Force)"
        '
        ' GrpBoxGetValue2
        '
        Me.GrpBoxGetValue2.Controls.Add(Me.btnCorr1valCh2)
        Me.GrpBoxGetValue2.Controls.Add(Me.btnPVvalCh2)
        Me.GrpBoxGetValue2.Controls.Add(Me.btnSVvalCh2)
        Me.GrpBoxGetValue2.Location = New System.Drawing.Point(8, 85)
        Me.GrpBoxGetValue2.Name = "GrpBoxGetValue2"
        Me.GrpBoxGetValue2.Size = New System.Drawing.Size(442, 81)
        Me.GrpBoxGetValue2.TabIndex = 16
        Me.GrpBoxGetValue2.TabStop = False
        Me.GrpBoxGetValue2.Text = "Wert lesen"
        '
        'btnCorr1valCh2
        '
        Me.btnCorr1valCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr1valCh2.Location = New System.Drawing.Point(223, 19)
        Me.btnCorr1valCh2.Name = "btnCorr1valCh2"
        Me.btnCorr1valCh2.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr1valCh2.TabIndex = 12
        Me.btnCorr1valCh2.Text = "Sensor Korr.?"
        Me.btnCorr1valCh2.UseVisualStyleBackColor = True

    End Sub

End Class
