' Buttons, text boxes and a radio button on the master form drive two measuring channels. Test
' buttons write or read one channel's heater or force set value, sensor corrections, motor output
' and process and status values, and show the device's reply in a message box. A channel 2 run
' goes through idle start, then gel start, then stop. These handlers hand over through shared form
' state: boolStart, boolCalibrateWaite, intCalibrateMeasure, intMeasureStateCh2,
' strMeasureStateCh2 and bolAbbrechenCh2. Settings are read from and written to the ini file
' through clsAppIni, under the Tab-Calibrate and Tab-Settings sections.
Partial Public Class frmMaster
    Inherits System.Windows.Forms.Form

    ' ----------------- Button-Execution: channel 2 -----------------

    Private Sub CheckCh2Heat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        measuringFieldsLogic()
    End Sub
    Private Sub CheckCh2Heat_CheckedChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles CheckCh2Heat.CheckedChanged
        ' Any change of the channel 2 heat checkbox reruns measuringFieldsLogic, so the measuring
        ' fields follow the box.
        measuringFieldsLogic()
    End Sub

    Private Sub BtnCh2SetHeatSV1_Click(ByVal sender As Object, ByVal e As EventArgs)

        If bolCh2 Then
            Try
                ' ----------------- HEATING -----------------
                Dim valConvRawSV = CType(TxtCh2SetHeatSV1.Text, Double) * 10

                ' ----------------- Boundary check -----------------
                If valConvRawSV > 0 And valConvRawSV < 2501 Then
                    setSV(2, valConvRawSV)
                Else
                    MsgBox("please enter a value on a scale of 1.0 to 250.0")
                End If
            Catch ex As Exception
                MsgBox("please enter a value on a scale of 1.0 to 250.0")
            End Try

        End If

    End Sub
    Private Sub BtnCh2StopTest_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' ----------------- */ STOPP /* -----------------
        If bolIsStartedCh2 Then
            If MsgBox("Stop Measurement Ch2: are you shure?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' ----------------- Abbrechen-Variable -----------------
                bolAbbrechenCh2 = True
            End If
        Else
            ' ----------------- Abbrechen-Variable -----------------
            bolAbbrechenCh2 = True
        End If
    End Sub


    Private Sub BtnCh2StartIdle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCh2StartIdle.Click
        ' The correction count comes from the ini key Sensor-Correction-Force-Calib and goes
        ' through CInt. An empty read falls back to 50, so that case sends setSensCorr1(2, 50).
        Dim corrZaehler As Integer
        ' ----------------- Sensor-Correction -----------------
        If clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force-Calib", "", 1024) <> "" Then
            corrZaehler = CInt(clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force-Calib", "", 1024))
        Else
            corrZaehler = 50
        End If
        ' The sensor correction is sent to channel 2 before any state changes or the motor starts.
        ' Its return code is kept in lngSensCorrReturn.
        lngSensCorrReturn = setSensCorr1(2, corrZaehler)

        ' ----------------- TEXTBOXEN /* clear */ -----------------
        TxtCh2GelForce.Text = ""
        TxtCh2GelTemp.Text = ""

        ' ----------------- Buttons -----------------
        BtnCh2StartIdle.Enabled = False

        ' The channel 1 group stays locked while channel 2 measures. BtnCh2StopTest_Click_1
        ' enables it and the idle button again.
        GrpCh1.Enabled = False

        ' ----------------- STARTEN der Messung -----------------
        '' 1. Step: SensCorr1 = measure in Force
        boolStart = True
        boolCalibrateWaite = False
        ' Mode 1 is the idle force phase. BtnCh2StartGel_Click switches to mode 2, and stop resets
        ' it to 1.
        intCalibrateMeasure = 1 ' Modus1 = Measure Idle
        ' Argument 0 switches the channel 2 force output on and 1 switches it off, as the message
        ' texts of the motor test buttons show.
        setMotorON(2, 0)
        strMeasureStateCh2 = "ON"
        ' A fresh run starts at state 0. Stop moves only states 1 and 2 to 3, so a run still at 0
        ' keeps it.
        intMeasureStateCh2 = 0

        ' This pause blocks the UI thread for one second after the motor is switched on, before
        ' measureStart begins.
        System.Threading.Thread.Sleep(1000)   'Verzögerung 1 sek.

        ' Focus moves to the stop button, so it is the focused control while the run goes on.
        BtnCh2StopTest.Focus()

        measureStart(2)
    End Sub

    ''' <summary>
    ''' Only the phase mode and its start time change here; no new measurement is started. Stop
    ''' disables this button again.
    ''' </summary>
    Private Sub BtnCh2StartGel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCh2StartGel.Click
        ' ----------------- Buttons -----------------
        BtnCh2StartGel.Enabled = False

        '' 2. Step: Benötigt ModusCh1 für Berechnung Ist-Wert
        boolCalibrateWaite = False
        intCalibrateMeasure = 2 'Modus2 = Measure Gel

        ' startDateCh2Gel records when the gel phase began.
        startDateCh2Gel = Now()

    End Sub

    Private Sub BtnCh2StopTest_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCh2StopTest.Click
        ' ----------------- STOPP der Messung ------------------
        ' State 3 makes the next measureMode(2) finish a running calibration (states 1 and 2), also
        ' while the gel phase waits for its button; a finished or unstarted one keeps its state.
        If (intMeasureStateCh2 > 0 And intMeasureStateCh2 < 3) Then intMeasureStateCh2 = 3
        boolCalibrateWaite = False
        ' The cancel flag is set on every stop, whatever the state, together with boolStart =
        ' False.
        bolAbbrechenCh2 = True
        boolStart = False

        ' ----------------- reset measuring state -----------------
        strMeasureStateCh2 = "OFF"

        ' The force output is switched off with argument 1, and motorState is called only after
        ' that change.
        setMotorON(2, 1)
        motorState()

        ' ----------------- Buttons -----------------
        BtnCh2StartGel.Enabled = False
        ' Buttons and mode return to the values a new start expects: idle on, gel off, mode 1 and
        ' the channel 1 group enabled.
        BtnCh2StartIdle.Enabled = True
        '' Reset intCalibrateMeasure
        intCalibrateMeasure = 1
        GrpCh1.Enabled = True
    End Sub

    Private Sub BtnCh2SetHeatSV1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCh2SetHeatSV1.Click

        If bolCh1 Then
            Try
                ' ----------------- HEATING -----------------
                Dim valConvRawSV = CType(TxtCh2SetHeatSV1.Text, Double) * 10

                ' ----------------- Boundary check -----------------
                If valConvRawSV > 0 And valConvRawSV < 2501 Then
                    setSV(1, valConvRawSV)
                Else
                    MsgBox("please enter a value on a scale of 1.0 to 250.0")
                End If
            Catch ex As Exception
                MsgBox("please enter a value on a scale of 1.0 to 250.0")
            End Try

        End If

    End Sub
    ''' <summary>
    ''' initChart resets the log chart before logFilesToGraph draws the selected files, so curves
    ''' from an earlier display are not left behind.
    ''' </summary>
    Private Sub BtnProtShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProtShow.Click
        ' ----------------- Show Log-File to Graph -----------------
        initChart(ChartLogForce)
        logFilesToGraph()
    End Sub
    Private Sub BtnProtDeSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProtDeSelect.Click
        logFilesDeSelect()
    End Sub
    Private Sub BtnProtDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProtDel.Click
        logFilesDelete()
    End Sub

    ' ----------------- Button-Execution: channel 1 -----------------

    Private Sub btnSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSV.Click
        ' The test buttons pass the box text through CInt, which rounds half to even: 12.5 becomes
        ' 12 and 13.5 becomes 14. Text that is not a number throws here.
        MsgBox("Returnwert Heizung SV, Ch1: " & setSV(1, CInt(TxtValue.Text)))
    End Sub
    Private Sub btnCorr1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr1.Click
        MsgBox("Returnwert Sensor Korrektur 1, Ch1: " & setSensCorr1(1, CInt(TxtValue.Text)))
    End Sub
    Private Sub btnCorr2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr2.Click
        MsgBox("Returnwert Sensor Korrektur 2, Ch1: " & setSensCorr2(1, CInt(TxtValue.Text)))
    End Sub

    ' ----------------- Button-Execution: channel 2 -----------------

    Private Sub btnCorr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr.Click
        ' Channel 2 test buttons read TxtValue2 instead of TxtValue.
        MsgBox("Returnwert Sensor Korrektur, Ch2 : " & setSensCorr1(2, CInt(TxtValue2.Text)))
    End Sub
    Private Sub btnMotorON_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMotorON.Click
        ' Argument 0 means on and 1 means off, as the two message texts state.
        MsgBox("Returnwert Force Out ON, Ch2: " & setMotorON(2, 0))
    End Sub
    Private Sub btnMotorOFF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMotorOFF.Click
        MsgBox("Returnwert Force Out OFF, Ch2: " & setMotorON(2, 1))
    End Sub

    ' ----------------- Button-Execution: channel 1 -----------------

    Private Sub btnPV1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPV1.Click
        MsgBox("Ist-Wert Heizung PV2, Ch1: " & getPV1(1))
    End Sub
    Private Sub btnPV2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPV2.Click
        MsgBox("Ist-Wert Probe PV2, Ch1: " & getPV2(1))
    End Sub

    ' ----------------- Button-Execution: channel 2 -----------------

    Private Sub btnPVvalCh2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPVvalCh2.Click
        ' getPV1 on channel 2 is labelled as the force process value, while on channel 1 it is
        ' labelled as the heater value.
        MsgBox("Ist-Wert Kraft PV, Ch2: " & getPV1(2))
    End Sub

    ' ----------------- Button-Execution: channel 1 -----------------

    Private Sub btnEV1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEV1.Click
        MsgBox("Status Alarm Heiz. EV1, Ch1: " & getEV1(1))
    End Sub
    Private Sub btnEV2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEV2.Click
        MsgBox("Status Messvorgang EV2, Ch1: " & getEV2(1))
    End Sub
    Private Sub btnSVval_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSVval.Click
        MsgBox("IST SollWert Heizung SV, Ch1: " & getSV(1))
    End Sub

    ' ----------------- Button-Execution: channel 2 -----------------

    Private Sub btnSVvalCh2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSVvalCh2.Click
        ' getSV on channel 2 is labelled as the force set value, while on channel 1 it is labelled
        ' as the heater set value.
        MsgBox("IST SollWert Kraft SV, Ch2: " & getSV(2))
    End Sub

    ' ----------------- Button-Execution: channel 1 -----------------

    Private Sub btnCorr1val_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr1val.Click
        MsgBox("IST Sensor Korrektur 1, Ch1: " & getSensCorr1(1))
    End Sub
    Private Sub btnCorr2val_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr2val.Click
        MsgBox("IST Sensor Korrektur 2, Ch1: " & getSensCorr2(1))
    End Sub

    ' ----------------- Button-Execution: channel 2 -----------------

    Private Sub btnCorr1valCh2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCorr1valCh2.Click
        ' Channel 2 has one sensor correction, read with getSensCorr1(2).
        MsgBox("IST Sensor Korrektur, Ch2: " & getSensCorr1(2))
    End Sub


    ' ----------------------------------------------------------------
    ' ----------------- METHODE PROGRAMMIERUNG: CHANNEL 1 ------------
    ' ----------------------------------------------------------------


    Private Sub btnMeasuringPt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeasuringPt.Click
        ' ----------------- Temp Point Finding -----------------
        setTempPt(ChartCh1, 1, CDbl(TxtValueHeat.Text))
    End Sub
    ''' <summary>
    ''' The gel line is drawn on ChartCh1 for channel 1 at the temperature in TxtValueHeat. CDbl
    ''' throws if that box holds no number.
    ''' </summary>
    Private Sub btnGelPt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGelPt.Click
        ' MEASURE: GEL - graph line draw
        setGelPtLine(ChartCh1, 1, CDbl(TxtValueHeat.Text), "Gel Temperatur")
    End Sub
    ''' <summary>
    ''' Nothing is saved unless an ini path is set. With no path, the box text and dblMotorOverload
    ''' stay unchanged.
    ''' </summary>
    Private Sub TxtPara1Motor_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPara1Motor.Leave
        ' ----------------- Save to Ini -----------------
        If clsAppIni.Pfad <> "" Then
            ' Text that is not a number is not saved: the box shows the saved limit again.
            If Not IsNumeric(TxtPara1Motor.Text) Then TxtPara1Motor.Text = clsAppIni.WertLesen("Tab-Settings", "Stopp-Motor-Force-Max-Limit", "", 1024)
            ' The limit is written first and then loaded into dblMotorOverload, so the ini file
            ' and memory hold the same value. For example, typing "abc" restores the stored limit,
            ' which is written back and loaded again.
            clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Motor-Force-Max-Limit", TxtPara1Motor.Text)
            dblMotorOverload = CDbl(TxtPara1Motor.Text)
        End If
    End Sub
    ''' <summary>
    ''' Stopp-Delay is written exactly as typed, after the same ini path check.
    ''' </summary>
    Private Sub TxtParaStopp2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtParaStopp2.Leave
        If clsAppIni.Pfad <> "" Then
            clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Delay", TxtParaStopp2.Text)
        End If
    End Sub


    ''' <summary>
    ''' A radio button raises CheckedChanged both when it gets checked and when it loses the check,
    ''' so this runs on both transitions.
    ''' </summary>
    Private Sub RBtnCh1Method3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtnCh1Method3.CheckedChanged
        ' All four series are emptied before the force changes, so initChart rebuilds the chart
        ' from the new value. The chart needs at least four series.
        ChartCh1.Series(0).Points.Clear()
        ChartCh1.Series(1).Points.Clear()
        ChartCh1.Series(2).Points.Clear()
        ChartCh1.Series(3).Points.Clear()

        ' With Method3, the force comes from the motor limit box. Otherwise it is read from the
        ' ini key Calibrate-Gel-Force, with the channel 2 gel force text passed as the default
        ' argument.
        If RBtnCh1Method3.Checked Then
            dblForceCalibrated = CDbl(TxtPara1Motor.Text)
        Else
            dblForceCalibrated = CDbl(clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", TxtCh2GelForce.Text, 1024))
        End If

        initChart(ChartCh1)

    End Sub

    ''' <summary>
    ''' This fires on every keystroke while Method3 is checked, clearing and rebuilding the chart
    ''' each time. Text that is not a number, such as an emptied box, keeps the last force.
    ''' </summary>
    Private Sub TxtPara1Motor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPara1Motor.TextChanged

        ' When Method3 is not checked, typing changes neither the chart nor the force;
        ' TxtPara1Motor_Leave still stores the limit.
        If RBtnCh1Method3.Checked Then
            ChartCh1.Series(0).Points.Clear()
            ChartCh1.Series(1).Points.Clear()
            ChartCh1.Series(2).Points.Clear()
            ChartCh1.Series(3).Points.Clear()

            If IsNumeric(TxtPara1Motor.Text) Then dblForceCalibrated = CDbl(TxtPara1Motor.Text)

            initChart(ChartCh1)
        End If

    End Sub

End Class
