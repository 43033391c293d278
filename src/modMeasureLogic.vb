' Runs the measurement (channel 1) and calibration (channel 2) sequences of a two-channel
' instrument on the UI thread. It polls controllers through the imported interface helpers and
' writes the results to the form, its charts and CSV files. measureStart loops while boolStart is
' set, calling motorState, heatingStateMeasure and measureMode on each pass, then waits the
' measuring interval with Application.DoEvents so button clicks are still processed. measureMode
' advances a per-channel integer state held in public module fields and reacts to the public flags
' strMeasureState*, bolAbbrechen* and boolCalibrateWaite read on each pass. Channel 1 marks a gel
' point when force exceeds dblForceCalibrated; channel 2 stores its idle and gel force and
' temperature in the settings file.
Imports WindowsApplication_GARDARIA.modFrmCtrl
Imports WindowsApplication_GARDARIA.modInterface
Imports WindowsApplication_GARDARIA.modLogFile


Module modMeasureLogic
    ''' <summary>
    ''' Base path of each run's log files, built at run start from the data directory, product name
    ''' and start timestamp; the _Measure, _Measure_Temp, _Calibrate and _Calibrate_Temp suffixes
    ''' are appended at every write.
    ''' </summary>
    Public strLogPath1, strLogPath2 As String
    ''' <summary>
    ''' Start times of the runs; startDateCh2Gel is only read here, as the origin of the channel 2
    ''' gel phase time.
    ''' </summary>
    Public startDateCh1, startDateCh2, startDateCh2Gel As DateTime
    Public diffDateCh1, diffDateCh2, diffDateCh2Gel As TimeSpan
    ''' <summary>
    ''' Elapsed seconds, from TimeSpan ticks divided by 10,000,000; the Double quotient is rounded
    ''' when stored, so 12.6 s becomes 13.
    ''' </summary>
    Public diffSecondsCh1, diffSecondsCh2, diffSecondsCh2Gel As Long
    ''' <summary>
    ''' Elapsed times formatted as HH:mm:ss, shown on the form and written as the first column of
    ''' each CSV row.
    ''' </summary>
    Public measureTimeCh1, measureTimeCh2, measureTimeCh2Gel As String
    Public dblMotorOverload As Double
    ''' <summary>
    ''' Counts consecutive over-threshold force readings within one channel 1 non-interval read;
    ''' reset to 0 at the start of each such read.
    ''' </summary>
    Public intLimitCounterMeas, intLimitCounterCal As Integer
    Public bolIsStartedCh1, bolIsStartedCh2 As Boolean
    ''' <summary>
    ''' Copies of the elapsed seconds; lngmeasureSecCh1 is compared with the gel time plus the stop
    ''' delay to end channel 1's follow-up.
    ''' </summary>
    Public lngmeasureSecCh1, lngmeasureSecCh2 As Long
    ''' <summary>
    ''' Heater actual temperature in degrees, set by heatingStateMeasure and written as the fourth
    ''' column of every log row.
    ''' </summary>
    Public heatingIstCh1, heatingIstCh2 As Double
    ''' <summary>
    ''' dblProdForce is shared by both channels and carries the last force from the read blocks to
    ''' the state logic of measureMode, in display units (raw divided by 10) once a read block
    ''' finishes.
    ''' </summary>
    Public dblProdTempCh1, dblProdTempCh2, dblProdForce As Double
    Public dblTmaxCh1, dblTmaxCh2 As Double
    ''' <summary>
    ''' Highest product temperature since channel 1's gel point; the temperature-drop stop rule
    ''' compares the current temperature against it.
    ''' </summary>
    Public dblTmaxCh1Gel As Double
    ''' <summary>
    ''' Elapsed seconds at channel 1's gel point and at the end of channel 2's idle phase.
    ''' </summary>
    Public lngGelTimeCh1, lngGelTimeCh2 As Long
    Public dblGelTempCh1, dblGelTempCh2 As Long
    Public strGelForceCh1 As String
    ''' <summary>
    ''' Channel 1 gel threshold: once force exceeds it, strMeasureStateCh1 turns OFF and the gel
    ''' point is recorded.
    ''' </summary>
    Public dblForceCalibrated As Double
    ''' <summary>
    ''' boolStart keeps measureStart's loop running; channel 1's reset and channel 2's overload path
    ''' clear it.
    ''' </summary>
    Public boolStart, boolBreak As Boolean
    ''' <summary>
    ''' dblCalibForce keeps channel 2's last raw force reading, before the division by 10, for
    ''' calibSensForce.
    ''' </summary>
    Public dblIdleForce, dblCalibForce As Double
    Public lngSensCorrReturn As Long
    ''' <summary>
    ''' Set from calibSensForce's result during channel 2's idle phase and cleared at each idle
    ''' start, so a failed calibration is tried again on the next pass.
    ''' </summary>
    Public boolCalibSensForce As Boolean
    ''' <summary>
    ''' Start and end of the current motor interval timer; istIntervallSec holds their difference in
    ''' rounded seconds.
    ''' </summary>
    Public Start, Stopp As DateTime
    Public istIntervall As DateTime
    ''' <summary>
    ''' intMotorOnOffPeriodSec is the length in seconds of each motor on period and wait period in
    ''' interval mode; 0 reduces the on period to a single sample and skips the wait period.
    ''' </summary>
    Public istIntervallSec, intMotorOnOffPeriodSec As Integer
    ''' <summary>
    ''' Selects interval mode for channel 1: force is sampled for one period under Interval ON, then
    ''' measureStart waits one period under Interval WAIT.
    ''' </summary>
    Public bolMotorIntervall As Boolean
    ''' <summary>
    ''' Largest raw force seen in the current motor on period; it restarts at 1 every period.
    ''' </summary>
    Public dblPeriodForceMax As Double
    ''' <summary>
    ''' True until measureStart's first interval-mode pass has finished; while set, measureMode uses
    ''' force 1 instead of sampling and measureStart loops again without waiting.
    ''' </summary>
    Public bolMessStart As Boolean
    ''' <summary>
    ''' Counts the samples of one motor on period whose running maximum exceeds the motor limit; the
    ''' period ends at the third such sample.
    ''' </summary>
    Public intOverloadCount As Integer

    ''' <summary>
    ''' Per-channel sequence state: 0 idle, 1 running (idle phase on channel 2), 2 follow-up after
    ''' the gel point (gel phase on channel 2), 3 stop reached, 4 file written, 99 reset while the
    ''' ON/OFF string still read ON.
    ''' </summary>
    Public intMeasureStateCh1 As Integer = 0
    Public intMeasureStateCh2 As Integer = 0
    ''' <summary>
    ''' Cancel requests: in states 1 to 9 they finalize the file and show it as canceled; in state 0
    ''' they only reset.
    ''' </summary>
    Public bolAbbrechenCh1 As Boolean = False
    Public bolAbbrechenCh2 As Boolean = False
    ''' <summary>
    ''' ON/OFF strings that select which part of measureMode runs; channel 1 turns OFF at the gel
    ''' point or on overload, channel 2 at the end of the idle phase or on overload.
    ''' </summary>
    Public strMeasureStateCh1 As String = ""
    Public strMeasureStateCh2 As String = ""
    ''' <summary>
    ''' Alarm output text as returned by getEV1; the channel 2 block also stores its reading in
    ''' strAlarmStateCh1.
    ''' </summary>
    Public strAlarmStateCh1 As String = ""
    Public strAlarmStateCh2 As String = ""
    Public strMotorState As String = ""

    ''' <summary>
    ''' Overload latches: while one is set, motorState shows Overload for that channel instead of
    ''' reading the output state.
    ''' </summary>
    Public bolMotorOverloadMeas As Boolean = False
    Public bolMotorOverloadCal As Boolean = False
    ''' <summary>
    ''' While True the whole channel 2 block of measureMode is skipped; it starts True and is set
    ''' again at the end of each calibration phase.
    ''' </summary>
    Public boolCalibrateWaite As Boolean = True
    ''' <summary>
    ''' 1 while channel 2 writes its readings into the idle boxes; any other value directs them to
    ''' the gel boxes.
    ''' </summary>
    Public intCalibrateMeasure As Integer = 1

    ''' <summary>
    ''' Enables or disables a channel's input controls so product data and the heating setpoint
    ''' cannot change during a run; channel 1 also has charge, test number and mix ratio boxes. A
    ''' channel other than 1 or 2 changes nothing. measureMode disables the controls at run start
    ''' and enables them again once the file is written.
    ''' </summary>
    Public Sub lockFields(ByRef intChannel As Integer, bolEnable As Boolean)
        If intChannel = 1 Then
            frmMaster.TxtCh1Product.Enabled = bolEnable
            frmMaster.TxtCh1ChargeNr.Enabled = bolEnable
            frmMaster.TxtCh1TestNr.Enabled = bolEnable
            frmMaster.TxtCh1MixRatio.Enabled = bolEnable
            frmMaster.TxtCh1TestQuant.Enabled = bolEnable
            frmMaster.CheckCh1Temp.Enabled = bolEnable
            frmMaster.CheckCh1Heat.Enabled = bolEnable
            frmMaster.BtnCh1SetHeatSV1.Enabled = bolEnable
            frmMaster.TxtCh1SetHeatSV1.Enabled = bolEnable
        End If
        If intChannel = 2 Then
            frmMaster.TxtCh2Product.Enabled = bolEnable
            frmMaster.TxtCh2TestQuant.Enabled = bolEnable
            frmMaster.CheckCh2Temp.Enabled = bolEnable
            frmMaster.CheckCh2Heat.Enabled = bolEnable
            frmMaster.BtnCh2SetHeatSV1.Enabled = bolEnable
            frmMaster.TxtCh2SetHeatSV1.Enabled = bolEnable
        End If


    End Sub
    ''' <summary>
    ''' Shows or hides the temperature and heating display controls of both channels according to
    ''' their check boxes, so the visible fields match the readings measureMode fills in. Channel
    ''' 2's temperature box governs the idle and gel temperature boxes instead of a product
    ''' temperature box.
    ''' </summary>
    Public Sub measuringFieldsLogic()

        If frmMaster.CheckCh1Temp.Checked = True Then
            frmMaster.LblCh1StartTemp.Visible = True
            frmMaster.TxtCh1StartTemp.Visible = True
            frmMaster.LblCh1Tmax.Visible = True
            frmMaster.TxtCh1Tmax.Visible = True
            frmMaster.LblCh1tTmax.Visible = True
            frmMaster.TxtCh1tTmax.Visible = True
            frmMaster.LblCh1ProdTemp.Visible = True
            frmMaster.TxtCh1ProdTemp.Visible = True
        Else
            frmMaster.LblCh1StartTemp.Visible = False
            frmMaster.TxtCh1StartTemp.Visible = False
            frmMaster.LblCh1Tmax.Visible = False
            frmMaster.TxtCh1Tmax.Visible = False
            frmMaster.LblCh1tTmax.Visible = False
            frmMaster.TxtCh1tTmax.Visible = False
            frmMaster.LblCh1ProdTemp.Visible = False
            frmMaster.TxtCh1ProdTemp.Visible = False
        End If

        If frmMaster.CheckCh1Heat.Checked = True Then
            frmMaster.LblCh1StateHeat.Visible = True
            frmMaster.TxtCh1StateHeat.Visible = True
            frmMaster.LblCh1GetHeatSV1.Visible = True
            frmMaster.TxtCh1GetHeatSV1.Visible = True
            frmMaster.LblCh1Alarm.Visible = True
            frmMaster.TxtCh1Alarm.Visible = True
            frmMaster.BtnCh1SetHeatSV1.Visible = True
            frmMaster.TxtCh1SetHeatSV1.Visible = True
        Else
            frmMaster.LblCh1StateHeat.Visible = False
            frmMaster.TxtCh1StateHeat.Visible = False
            frmMaster.LblCh1GetHeatSV1.Visible = False
            frmMaster.TxtCh1GetHeatSV1.Visible = False
            frmMaster.LblCh1Alarm.Visible = False
            frmMaster.TxtCh1Alarm.Visible = False
            frmMaster.BtnCh1SetHeatSV1.Visible = False
            frmMaster.TxtCh1SetHeatSV1.Visible = False
        End If

        If frmMaster.CheckCh2Temp.Checked = True Then
            frmMaster.LblCh2StartTemp.Visible = True
            frmMaster.TxtCh2StartTemp.Visible = True
            frmMaster.LblCh2Tmax.Visible = True
            frmMaster.TxtCh2Tmax.Visible = True
            frmMaster.LblCh2tTmax.Visible = True
            frmMaster.TxtCh2tTmax.Visible = True
            frmMaster.LblCh2ProdTemp.Visible = True
            frmMaster.TxtCh2IdleTemp.Visible = True
            frmMaster.TxtCh2GelTemp.Visible = True
        Else
            frmMaster.LblCh2StartTemp.Visible = False
            frmMaster.TxtCh2StartTemp.Visible = False
            frmMaster.LblCh2Tmax.Visible = False
            frmMaster.TxtCh2Tmax.Visible = False
            frmMaster.LblCh2tTmax.Visible = False
            frmMaster.TxtCh2tTmax.Visible = False
            frmMaster.LblCh2ProdTemp.Visible = False
            frmMaster.TxtCh2IdleTemp.Visible = False
            frmMaster.TxtCh2GelTemp.Visible = False
        End If

        If frmMaster.CheckCh2Heat.Checked = True Then
            frmMaster.LblCh2StateHeat.Visible = True
            frmMaster.TxtCh2StateHeat.Visible = True
            frmMaster.LblCh2GetHeatSV1.Visible = True
            frmMaster.TxtCh2GetHeatSV1.Visible = True
            frmMaster.LblCh2Alarm.Visible = True
            frmMaster.TxtCh2Alarm.Visible = True
            frmMaster.BtnCh2SetHeatSV1.Visible = True
            frmMaster.TxtCh2SetHeatSV1.Visible = True
        Else
            frmMaster.LblCh2StateHeat.Visible = False
            frmMaster.TxtCh2StateHeat.Visible = False
            frmMaster.LblCh2GetHeatSV1.Visible = False
            frmMaster.TxtCh2GetHeatSV1.Visible = False
            frmMaster.LblCh2Alarm.Visible = False
            frmMaster.TxtCh2Alarm.Visible = False
            frmMaster.BtnCh2SetHeatSV1.Visible = False
            frmMaster.TxtCh2SetHeatSV1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Acquisition loop run on the UI thread until boolStart is cleared, which happens at channel
    ''' 1's reset or on a channel 2 calibration overload. Each pass reads the motor and heater
    ''' state, runs measureMode for the given channel, and then picks a wait according to the mode
    ''' and bolMessStart.
    ''' </summary>
    Public Sub measureStart(intChannel As Integer)
        Dim countIntervall As Integer
        ' Marks the first pass, so interval mode skips both sampling and waiting once.
        bolMessStart = True
        While boolStart
            ' Motor and heater are read before measureMode so the heater temperature written into
            ' this pass's log row is current.
            motorState()
            heatingStateMeasure()
            measureMode(intChannel)
            System.Windows.Forms.Application.DoEvents()

            ' Normal mode waits intMeasureIntervall seconds in half-second sleeps with DoEvents
            ' between them; 5 gives ten 500 ms sleeps, while 0 or 1 gives a single 500 ms sleep.
            If Not bolMotorIntervall Then

                If intMeasureIntervall > 1 Then
                    For countIntervall = 1 To 2 * intMeasureIntervall
                        Threading.Thread.Sleep(500)
                        System.Windows.Forms.Application.DoEvents()
                    Next
                Else
                    Threading.Thread.Sleep(500)
                End If
                System.Windows.Forms.Application.DoEvents()
            ElseIf bolMotorIntervall And Not bolMessStart And (intMotorOnOffPeriodSec = 0 Or strMeasureStateCh1 <> "ON") Then
                ' Without a period, or once channel 1 is off (follow-up after the gel point), the
                ' interval mode waits the measuring interval as above.
                If intMeasureIntervall > 1 Then
                    For countIntervall = 1 To 2 * intMeasureIntervall
                        Threading.Thread.Sleep(500)
                        System.Windows.Forms.Application.DoEvents()
                    Next
                Else
                    Threading.Thread.Sleep(500)
                End If
                System.Windows.Forms.Application.DoEvents()
            ElseIf bolMotorIntervall And Not bolMessStart And strMeasureStateCh1 = "ON" Then
                istIntervallSec = 0
                ' This call appears wherever the display switches to Interval WAIT or Overload;
                ' setMotorON(2, 0) goes with Interval ON.
                setMotorON(2, 1)
                frmMaster.TxtCh1MotorState.Text = "Interval WAIT"
                frmMaster.TxtCh1MotorState.BackColor = Color.Coral

                Start = Now
                ' istIntervallSec is rounded, so with a 10 s period the loop ends once the rounded
                ' elapsed time reaches 11, roughly one second past the period.
                While istIntervallSec <= intMotorOnOffPeriodSec

                    Threading.Thread.Sleep(500)
                    Stopp = Now
                    istIntervallSec = (Stopp.Ticks - Start.Ticks) / 10000000

                    System.Windows.Forms.Application.DoEvents()

                    diffDateCh1 = Now - startDateCh1
                    diffSecondsCh1 = diffDateCh1.Ticks / 10000000
                    ' The backslash operator binds tighter than Mod, so 3725 s gives 3725 \ 3600 =
                    ' 1, (3725 \ 60) Mod 60 = 2 and 3725 Mod 60 = 5, shown as 01:02:05.
                    measureTimeCh1 =
                        Right("0" & diffSecondsCh1 \ 3600, 2) & ":" &
                        Right("0" & diffSecondsCh1 \ 60 Mod 60, 2) & ":" &
                        Right("0" & diffSecondsCh1 Mod 60, 2)
                    frmMaster.TxtCh1TestTime.Text = measureTimeCh1
                End While
            ElseIf bolMotorIntervall And bolMessStart Then
                bolMessStart = False
            End If

        End While

    End Sub
    ''' <summary>
    ''' One pass of a channel's sequence: it refreshes the controller readings, reads the force,
    ''' advances intMeasureStateCh1 or intMeasureStateCh2, and adds chart points and CSV rows. It is
    ''' called once per measureStart pass. A state change usually falls through to the next state's
    ''' block in the same pass, so the order of the blocks matters.
    ''' </summary>
    Public Sub measureMode(ByRef intChannel As Integer)

        Dim dblGetValue, dblWriteValue As Double
        Dim intIstHeat As Integer
        Dim countTimerIntervall As Integer
        Dim countTimerIntervall2 As Integer
        Dim countTimerIntervall3 As Integer

        Dim y As Integer

        ' Channel 1 runs only when bolCh1 enables it and intChannel asks for it.
        If bolCh1 = True And intChannel = 1 Then
            motorState()

            ' Before a run, writes the stored force sensor correction to the device and shows the
            ' value read back.
            If Not bolIsStartedCh1 Then
                ' The setting is read as text from the Tab-Calibrate section of the settings file
                ' and converted to Double when assigned.
                dblWriteValue = clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024)
                setSensCorr1(2, dblWriteValue)
                dblGetValue = getSensCorr1(1)
                ' Read-back values below intSensInvalid are shown in tenths, e.g. 25 gives 2.5.
                ' Values above 61535 are shown as the negative of 65536 minus the value, e.g.
                ' 65526 gives -1. Any other value leaves the box unchanged.
                If dblGetValue < intSensInvalid Then
                    frmMaster.TxtParaAdjust1.Text = dblGetValue / 10
                End If
                If dblGetValue > 61535 Then
                    frmMaster.TxtParaAdjust1.Text = -(65536 - dblGetValue) / 10
                End If
                ' Setpoint read up to three times, where 65535 counts as no answer; both channels'
                ' setpoint boxes show the same value.
                For countTimerIntervall3 = 1 To 3
                    intIstHeat = getSV(1)
                    If intIstHeat <> 65535 Then
                        frmMaster.TxtCh1GetHeatSV1.Text = intIstHeat / 10
                        frmMaster.TxtCh2GetHeatSV1.Text = intIstHeat / 10
                        Exit For
                    End If
                Next
            End If

            ' The alarm box is coloured only for exactly OFF or ON; any other reply keeps its
            ' previous colour.
            If frmMaster.CheckCh1Heat.Checked = True Then
                strAlarmStateCh1 = getEV1(1)
                frmMaster.TxtCh1Alarm.Text = strAlarmStateCh1
                If strAlarmStateCh1 = "OFF" Then
                    frmMaster.TxtCh1Alarm.BackColor = Color.LimeGreen
                ElseIf strAlarmStateCh1 = "ON" Then
                    frmMaster.TxtCh1Alarm.BackColor = Color.Coral
                End If
            End If

            ' Before a run, the second correction is read back from device 1 and shown with the
            ' same sign and scaling rules.
            If Not bolIsStartedCh1 Then
                dblGetValue = getSensCorr2(1)
                If dblGetValue < intSensInvalid Then
                    frmMaster.TxtParaAdjust2.Text = dblGetValue / 10
                End If
                If dblGetValue > 61535 Then
                    frmMaster.TxtParaAdjust2.Text = -(65536 - dblGetValue) / 10
                End If
            End If

            ' Product temperature comes in tenths, so raw 235 shows 23.5. Up to three tries are
            ' made, and each reading of 401 or more shows ****. If all three fail, dblProdTempCh1
            ' keeps the high value, which the logging and Tmax tests below then skip.
            If frmMaster.CheckCh1Temp.Checked = True Then

                For countTimerIntervall3 = 1 To 3
                    dblProdTempCh1 = getPV2(1)
                    dblProdTempCh1 = dblProdTempCh1 / 10
                    If dblProdTempCh1 < 401 Then
                        frmMaster.TxtCh1ProdTemp.Text = dblProdTempCh1
                        Exit For
                    Else
                        frmMaster.TxtCh1ProdTemp.Text = "****"
                    End If
                Next
            End If

            ' Correction read-back from device 2, with the same sign and scaling rules, done on
            ' every pass and not only before the run.
            dblGetValue = getSensCorr1(2)
            If dblGetValue < intSensInvalid Then
                frmMaster.TxtParaAdjust1Ch2.Text = dblGetValue / 10
            End If
            If dblGetValue > 61535 Then
                frmMaster.TxtParaAdjust1Ch2.Text = -(65536 - dblGetValue) / 10
            End If

            ' Interval mode: switches the motor on for one period and keeps the largest force
            ' seen, which is reduced to display units afterwards.
            If strMeasureStateCh1 = "ON" And bolMotorIntervall Then
                dblPeriodForceMax = 1
                istIntervallSec = 0
                setMotorON(2, 0)
                frmMaster.TxtCh1MotorState.Text = "Interval ON"
                frmMaster.TxtCh1MotorState.BackColor = Color.LimeGreen

                ' Start marks the beginning of the on period for the elapsed-seconds test of the
                ' loop below.
                Start = Now
                ' On measureStart's first pass there is no sampling; force 1 lets the run start on
                ' this pass.
                If bolMessStart Then
                    dblProdForce = 1
                Else

                    intOverloadCount = 0

                    While istIntervallSec <= intMotorOnOffPeriodSec

                        ' Three reads per sample. With a zero period the first read below 1200
                        ' ends the sample; otherwise all three run 100 ms apart and the last one
                        ' counts.
                        For countTimerIntervall2 = 1 To 3
                            dblProdForce = getPV1(2)
                            If dblProdForce < 1200 And intMotorOnOffPeriodSec = 0 Then
                                Exit For
                            Else
                                Threading.Thread.Sleep(100)
                            End If
                        Next
                        ' Only raw readings under 1000 can raise the maximum; samples of 150, 420
                        ' and 380 leave 420, which becomes 42 after the loop.
                        If dblProdForce > dblPeriodForceMax And dblProdForce < 1000 Then
                            dblPeriodForceMax = dblProdForce
                        End If
                        ' The limit is compared in display units. Once the maximum passes it,
                        ' every later sample also counts, so the period ends on the third sample
                        ' after the crossing.
                        If dblPeriodForceMax / 10 > CDbl(frmMaster.TxtPara1Motor.Text) Then
                            intOverloadCount += 1
                            If intOverloadCount > 2 Then
                                Exit While
                            End If
                        End If
                        ' With a non-zero period each sample is followed by a half-second pause,
                        ' so one period holds several samples.
                        If intMotorOnOffPeriodSec > 0 Then
                            Threading.Thread.Sleep(500)
                        End If

                        Stopp = Now
                        istIntervallSec = (Stopp.Ticks - Start.Ticks) / 10000000

                        System.Windows.Forms.Application.DoEvents()

                        diffDateCh1 = Now - startDateCh1
                        diffSecondsCh1 = diffDateCh1.Ticks / 10000000
                        measureTimeCh1 =
                            Right("0" & diffSecondsCh1 \ 3600, 2) & ":" &
                            Right("0" & diffSecondsCh1 \ 60 Mod 60, 2) & ":" &
                            Right("0" & diffSecondsCh1 Mod 60, 2)
                        frmMaster.TxtCh1TestTime.Text = measureTimeCh1

                        ' Raw readings above 1000 are not shown during the period but leave the
                        ' displayed value as it was.
                        If dblProdForce <= 1000 Then
                            frmMaster.TxtCh1ProdForce.Text = dblProdForce / 10
                        End If

                        ' A zero period takes exactly one sample per pass.
                        If intMotorOnOffPeriodSec = 0 Then
                            System.Windows.Forms.Application.DoEvents()
                            Exit While
                        End If
                    End While
                    ' Converts the period maximum from raw to display units for the state logic
                    ' below.
                    dblProdForce = dblPeriodForceMax / 10
                End If

                ' The interval result is shown when valid, and above the motor limit the call used
                ' for Interval WAIT and Overload is made. bolMotorOverloadMeas is not set on this
                ' path.
                If dblProdForce <= dblForceInvalid Then
                    frmMaster.TxtCh1ProdForce.Text = dblProdForce
                    If dblProdForce > CDbl(frmMaster.TxtPara1Motor.Text) Then
                        setMotorON(2, 1)
                    End If
                Else
                    frmMaster.TxtCh1ProdForce.Text = "****"
                End If
            End If

            ' Non-interval read. Setting the loop counter to 2 makes Next run the third iteration
            ' again, so the loop ends only when a reading falls back under the thresholds or after
            ' four consecutive readings above one; the counts 1, 2, 3 and 4 fall on iterations 1,
            ' 3, 3 and 3.
            If strMeasureStateCh1 = "ON" And Not bolMotorIntervall Then
                intLimitCounterMeas = 0
                For countTimerIntervall = 1 To 3
                    For countTimerIntervall2 = 1 To 3
                        dblProdForce = getPV1(2)
                        If dblProdForce < 1200 Then
                            Exit For
                        Else
                            Threading.Thread.Sleep(100)
                        End If
                    Next
                    ' Raw readings between 65000 and 65536, and any scaled value of 1 or less,
                    ' become 1, so the force never drops below 1; raw 250 gives 25.
                    If dblProdForce > 65000 And dblProdForce < 65536 Then
                        dblProdForce = 1
                    Else
                        dblProdForce = dblProdForce / 10
                        If dblProdForce <= 1 Then
                            dblProdForce = 1
                        End If
                    End If
                    ' Readings above dblForceInvalid show **** and are not counted. If all three
                    ' attempts are invalid, dblProdForce stays invalid and the running-state block
                    ' below is skipped for this pass.
                    If dblProdForce <= dblForceInvalid Then
                        frmMaster.TxtCh1ProdForce.Text = dblProdForce
                        ' The motor limit is tested first. Four consecutive readings above it
                        ' latch bolMotorOverloadMeas, which ends the running phase below.
                        If dblProdForce > CDbl(frmMaster.TxtPara1Motor.Text) Then
                            intLimitCounterMeas += 1
                            If intLimitCounterMeas > 3 Then
                                bolMotorOverloadMeas = True
                                setMotorON(2, 1)
                                frmMaster.TxtCh1MotorState.Text = "Overload"
                                Exit For
                            Else
                                countTimerIntervall = 2
                            End If
                        ElseIf dblProdForce > dblForceCalibrated Then
                            intLimitCounterMeas += 1
                            If intLimitCounterMeas > 3 Then
                                Exit For
                            Else
                                countTimerIntervall = 2
                            End If
                        Else
                            Exit For
                        End If
                    Else
                        frmMaster.TxtCh1ProdForce.Text = "****"
                    End If
                Next
            End If

            ' The running-state logic is skipped on any pass whose force stayed invalid; the
            ' follow-up branch below does not need a force.
            If strMeasureStateCh1 = "ON" And dblProdForce <= dblForceInvalid Then

                ' Start of a run: resets the charts and form, locks the inputs, saves the current
                ' settings to the settings file and writes the header of the summary file. Setting
                ' state 1 lets the block below record the first sample in this same pass, at
                ' elapsed time 0.
                If intMeasureStateCh1 = 0 Then
                    frmMaster.ChartCh1.Series(3).Points.Clear()
                    initForm(1)
                    initChart(frmMaster.ChartCh1)
                    frmMaster.ChartCh1.Series(0).Points.Clear()
                    frmMaster.ChartCh1.Series(1).Points.Clear()
                    frmMaster.ChartCh1.Series(2).Points.Clear()
                    y = 1
                    lockFields(1, bolEnable:=False)
                    bolIsStartedCh1 = True

                    startDateCh1 = Now
                    diffSecondsCh1 = 0
                    lngmeasureSecCh1 = 0
                    measureTimeCh1 = "00:00:00"
                    intMeasureStateCh1 = 1
                    frmMaster.TxtCh1StateMeasure.Text = "In progress"
                    frmMaster.TxtCh1StateMeasure.BackColor = Color.Orange

                    ' The language index is stored only when an entry is selected, because
                    ' SelectedIndex is -1 otherwise.
                    If frmMaster.ComboParaLanguage.SelectedIndex >= 0 Then
                        clsAppIni.WertSchreiben("Tab-Settings", "Language", frmMaster.ComboParaLanguage.SelectedIndex)
                    End If

                    clsAppIni.WertSchreiben("Tab-Settings", "Measurement-Interval", frmMaster.TxtParaInterval.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Motor-On-Off-Interval", frmMaster.TxtMotorInterval.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Temp", frmMaster.TxtParaStopp1.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Delay", frmMaster.TxtParaStopp2.Text)

                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Motor-Force-Max-Limit", frmMaster.TxtPara1Motor.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Motor-Force-Drop", frmMaster.TxtPara2Motor.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "MeasurementDataDir", frmMaster.TxtParaFilePath.Text)

                    clsAppIni.WertSchreiben("Tab-Channel1", "Product-Name", frmMaster.TxtCh1Product.Text)
                    clsAppIni.WertSchreiben("Tab-Channel1", "Charge-Nr", frmMaster.TxtCh1ChargeNr.Text)
                    clsAppIni.WertSchreiben("Tab-Channel1", "Test-Nr", frmMaster.TxtCh1TestNr.Text)
                    clsAppIni.WertSchreiben("Tab-Channel1", "Mixture-Ratio", frmMaster.TxtCh1MixRatio.Text)
                    clsAppIni.WertSchreiben("Tab-Channel1", "Product-Quantity", frmMaster.TxtCh1TestQuant.Text)

                    clsAppIni.WertSchreiben("Tab-Channel1", "With-Product-Temp", frmMaster.CheckCh1Temp.Checked)
                    clsAppIni.WertSchreiben("Tab-Channel1", "With-Heating", frmMaster.CheckCh1Heat.Checked)
                    clsAppIni.WertSchreiben("Tab-Channel1", "Heating-Temp", frmMaster.TxtCh1SetHeatSV1.Text)

                    frmMaster.TxtCh1TestStart.Text = DateTime.Now.ToString("HH:mm:ss")
                    If frmMaster.CheckCh1Temp.Checked Then
                        frmMaster.TxtCh1StartTemp.Text = dblProdTempCh1
                    End If
                    frmMaster.TxtCh1StartForce.Text = dblProdForce
                    ' The log base is the data directory, a backslash, the product name, an
                    ' underscore and the start time as yyyyMMdd-HHmmss, so each run gets its own
                    ' file names.
                    strLogPath1 = frmMaster.TxtParaFilePath.Text & "\" & frmMaster.TxtCh1Product.Text & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss")

                    frmMaster.TxtCh1LogFile.Text = strLogPath1 & "_Measure.csv"
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Probe;" & frmMaster.TxtCh1Product.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Charge-Nr.;" & frmMaster.TxtCh1ChargeNr.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Test-Nr.;" & frmMaster.TxtCh1TestNr.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Mix-Ratio;" & frmMaster.TxtCh1MixRatio.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Test-Quant.;" & frmMaster.TxtCh1TestQuant.Text)
                    If frmMaster.RBtnCh1Method1.Checked Then
                        writeTextToFile(strLogPath1 & "_Measure.csv", "Method;1")
                    ElseIf frmMaster.RBtnCh1Method2.Checked Then
                        writeTextToFile(strLogPath1 & "_Measure.csv", "Method;2")
                    ElseIf frmMaster.RBtnCh1Method3.Checked Then
                        writeTextToFile(strLogPath1 & "_Measure.csv", "Method;3")
                    End If
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Test-Date;" & frmMaster.TxtCh1TestDate.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Start-Time;" & frmMaster.TxtCh1TestStart.Text)

                    ' Data rows go to a separate _Measure_Temp file so the summary lines written
                    ' at the end can come before them when the two files are joined.
                    writeTextToFile(strLogPath1 & "_Measure_Temp.csv", "Measurement-Time;Probe-Temp.;Force;Heat-Temp;Gel-Pt.")
                End If

                ' Running: on each pass this block plots temperature and force, logs a row and
                ' tracks Tmax with the time at which it occurred.
                If intMeasureStateCh1 = 1 Then
                    diffDateCh1 = Now - startDateCh1
                    diffSecondsCh1 = diffDateCh1.Ticks / 10000000
                    measureTimeCh1 = Right("0" & diffSecondsCh1 \ 3600, 2) & ":" &
                                 Right("0" & diffSecondsCh1 \ 60 Mod 60, 2) & ":" &
                                 Right("0" & diffSecondsCh1 Mod 60, 2)

                    ' Whole elapsed seconds that the follow-up stop rule is measured in.
                    lngmeasureSecCh1 = diffSecondsCh1

                    ' Without product temperature, dblOffSetTemp is plotted and logged in its
                    ' place.
                    If frmMaster.CheckCh1Temp.Checked = False Then
                        dblProdTempCh1 = dblOffSetTemp
                        frmMaster.TxtCh1ProdTemp.Text = dblOffSetTemp
                    End If
                    setTempPt(frmMaster.ChartCh1, 1, dblProdTempCh1)
                    System.Windows.Forms.Application.DoEvents()

                    ' The DoEvents calls around the chart updates let the UI process clicks in the
                    ' middle of a pass, which is why the row below checks the state again.
                    setForcePt(frmMaster.ChartCh1, 1, dblProdForce)
                    System.Windows.Forms.Application.DoEvents()
                    frmMaster.TxtCh1TestTime.Text = measureTimeCh1

                    ' Values of 401 or more are failed or out-of-range reads, shown as "****".
                    ' Rows holding them are skipped. A close handled by a DoEvents above has
                    ' already finished the run's file and left this state, so no row follows it.
                    If dblProdTempCh1 < 401 And heatingIstCh1 < 401 And intMeasureStateCh1 = 1 Then
                        writeTextToFile(strLogPath1 & "_Measure_Temp.csv", measureTimeCh1 & ";" & frmMaster.TxtCh1ProdTemp.Text & ";" & dblProdForce & ";" & heatingIstCh1)
                    End If

                    ' Tmax takes only readings of 400 or less, so a failed read never becomes the
                    ' maximum.
                    If dblProdTempCh1 <= 400 And dblProdTempCh1 > dblTmaxCh1 Then
                        dblTmaxCh1 = dblProdTempCh1
                        frmMaster.TxtCh1Tmax.Text = dblTmaxCh1
                        frmMaster.TxtCh1tTmax.Text = measureTimeCh1
                    End If

                    ' Gel point or overload: OFF makes the next block close the running phase in
                    ' this same pass.
                    If dblProdForce > dblForceCalibrated Or bolMotorOverloadMeas Then
                        strMeasureStateCh1 = "OFF"
                    End If
                End If

                ' Records the gel time, temperature and force, moves to follow-up state 2 and
                ' makes the motor call used at overload. The row is labelled Gel-Pt. or Motor
                ' Overload. dblTmaxCh1Gel restarts at the current temperature, so the drop rule
                ' considers only the heat after the gel point.
                If strMeasureStateCh1 = "OFF" And intMeasureStateCh1 = 1 Then
                    diffDateCh1 = Now - startDateCh1
                    diffSecondsCh1 = diffDateCh1.Ticks / 10000000
                    measureTimeCh1 = Right("0" & diffSecondsCh1 \ 3600, 2) & ":" &
                                 Right("0" & diffSecondsCh1 \ 60 Mod 60, 2) & ":" &
                                 Right("0" & diffSecondsCh1 Mod 60, 2)

                    lngmeasureSecCh1 = diffSecondsCh1

                    lngGelTimeCh1 = lngmeasureSecCh1
                    dblGelTempCh1 = dblProdTempCh1
                    ' Stored as text, because it is written into the summary file unchanged.
                    strGelForceCh1 = dblProdForce
                    dblTmaxCh1Gel = dblProdTempCh1

                    intMeasureStateCh1 = 2
                    frmMaster.TxtCh1StateMeasure.Text = "Follow-up time"
                    frmMaster.TxtCh1StateMeasure.BackColor = Color.Orange

                    If frmMaster.CheckCh1Temp.Checked = False Then
                        dblProdTempCh1 = dblOffSetTemp
                        frmMaster.TxtCh1ProdTemp.Text = dblOffSetTemp
                    End If
                    setTempPt(frmMaster.ChartCh1, 1, dblProdTempCh1)

                    frmMaster.TxtCh1TestTime.Text = measureTimeCh1

                    ' On overload no gel line is drawn and the gel time box keeps its previous
                    ' content.
                    If Not bolMotorOverloadMeas Then
                        setGelPtLine(frmMaster.ChartCh1, 1, dblProdForce, dblProdTempCh1)
                        frmMaster.TxtCh1GelTime.Text = measureTimeCh1
                        If intMeasureStateCh1 = 2 Then writeTextToFile(strLogPath1 & "_Measure_Temp.csv", measureTimeCh1 & ";" & frmMaster.TxtCh1ProdTemp.Text & ";" & dblProdForce & ";" & heatingIstCh1 & ";Gel-Pt.;")
                    Else
                        frmMaster.TxtCh1MotorState.Text = "Overload"
                        If intMeasureStateCh1 = 2 Then writeTextToFile(strLogPath1 & "_Measure_Temp.csv", measureTimeCh1 & ";" & frmMaster.TxtCh1ProdTemp.Text & ";" & dblProdForce & ";" & heatingIstCh1 & ";Motor Overload;")
                    End If

                    setMotorON(2, 1)

                End If

            ElseIf strMeasureStateCh1 = "OFF" And intMeasureStateCh1 = 2 Then
                diffDateCh1 = Now - startDateCh1
                diffSecondsCh1 = diffDateCh1.Ticks / 10000000
                measureTimeCh1 = Right("0" & diffSecondsCh1 \ 3600, 2) & ":" &
                             Right("0" & diffSecondsCh1 \ 60 Mod 60, 2) & ":" &
                             Right("0" & diffSecondsCh1 Mod 60, 2)

                lngmeasureSecCh1 = diffSecondsCh1

                setTempPt(frmMaster.ChartCh1, 1, dblProdTempCh1)
                frmMaster.TxtCh1TestTime.Text = measureTimeCh1

                If dblProdTempCh1 < 401 And heatingIstCh1 < 401 And intMeasureStateCh1 = 2 Then
                    writeTextToFile(strLogPath1 & "_Measure_Temp.csv", measureTimeCh1 & ";" & frmMaster.TxtCh1ProdTemp.Text & ";" & 0 & ";" & heatingIstCh1 & ";")
                End If

                If dblProdTempCh1 <= 400 And dblProdTempCh1 > dblTmaxCh1 Then
                    dblTmaxCh1 = dblProdTempCh1
                    frmMaster.TxtCh1Tmax.Text = dblTmaxCh1
                    frmMaster.TxtCh1tTmax.Text = measureTimeCh1
                End If

                ' The post-gel maximum follows the same 400 limit as Tmax.
                If dblProdTempCh1 <= 400 And dblProdTempCh1 > dblTmaxCh1Gel Then
                    dblTmaxCh1Gel = dblProdTempCh1
                End If

                ' Time rule: a gel at 600 s with Stopp-Delay 5 ends once the elapsed time exceeds
                ' 900 s. A gel time of 0 s never passes the lngGelTimeCh1 > 0 test.
                If lngGelTimeCh1 > 0 And lngmeasureSecCh1 > lngGelTimeCh1 + CDbl(frmMaster.TxtParaStopp2.Text) * 60 Then
                    intMeasureStateCh1 = 3
                End If

                ' Temperature rule, used only with product temperature: a post-gel Tmax of 85.0
                ' with Stopp-Temp 10 ends once the temperature falls below 75.0.
                If frmMaster.CheckCh1Temp.Checked And dblProdTempCh1 <= 400 And dblTmaxCh1Gel > dblProdTempCh1 + CDbl(frmMaster.TxtParaStopp1.Text) Then
                    intMeasureStateCh1 = 3
                End If
            End If


            ' Finalizes the file, moving to state 4 before writing so the reset below follows in
            ' the same pass; a cancel in states 1 to 9 also lands here. The summary lines go to
            ' _Measure.csv, then the data rows from _Measure_Temp are appended and that file is
            ' deleted.
            If intMeasureStateCh1 = 3 Or (intMeasureStateCh1 > 0 And intMeasureStateCh1 < 10 And bolAbbrechenCh1) Then

                intMeasureStateCh1 = 4
                ' Gel-Time is taken from the form box, so a cancel before the gel point writes
                ' whatever the box shows.
                writeTextToFile(strLogPath1 & "_Measure.csv", "Gel-Time;" & frmMaster.TxtCh1GelTime.Text)
                writeTextToFile(strLogPath1 & "_Measure.csv", "Gel-Force;" & strGelForceCh1)
                If frmMaster.CheckCh1Temp.Checked Then
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Start-Temp.;" & frmMaster.TxtCh1StartTemp.Text)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Tmax;" & dblTmaxCh1)
                    writeTextToFile(strLogPath1 & "_Measure.csv", "tTmax;" & frmMaster.TxtCh1tTmax.Text)
                Else
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Start-Temp.;no")
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Tmax;no")
                    writeTextToFile(strLogPath1 & "_Measure.csv", "tTmax;no")
                End If
                If frmMaster.CheckCh1Heat.Checked Then
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Heat-Temp (Set);" & frmMaster.TxtCh1GetHeatSV1.Text)
                Else
                    writeTextToFile(strLogPath1 & "_Measure.csv", "Heat-Temp (Set);no")
                End If
                writeTextToFile(strLogPath1 & "_Measure.csv", "-----;-----")

                ' The Exists test covers a file that was never created, for example when every row
                ' was skipped.
                If System.IO.File.Exists(strLogPath1 & "_Measure_Temp.csv") Then
                    System.IO.File.AppendAllText(strLogPath1 & "_Measure.csv", System.IO.File.ReadAllText(strLogPath1 & "_Measure_Temp.csv"), System.Text.Encoding.Default)
                    System.IO.File.Delete(strLogPath1 & "_Measure_Temp.csv")
                End If

                ' The status distinguishes a cancel from a stop rule only by bolAbbrechenCh1,
                ' which the reset below clears.
                If bolAbbrechenCh1 Then
                    frmMaster.TxtCh1StateMeasure.Text = "canceled"
                    frmMaster.TxtCh1StateMeasure.BackColor = Color.Orange
                Else
                    frmMaster.TxtCh1StateMeasure.Text = "completed"
                    frmMaster.TxtCh1StateMeasure.BackColor = Color.LimeGreen
                End If
                y = 1
                lockFields(y, bolEnable:=True)
                logFilesList()

            End If

            ' Reset: clears the flags and boolStart, so measureStart's loop ends after this pass.
            ' A cancel in state 0 resets without writing a file. A run reset while
            ' strMeasureStateCh1 still reads ON stays in 99 until a later pass sees OFF.
            If intMeasureStateCh1 = 4 Or (intMeasureStateCh1 = 0 And bolAbbrechenCh1) Then

                bolAbbrechenCh1 = False
                bolIsStartedCh1 = False
                boolStart = False

                If strMeasureStateCh1 = "OFF" Then
                    intMeasureStateCh1 = 0
                Else
                    intMeasureStateCh1 = 99
                End If
                ' Re-enables the start button, the method choices and channel 2's group for the
                ' next run.
                frmMaster.BtnCh1StartTest.Enabled = True
                frmMaster.GrpCh2.Enabled = True
                frmMaster.RBtnCh1Method1.Enabled = True
                frmMaster.RBtnCh1Method2.Enabled = True
                frmMaster.RBtnCh1Method3.Enabled = True

            ElseIf strMeasureStateCh1 = "OFF" And intMeasureStateCh1 = 99 Then
                intMeasureStateCh1 = 0
                frmMaster.BtnCh1StartTest.Enabled = True
                frmMaster.GrpCh2.Enabled = True
                frmMaster.RBtnCh1Method1.Enabled = True
                frmMaster.RBtnCh1Method2.Enabled = True
                frmMaster.RBtnCh1Method3.Enabled = True
            End If

            System.Windows.Forms.Application.DoEvents()
        End If
        '''''''''''''''''''''' CH 2 ''''''''''''''''''''''' 
        If bolCh2 = True And intChannel = 2 And boolCalibrateWaite = False Then

            motorState()

            ' The heater block mirrors channel 1's, but the alarm reply is stored in
            ' strAlarmStateCh1 and shown in channel 2's box.
            If frmMaster.CheckCh2Heat.Checked = True Then
                If Not bolIsStartedCh2 Then
                    dblGetValue = getSensCorr1(1)
                    If dblGetValue < intSensInvalid Then
                        frmMaster.TxtParaAdjust1.Text = dblGetValue / 10
                    End If
                    If dblGetValue > 61535 Then
                        frmMaster.TxtParaAdjust1.Text = -(65536 - dblGetValue) / 10
                    End If

                    For countTimerIntervall3 = 1 To 3
                        intIstHeat = getSV(1)
                        If intIstHeat <> 65535 Then
                            frmMaster.TxtCh1GetHeatSV1.Text = intIstHeat / 10
                            frmMaster.TxtCh2GetHeatSV1.Text = intIstHeat / 10
                            Exit For
                        End If
                    Next
                End If


                strAlarmStateCh1 = getEV1(1)
                frmMaster.TxtCh2Alarm.Text = strAlarmStateCh1
                If strAlarmStateCh1 = "OFF" Then
                    frmMaster.TxtCh2Alarm.BackColor = Color.LimeGreen
                ElseIf strAlarmStateCh1 = "ON" Then
                    frmMaster.TxtCh2Alarm.BackColor = Color.Coral
                End If
            End If

            ' The second correction is shown before a run only when the temperature box is
            ' checked.
            If frmMaster.CheckCh2Temp.Checked Then

                If Not bolIsStartedCh2 Then
                    dblGetValue = getSensCorr2(1)
                    If dblGetValue < intSensInvalid Then
                        frmMaster.TxtParaAdjust2.Text = dblGetValue / 10
                    End If
                    If dblGetValue > 61535 Then
                        frmMaster.TxtParaAdjust2.Text = -(65536 - dblGetValue) / 10
                    End If
                End If

                ' The temperature goes to the idle box during the idle phase and to the gel box
                ' otherwise, with the same tenths scaling and 401 limit as channel 1.
                For countTimerIntervall3 = 1 To 3
                    dblProdTempCh2 = getPV2(1)
                    dblProdTempCh2 = dblProdTempCh2 / 10
                    If dblProdTempCh2 < 401 Then
                        If intCalibrateMeasure = 1 Then
                            frmMaster.TxtCh2IdleTemp.Text = dblProdTempCh2
                        Else
                            frmMaster.TxtCh2GelTemp.Text = dblProdTempCh2
                        End If
                        Exit For
                    Else
                        If intCalibrateMeasure = 1 Then
                            frmMaster.TxtCh2IdleTemp.Text = "****"
                        Else
                            frmMaster.TxtCh2GelTemp.Text = "****"
                        End If
                    End If
                Next
            End If

            ' The correction from device 2 is shown on every pass, as for channel 1.
            dblGetValue = getSensCorr1(2)
            If dblGetValue < intSensInvalid Then
                frmMaster.TxtParaAdjust1Ch2.Text = dblGetValue / 10
            End If
            If dblGetValue > 61535 Then
                frmMaster.TxtParaAdjust1Ch2.Text = -(65536 - dblGetValue) / 10
            End If

            ' Up to three reads; the first one strictly below dblForceInvalid ends the loop. Raw
            ' values from 65001 to 65534 become 1, e.g. raw 180 gives 18.
            If Not boolCalibrateWaite Then
                For countTimerIntervall3 = 1 To 3
                    dblProdForce = getPV1(2)
                    dblCalibForce = dblProdForce
                    If dblProdForce > 65000 And dblProdForce < 65535 Then
                        dblProdForce = 1
                    Else
                        dblProdForce = dblProdForce / 10
                    End If

                    If dblProdForce < dblForceInvalid Then
                        If intCalibrateMeasure = 1 Then
                            frmMaster.TxtCh2IdleForce.Text = dblProdForce
                        Else
                            frmMaster.TxtCh2GelForce.Text = dblProdForce
                        End If

                        ' A force above the motor limit during calibration aborts the whole
                        ' sequence. In a running calibration (states 1 and 2), state 3 plus the
                        ' cancel flag make the block below write the file as "canceled" in this
                        ' same pass; before the first sample no file exists and none is written.
                        ' boolStart stops the outer loop, and the buttons return to the idle step.
                        If dblProdForce > CDbl(frmMaster.TxtPara1Motor.Text) Then
                            bolMotorOverloadCal = True
                            If (intMeasureStateCh2 > 0 And intMeasureStateCh2 < 3) Then intMeasureStateCh2 = 3
                            bolAbbrechenCh2 = True
                            boolStart = False
                            strMeasureStateCh2 = "OFF"
                            setMotorON(2, 1)
                            frmMaster.TxtCh1MotorState.Text = "Overload"
                            frmMaster.BtnCh2StartGel.Enabled = False
                            frmMaster.BtnCh2StartIdle.Enabled = True
                            intCalibrateMeasure = 1
                            Exit For
                        Else
                            Exit For
                        End If
                    Else
                        If intCalibrateMeasure = 1 Then
                            frmMaster.TxtCh2IdleForce.Text = "****"
                        Else
                            frmMaster.TxtCh2GelForce.Text = "****"
                        End If

                    End If
                Next
            End If

            ' Before the idle phase has started, the status box is only coloured.
            If Not bolIsStartedCh2 Then
                frmMaster.TxtCh2StateMeasure.BackColor = Color.Orange
            End If

            ' The idle phase start mirrors channel 1's run start, but it writes _Calibrate files,
            ' stores its settings under Tab-Calibrate and fills the charge, test number and mix
            ' ratio lines with placeholders. Clearing boolCalibSensForce makes the idle end
            ' attempt a calibration.
            If strMeasureStateCh2 = "ON" And dblProdForce <= dblForceInvalid Then
                If intMeasureStateCh2 = 0 Then
                    frmMaster.ChartCh2.Series(2).Points.Clear()
                    initForm(2)
                    initChart(frmMaster.ChartCh2)
                    frmMaster.ChartCh2.Series(0).Points.Clear()
                    frmMaster.ChartCh2.Series(1).Points.Clear()
                    y = 2
                    lockFields(2, bolEnable:=False)
                    bolIsStartedCh2 = True
                    startDateCh2 = Now
                    diffSecondsCh2 = 0
                    lngmeasureSecCh2 = 0
                    measureTimeCh2 = "00:00:00"
                    boolCalibSensForce = False
                    intMeasureStateCh2 = 1
                    frmMaster.TxtCh2StateMeasure.Text = "Idle in Prog."
                    frmMaster.TxtCh2StateMeasure.BackColor = Color.Orange

                    If frmMaster.ComboParaLanguage.SelectedIndex >= 0 Then
                        clsAppIni.WertSchreiben("Tab-Settings", "Language", frmMaster.ComboParaLanguage.SelectedIndex)
                    End If


                    clsAppIni.WertSchreiben("Tab-Settings", "Measurement-Interval", frmMaster.TxtParaInterval.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Motor-On-Off-Interval", frmMaster.TxtMotorInterval.Text)

                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Temp", frmMaster.TxtParaStopp1.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Delay", frmMaster.TxtParaStopp2.Text)

                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Motor-Force-Max-Limit", frmMaster.TxtPara1Motor.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "Stopp-Motor-Force-Drop", frmMaster.TxtPara2Motor.Text)
                    clsAppIni.WertSchreiben("Tab-Settings", "MeasurementDataDir", frmMaster.TxtParaFilePath.Text)

                    clsAppIni.WertSchreiben("Tab-Calibrate", "Product-Name", frmMaster.TxtCh2Product.Text)

                    clsAppIni.WertSchreiben("Tab-Calibrate", "With-Product-Temp", frmMaster.CheckCh2Temp.Checked)
                    clsAppIni.WertSchreiben("Tab-Calibrate", "With-Heating", frmMaster.CheckCh2Heat.Checked)
                    clsAppIni.WertSchreiben("Tab-Calibrate", "Heating-Temp", frmMaster.TxtCh2SetHeatSV1.Text)

                    frmMaster.TxtCh2TestStart.Text = DateTime.Now.ToString("HH:mm:ss")
                    If frmMaster.CheckCh2Temp.Checked Then
                        frmMaster.TxtCh2StartTemp.Text = dblProdTempCh2
                    End If
                    frmMaster.TxtCh2StartForce.Text = dblProdForce
                    strLogPath2 = frmMaster.TxtParaFilePath.Text & "\" & frmMaster.TxtCh2Product.Text & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss")

                    frmMaster.TxtCh2LogFile.Text = strLogPath2 & "_Calibrate.csv"
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Probe;" & frmMaster.TxtCh2Product.Text)
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Charge-Nr.;...")
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Test-Nr.;...")
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Mix-Ratio;...")
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Test-Quant.;" & frmMaster.TxtCh2TestQuant.Text)
                    If frmMaster.RBtnCh2Method1.Checked Then
                        writeTextToFile(strLogPath2 & "_Calibrate.csv", "Method;1")
                    Else
                        writeTextToFile(strLogPath2 & "_Calibrate.csv", "Method;2")
                    End If
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Test-Date;" & frmMaster.TxtCh2TestDate.Text)
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Start-Time;" & frmMaster.TxtCh2TestStart.Text)

                    writeTextToFile(strLogPath2 & "_Calibrate_Temp.csv", "Measurement-Time;Probe-Temp.;Force;Heat-Temp;Gel-Pt.")
                End If
                ' Idle phase: plots and logs on each pass. The idle length in seconds comes from
                ' CmbToIdleTimeMeas, which must have a numeric entry selected for the CLng
                ' conversions below.
                If intMeasureStateCh2 = 1 Then
                    diffDateCh2 = Now - startDateCh2
                    diffSecondsCh2 = diffDateCh2.Ticks / 10000000
                    measureTimeCh2 = Right("0" & diffSecondsCh2 \ 3600, 2) & ":" &
                                 Right("0" & diffSecondsCh2 \ 60 Mod 60, 2) & ":" &
                                 Right("0" & diffSecondsCh2 Mod 60, 2)

                    lngmeasureSecCh2 = diffSecondsCh2

                    If frmMaster.CheckCh2Temp.Checked = False Then
                        dblProdTempCh2 = dblOffSetTemp
                        frmMaster.TxtCh2IdleTemp.Text = dblOffSetTemp
                        frmMaster.TxtCh2GelTemp.Text = dblOffSetTemp
                    End If
                    setTempPt(frmMaster.ChartCh2, 2, dblProdTempCh2)

                    setForcePt(frmMaster.ChartCh2, 2, dblProdForce)
                    frmMaster.TxtCh2IdleTime.Text = measureTimeCh2

                    If dblProdTempCh2 < 401 And heatingIstCh2 < 401 And intMeasureStateCh2 = 1 Then
                        writeTextToFile(strLogPath2 & "_Calibrate_Temp.csv", measureTimeCh2 & ";" & dblProdTempCh2 & ";" & dblProdForce & ";" & heatingIstCh2)
                    End If

                    ' Tmax for channel 2 spans the idle and gel phases of one calibration, since
                    ' it is not restarted between them.
                    If dblProdTempCh2 <= 400 And dblProdTempCh2 > dblTmaxCh2 Then
                        dblTmaxCh2 = dblProdTempCh2
                        frmMaster.TxtCh2Tmax.Text = dblTmaxCh2
                        frmMaster.TxtCh2tTmax.Text = measureTimeCh2
                    End If
                    ' Calibration runs on the first pass once the idle time is reached, and again
                    ' on the next pass only if it could not read the correction. The 10 s sleep
                    ' below blocks the UI thread without DoEvents. The pass after a calibration
                    ' takes the ElseIf branch and ends the idle phase.
                    If diffSecondsCh2 >= CLng(frmMaster.CmbToIdleTimeMeas.SelectedItem.ToString) And Not boolCalibSensForce Then
                        frmMaster.TxtCh2StateMeasure.Text = "Calibrating"
                        frmMaster.GrpCh2.Refresh()
                        boolCalibSensForce = calibSensForce(dblCalibForce)
                        Threading.Thread.Sleep(10000)
                    ElseIf diffSecondsCh2 >= CLng(frmMaster.CmbToIdleTimeMeas.SelectedItem.ToString) Then
                        boolCalibrateWaite = True
                        strMeasureStateCh2 = "OFF"
                        intMeasureStateCh2 = 1
                        frmMaster.BtnCh2StartIdle.Enabled = False
                        frmMaster.BtnCh2StartGel.Enabled = True
                        clsAppIni.WertSchreiben("Tab-Calibrate", "Calibrate-Idle-Force", frmMaster.TxtCh2IdleForce.Text)
                        clsAppIni.WertSchreiben("Tab-Calibrate", "Calibrate-Idle-Temp", frmMaster.TxtCh2IdleTemp.Text)
                        ' CDbl requires the idle force box to hold a number, which is the case
                        ' when the last read showed a value and not ****.
                        dblIdleForce = CDbl(frmMaster.TxtCh2IdleForce.Text)

                        diffDateCh2 = Now - startDateCh2
                        diffSecondsCh2 = diffDateCh2.Ticks / 10000000
                        measureTimeCh2 = Right("0" & diffSecondsCh2 \ 3600, 2) & ":" &
                                         Right("0" & diffSecondsCh2 \ 60 Mod 60, 2) & ":" &
                                         Right("0" & diffSecondsCh2 Mod 60, 2)

                        lngmeasureSecCh2 = diffSecondsCh2

                        ' For channel 2, lngGelTimeCh2 holds the idle end time in seconds.
                        lngGelTimeCh2 = lngmeasureSecCh2

                        dblGelTempCh2 = dblProdTempCh2

                        intMeasureStateCh2 = 2
                        frmMaster.TxtCh2StateMeasure.Text = "Idle End"
                        frmMaster.TxtCh2StateMeasure.BackColor = Color.LimeGreen

                        If frmMaster.CheckCh2Temp.Checked = False Then
                            dblProdTempCh2 = dblOffSetTemp
                            frmMaster.TxtCh2IdleTemp.Text = dblOffSetTemp
                            frmMaster.TxtCh2GelTemp.Text = dblOffSetTemp
                        End If
                        setTempPt(frmMaster.ChartCh2, 2, dblProdTempCh2)

                        frmMaster.TxtCh2IdleTime.Text = measureTimeCh2
                        If intMeasureStateCh2 = 2 Then writeTextToFile(strLogPath2 & "_Calibrate_Temp.csv", measureTimeCh2 & ";" & dblProdTempCh2 & ";" & dblProdForce & ";" & heatingIstCh2)
                    End If
                End If
            ElseIf strMeasureStateCh2 = "OFF" And intMeasureStateCh2 = 2 And Not boolCalibrateWaite Then

                If dblProdForce <= dblForceInvalid Then

                    ' Two clocks: the total since the idle start goes into the log rows, and the
                    ' gel phase time goes into the gel time box and the end test.
                    diffDateCh2 = Now - startDateCh2
                    diffDateCh2Gel = Now - startDateCh2Gel
                    diffSecondsCh2 = diffDateCh2.Ticks / 10000000
                    diffSecondsCh2Gel = diffDateCh2Gel.Ticks / 10000000
                    measureTimeCh2 = Right("0" & diffSecondsCh2 \ 3600, 2) & ":" &
                                 Right("0" & diffSecondsCh2 \ 60 Mod 60, 2) & ":" &
                                 Right("0" & diffSecondsCh2 Mod 60, 2)
                    measureTimeCh2Gel = Right("0" & diffSecondsCh2Gel \ 3600, 2) & ":" &
                                 Right("0" & diffSecondsCh2Gel \ 60 Mod 60, 2) & ":" &
                                 Right("0" & diffSecondsCh2Gel Mod 60, 2)
                    lngmeasureSecCh2 = diffSecondsCh2

                    frmMaster.TxtCh2StateMeasure.Text = "Gel in Prog."
                    frmMaster.TxtCh2StateMeasure.BackColor = Color.Orange

                    setTempPt(frmMaster.ChartCh2, 2, dblProdTempCh2)

                    setForcePt(frmMaster.ChartCh2, 2, dblProdForce)

                    frmMaster.TxtCh2GelTime.Text = measureTimeCh2Gel
                    If dblProdTempCh2 < 401 And heatingIstCh2 < 401 And intMeasureStateCh2 = 2 Then
                        writeTextToFile(strLogPath2 & "_Calibrate_Temp.csv", measureTimeCh2 & ";" & dblProdTempCh2 & ";" & dblProdForce & ";" & heatingIstCh2 & ";")
                    End If
                    If dblProdTempCh2 <= 400 And dblProdTempCh2 > dblTmaxCh2 Then
                        dblTmaxCh2 = dblProdTempCh2
                        frmMaster.TxtCh2Tmax.Text = dblTmaxCh2
                        frmMaster.TxtCh2tTmax.Text = measureTimeCh2
                    End If


                    ' The gel phase ends after CmbToGelTimeMeas seconds; 300 ends on the first
                    ' pass where it has lasted at least 5 minutes. This stores the gel force and
                    ' temperature, pauses the channel and moves to state 3, so the block below
                    ' writes the file in this same pass.
                    If diffSecondsCh2Gel >= CLng(frmMaster.CmbToGelTimeMeas.SelectedItem.ToString) And intMeasureStateCh2 = 2 Then
                        setGelPtLine(frmMaster.ChartCh2, 2, dblProdForce, frmMaster.TxtCh2GelTemp.Text)
                        writeTextToFile(strLogPath2 & "_Calibrate_Temp.csv", measureTimeCh2 & ";" & dblProdTempCh2 & ";" & dblProdForce & ";" & heatingIstCh2 & ";Gel-Pt.;")
                        intMeasureStateCh2 = 3

                        clsAppIni.WertSchreiben("Tab-Calibrate", "Calibrate-Gel-Force", frmMaster.TxtCh2GelForce.Text)
                        clsAppIni.WertSchreiben("Tab-Calibrate", "Calibrate-Gel-Temp", frmMaster.TxtCh2GelTemp.Text)
                        boolCalibrateWaite = True


                        'calibarte point of gel force
                        frmMaster.ChartCh1.Series(3).Points.Clear()
                        ' Draws the gel force as a horizontal line on channel 1's chart series 3,
                        ' from x = 0 to intAxisXMaxStart.
                        frmMaster.ChartCh1.Series(3).Points.AddXY(0, dblProdForce)
                        frmMaster.ChartCh1.Series(3).Points.AddXY(intAxisXMaxStart, dblProdForce)
                    End If

                End If

            End If

            ' Writes the calibration summary, joins the data rows as for channel 1, labels series
            ' 3 of both charts with the gel force, unlocks the inputs and resets the idle and gel
            ' buttons for a new calibration.
            If intMeasureStateCh2 = 3 Or (intMeasureStateCh2 > 0 And intMeasureStateCh2 < 10 And bolAbbrechenCh2) Then
                intMeasureStateCh2 = 4
                writeTextToFile(strLogPath2 & "_Calibrate.csv", "Gel-Time;" & frmMaster.TxtCh2GelTime.Text)
                writeTextToFile(strLogPath2 & "_Calibrate.csv", "Gel-Force;" & frmMaster.TxtCh2GelForce.Text)

                If frmMaster.CheckCh2Temp.Checked Then
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Start-Temp.;" & frmMaster.TxtCh2StartTemp.Text)
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Tmax;" & dblTmaxCh2)
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "tTmax;" & frmMaster.TxtCh2tTmax.Text)
                Else
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Start-Temp.;no")
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Tmax;no")
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "tTmax;no")
                End If
                If frmMaster.CheckCh2Heat.Checked Then
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Heat-Temp (Set);" & frmMaster.TxtCh2GetHeatSV1.Text)
                Else
                    writeTextToFile(strLogPath2 & "_Calibrate.csv", "Heat-Temp (Set);no")
                End If
                writeTextToFile(strLogPath2 & "_Calibrate.csv", "-----;-----")
                If System.IO.File.Exists(strLogPath2 & "_Calibrate_Temp.csv") Then
                    System.IO.File.AppendAllText(strLogPath2 & "_Calibrate.csv", System.IO.File.ReadAllText(strLogPath2 & "_Calibrate_Temp.csv"), System.Text.Encoding.Default)
                    System.IO.File.Delete(strLogPath2 & "_Calibrate_Temp.csv")
                End If

                If bolAbbrechenCh2 Then
                    frmMaster.TxtCh2StateMeasure.Text = "canceled"
                    frmMaster.TxtCh2StateMeasure.BackColor = Color.Orange
                Else
                    frmMaster.TxtCh2StateMeasure.Text = "Completed"
                    frmMaster.TxtCh2StateMeasure.BackColor = Color.LimeGreen
                End If

                frmMaster.ChartCh1.Series(3).LegendText = "Gel Pt. calibrated: " & frmMaster.TxtCh2GelForce.Text & "%"
                frmMaster.ChartCh2.Series(3).LegendText = "Gel Pt. calibrated: " & frmMaster.TxtCh2GelForce.Text & "%"


                y = 2
                lockFields(y, bolEnable:=True)
                logFilesList()

                ' Makes the motor call used at overload, then reads the motor state back for
                ' display.
                setMotorON(2, 1)
                motorState()
                frmMaster.BtnCh2StartIdle.Enabled = True
                frmMaster.BtnCh2StartGel.Enabled = False


            End If

            ' Reset: unlike channel 1, this leaves boolStart unchanged. The idle and gel boxes are
            ' reloaded from the settings file, so after a cancel they show the last stored
            ' calibration and not partial readings.
            If intMeasureStateCh2 = 4 Or (intMeasureStateCh2 = 0 And bolAbbrechenCh2) Then
                bolAbbrechenCh2 = False
                bolIsStartedCh2 = False

                If strMeasureStateCh2 = "OFF" Then
                    intMeasureStateCh2 = 0
                Else
                    intMeasureStateCh2 = 99
                End If
                frmMaster.TxtCh2IdleTime.Text = "waiting ..."
                frmMaster.TxtCh2GelTime.Text = "waiting ..."

                frmMaster.TxtCh2IdleForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Force", "", 1024)
                frmMaster.TxtCh2IdleTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Temp", "", 1024)
                frmMaster.TxtCh2GelForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", "", 1024)
                frmMaster.TxtCh2GelTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Temp", "", 1024)
                ' Re-enables channel 1's group once calibration is over.
                frmMaster.GrpCh1.Enabled = True

            ElseIf strMeasureStateCh2 = "OFF" And intMeasureStateCh2 = 99 Then
                intMeasureStateCh2 = 0
                frmMaster.GrpCh1.Enabled = True

            End If

            System.Windows.Forms.Application.DoEvents()
        End If
        ' Both group boxes are repainted on every call, even when neither channel block ran.
        frmMaster.GrpCh1.Refresh()
        frmMaster.GrpCh2.Refresh()
    End Sub
    ''' <summary>
    ''' Shows the motor output state read with getControlOut(2) in both channels' boxes, each
    ''' replaced by Overload while that channel's latch is set. The output is read once per box, so
    ''' a call makes two reads when neither latch is set.
    ''' </summary>
    Public Sub motorState()

        If Not bolMotorOverloadMeas Then

            strMotorState = getControlOut(2)
            frmMaster.TxtCh1MotorState.Text = strMotorState
            ' Only OFF and ON change the colour; any other reply keeps the previous one.
            If strMotorState = "OFF" Then
                frmMaster.TxtCh1MotorState.BackColor = Color.Coral
            ElseIf strMotorState = "ON" Then
                frmMaster.TxtCh1MotorState.BackColor = Color.LimeGreen
            End If
        Else
            frmMaster.TxtCh1MotorState.Text = "Overload"
            frmMaster.TxtCh1MotorState.BackColor = Color.Orange
        End If
        If Not bolMotorOverloadCal Then
            strMotorState = getControlOut(2)
            frmMaster.TxtCh2MotorState.Text = strMotorState
            If strMotorState = "OFF" Then
                frmMaster.TxtCh2MotorState.BackColor = Color.Coral
            ElseIf strMotorState = "ON" Then
                frmMaster.TxtCh2MotorState.BackColor = Color.LimeGreen
            End If
        Else
            frmMaster.TxtCh2MotorState.Text = "Overload"
            frmMaster.TxtCh2MotorState.BackColor = Color.Orange
        End If

    End Sub
    ''' <summary>
    ''' Updates the heater status for both channels from controller 1 and keeps heatingIstCh1 and
    ''' heatingIstCh2 in degrees for logging.
    ''' </summary>
    Public Sub heatingStateMeasure()
        ' Raw controller values are in tenths of a degree, so tolTemp 20 is a 2.0 degree band.
        Dim intIstHeatCh1, intSollHeatCh1, intDifHeatCh1, tolTemp As Integer

        tolTemp = 20

        ' Requires channel 1 to be enabled and either heating box to be checked; otherwise
        ' heatingIstCh1 is 0, which still passes the log rows' 401 test.
        If bolCh1 And (frmMaster.CheckCh1Heat.Checked Or frmMaster.CheckCh2Heat.Checked) Then
            Dim intCounter As Integer
            For intCounter = 1 To 3
                intSollHeatCh1 = getSV(1)

                If intSollHeatCh1 <> 65535 Then
                    Exit For
                End If
            Next

            ' If all three reads return 65535, heatingIstCh1 keeps its previous value.
            For intCounter = 1 To 3
                intIstHeatCh1 = getPV1(1)
                If intIstHeatCh1 <> 65535 Then
                    heatingIstCh1 = intIstHeatCh1
                    heatingIstCh1 = heatingIstCh1 / 10
                    Exit For
                End If
            Next

            ' Setpoint minus actual: 800 and 770 give 30, above 20, so Heat up; 800 and 790 give
            ' 10, so Ready; 800 and 830 give -30, the too-hot case.
            If intSollHeatCh1 <> 65535 And intIstHeatCh1 <> 65535 Then
                intDifHeatCh1 = intSollHeatCh1 - intIstHeatCh1

                Select Case intDifHeatCh1
                    Case Is > tolTemp
                        frmMaster.TxtCh1StateHeat.Text = "Heat up"
                        frmMaster.TxtCh1StateHeat.BackColor = Color.Aqua
                        frmMaster.TxtCh2StateHeat.Text = "Heat up"
                        frmMaster.TxtCh2StateHeat.BackColor = Color.Aqua
                    Case Is < -tolTemp
                        frmMaster.TxtCh1StateHeat.Text = "To hot"
                        frmMaster.TxtCh1StateHeat.BackColor = Color.Coral
                        frmMaster.TxtCh2StateHeat.Text = "To hot"
                        frmMaster.TxtCh2StateHeat.BackColor = Color.Coral
                    Case Else
                        frmMaster.TxtCh1StateHeat.Text = "Ready"
                        frmMaster.TxtCh1StateHeat.BackColor = Color.LimeGreen
                        frmMaster.TxtCh2StateHeat.Text = "Ready"
                        frmMaster.TxtCh2StateHeat.BackColor = Color.LimeGreen
                End Select
            Else
                ' Shown when either the setpoint or the actual value failed every try.
                frmMaster.TxtCh1StateHeat.Text = "waiting ..."
                frmMaster.TxtCh1StateHeat.BackColor = SystemColors.Control
                frmMaster.TxtCh2StateHeat.Text = "waiting ..."
                frmMaster.TxtCh2StateHeat.BackColor = SystemColors.Control
            End If

            System.Windows.Forms.Application.DoEvents()
        Else ' no need to warm up
            heatingIstCh1 = 0
        End If
        ' Channel 2 logs the same heater reading as channel 1.
        heatingIstCh2 = heatingIstCh1
    End Sub


End Module
