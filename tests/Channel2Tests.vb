''' <summary>
''' Drives channel 2's force-sensor calibration against the simulated controllers. It runs an idle
''' phase that sets the sensor correction, then a gel phase started by the user that stores a new
''' calibrated gel force. The stop and overload paths leave a canceled _Calibrate.csv. Results are
''' checked in the form, in the ini through clsAppIni.WertLesen, in the controller registers and in
''' the log. As in the other test classes, Dispose clears the port name and calls CleanUp after each
''' test.
''' </summary>
Public Class Channel2Tests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        strPortName = ""
        CleanUp()
    End Sub

    ''' <summary>The motor is off, the buttons are back at the idle step and channel 1 is free.</summary>
    Private Shared Sub AssertBackAtTheIdleStep(ByVal frm As frmMaster)
        Assert.Equal("OFF", getControlOut(2))
        Assert.True(frm.BtnCh2StartIdle.Enabled)
        Assert.False(frm.BtnCh2StartGel.Enabled)
        ' Channel 1's group is disabled while a calibration runs and must be enabled again at the
        ' end.
        Assert.True(frm.GrpCh1.Enabled)
    End Sub

    ''' <summary>
    ''' Built once for all tests of the class: FullIni with a one-second measuring interval.
    ''' </summary>
    Private Shared ReadOnly Ch2Ini As String = FullIni.Replace("Measurement-Interval=5", "Measurement-Interval=1")

    <Fact>
    Public Sub ACalibrationRunsThroughItsIdleAndGelPhasesAndStoresWhatItMeasured()
        Using Peer.Device(DevicePort, 1)
            Dim frm As frmMaster = StartedMaster(Ch2Ini)
            frm.CmbToIdleTimeMeas.SelectedItem = "30"
            frm.CmbToGelTimeMeas.SelectedItem = "30"
            Dim strIdleEnd As String = "", lngCorrection As Long, strCompleted As String = ""
            ' These two WhenThen objects are not in Using blocks because both must stay active
            ' during the single start click; they are disposed only after it returns.
            Dim gel As New WhenThen(Function() frm.BtnCh2StartGel.Enabled,
                                    Sub()
                                        strIdleEnd = frm.TxtCh2StateMeasure.Text
                                        ' The correction is read before Start Gel, so it can be
                                        ' compared with the ini value afterwards.
                                        lngCorrection = getSensCorr1(2)
                                        Click(frm.BtnCh2StartGel)
                                    End Sub)
            ' The phase loop goes on polling after the calibration; Stop ends it.
            Dim stopAfter As New WhenThen(Function() frm.TxtCh2StateMeasure.Text = "Completed",
                                          Sub()
                                              strCompleted = frm.TxtCh2StateMeasure.Text
                                              Click(frm.BtnCh2StopTest)
                                          End Sub)
            Click(frm.BtnCh2StartIdle)
            gel.Dispose()
            stopAfter.Dispose()
            measureMode(2)

            Assert.Equal("Idle End", strIdleEnd)
            Assert.Equal("Completed", strCompleted)
            ' The stored correction (none: 50) went out first; the idle phase then set it so that
            ' the force read the 1.0 % offset, and stored it.
            Assert.Equal(CStr(lngCorrection), clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024))
            ' A correction still at the 50 sent first would mean the idle phase never wrote one.
            Assert.NotEqual(50L, lngCorrection)
            Dim strGelForce As String = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", "", 1024)
            Assert.NotEqual("30", strGelForce)
            Assert.Equal(strGelForce, frm.TxtCh2GelForce.Text)
            Assert.NotEqual("", clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Force", "", 1024))
            Assert.Equal(2, frm.ChartCh2.Series(2).Points.Count)
            ' The new gel force also moves channel 1's gel-force line in series 3.
            Assert.Equal(CDbl(strGelForce), frm.ChartCh1.Series(3).Points(0).YValue)
            Dim strLines As String() = LogLines("_Calibrate.csv")
            Assert.Contains("Gel-Force;" & strGelForce, strLines)
            Assert.Single(strLines, Function(l) l.EndsWith(";Gel-Pt.;"))
            Assert.DoesNotContain(strLines, Function(l) l.Contains("canceled"))
            ' Each data row carries the heater temperature that controller 1 reports.
            Dim strHeat As String = CStr(getPV1(1) / 10)
            ' The heater set point was never changed, so controller 1 keeps the same heater
            ' reading and every row shows the same value.
            Assert.All(strLines.Where(Function(l) l Like "##:##:##;*"), Sub(l) Assert.Equal(strHeat, l.Split(";"c)(3)))
            AssertBackAtTheIdleStep(frm)
        End Using
    End Sub

    <Fact>
    Public Sub StopWhileTheGelPhaseWaitsWritesTheFileAsCanceled()
        Using Peer.Device(DevicePort, 1)
            Dim frm As frmMaster = StartedMaster(Ch2Ini)
            frm.CmbToIdleTimeMeas.SelectedItem = "30"
            ' Stop is clicked as soon as Start Gel turns enabled, that is while the gel phase
            ' waits for the user.
            Using New WhenThen(Function() frm.BtnCh2StartGel.Enabled, Sub() Click(frm.BtnCh2StopTest))
                Click(frm.BtnCh2StartIdle)
            End Using
            ' The polling loop's next pass finishes the channel.
            measureMode(2)

            Assert.Equal("canceled", frm.TxtCh2StateMeasure.Text)
            Assert.Contains("-----;-----", LogLines("_Calibrate.csv"))
            Assert.Empty(IO.Directory.GetFiles(DataDir, "*_Temp.csv"))
            AssertBackAtTheIdleStep(frm)
        End Using
    End Sub

    <Fact>
    Public Sub AForceAboveTheMotorLimitCancelsTheCalibration()
        Using Peer.Device(DevicePort, 5)
            ' A limit as low as 10 is crossed by the rising force, so the calibration is canceled
            ' and the motor switched off.
            Dim frm As frmMaster = StartedMaster(Ch2Ini.Replace("Stopp-Motor-Force-Max-Limit=80", "Stopp-Motor-Force-Max-Limit=10"))
            Click(frm.BtnCh2StartIdle)

            Assert.Equal("canceled", frm.TxtCh2StateMeasure.Text)
            Assert.Equal("Overload", frm.TxtCh2MotorState.Text)
            Assert.Equal("OFF", getControlOut(2))
            Assert.Contains("-----;-----", LogLines("_Calibrate.csv"))
            Assert.True(frm.BtnCh2StartIdle.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheHeaterSetPointFromChannelTwoReachesControllerOne()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(Ch2Ini)
            frm.TxtCh2SetHeatSV1.Text = "90"
            Click(frm.BtnCh2SetHeatSV1)
            ' 90 is sent in tenths as 900, and the refused 0 leaves that value in place.
            Assert.Equal(900L, getSV(1))
            Using answers As New Dialogs()
                frm.TxtCh2SetHeatSV1.Text = "0"
                Click(frm.BtnCh2SetHeatSV1)
                Assert.Equal({"please enter a value on a scale of 1.0 to 250.0"}, answers.Texts)
            End Using
            Assert.Equal(900L, getSV(1))
        End Using
    End Sub

    <Fact>
    Public Sub CalibSensForceSetsTheCorrectionThatTheCodeComputes()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(Ch2Ini)
            ' Stored correction, reading, new correction; 65530 is -6.
            For Each c As Long() In {New Long() {50, 65436, 160}, New Long() {50, 50, 10}, New Long() {50, 200, 65396}, New Long() {65530, 65436, 104}}
                setSensCorr1(2, c(0))
                Assert.True(calibSensForce(c(1)))
                Assert.Equal(c(2), getSensCorr1(2))
                Assert.Equal(CStr(c(2)), clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024))
            Next
        End Using
        ' No reply to the read of the current correction: nothing is computed or stored.
        Using New Peer("/dev/ttyUSB2", "SYSTEM:cat >/dev/null")
            strPortName = "/dev/ttyUSB2"
            Assert.False(calibSensForce(200))
            ' The ini still holds 104 from the last table row.
            Assert.Equal("104", clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024))
        End Using
    End Sub

    <Fact>
    Public Sub AMeasuringIntervalLongerThanTheCalibrationWindowStillCalibrates()
        ' Passes come at about 0, 22 and 44 s, so none falls within 10 s of the 30 s idle time.
        Using Peer.Device(DevicePort, 1)
            Dim frm As frmMaster = StartedMaster(FullIni.Replace("Measurement-Interval=5", "Measurement-Interval=21"))
            frm.CmbToIdleTimeMeas.SelectedItem = "30"
            Using New WhenThen(Function() frm.BtnCh2StartGel.Enabled, Sub() Click(frm.BtnCh2StopTest))
                Click(frm.BtnCh2StartIdle)
            End Using

            ' Even with no pass inside the window, a correction other than "0" has been stored by
            ' the time Stop is clicked.
            Assert.NotEqual("0", clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024))
        End Using
    End Sub

End Class
