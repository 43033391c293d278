Partial Class frmMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaster))
        Me.btnPVvalCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPVvalCh2.Location = New System.Drawing.Point(117, 47)
        Me.btnPVvalCh2.Name = "btnPVvalCh2"
        Me.btnPVvalCh2.Size = New System.Drawing.Size(99, 22)
        Me.btnPVvalCh2.TabIndex = 10
        Me.btnPVvalCh2.Text = "PV: Ist-Kraft"
        Me.btnPVvalCh2.UseVisualStyleBackColor = True
        '
        'btnSVvalCh2
        '
        Me.btnSVvalCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSVvalCh2.Location = New System.Drawing.Point(117, 19)
        Me.btnSVvalCh2.Name = "btnSVvalCh2"
        Me.btnSVvalCh2.Size = New System.Drawing.Size(99, 22)
        Me.btnSVvalCh2.TabIndex = 11
        Me.btnSVvalCh2.Text = "SV Soll-Kraft?"
        Me.btnSVvalCh2.UseVisualStyleBackColor = True
        '
        'GrpBoxSetValue2
        '
        Me.GrpBoxSetValue2.Controls.Add(Me.GroupBox3)
        Me.GrpBoxSetValue2.Controls.Add(Me.TxtValue2)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button28)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button29)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button30)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button31)
        Me.GrpBoxSetValue2.Controls.Add(Me.btnMotorON)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button33)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button34)
        Me.GrpBoxSetValue2.Controls.Add(Me.Button35)
        Me.GrpBoxSetValue2.Controls.Add(Me.btnCorr)
        Me.GrpBoxSetValue2.Controls.Add(Me.btnMotorOFF)
        Me.GrpBoxSetValue2.Location = New System.Drawing.Point(7, 26)
        Me.GrpBoxSetValue2.Name = "GrpBoxSetValue2"
        Me.GrpBoxSetValue2.Size = New System.Drawing.Size(443, 58)
        Me.GrpBoxSetValue2.TabIndex = 14
        Me.GrpBoxSetValue2.TabStop = False
        Me.GrpBoxSetValue2.Text = "Wert setzen"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Button18)
        Me.GroupBox3.Controls.Add(Me.Button19)
        Me.GroupBox3.Controls.Add(Me.Button20)
        Me.GroupBox3.Controls.Add(Me.Button21)
        Me.GroupBox3.Controls.Add(Me.Button22)
        Me.GroupBox3.Controls.Add(Me.Button23)
        Me.GroupBox3.Controls.Add(Me.Button24)
        Me.GroupBox3.Controls.Add(Me.Button25)
        Me.GroupBox3.Controls.Add(Me.Button26)
        Me.GroupBox3.Controls.Add(Me.Button27)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 68)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(443, 58)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Wert setzen"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(12, 24)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(98, 20)
        Me.TextBox2.TabIndex = 10
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(338, 119)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(99, 22)
        Me.Button18.TabIndex = 9
        Me.Button18.Text = "Sensor Korr.2?"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(232, 119)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(99, 22)
        Me.Button19.TabIndex = 8
        Me.Button19.Text = "Sensor Korr.1?"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(126, 119)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(99, 22)
        Me.Button20.TabIndex = 7
        Me.Button20.Text = "SV1 Soll-Heiz?"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(126, 147)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(99, 22)
        Me.Button21.TabIndex = 5
        Me.Button21.Text = "PV1: Ist-Heiz"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(118, 23)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(99, 22)
        Me.Button22.TabIndex = 6
        Me.Button22.Text = "SV1 Soll-Heiz"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(126, 175)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(99, 22)
        Me.Button23.TabIndex = 4
        Me.Button23.Text = "PV2: Ist-Probe"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(232, 147)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(99, 22)
        Me.Button24.TabIndex = 3
        Me.Button24.Text = "EV1: Al. Heiz?"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(338, 147)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(99, 22)
        Me.Button25.TabIndex = 2
        Me.Button25.Text = "EV2: Start?"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(330, 23)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(99, 22)
        Me.Button26.TabIndex = 1
        Me.Button26.Text = "Sensor Korr.2"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(224, 23)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(99, 22)
        Me.Button27.TabIndex = 0
        Me.Button27.Text = "Sensor Korr.1"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'TxtValue2
        '
        Me.TxtValue2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValue2.Location = New System.Drawing.Point(12, 24)
        Me.TxtValue2.Name = "TxtValue2"
        Me.TxtValue2.Size = New System.Drawing.Size(98, 20)
        Me.TxtValue2.TabIndex = 10
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(338, 119)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(99, 22)
        Me.Button28.TabIndex = 9
        Me.Button28.Text = "Sensor Korr.2?"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(232, 119)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(99, 22)
        Me.Button29.TabIndex = 8
        Me.Button29.Text = "Sensor Korr.1?"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(126, 119)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(99, 22)
        Me.Button30.TabIndex = 7
        Me.Button30.Text = "SV1 Soll-Heiz?"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(126, 147)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(99, 22)
        Me.Button31.TabIndex = 5
        Me.Button31.Text = "PV1: Ist-Heiz"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'btnMotorON
        '
        Me.btnMotorON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorON.Location = New System.Drawing.Point(118, 23)
        Me.btnMotorON.Name = "btnMotorON"
        Me.btnMotorON.Size = New System.Drawing.Size(99, 22)
        Me.btnMotorON.TabIndex = 6
        Me.btnMotorON.Text = "Motor ON"
        Me.btnMotorON.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(126, 175)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(99, 22)
        Me.Button33.TabIndex = 4
        Me.Button33.Text = "PV2: Ist-Probe"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(232, 147)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(99, 22)
        Me.Button34.TabIndex = 3
        Me.Button34.Text = "EV1: Al. Heiz?"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(338, 147)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(99, 22)
        Me.Button35.TabIndex = 2
        Me.Button35.Text = "EV2: Start?"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'btnCorr
        '
        Me.btnCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr.Location = New System.Drawing.Point(330, 23)
        Me.btnCorr.Name = "btnCorr"
        Me.btnCorr.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr.TabIndex = 1
        Me.btnCorr.Text = "Sensor Korr."
        Me.btnCorr.UseVisualStyleBackColor = True
        '
        'btnMotorOFF
        '
        Me.btnMotorOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorOFF.Location = New System.Drawing.Point(224, 23)
        Me.btnMotorOFF.Name = "btnMotorOFF"
        Me.btnMotorOFF.Size = New System.Drawing.Size(99, 22)
        Me.btnMotorOFF.TabIndex = 0
        Me.btnMotorOFF.Text = "Motor OFF"
        Me.btnMotorOFF.UseVisualStyleBackColor = True
        '
        'GrpBoxChart
        '
        Me.GrpBoxChart.Controls.Add(Me.btnGelPt)
        Me.GrpBoxChart.Controls.Add(Me.btnMeasuringPt)
        Me.GrpBoxChart.Controls.Add(Me.TxtValueHeat)
        Me.GrpBoxChart.Location = New System.Drawing.Point(488, 25)
        Me.GrpBoxChart.Name = "GrpBoxChart"
        Me.GrpBoxChart.Size = New System.Drawing.Size(378, 175)
        Me.GrpBoxChart.TabIndex = 12
        Me.GrpBoxChart.TabStop = False
        Me.GrpBoxChart.Text = "Charttest"
        '
        'btnGelPt
        '
        Me.btnGelPt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGelPt.Location = New System.Drawing.Point(236, 41)
        Me.btnGelPt.Name = "btnGelPt"
        Me.btnGelPt.Size = New System.Drawing.Size(99, 22)
        Me.btnGelPt.TabIndex = 13
        Me.btnGelPt.Text = "Set Gel Punkt"
        Me.btnGelPt.UseVisualStyleBackColor = True
        '
        'btnMeasuringPt
        '
        Me.btnMeasuringPt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeasuringPt.Location = New System.Drawing.Point(131, 41)
        Me.btnMeasuringPt.Name = "btnMeasuringPt"
        Me.btnMeasuringPt.Size = New System.Drawing.Size(99, 22)
        Me.btnMeasuringPt.TabIndex = 12
        Me.btnMeasuringPt.Text = "Set Messpunkt"
        Me.btnMeasuringPt.UseVisualStyleBackColor = True
        '
        'TxtValueHeat
        '
        Me.TxtValueHeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValueHeat.Location = New System.Drawing.Point(15, 43)
        Me.TxtValueHeat.Name = "TxtValueHeat"
        Me.TxtValueHeat.Size = New System.Drawing.Size(98, 20)
        Me.TxtValueHeat.TabIndex = 11
        '
        'GrpBoxInterfaceCh1
        '
        Me.GrpBoxInterfaceCh1.Controls.Add(Me.GrpBoxGetValue)
        Me.GrpBoxInterfaceCh1.Controls.Add(Me.GrpBoxSetValue)
        Me.GrpBoxInterfaceCh1.ForeColor = System.Drawing.Color.Navy
        Me.GrpBoxInterfaceCh1.Location = New System.Drawing.Point(7, 25)
        Me.GrpBoxInterfaceCh1.Name = "GrpBoxInterfaceCh1"
        Me.GrpBoxInterfaceCh1.Size = New System.Drawing.Size(463, 175)
        Me.GrpBoxInterfaceCh1.TabIndex = 11
        Me.GrpBoxInterfaceCh1.TabStop = False
        Me.GrpBoxInterfaceCh1.Text = "Interface-Test Ch1 (Temp)"
        '
        'GrpBoxGetValue
        '
        Me.GrpBoxGetValue.Controls.Add(Me.btnEV2)
        Me.GrpBoxGetValue.Controls.Add(Me.btnCorr2val)
        Me.GrpBoxGetValue.Controls.Add(Me.btnEV1)
        Me.GrpBoxGetValue.Controls.Add(Me.btnCorr1val)
        Me.GrpBoxGetValue.Controls.Add(Me.btnPV2)
        Me.GrpBoxGetValue.Controls.Add(Me.btnSVval)
        Me.GrpBoxGetValue.Controls.Add(Me.btnPV1)
        Me.GrpBoxGetValue.Location = New System.Drawing.Point(7, 83)
        Me.GrpBoxGetValue.Name = "GrpBoxGetValue"
        Me.GrpBoxGetValue.Size = New System.Drawing.Size(443, 82)
        Me.GrpBoxGetValue.TabIndex = 12
        Me.GrpBoxGetValue.TabStop = False
        Me.GrpBoxGetValue.Text = "Wert lesen"
        '
        'btnEV2
        '
        Me.btnEV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEV2.Location = New System.Drawing.Point(330, 51)
        Me.btnEV2.Name = "btnEV2"
        Me.btnEV2.Size = New System.Drawing.Size(99, 22)
        Me.btnEV2.TabIndex = 2
        Me.btnEV2.Text = "EV2: Start?"
        Me.btnEV2.UseVisualStyleBackColor = True
        '
        'btnCorr2val
        '
        Me.btnCorr2val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr2val.Location = New System.Drawing.Point(330, 23)
        Me.btnCorr2val.Name = "btnCorr2val"
        Me.btnCorr2val.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr2val.TabIndex = 9
        Me.btnCorr2val.Text = "Sensor Korr.2?"
        Me.btnCorr2val.UseVisualStyleBackColor = True
        '
        'btnEV1
        '
        Me.btnEV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEV1.Location = New System.Drawing.Point(224, 51)
        Me.btnEV1.Name = "btnEV1"
        Me.btnEV1.Size = New System.Drawing.Size(99, 22)
        Me.btnEV1.TabIndex = 3
        Me.btnEV1.Text = "EV1: Al. Heiz?"
        Me.btnEV1.UseVisualStyleBackColor = True
        '
        'btnCorr1val
        '
        Me.btnCorr1val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr1val.Location = New System.Drawing.Point(224, 23)
        Me.btnCorr1val.Name = "btnCorr1val"
        Me.btnCorr1val.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr1val.TabIndex = 8
        Me.btnCorr1val.Text = "Sensor Korr.1?"
        Me.btnCorr1val.UseVisualStyleBackColor = True
        '
        'btnPV2
        '
        Me.btnPV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPV2.Location = New System.Drawing.Point(12, 51)
        Me.btnPV2.Name = "btnPV2"
        Me.btnPV2.Size = New System.Drawing.Size(99, 22)
        Me.btnPV2.TabIndex = 4
        Me.btnPV2.Text = "PV2: Ist-Probe"
        Me.btnPV2.UseVisualStyleBackColor = True
        '
        'btnSVval
        '
        Me.btnSVval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSVval.Location = New System.Drawing.Point(118, 23)
        Me.btnSVval.Name = "btnSVval"
        Me.btnSVval.Size = New System.Drawing.Size(99, 22)
        Me.btnSVval.TabIndex = 7
        Me.btnSVval.Text = "SV1 Soll-Heiz?"
        Me.btnSVval.UseVisualStyleBackColor = True
        '
        'btnPV1
        '
        Me.btnPV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPV1.Location = New System.Drawing.Point(118, 51)
        Me.btnPV1.Name = "btnPV1"
        Me.btnPV1.Size = New System.Drawing.Size(99, 22)
        Me.btnPV1.TabIndex = 5
        Me.btnPV1.Text = "PV1: Ist-Heiz"
        Me.btnPV1.UseVisualStyleBackColor = True
        '
        'GrpBoxSetValue
        '
        Me.GrpBoxSetValue.Controls.Add(Me.GroupBox1)
        Me.GrpBoxSetValue.Controls.Add(Me.TxtValue)
        Me.GrpBoxSetValue.Controls.Add(Me.Button1)
        Me.GrpBoxSetValue.Controls.Add(Me.Button2)
        Me.GrpBoxSetValue.Controls.Add(Me.Button3)
        Me.GrpBoxSetValue.Controls.Add(Me.Button5)
        Me.GrpBoxSetValue.Controls.Add(Me.btnSV)
        Me.GrpBoxSetValue.Controls.Add(Me.Button6)
        Me.GrpBoxSetValue.Controls.Add(Me.Button7)
        Me.GrpBoxSetValue.Controls.Add(Me.Button8)
        Me.GrpBoxSetValue.Controls.Add(Me.btnCorr2)
        Me.GrpBoxSetValue.Controls.Add(Me.btnCorr1)
        Me.GrpBoxSetValue.Location = New System.Drawing.Point(7, 24)
        Me.GrpBoxSetValue.Name = "GrpBoxSetValue"
        Me.GrpBoxSetValue.Size = New System.Drawing.Size(443, 58)
        Me.GrpBoxSetValue.TabIndex = 12
        Me.GrpBoxSetValue.TabStop = False
        Me.GrpBoxSetValue.Text = "Wert setzen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 58)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Wert setzen"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(98, 20)
        Me.TextBox1.TabIndex = 10
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(338, 119)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 22)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Sensor Korr.2?"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(232, 119)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(99, 22)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Sensor Korr.1?"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(126, 119)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(99, 22)
        Me.Button10.TabIndex = 7
        Me.Button10.Text = "SV1 Soll-Heiz?"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(126, 147)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(99, 22)
        Me.Button11.TabIndex = 5
        Me.Button11.Text = "PV1: Ist-Heiz"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(118, 23)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(99, 22)
        Me.Button12.TabIndex = 6
        Me.Button12.Text = "SV1 Soll-Heiz"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(126, 175)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(99, 22)
        Me.Button13.TabIndex = 4
        Me.Button13.Text = "PV2: Ist-Probe"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(232, 147)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(99, 22)
        Me.Button14.TabIndex = 3
        Me.Button14.Text = "EV1: Al. Heiz?"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(338, 147)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(99, 22)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "EV2: Start?"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(330, 23)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(99, 22)
        Me.Button16.TabIndex = 1
        Me.Button16.Text = "Sensor Korr.2"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(224, 23)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(99, 22)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Sensor Korr.1"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'TxtValue
        '
        Me.TxtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValue.Location = New System.Drawing.Point(12, 24)
        Me.TxtValue.Name = "TxtValue"
        Me.TxtValue.Size = New System.Drawing.Size(98, 20)
        Me.TxtValue.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(338, 119)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 22)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Sensor Korr.2?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(232, 119)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 22)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Sensor Korr.1?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(126, 119)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 22)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "SV1 Soll-Heiz?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(126, 147)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(99, 22)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "PV1: Ist-Heiz"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnSV
        '
        Me.btnSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSV.Location = New System.Drawing.Point(118, 23)
        Me.btnSV.Name = "btnSV"
        Me.btnSV.Size = New System.Drawing.Size(99, 22)
        Me.btnSV.TabIndex = 6
        Me.btnSV.Text = "SV1 Soll-Heiz"
        Me.btnSV.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(126, 175)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(99, 22)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "PV2: Ist-Probe"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(232, 147)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(99, 22)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "EV1: Al. Heiz?"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(338, 147)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(99, 22)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "EV2: Start?"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'btnCorr2
        '
        Me.btnCorr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr2.Location = New System.Drawing.Point(330, 23)
        Me.btnCorr2.Name = "btnCorr2"
        Me.btnCorr2.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr2.TabIndex = 1
        Me.btnCorr2.Text = "Sensor Korr.2"
        Me.btnCorr2.UseVisualStyleBackColor = True
        '
        'btnCorr1
        '
        Me.btnCorr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorr1.Location = New System.Drawing.Point(224, 23)
        Me.btnCorr1.Name = "btnCorr1"
        Me.btnCorr1.Size = New System.Drawing.Size(99, 22)
        Me.btnCorr1.TabIndex = 0
        Me.btnCorr1.Text = "Sensor Korr.1"
        Me.btnCorr1.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'BtnParaCheckInterface
        '
        Me.BtnParaCheckInterface.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnParaCheckInterface.Enabled = False
        Me.BtnParaCheckInterface.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnParaCheckInterface.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnParaCheckInterface.ForeColor = System.Drawing.Color.Black
        Me.BtnParaCheckInterface.Location = New System.Drawing.Point(444, 610)
        Me.BtnParaCheckInterface.Name = "BtnParaCheckInterface"
        Me.BtnParaCheckInterface.Size = New System.Drawing.Size(120, 22)
        Me.BtnParaCheckInterface.TabIndex = 8
        Me.BtnParaCheckInterface.Text = "Check Connection"
        Me.BtnParaCheckInterface.UseVisualStyleBackColor = True
        Me.BtnParaCheckInterface.Visible = False
        '
        'TxtParaInterfaceState
        '
        Me.TxtParaInterfaceState.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtParaInterfaceState.Appearance = System.Windows.Forms.Appearance.Button
        Me.TxtParaInterfaceState.AutoSize = True
        Me.TxtParaInterfaceState.BackColor = System.Drawing.Color.Coral
        Me.TxtParaInterfaceState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParaInterfaceState.Location = New System.Drawing.Point(569, 610)
        Me.TxtParaInterfaceState.MaximumSize = New System.Drawing.Size(0, 22)
        Me.TxtParaInterfaceState.MinimumSize = New System.Drawing.Size(206, 20)
        Me.TxtParaInterfaceState.Name = "TxtParaInterfaceState"
        Me.TxtParaInterfaceState.Size = New System.Drawing.Size(206, 22)
        Me.TxtParaInterfaceState.TabIndex = 11
        Me.TxtParaInterfaceState.TabStop = True
        Me.TxtParaInterfaceState.Text = "No Connection / Offline"
        Me.TxtParaInterfaceState.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(12, 611)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(125, 20)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.Text = "PVN, DIN EN ISO 2535"
        '
        'frmMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 637)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TxtParaInterfaceState)
        Me.Controls.Add(Me.BtnParaCheckInterface)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.TxtParaPrgVersion)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(940, 675)
        Me.Name = "frmMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fabrikam Messtechnik"
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GrpPara.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpParaSettingGeneral.ResumeLayout(False)
        Me.GrpParaSettingGeneral.PerformLayout()
        Me.GrpParaAdjustCh2.ResumeLayout(False)
        Me.GrpParaAdjustCh2.PerformLayout()
        Me.GrpParaFileSetting.ResumeLayout(False)
        Me.GrpParaFileSetting.PerformLayout()
        Me.GrpParaSettingMeasure.ResumeLayout(False)
        Me.GrpParaSettingMeasure.PerformLayout()
        Me.GrpParaAdjust.ResumeLayout(False)
        Me.GrpParaAdjust.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GrpCh1.ResumeLayout(False)
        Me.GrpCh1.PerformLayout()
        CType(Me.ChartCh1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCh1TempHeat.ResumeLayout(False)
        Me.GrpCh1TempHeat.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GrpCh2.ResumeLayout(False)
        Me.GrpCh2.PerformLayout()
        CType(Me.ChartCh2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCh2TempHeat.ResumeLayout(False)
        Me.GrpCh2TempHeat.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.ChartLogForce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.GrpProtokoll.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBoxInterfaceCh2.ResumeLayout(False)
        Me.GrpBoxGetValue2.ResumeLayout(False)
        Me.GrpBoxSetValue2.ResumeLayout(False)
        Me.GrpBoxSetValue2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GrpBoxChart.ResumeLayout(False)
        Me.GrpBoxChart.PerformLayout()
        Me.GrpBoxInterfaceCh1.ResumeLayout(False)
        Me.GrpBoxGetValue.ResumeLayout(False)
        Me.GrpBoxSetValue.ResumeLayout(False)
        Me.GrpBoxSetValue.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
