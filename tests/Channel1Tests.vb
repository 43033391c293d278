''' <summary>
''' Drives channel 1 of frmMaster end to end against the simulated controllers. Each test starts the
''' device on DevicePort, opens the form from an ini text and clicks buttons. It then checks the
''' form, the module-level state and the log file the run left in DataDir. WhenThen pairs a
''' condition with an action, so a stop or a close lands while the start click's polling is still
''' running. The tests share module state, so Dispose clears the port name and calls CleanUp after
''' each one.
''' </summary>
Public Class Channel1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so clearing the shared
    ''' port name here keeps a port chosen in one test from carrying into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        strPortName = ""
        CleanUp()
    End Sub

    ''' <summary>FullIni with a one-second interval, the product temperature on and the given stops.</summary>
    Private Shared Function Ch1Ini(ByVal strStoppTemp As String, ByVal strStoppDelay As String) As String
        ' String.Replace changes nothing when the exact text is missing, so each pair must match
        ' FullIni character for character; the tests treat Stopp-Delay as minutes, so "2" means
        ' 120 s and "0.05" means 3 s.
        Return FullIni.Replace("Measurement-Interval=5", "Measurement-Interval=1").Replace("With-Product-Temp=False", "With-Product-Temp=True") _
            .Replace("Stopp-Temp=3", "Stopp-Temp=" & strStoppTemp).Replace("Stopp-Delay=2", "Stopp-Delay=" & strStoppDelay)
    End Function

    <Fact>
    Public Sub AMeasurementRunsFromStartToTheGelPointAndLeavesItsLogFile()
        ' In the device model the raw force holds at 5.0 for the first 20 s of cure and then rises
        ' 1 per second, so it passes the calibrated 30 after about 45 model seconds; the probe's
        ' exotherm peaks 30 degrees above the heater 50 s after the sample started.
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(Ch1Ini("3", "2"))
            Click(frm.BtnCh1StartTest)

            Assert.Equal("completed", frm.TxtCh1StateMeasure.Text)
            Assert.NotEqual("waiting ...", frm.TxtCh1GelTime.Text)
            Assert.True(frm.BtnCh1StartTest.Enabled)
            Assert.True(frm.TxtCh1Product.Enabled)
            ' Series 2 is the gel marker, drawn as two points.
            Assert.Equal(2, frm.ChartCh1.Series(2).Points.Count)
            Dim strLines As String() = LogLines("_Measure.csv")
            Assert.Equal("Probe;Resin A", strLines(0))
            ' The header lines come in a fixed order, the one WriteLog in LogAndSettingsTests also
            ' uses: index 5 holds the method and index 8 the gel time.
            Assert.Equal("Method;1", strLines(5))
            Assert.Equal("Gel-Time;" & frm.TxtCh1GelTime.Text, strLines(8))
            ' Single also proves the gel point is marked on exactly one row.
            Dim strGel As String = strLines.Single(Function(l) l.EndsWith(";Gel-Pt.;"))
            Assert.True(CDbl(strGel.Split(";"c)(2)) > 30)
            Assert.True(strLines.Count(Function(l) l.EndsWith(";")) > 0)
            Assert.Equal(1, frm.DataGridView1.Rows.Count)
            Assert.Empty(IO.Directory.GetFiles(DataDir, "*_Temp.csv"))
            Assert.Equal("OFF", getControlOut(2))
            ' Gel detection: the first reading above the calibrated 30 % is the gel point, and the
            ' probe's drop of 3 degrees below its peak ended the run long before the 2 minutes.
            Dim strRows As String() = strLines.SkipWhile(Function(l) Not l.StartsWith("Measurement-Time")).Skip(1).ToArray()
            Dim intGel As Integer = Array.FindIndex(strRows, Function(l) l.EndsWith(";Gel-Pt.;"))
            Assert.True(CDbl(strRows(intGel - 2).Split(";"c)(2)) <= 30)
            ' The run ended within 60 s of the gel time, well before the 120 s delay, so the
            ' temperature drop and not the delay finished it.
            Assert.True(lngmeasureSecCh1 < lngGelTimeCh1 + 60)
            ' The peak must exceed the product temperature by more than the 3 degree stop
            ' threshold; the model's exotherm of up to 30 degrees allows that.
            Assert.True(dblTmaxCh1Gel > dblProdTempCh1 + 3)
        End Using
    End Sub

    <Fact>
    Public Sub StopDuringARunCancelsItAndKeepsWhatWasMeasured()
        Using Peer.Device(DevicePort, 2)
            Dim frm As frmMaster = StartedMaster(Ch1Ini("3", "2"))
            ' Stop is clicked once the force series has three points, while the start click's
            ' polling loop is still running.
            Using New WhenThen(Function() frm.ChartCh1.Series(1).Points.Count >= 3, Sub() Click(frm.BtnCh1StopTest))
                Click(frm.BtnCh1StartTest)
            End Using
            ' The polling loop's next pass finishes the channel.
            measureMode(1)

            Assert.Equal("canceled", frm.TxtCh1StateMeasure.Text)
            Dim strLines As String() = LogLines("_Measure.csv")
            Assert.Contains("Gel-Time;waiting ...", strLines)
            Assert.Contains("-----;-----", strLines)
            ' Data rows are picked out by their leading hh:mm:ss time field.
            Assert.True(strLines.Count(Function(l) l Like "##:##:##;*") >= 2)
            Assert.DoesNotContain(strLines, Function(l) l.Contains("Gel-Pt.;"))
            Assert.True(frm.BtnCh1StartTest.Enabled)
            Assert.Equal("OFF", getControlOut(2))
        End Using
    End Sub

    <Fact>
    Public Sub ACancelBeforeTheFirstSampleWritesNoFile()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(Ch1Ini("3", "2"))
            ' Stop is clicked as soon as Start turns disabled, which is before the first sample,
            ' so the run leaves no file at all.
            Using New WhenThen(Function() Not frm.BtnCh1StartTest.Enabled, Sub() Click(frm.BtnCh1StopTest))
                Click(frm.BtnCh1StartTest)
            End Using
            measureMode(1)

            Assert.Empty(IO.Directory.GetFiles(DataDir))
            ' boolStart false and state 0 show the channel went fully back to idle.
            Assert.False(boolStart)
            Assert.Equal(0, intMeasureStateCh1)
            Assert.True(frm.BtnCh1StartTest.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutTemperatureTheRunEndsAfterTheStopDelay()
        Using Peer.Device(DevicePort, 20)
            ' With-Product-Temp stays False, so temperature cannot end the run; 0.05 min is 3 s,
            ' which gives the 3 to 10 s between the gel time and the end.
            Dim frm As frmMaster = StartedMaster(FullIni.Replace("Measurement-Interval=5", "Measurement-Interval=1").Replace("Stopp-Delay=2", "Stopp-Delay=0.05"))
            Click(frm.BtnCh1StartTest)

            Assert.Equal("completed", frm.TxtCh1StateMeasure.Text)
            Assert.InRange(lngmeasureSecCh1 - lngGelTimeCh1, 3, 10)
            Dim strLines As String() = LogLines("_Measure.csv")
            ' "no" stands in the temperature fields that were not measured.
            Assert.Contains("Start-Temp.;no", strLines)
            Assert.Contains("Tmax;no", strLines)
            Assert.Contains("tTmax;no", strLines)
            Assert.True(strLines.Where(Function(l) l Like "##:##:##;*").All(Function(l) l.Split(";"c)(1) = "21"))
        End Using
    End Sub

    <Fact>
    Public Sub Method3RunsTheMotorInIntervalsToTheMotorLimit()
        Using Peer.Device(DevicePort, 5)
            ' No stop by temperature, and a follow-up of 12 s at a measuring interval of 3 s.
            Dim frm As frmMaster = StartedMaster(Ch1Ini("50", "0.2").Replace("Measurement-Interval=1", "Measurement-Interval=3"))
            ' A motor interval of 1 together with Method 3 makes the motor run in intervals, and
            ' the WhenThen below samples the motor state while they run.
            frm.TxtMotorInterval.Text = "1"
            frm.RBtnCh1Method3.Checked = True
            frm.TxtPara1Motor.Text = "40"
            Dim strMotor As New List(Of String)
            ' The condition always returns False, so its action never fires; it serves only to
            ' record the motor state text each time it is evaluated during the run.
            Using New WhenThen(Function()
                                   strMotor.Add(frm.TxtCh1MotorState.Text)
                                   Return False
                               End Function, Sub()
                                             End Sub)
                Click(frm.BtnCh1StartTest)
            End Using

            Assert.Equal("completed", frm.TxtCh1StateMeasure.Text)
            Assert.Contains("Interval ON", strMotor)
            Assert.Contains("Interval WAIT", strMotor)
            Dim strLines As String() = LogLines("_Measure.csv")
            Assert.Contains("Method;3", strLines)
            ' With Method 3 the gel threshold is the motor limit typed above, 40, just as the next
            ' test shows the line at the default limit of 80.
            Assert.True(CDbl(strLines.Single(Function(l) l.EndsWith(";Gel-Pt.;")).Split(";"c)(2)) > 40)
            ' After the gel point the rows come one measuring interval apart.
            Dim lngSeconds As Long() = strLines.SkipWhile(Function(l) Not l.EndsWith(";Gel-Pt.;")).Select(Function(l) CLng(TimeSpan.Parse(l.Split(";"c)(0)).TotalSeconds)).ToArray()
            Assert.True(lngSeconds.Length > 2)
            ' Zip pairs each time with the one before it, so d is the gap between consecutive
            ' rows.
            Assert.All(lngSeconds.Skip(1).Zip(lngSeconds, Function(a, b) a - b), Sub(d) Assert.True(d >= 3))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTheMethodRedrawsTheCalibratedGelForceLine()
        ' No device is needed, because only form loading and the chart's gel-force line are
        ' checked.
        Dim frm As frmMaster = NewMaster(FullIni)
        initFormLoad()
        frm.RBtnCh1Method3.Checked = True
        ' Method 3 draws the line at Stopp-Motor-Force-Max-Limit, 80 in FullIni, and Method 1
        ' draws it at Calibrate-Gel-Force, 30.
        Assert.Equal(80.0, frm.ChartCh1.Series(3).Points(0).YValue)
        frm.RBtnCh1Method1.Checked = True
        Assert.Equal(30.0, frm.ChartCh1.Series(3).Points(0).YValue)
        Assert.Equal(2, frm.ChartCh1.Series(3).Points.Count)
    End Sub

    <Fact>
    Public Sub AForceAboveTheMotorLimitIsAnOverload()
        Using Peer.Device(DevicePort, 20)
            ' A limit of 20 below a calibrated gel force of 90 makes the force reach the limit
            ' first; in the model a raw force of 20 arrives about 35 s into the cure.
            Dim frm As frmMaster = StartedMaster(Ch1Ini("3", "2").Replace("Stopp-Motor-Force-Max-Limit=80", "Stopp-Motor-Force-Max-Limit=20").Replace("Calibrate-Gel-Force=30", "Calibrate-Gel-Force=90"))
            Click(frm.BtnCh1StartTest)

            Assert.Equal("Overload", frm.TxtCh1MotorState.Text)
            Dim strLines As String() = LogLines("_Measure.csv")
            Assert.Single(strLines, Function(l) l.EndsWith(";Motor Overload;"))
            Assert.DoesNotContain(strLines, Function(l) l.Contains("Gel-Pt.;"))
            Assert.Equal("OFF", getControlOut(2))
        End Using
    End Sub

    <Fact>
    Public Sub TheHeaterSetPointReachesControllerOneAndTheHeatingStateFollows()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(Ch1Ini("3", "2"))
            ' 85.5 goes to controller 1 in tenths, as 855.
            frm.TxtCh1SetHeatSV1.Text = "85.5"
            Click(frm.BtnCh1SetHeatSV1)
            Assert.Equal(855L, getSV(1))
            ' A pass of measureMode reads the set point back into TxtCh1GetHeatSV1.
            measureMode(1)
            Assert.Equal("85.5", frm.TxtCh1GetHeatSV1.Text)
            heatingStateMeasure()
            Assert.Equal("Heat up", frm.TxtCh1StateHeat.Text)
            ' The model's heater climbs 1 degree per model second from 21.0, so reaching 85.5
            ' takes 64.5 model seconds, and this wait has to cover them.
            Threading.Thread.Sleep(4000)
            heatingStateMeasure()
            Assert.Equal("Ready", frm.TxtCh1StateHeat.Text)
            frm.TxtCh1SetHeatSV1.Text = "30"
            Click(frm.BtnCh1SetHeatSV1)
            heatingStateMeasure()
            ' With a set point of 30 the heater, near 85.5, lies more than 10 degrees above it, so
            ' the device sets bit &H4 in register 133 and the state reads "To hot".
            Assert.Equal("To hot", frm.TxtCh1StateHeat.Text)

            Using answers As New Dialogs()
                For Each strValue As String In {"0", "300", "abc"}
                    frm.TxtCh1SetHeatSV1.Text = strValue
                    Click(frm.BtnCh1SetHeatSV1)
                Next
                Assert.Equal(Enumerable.Repeat("please enter a value on a scale of 1.0 to 250.0", 3), answers.Texts)
            End Using
            ' All three inputs are refused with the same message, so the register keeps the 300
            ' set from the earlier 30.
            Assert.Equal(300L, getSV(1))
        End Using
    End Sub

    <Fact>
    Public Sub WithProductTempAndWithHeatingShowAndHideTheirFieldsOnBothChannels()
        Dim bolSeen As New List(Of Boolean)
        Using Peer.Device(DevicePort, 20)
            ' ShowMaster runs the action with the form shown, so Visible reflects the real layout;
            ' each tab is selected first because controls on an unselected tab are not visible.
            ShowMaster(Ch1Ini("3", "2"), Sub(frm)
                                             frm.TabControl.SelectedTab = frm.TabPage3
                                             bolSeen.AddRange({frm.TxtCh1ProdTemp.Visible, frm.TxtCh1Tmax.Visible, frm.TxtCh1StateHeat.Visible, frm.BtnCh1SetHeatSV1.Visible})
                                             frm.CheckCh1Temp.Checked = False
                                             frm.CheckCh1Heat.Checked = False
                                             bolSeen.AddRange({frm.TxtCh1ProdTemp.Visible, frm.TxtCh1Tmax.Visible, frm.TxtCh1StateHeat.Visible, frm.BtnCh1SetHeatSV1.Visible})
                                             frm.TabControl.SelectedTab = frm.TabPage4
                                             bolSeen.AddRange({frm.TxtCh2IdleTemp.Visible, frm.TxtCh2Tmax.Visible, frm.TxtCh2StateHeat.Visible, frm.BtnCh2SetHeatSV1.Visible})
                                             frm.CheckCh2Temp.Checked = False
                                             frm.CheckCh2Heat.Checked = False
                                             bolSeen.AddRange({frm.TxtCh2IdleTemp.Visible, frm.TxtCh2Tmax.Visible, frm.TxtCh2StateHeat.Visible, frm.BtnCh2SetHeatSV1.Visible})
                                         End Sub)
        End Using
        ' There are four groups of four values: shown, then hidden after unchecking, first on
        ' channel 1 and then on channel 2.
        Assert.Equal({True, True, True, True, False, False, False, False, True, True, True, True, False, False, False, False}, bolSeen)
    End Sub

End Class
