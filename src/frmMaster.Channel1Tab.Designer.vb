Partial Class frmMaster
    Inherits System.Windows.Forms.Form

    'NOTE: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()

        Me.GrpCh1.Controls.Add(Me.GrpCh1TempHeat)
        Me.GrpCh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCh1.Location = New System.Drawing.Point(8, 6)
        Me.GrpCh1.Name = "GrpCh1"
        Me.GrpCh1.Size = New System.Drawing.Size(871, 550)
        Me.GrpCh1.TabIndex = 1
        Me.GrpCh1.TabStop = False
        Me.GrpCh1.Text = "Measurement"
        '
        'RBtnCh1Method3
        '
        Me.RBtnCh1Method3.AutoSize = True
        Me.RBtnCh1Method3.BackColor = System.Drawing.Color.NavajoWhite
        Me.RBtnCh1Method3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCh1Method3.Location = New System.Drawing.Point(247, 110)
        Me.RBtnCh1Method3.Name = "RBtnCh1Method3"
        Me.RBtnCh1Method3.Size = New System.Drawing.Size(70, 17)
        Me.RBtnCh1Method3.TabIndex = 69
        Me.RBtnCh1Method3.Text = "Method 3"
        Me.RBtnCh1Method3.UseVisualStyleBackColor = False
        '
        'LblMethode
        '
        Me.LblMethode.AutoSize = True
        Me.LblMethode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMethode.Location = New System.Drawing.Point(6, 112)
        Me.LblMethode.Name = "LblMethode"
        Me.LblMethode.Size = New System.Drawing.Size(74, 13)
        Me.LblMethode.TabIndex = 68
        Me.LblMethode.Text = "Measurement:"
        '
        'TxtCh1StartForce
        '
        Me.TxtCh1StartForce.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1StartForce.Enabled = False
        Me.TxtCh1StartForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1StartForce.Location = New System.Drawing.Point(412, 111)
        Me.TxtCh1StartForce.Name = "TxtCh1StartForce"
        Me.TxtCh1StartForce.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1StartForce.TabIndex = 59
        Me.TxtCh1StartForce.TabStop = False
        '
        'TxtCh1MotorState
        '
        Me.TxtCh1MotorState.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1MotorState.AutoSize = True
        Me.TxtCh1MotorState.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1MotorState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1MotorState.Location = New System.Drawing.Point(6, 353)
        Me.TxtCh1MotorState.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1MotorState.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1MotorState.Name = "TxtCh1MotorState"
        Me.TxtCh1MotorState.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1MotorState.TabIndex = 67
        Me.TxtCh1MotorState.UseVisualStyleBackColor = False
        '
        'LblCh1StartForce
        '
        Me.LblCh1StartForce.AutoSize = True
        Me.LblCh1StartForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1StartForce.Location = New System.Drawing.Point(335, 114)
        Me.LblCh1StartForce.Name = "LblCh1StartForce"
        Me.LblCh1StartForce.Size = New System.Drawing.Size(79, 13)
        Me.LblCh1StartForce.TabIndex = 60
        Me.LblCh1StartForce.Text = "Start Force [%]:"
        '
        'LblMotorState
        '
        Me.LblMotorState.AutoSize = True
        Me.LblMotorState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMotorState.Location = New System.Drawing.Point(6, 337)
        Me.LblMotorState.Name = "LblMotorState"
        Me.LblMotorState.Size = New System.Drawing.Size(65, 13)
        Me.LblMotorState.TabIndex = 66
        Me.LblMotorState.Text = "Motor State:"
        '
        'TxtCh1ProdForce
        '
        Me.TxtCh1ProdForce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1ProdForce.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1ProdForce.AutoSize = True
        Me.TxtCh1ProdForce.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1ProdForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1ProdForce.ForeColor = System.Drawing.Color.Green
        Me.TxtCh1ProdForce.Location = New System.Drawing.Point(6, 483)
        Me.TxtCh1ProdForce.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1ProdForce.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1ProdForce.Name = "TxtCh1ProdForce"
        Me.TxtCh1ProdForce.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1ProdForce.TabIndex = 65
        Me.TxtCh1ProdForce.UseVisualStyleBackColor = False
        '
        'LblCh1ProdForce
        '
        Me.LblCh1ProdForce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCh1ProdForce.AutoSize = True
        Me.LblCh1ProdForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1ProdForce.ForeColor = System.Drawing.Color.Green
        Me.LblCh1ProdForce.Location = New System.Drawing.Point(6, 467)
        Me.LblCh1ProdForce.Name = "LblCh1ProdForce"
        Me.LblCh1ProdForce.Size = New System.Drawing.Size(68, 13)
        Me.LblCh1ProdForce.TabIndex = 64
        Me.LblCh1ProdForce.Text = "Probe Force:"
        '
        'RBtnCh1Method2
        '
        Me.RBtnCh1Method2.AutoSize = True
        Me.RBtnCh1Method2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCh1Method2.Location = New System.Drawing.Point(171, 110)
        Me.RBtnCh1Method2.Name = "RBtnCh1Method2"
        Me.RBtnCh1Method2.Size = New System.Drawing.Size(70, 17)
        Me.RBtnCh1Method2.TabIndex = 63
        Me.RBtnCh1Method2.Text = "Method 2"
        Me.RBtnCh1Method2.UseVisualStyleBackColor = True
        '
        'RBtnCh1Method1
        '
        Me.RBtnCh1Method1.AutoSize = True
        Me.RBtnCh1Method1.Checked = True
        Me.RBtnCh1Method1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBtnCh1Method1.Location = New System.Drawing.Point(99, 110)
        Me.RBtnCh1Method1.Name = "RBtnCh1Method1"
        Me.RBtnCh1Method1.Size = New System.Drawing.Size(70, 17)
        Me.RBtnCh1Method1.TabIndex = 62
        Me.RBtnCh1Method1.TabStop = True
        Me.RBtnCh1Method1.Text = "Method 1"
        Me.RBtnCh1Method1.UseVisualStyleBackColor = True
        '
        'BtnCh1StopTest
        '
        Me.BtnCh1StopTest.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCh1StopTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh1StopTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh1StopTest.ForeColor = System.Drawing.Color.Red
        Me.BtnCh1StopTest.Location = New System.Drawing.Point(6, 185)
        Me.BtnCh1StopTest.Name = "BtnCh1StopTest"
        Me.BtnCh1StopTest.Size = New System.Drawing.Size(84, 22)
        Me.BtnCh1StopTest.TabIndex = 61
        Me.BtnCh1StopTest.Tag = ""
        Me.BtnCh1StopTest.Text = "Stop"
        Me.BtnCh1StopTest.UseVisualStyleBackColor = False
        '
        'BtnCh1StartTest
        '
        Me.BtnCh1StartTest.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCh1StartTest.FlatAppearance.BorderSize = 2
        Me.BtnCh1StartTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh1StartTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh1StartTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCh1StartTest.Location = New System.Drawing.Point(6, 157)
        Me.BtnCh1StartTest.Name = "BtnCh1StartTest"
        Me.BtnCh1StartTest.Size = New System.Drawing.Size(84, 22)
        Me.BtnCh1StartTest.TabIndex = 9
        Me.BtnCh1StartTest.Text = "Start"
        Me.BtnCh1StartTest.UseVisualStyleBackColor = False
        '
        'TxtCh1TestTime
        '
        Me.TxtCh1TestTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1TestTime.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1TestTime.AutoSize = True
        Me.TxtCh1TestTime.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1TestTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1TestTime.Location = New System.Drawing.Point(6, 523)
        Me.TxtCh1TestTime.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1TestTime.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1TestTime.Name = "TxtCh1TestTime"
        Me.TxtCh1TestTime.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1TestTime.TabIndex = 60
        Me.TxtCh1TestTime.UseVisualStyleBackColor = False
        '
        'TxtCh1ProdTemp
        '
        Me.TxtCh1ProdTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1ProdTemp.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1ProdTemp.AutoSize = True
        Me.TxtCh1ProdTemp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1ProdTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1ProdTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCh1ProdTemp.Location = New System.Drawing.Point(6, 442)
        Me.TxtCh1ProdTemp.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1ProdTemp.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1ProdTemp.Name = "TxtCh1ProdTemp"
        Me.TxtCh1ProdTemp.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1ProdTemp.TabIndex = 59
        Me.TxtCh1ProdTemp.UseVisualStyleBackColor = False
        '
        'TxtCh1StateMeasure
        '
        Me.TxtCh1StateMeasure.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1StateMeasure.AutoSize = True
        Me.TxtCh1StateMeasure.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1StateMeasure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1StateMeasure.Location = New System.Drawing.Point(6, 308)
        Me.TxtCh1StateMeasure.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1StateMeasure.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1StateMeasure.Name = "TxtCh1StateMeasure"
        Me.TxtCh1StateMeasure.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1StateMeasure.TabIndex = 58
        Me.TxtCh1StateMeasure.UseVisualStyleBackColor = False
        '
        'TxtCh1StateHeat
        '
        Me.TxtCh1StateHeat.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1StateHeat.AutoSize = True
        Me.TxtCh1StateHeat.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1StateHeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1StateHeat.Location = New System.Drawing.Point(6, 264)
        Me.TxtCh1StateHeat.MaximumSize = New System.Drawing.Size(84, 22)
        Me.TxtCh1StateHeat.MinimumSize = New System.Drawing.Size(84, 20)
        Me.TxtCh1StateHeat.Name = "TxtCh1StateHeat"
        Me.TxtCh1StateHeat.Size = New System.Drawing.Size(84, 20)
        Me.TxtCh1StateHeat.TabIndex = 57
        Me.TxtCh1StateHeat.UseVisualStyleBackColor = False
        '
        'LblCh1LogFile
        '
        Me.LblCh1LogFile.AutoSize = True
        Me.LblCh1LogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1LogFile.Location = New System.Drawing.Point(6, 136)
        Me.LblCh1LogFile.Name = "LblCh1LogFile"
        Me.LblCh1LogFile.Size = New System.Drawing.Size(50, 13)
        Me.LblCh1LogFile.TabIndex = 56
        Me.LblCh1LogFile.Text = "Log. File:"
        '
        'TxtCh1LogFile
        '
        Me.TxtCh1LogFile.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1LogFile.Enabled = False
        Me.TxtCh1LogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1LogFile.Location = New System.Drawing.Point(99, 133)
        Me.TxtCh1LogFile.Name = "TxtCh1LogFile"
        Me.TxtCh1LogFile.Size = New System.Drawing.Size(382, 20)
        Me.TxtCh1LogFile.TabIndex = 55
        '
        'LblCh1StateHeat
        '
        Me.LblCh1StateHeat.AutoSize = True
        Me.LblCh1StateHeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1StateHeat.Location = New System.Drawing.Point(6, 248)
        Me.LblCh1StateHeat.Name = "LblCh1StateHeat"
        Me.LblCh1StateHeat.Size = New System.Drawing.Size(75, 13)
        Me.LblCh1StateHeat.TabIndex = 54
        Me.LblCh1StateHeat.Text = "Heating State:"
        '
        'LblCh1StateMeasure
        '
        Me.LblCh1StateMeasure.AutoSize = True
        Me.LblCh1StateMeasure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1StateMeasure.Location = New System.Drawing.Point(6, 292)
        Me.LblCh1StateMeasure.Name = "LblCh1StateMeasure"
        Me.LblCh1StateMeasure.Size = New System.Drawing.Size(87, 13)
        Me.LblCh1StateMeasure.TabIndex = 53
        Me.LblCh1StateMeasure.Text = "Measuring State:"
        '
        'CheckCh1Temp
        '
        Me.CheckCh1Temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckCh1Temp.AutoSize = True
        Me.CheckCh1Temp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCh1Temp.Location = New System.Drawing.Point(492, 15)
        Me.CheckCh1Temp.Name = "CheckCh1Temp"
        Me.CheckCh1Temp.Size = New System.Drawing.Size(142, 17)
        Me.CheckCh1Temp.TabIndex = 15
        Me.CheckCh1Temp.Text = "With Probe Temperature"
        Me.CheckCh1Temp.UseVisualStyleBackColor = True
        '
        'CheckCh1Heat
        '
        Me.CheckCh1Heat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckCh1Heat.AutoSize = True
        Me.CheckCh1Heat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCh1Heat.Location = New System.Drawing.Point(651, 15)
        Me.CheckCh1Heat.Name = "CheckCh1Heat"
        Me.CheckCh1Heat.Size = New System.Drawing.Size(88, 17)
        Me.CheckCh1Heat.TabIndex = 16
        Me.CheckCh1Heat.Text = "With Heating"
        Me.CheckCh1Heat.UseVisualStyleBackColor = True
        '
        'ChartCh1
        '
        Me.ChartCh1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartCh1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChartCh1.BorderlineColor = System.Drawing.Color.DarkGray
        Me.ChartCh1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea8.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea8.AxisX.MinorGrid.Enabled = True
        ChartArea8.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea8.AxisX.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisX.MinorTickMark.Enabled = True
        ChartArea8.AxisX.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea8.AxisX.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea8.AxisX.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea8.AxisX.ScrollBar.Size = 15.0R
        ChartArea8.AxisX.Title = "Measuring Time [Min.]"
        ChartArea8.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea8.AxisX2.LabelStyle.Enabled = False
        ChartArea8.AxisX2.MajorGrid.Enabled = False
        ChartArea8.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Blue
        ChartArea8.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea8.AxisY.ScrollBar.BackColor = System.Drawing.SystemColors.Control
        ChartArea8.AxisY.ScrollBar.ButtonColor = System.Drawing.SystemColors.ScrollBar
        ChartArea8.AxisY.ScrollBar.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea8.AxisY.ScrollBar.Size = 15.0R
        ChartArea8.AxisY.Title = "Temperature [°C]"
        ChartArea8.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea8.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea8.AxisY2.Interval = 10.0R
        ChartArea8.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.Green
        ChartArea8.AxisY2.MajorGrid.Enabled = False
        ChartArea8.AxisY2.MajorGrid.Interval = 10.0R
        ChartArea8.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Green
        ChartArea8.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.YellowGreen
        ChartArea8.AxisY2.Maximum = 100.0R
        ChartArea8.AxisY2.Minimum = 0.0R
        ChartArea8.AxisY2.MinorGrid.Interval = 5.0R
        ChartArea8.AxisY2.MinorGrid.LineColor = System.Drawing.Color.Lime
        ChartArea8.AxisY2.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea8.AxisY2.Title = "Force [%]"
        ChartArea8.AxisY2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        ChartArea8.AxisY2.TitleForeColor = System.Drawing.Color.Green
        ChartArea8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChartArea8.CursorX.Interval = 0.0R
        ChartArea8.CursorX.IsUserEnabled = True
        ChartArea8.CursorX.IsUserSelectionEnabled = True
        ChartArea8.CursorX.LineColor = System.Drawing.Color.Firebrick
        ChartArea8.CursorX.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea8.CursorY.Interval = 0.0R
        ChartArea8.CursorY.LineColor = System.Drawing.Color.Firebrick
        ChartArea8.CursorY.SelectionColor = System.Drawing.Color.LightSteelBlue
        ChartArea8.InnerPlotPosition.Auto = False
        ChartArea8.InnerPlotPosition.Height = 86.0!
        ChartArea8.InnerPlotPosition.Width = 86.0!
        ChartArea8.InnerPlotPosition.X = 5.0!
        ChartArea8.InnerPlotPosition.Y = 2.0!
        ChartArea8.Name = "ChartArea1"
        ChartArea8.Position.Auto = False
        ChartArea8.Position.Height = 90.0!
        ChartArea8.Position.Width = 96.0!
        ChartArea8.Position.X = 4.0!
        ChartArea8.Position.Y = 3.0!
        Me.ChartCh1.ChartAreas.Add(ChartArea8)
        Legend8.BackColor = System.Drawing.Color.Transparent
        Legend8.DockedToChartArea = "ChartArea1"
        Legend8.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend8.MaximumAutoSize = 40.0!
        Legend8.Name = "Legend1"
        Me.ChartCh1.Legends.Add(Legend8)
        Me.ChartCh1.Location = New System.Drawing.Point(99, 157)
        Me.ChartCh1.Name = "ChartCh1"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series8.Color = System.Drawing.Color.Blue
        Series8.Legend = "Legend1"
        Series8.LegendText = "Temperature"
        Series8.Name = "Series0"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series9.Color = System.Drawing.Color.Green
        Series9.Legend = "Legend1"
        Series9.LegendText = "Force"
        Series9.Name = "Series1"
        Series9.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series9.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.Red
        Series10.Legend = "Legend1"
        Series10.LegendText = "Gel Pt."
        Series10.Name = "Series2"
        Series10.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series10.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series11.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series11.Color = System.Drawing.Color.DarkGreen
        Series11.Legend = "Legend1"
        Series11.LegendText = "Gel Pt. calibrated"
        Series11.Name = "Series4"
        Series11.XAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series11.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ChartCh1.Series.Add(Series8)
        Me.ChartCh1.Series.Add(Series9)
        Me.ChartCh1.Series.Add(Series10)
        Me.ChartCh1.Series.Add(Series11)
        Me.ChartCh1.Size = New System.Drawing.Size(766, 386)
        Me.ChartCh1.TabIndex = 24
        Me.ChartCh1.TabStop = False
        Me.ChartCh1.Text = "Chart1"
        '
        'LblCh1ProdTemp
        '
        Me.LblCh1ProdTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCh1ProdTemp.AutoSize = True
        Me.LblCh1ProdTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1ProdTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCh1ProdTemp.Location = New System.Drawing.Point(6, 426)
        Me.LblCh1ProdTemp.Name = "LblCh1ProdTemp"
        Me.LblCh1ProdTemp.Size = New System.Drawing.Size(71, 13)
        Me.LblCh1ProdTemp.TabIndex = 44
        Me.LblCh1ProdTemp.Text = "Probe Temp.:"
        '
        'LblCh1TestTime
        '
        Me.LblCh1TestTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCh1TestTime.AutoSize = True
        Me.LblCh1TestTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1TestTime.Location = New System.Drawing.Point(6, 508)
        Me.LblCh1TestTime.Name = "LblCh1TestTime"
        Me.LblCh1TestTime.Size = New System.Drawing.Size(85, 13)
        Me.LblCh1TestTime.TabIndex = 42
        Me.LblCh1TestTime.Text = "Measuring Time:"
        '
        'TxtCh1GelTime
        '
        Me.TxtCh1GelTime.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1GelTime.Enabled = False
        Me.TxtCh1GelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1GelTime.Location = New System.Drawing.Point(412, 86)
        Me.TxtCh1GelTime.Name = "TxtCh1GelTime"
        Me.TxtCh1GelTime.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1GelTime.TabIndex = 8
        Me.TxtCh1GelTime.TabStop = False
        '
        'LblCh1GelTime
        '
        Me.LblCh1GelTime.AutoSize = True
        Me.LblCh1GelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1GelTime.Location = New System.Drawing.Point(335, 91)
        Me.LblCh1GelTime.Name = "LblCh1GelTime"
        Me.LblCh1GelTime.Size = New System.Drawing.Size(52, 13)
        Me.LblCh1GelTime.TabIndex = 35
        Me.LblCh1GelTime.Text = "Gel Time:"
        '
        'TxtCh1TestQuant
        '
        Me.TxtCh1TestQuant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1TestQuant.Location = New System.Drawing.Point(412, 14)
        Me.TxtCh1TestQuant.Name = "TxtCh1TestQuant"
        Me.TxtCh1TestQuant.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1TestQuant.TabIndex = 5
        '
        'LblCh1TestQuant
        '
        Me.LblCh1TestQuant.AutoSize = True
        Me.LblCh1TestQuant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1TestQuant.Location = New System.Drawing.Point(333, 17)
        Me.LblCh1TestQuant.Name = "LblCh1TestQuant"
        Me.LblCh1TestQuant.Size = New System.Drawing.Size(73, 13)
        Me.LblCh1TestQuant.TabIndex = 29
        Me.LblCh1TestQuant.Text = "Test Quantity:"
        '
        'TxtCh1MixRatio
        '
        Me.TxtCh1MixRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1MixRatio.Location = New System.Drawing.Point(99, 86)
        Me.TxtCh1MixRatio.Name = "TxtCh1MixRatio"
        Me.TxtCh1MixRatio.Size = New System.Drawing.Size(142, 20)
        Me.TxtCh1MixRatio.TabIndex = 4
        '
        'LblCh1MixRatio
        '
        Me.LblCh1MixRatio.AutoSize = True
        Me.LblCh1MixRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1MixRatio.Location = New System.Drawing.Point(6, 89)
        Me.LblCh1MixRatio.Name = "LblCh1MixRatio"
        Me.LblCh1MixRatio.Size = New System.Drawing.Size(68, 13)
        Me.LblCh1MixRatio.TabIndex = 25
        Me.LblCh1MixRatio.Text = "Mixing Ratio:"
        '
        'TxtCh1TestStart
        '
        Me.TxtCh1TestStart.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1TestStart.Enabled = False
        Me.TxtCh1TestStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1TestStart.Location = New System.Drawing.Point(412, 61)
        Me.TxtCh1TestStart.Name = "TxtCh1TestStart"
        Me.TxtCh1TestStart.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1TestStart.TabIndex = 7
        Me.TxtCh1TestStart.TabStop = False
        '
        'LblCh1TestStart
        '
        Me.LblCh1TestStart.AutoSize = True
        Me.LblCh1TestStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1TestStart.Location = New System.Drawing.Point(334, 64)
        Me.LblCh1TestStart.Name = "LblCh1TestStart"
        Me.LblCh1TestStart.Size = New System.Drawing.Size(58, 13)
        Me.LblCh1TestStart.TabIndex = 23
        Me.LblCh1TestStart.Text = "Start Time:"
        '
        'TxtCh1TestDate
        '
        Me.TxtCh1TestDate.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1TestDate.Enabled = False
        Me.TxtCh1TestDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1TestDate.Location = New System.Drawing.Point(412, 37)
        Me.TxtCh1TestDate.Name = "TxtCh1TestDate"
        Me.TxtCh1TestDate.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1TestDate.TabIndex = 6
        Me.TxtCh1TestDate.TabStop = False
        '
        'LblCh1TestDate
        '
        Me.LblCh1TestDate.AutoSize = True
        Me.LblCh1TestDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1TestDate.Location = New System.Drawing.Point(335, 40)
        Me.LblCh1TestDate.Name = "LblCh1TestDate"
        Me.LblCh1TestDate.Size = New System.Drawing.Size(57, 13)
        Me.LblCh1TestDate.TabIndex = 19
        Me.LblCh1TestDate.Text = "Test Date:"
        '
        'TxtCh1ChargeNr
        '
        Me.TxtCh1ChargeNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1ChargeNr.Location = New System.Drawing.Point(99, 37)
        Me.TxtCh1ChargeNr.Name = "TxtCh1ChargeNr"
        Me.TxtCh1ChargeNr.Size = New System.Drawing.Size(142, 20)
        Me.TxtCh1ChargeNr.TabIndex = 2
        '
        'LblCh1ChargeNr
        '
        Me.LblCh1ChargeNr.AutoSize = True
        Me.LblCh1ChargeNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1ChargeNr.Location = New System.Drawing.Point(6, 40)
        Me.LblCh1ChargeNr.Name = "LblCh1ChargeNr"
        Me.LblCh1ChargeNr.Size = New System.Drawing.Size(61, 13)
        Me.LblCh1ChargeNr.TabIndex = 17
        Me.LblCh1ChargeNr.Text = "Charge Nr.:"
        '
        'TxtCh1TestNr
        '
        Me.TxtCh1TestNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1TestNr.Location = New System.Drawing.Point(99, 61)
        Me.TxtCh1TestNr.Name = "TxtCh1TestNr"
        Me.TxtCh1TestNr.Size = New System.Drawing.Size(142, 20)
        Me.TxtCh1TestNr.TabIndex = 3
        '
        'LblCh1TestNr
        '
        Me.LblCh1TestNr.AutoSize = True
        Me.LblCh1TestNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1TestNr.Location = New System.Drawing.Point(6, 64)
        Me.LblCh1TestNr.Name = "LblCh1TestNr"
        Me.LblCh1TestNr.Size = New System.Drawing.Size(48, 13)
        Me.LblCh1TestNr.TabIndex = 15
        Me.LblCh1TestNr.Text = "Test Nr.:"
        '
        'TxtCh1Product
        '
        Me.TxtCh1Product.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCh1Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1Product.Location = New System.Drawing.Point(99, 14)
        Me.TxtCh1Product.Name = "TxtCh1Product"
        Me.TxtCh1Product.Size = New System.Drawing.Size(228, 20)
        Me.TxtCh1Product.TabIndex = 1
        '
        'LblCh1Product
        '
        Me.LblCh1Product.AutoSize = True
        Me.LblCh1Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1Product.Location = New System.Drawing.Point(6, 17)
        Me.LblCh1Product.Name = "LblCh1Product"
        Me.LblCh1Product.Size = New System.Drawing.Size(38, 13)
        Me.LblCh1Product.TabIndex = 1
        Me.LblCh1Product.Text = "Probe:"
        '
        'GrpCh1TempHeat
        '
        Me.GrpCh1TempHeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1Alarm)
        Me.GrpCh1TempHeat.Controls.Add(Me.LblCh1Alarm)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1SetHeatSV1)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1tTmax)
        Me.GrpCh1TempHeat.Controls.Add(Me.LblCh1tTmax)
        Me.GrpCh1TempHeat.Controls.Add(Me.BtnCh1SetHeatSV1)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1Tmax)
        Me.GrpCh1TempHeat.Controls.Add(Me.LblCh1Tmax)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1StartTemp)
        Me.GrpCh1TempHeat.Controls.Add(Me.LblCh1StartTemp)
        Me.GrpCh1TempHeat.Controls.Add(Me.LblCh1GetHeatSV1)
        Me.GrpCh1TempHeat.Controls.Add(Me.TxtCh1GetHeatSV1)
        Me.GrpCh1TempHeat.Location = New System.Drawing.Point(492, 41)
        Me.GrpCh1TempHeat.Name = "GrpCh1TempHeat"
        Me.GrpCh1TempHeat.Size = New System.Drawing.Size(374, 112)
        Me.GrpCh1TempHeat.TabIndex = 50
        Me.GrpCh1TempHeat.TabStop = False
        Me.GrpCh1TempHeat.Text = "Probe Temperature / Heating"
        '
        'TxtCh1Alarm
        '
        Me.TxtCh1Alarm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1Alarm.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh1Alarm.AutoSize = True
        Me.TxtCh1Alarm.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1Alarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1Alarm.Location = New System.Drawing.Point(140, 69)
        Me.TxtCh1Alarm.MaximumSize = New System.Drawing.Size(71, 22)
        Me.TxtCh1Alarm.MinimumSize = New System.Drawing.Size(71, 20)
        Me.TxtCh1Alarm.Name = "TxtCh1Alarm"
        Me.TxtCh1Alarm.Size = New System.Drawing.Size(71, 20)
        Me.TxtCh1Alarm.TabIndex = 58
        Me.TxtCh1Alarm.TabStop = True
        Me.TxtCh1Alarm.UseVisualStyleBackColor = False
        '
        'LblCh1Alarm
        '
        Me.LblCh1Alarm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh1Alarm.AutoSize = True
        Me.LblCh1Alarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1Alarm.Location = New System.Drawing.Point(8, 73)
        Me.LblCh1Alarm.Name = "LblCh1Alarm"
        Me.LblCh1Alarm.Size = New System.Drawing.Size(76, 13)
        Me.LblCh1Alarm.TabIndex = 39
        Me.LblCh1Alarm.Text = "Alarm Heating:"
        '
        'TxtCh1SetHeatSV1
        '
        Me.TxtCh1SetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1SetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1SetHeatSV1.Location = New System.Drawing.Point(310, 20)
        Me.TxtCh1SetHeatSV1.MaxLength = 5
        Me.TxtCh1SetHeatSV1.Name = "TxtCh1SetHeatSV1"
        Me.TxtCh1SetHeatSV1.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh1SetHeatSV1.TabIndex = 4
        '
        'TxtCh1tTmax
        '
        Me.TxtCh1tTmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1tTmax.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1tTmax.Enabled = False
        Me.TxtCh1tTmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1tTmax.Location = New System.Drawing.Point(310, 70)
        Me.TxtCh1tTmax.Name = "TxtCh1tTmax"
        Me.TxtCh1tTmax.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh1tTmax.TabIndex = 7
        Me.TxtCh1tTmax.TabStop = False
        '
        'LblCh1tTmax
        '
        Me.LblCh1tTmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh1tTmax.AutoSize = True
        Me.LblCh1tTmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1tTmax.Location = New System.Drawing.Point(225, 73)
        Me.LblCh1tTmax.Name = "LblCh1tTmax"
        Me.LblCh1tTmax.Size = New System.Drawing.Size(51, 13)
        Me.LblCh1tTmax.TabIndex = 37
        Me.LblCh1tTmax.Text = "t (T max):"
        '
        'BtnCh1SetHeatSV1
        '
        Me.BtnCh1SetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCh1SetHeatSV1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh1SetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh1SetHeatSV1.Location = New System.Drawing.Point(225, 18)
        Me.BtnCh1SetHeatSV1.Name = "BtnCh1SetHeatSV1"
        Me.BtnCh1SetHeatSV1.Size = New System.Drawing.Size(80, 22)
        Me.BtnCh1SetHeatSV1.TabIndex = 5
        Me.BtnCh1SetHeatSV1.Text = "SET SV1 ['C]"
        Me.BtnCh1SetHeatSV1.UseVisualStyleBackColor = True
        '
        'TxtCh1Tmax
        '
        Me.TxtCh1Tmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1Tmax.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1Tmax.Enabled = False
        Me.TxtCh1Tmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1Tmax.Location = New System.Drawing.Point(310, 45)
        Me.TxtCh1Tmax.Name = "TxtCh1Tmax"
        Me.TxtCh1Tmax.Size = New System.Drawing.Size(56, 20)
        Me.TxtCh1Tmax.TabIndex = 6
        Me.TxtCh1Tmax.TabStop = False
        '
        'LblCh1Tmax
        '
        Me.LblCh1Tmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh1Tmax.AutoSize = True
        Me.LblCh1Tmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1Tmax.Location = New System.Drawing.Point(225, 48)
        Me.LblCh1Tmax.Name = "LblCh1Tmax"
        Me.LblCh1Tmax.Size = New System.Drawing.Size(62, 13)
        Me.LblCh1Tmax.TabIndex = 33
        Me.LblCh1Tmax.Text = "T max in 'C:"
        '
        'TxtCh1StartTemp
        '
        Me.TxtCh1StartTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1StartTemp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1StartTemp.Enabled = False
        Me.TxtCh1StartTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1StartTemp.Location = New System.Drawing.Point(141, 45)
        Me.TxtCh1StartTemp.Name = "TxtCh1StartTemp"
        Me.TxtCh1StartTemp.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1StartTemp.TabIndex = 2
        Me.TxtCh1StartTemp.TabStop = False
        '
        'LblCh1StartTemp
        '
        Me.LblCh1StartTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh1StartTemp.AutoSize = True
        Me.LblCh1StartTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1StartTemp.Location = New System.Drawing.Point(8, 48)
        Me.LblCh1StartTemp.Name = "LblCh1StartTemp"
        Me.LblCh1StartTemp.Size = New System.Drawing.Size(83, 13)
        Me.LblCh1StartTemp.TabIndex = 31
        Me.LblCh1StartTemp.Text = "Start Temp. ['C]:"
        '
        'LblCh1GetHeatSV1
        '
        Me.LblCh1GetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCh1GetHeatSV1.AutoSize = True
        Me.LblCh1GetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh1GetHeatSV1.Location = New System.Drawing.Point(8, 25)
        Me.LblCh1GetHeatSV1.Name = "LblCh1GetHeatSV1"
        Me.LblCh1GetHeatSV1.Size = New System.Drawing.Size(121, 13)
        Me.LblCh1GetHeatSV1.TabIndex = 27
        Me.LblCh1GetHeatSV1.Text = "Heating Temp. SV1 ['C]:"
        '
        'TxtCh1GetHeatSV1
        '
        Me.TxtCh1GetHeatSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCh1GetHeatSV1.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh1GetHeatSV1.Enabled = False
        Me.TxtCh1GetHeatSV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh1GetHeatSV1.Location = New System.Drawing.Point(141, 20)
        Me.TxtCh1GetHeatSV1.Name = "TxtCh1GetHeatSV1"
        Me.TxtCh1GetHeatSV1.Size = New System.Drawing.Size(69, 20)
        Me.TxtCh1GetHeatSV1.TabIndex = 1
        Me.TxtCh1GetHeatSV1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.GrpCh2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(891, 572)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Calibration"
        '
        'GrpCh2
        '
        Me.GrpCh2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCh2.Controls.Add(Me.TxtCh2GelForce)
        Me.GrpCh2.Controls.Add(Me.TxtCh2GelTime)
        Me.GrpCh2.Controls.Add(Me.TxtCh2GelTemp)
        Me.GrpCh2.Controls.Add(Me.LblCh2Start)
        Me.GrpCh2.Controls.Add(Me.BtnCh2StartGel)
        Me.GrpCh2.Controls.Add(Me.LblToTimeMeas)
        Me.GrpCh2.Controls.Add(Me.CmbToGelTimeMeas)
        Me.GrpCh2.Controls.Add(Me.CmbToIdleTimeMeas)
        Me.GrpCh2.Controls.Add(Me.TxtCh2StartForce)
        Me.GrpCh2.Controls.Add(Me.TxtCh2MotorState)
        Me.GrpCh2.Controls.Add(Me.LblCh2StartForce)
        Me.GrpCh2.Controls.Add(Me.Label2)
        Me.GrpCh2.Controls.Add(Me.TxtCh2IdleForce)
        Me.GrpCh2.Controls.Add(Me.LblCh2ProdForce)
        Me.GrpCh2.Controls.Add(Me.RBtnCh2Method2)
        Me.GrpCh2.Controls.Add(Me.RBtnCh2Method1)
        Me.GrpCh2.Controls.Add(Me.BtnCh2StopTest)
        Me.GrpCh2.Controls.Add(Me.BtnCh2StartIdle)
        Me.GrpCh2.Controls.Add(Me.TxtCh2IdleTime)
        Me.GrpCh2.Controls.Add(Me.TxtCh2IdleTemp)
        Me.GrpCh2.Controls.Add(Me.TxtCh2StateMeasure)
        Me.GrpCh2.Controls.Add(Me.TxtCh2StateHeat)
        Me.GrpCh2.Controls.Add(Me.LblCh2LogFile)
        Me.GrpCh2.Controls.Add(Me.TxtCh2LogFile)
        Me.GrpCh2.Controls.Add(Me.LblCh2StateHeat)
        Me.GrpCh2.Controls.Add(Me.Label6)
        Me.GrpCh2.Controls.Add(Me.CheckCh2Temp)
        Me.GrpCh2.Controls.Add(Me.CheckCh2Heat)
        Me.GrpCh2.Controls.Add(Me.ChartCh2)
        Me.GrpCh2.Controls.Add(Me.LblCh2ProdTemp)
        Me.GrpCh2.Controls.Add(Me.LblCh2TestTime)
        Me.GrpCh2.Controls.Add(Me.TxtCh2TestQuant)
        Me.GrpCh2.Controls.Add(Me.LblCh2TestQuant)
        Me.GrpCh2.Controls.Add(Me.TxtCh2TestStart)
        Me.GrpCh2.Controls.Add(Me.LblCh2TestStart)
        Me.GrpCh2.Controls.Add(Me.TxtCh2TestDate)
        Me.GrpCh2.Controls.Add(Me.LblCh2TestDate)
        Me.GrpCh2.Controls.Add(Me.TxtCh2Product)
        Me.GrpCh2.Controls.Add(Me.LblCh2Product)
        Me.GrpCh2.Controls.Add(Me.GrpCh2TempHeat)
        Me.GrpCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpCh2.Location = New System.Drawing.Point(8, 6)
        Me.GrpCh2.Name = "GrpCh2"
        Me.GrpCh2.Size = New System.Drawing.Size(871, 550)
        Me.GrpCh2.TabIndex = 2
        Me.GrpCh2.TabStop = False
        Me.GrpCh2.Text = "Calibration"
        '
        'TxtCh2GelForce
        '
        Me.TxtCh2GelForce.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2GelForce.AutoSize = True
        Me.TxtCh2GelForce.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2GelForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2GelForce.ForeColor = System.Drawing.Color.Green
        Me.TxtCh2GelForce.Location = New System.Drawing.Point(221, 61)
        Me.TxtCh2GelForce.MaximumSize = New System.Drawing.Size(50, 22)
        Me.TxtCh2GelForce.MinimumSize = New System.Drawing.Size(50, 20)
        Me.TxtCh2GelForce.Name = "TxtCh2GelForce"
        Me.TxtCh2GelForce.Size = New System.Drawing.Size(50, 20)
        Me.TxtCh2GelForce.TabIndex = 75
        Me.TxtCh2GelForce.UseVisualStyleBackColor = False
        '
        'TxtCh2GelTime
        '
        Me.TxtCh2GelTime.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2GelTime.AutoSize = True
        Me.TxtCh2GelTime.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2GelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2GelTime.Location = New System.Drawing.Point(152, 61)
        Me.TxtCh2GelTime.MaximumSize = New System.Drawing.Size(65, 22)
        Me.TxtCh2GelTime.MinimumSize = New System.Drawing.Size(65, 20)
        Me.TxtCh2GelTime.Name = "TxtCh2GelTime"
        Me.TxtCh2GelTime.Size = New System.Drawing.Size(65, 20)
        Me.TxtCh2GelTime.TabIndex = 74
        Me.TxtCh2GelTime.UseVisualStyleBackColor = False
        '
        'TxtCh2GelTemp
        '
        Me.TxtCh2GelTemp.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtCh2GelTemp.AutoSize = True
        Me.TxtCh2GelTemp.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCh2GelTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2GelTemp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCh2GelTemp.Location = New System.Drawing.Point(274, 61)
        Me.TxtCh2GelTemp.MaximumSize = New System.Drawing.Size(50, 22)
        Me.TxtCh2GelTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.TxtCh2GelTemp.Name = "TxtCh2GelTemp"
        Me.TxtCh2GelTemp.Size = New System.Drawing.Size(50, 20)
        Me.TxtCh2GelTemp.TabIndex = 73
        Me.TxtCh2GelTemp.UseVisualStyleBackColor = False
        '
        'LblCh2Start
        '
        Me.LblCh2Start.AutoSize = True
        Me.LblCh2Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2Start.Location = New System.Drawing.Point(8, 17)
        Me.LblCh2Start.Name = "LblCh2Start"
        Me.LblCh2Start.Size = New System.Drawing.Size(48, 13)
        Me.LblCh2Start.TabIndex = 72
        Me.LblCh2Start.Text = "Measure"
        '
        'BtnCh2StartGel
        '
        Me.BtnCh2StartGel.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCh2StartGel.Enabled = False
        Me.BtnCh2StartGel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCh2StartGel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCh2StartGel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCh2StartGel.Location = New System.Drawing.Point(6, 60)
        Me.BtnCh2StartGel.Name = "BtnCh2StartGel"
        Me.BtnCh2StartGel.Size = New System.Drawing.Size(64, 22)
        Me.BtnCh2StartGel.TabIndex = 71
        Me.BtnCh2StartGel.Text = "Gel"
        Me.BtnCh2StartGel.UseVisualStyleBackColor = False
        '
        'LblToTimeMeas
        '
        Me.LblToTimeMeas.AutoSize = True
        Me.LblToTimeMeas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblToTimeMeas.Location = New System.Drawing.Point(73, 17)
        Me.LblToTimeMeas.Name = "LblToTimeMeas"
        Me.LblToTimeMeas.Size = New System.Drawing.Size(77, 13)
        Me.LblToTimeMeas.TabIndex = 70
        Me.LblToTimeMeas.Text = "Runtime [Sec.]"
        '
        'CmbToGelTimeMeas
        '
        Me.CmbToGelTimeMeas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbToGelTimeMeas.FormattingEnabled = True
        Me.CmbToGelTimeMeas.Items.AddRange(New Object() {"30", "60", "120", "180"})
        Me.CmbToGelTimeMeas.Location = New System.Drawing.Point(76, 61)
        Me.CmbToGelTimeMeas.Name = "CmbToGelTimeMeas"
        Me.CmbToGelTimeMeas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbToGelTimeMeas.Size = New System.Drawing.Size(72, 21)

    End Sub

End Class
