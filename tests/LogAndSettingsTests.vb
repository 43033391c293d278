''' <summary>
''' Covers the log list, the log viewer and the settings tab. Log files are written straight into
''' DataDir in the layout a measurement leaves, and initFormLoad fills DataGridView1 from them. The
''' tests tick rows, click Show, Deselect and Delete, and read the chart and the dialog texts that
''' Dialogs records and answers. Settings tests change combo boxes and text boxes, raise their
''' events by name through Raise, and check the module variables and ini values the handlers write.
''' Tests that need controllers start Peer.Device on DevicePort first; the others need only the
''' form.
''' </summary>
Public Class LogAndSettingsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        strPortName = ""
        CleanUp()
    End Sub

    ''' <summary>Writes a log file as a measurement leaves it, with the given sample rows.</summary>
    Private Shared Function WriteLog(ByVal strName As String, ByVal ParamArray strRows As String()) As String
        ' The "_Measure.csv" suffix is the same one the measurement tests read back.
        Dim strPath As String = IO.Path.Combine(DataDir, strName & "_Measure.csv")
        ' Fourteen header lines come first, then the "-----;-----" separator and the column
        ' titles; the list shows the header values in cells 1 to 14 and the path in cell 15.
        IO.File.WriteAllLines(strPath, {"Probe;" & strName, "Charge-Nr.;4711", "Test-Nr.;7", "Mix-Ratio;100:3", "Test-Quant.;100", "Method;1",
            "Test-Date;12/15/2026", "Start-Time;10:00:00", "Gel-Time;00:00:02", "Gel-Force;34.6", "Start-Temp.;81.2", "Tmax;115.4",
            "tTmax;00:00:03", "Heat-Temp (Set);85.5", "-----;-----", "Measurement-Time;Probe-Temp.;Force;Heat-Temp;Gel-Pt."}.Concat(strRows))
        Return strPath
    End Function

    Private Shared Sub Check(ByVal frm As frmMaster, ByVal ParamArray intRows As Integer())
        For Each i As Integer In intRows
            ' Cell 0 is the check box column.
            frm.DataGridView1.Rows(i).Cells(0).Value = True
        Next
    End Sub

    Private Shared Function Checked(ByVal frm As frmMaster) As Integer
        ' Counts the rows whose check box cell holds True.
        Return frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Cells(0).Value = True)
    End Function

    <Fact>
    Public Sub TheLogListShowsEachLogFileWithItsHeaderValuesAndPath()
        Dim frm As frmMaster = NewMaster(FullIni)
        ' Resin B has a header only and still gets its own row.
        Dim strPath As String = WriteLog("Resin A", "00:00:00;81.2;5;77.2")
        WriteLog("Resin B")
        initFormLoad()

        Assert.Equal(2, frm.DataGridView1.Rows.Count)
        ' The row is found by its path in cell 15 and not by position, since the test does not fix
        ' the grid order.
        Dim row As DataGridViewRow = frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(15).Value = strPath)
        Assert.Equal({"Resin A", "4711", "7", "100:3", "100", "1", "12/15/2026", "10:00:00", "00:00:02", "34.6", "81.2", "115.4", "00:00:03", "85.5"},
                     Enumerable.Range(1, 14).Select(Function(i) CStr(row.Cells(i).Value)))
    End Sub

    <Fact>
    Public Sub ShowDrawsTheOneCheckedLogFileAndOtherwiseAsksForOne()
        Dim frm As frmMaster = NewMaster(FullIni)
        WriteLog("Resin A", "00:00:00;81.2;5;77.2", "00:00:01;99.9;12.6;85.5", "00:00:02;115.4;34.6;85.5;Gel-Pt.;", "00:00:03;114.3;0;85.5;")
        WriteLog("Resin B")
        initFormLoad()
        initChart(frm.ChartLogForce)
        Using answers As New Dialogs()
            ' Two checked rows and then none both give the same message; the first click also
            ' clears the checks.
            Check(frm, 0, 1)
            Click(frm.BtnProtShow)
            Assert.Equal(0, Checked(frm))
            Click(frm.BtnProtShow)
            Assert.Equal({"Please select just 1 Log-File", "Please select just 1 Log-File"}, answers.Texts)
        End Using

        ' The row is found by its probe name because the test does not fix the grid order.
        Check(frm, frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Resin A").Index)
        Click(frm.BtnProtShow)

        Assert.Same(frm.TabPage5, frm.TabControl.SelectedTab)
        ' Series 0 takes the probe temperature column and series 1 the force column, in row order.
        Assert.Equal({81.2, 99.9, 115.4, 114.3}, frm.ChartLogForce.Series(0).Points.Select(Function(p) p.YValue))
        Assert.Equal({5.0, 12.6, 34.6, 0.0}, frm.ChartLogForce.Series(1).Points.Select(Function(p) p.YValue))
        Assert.Equal(2, frm.ChartLogForce.Series(2).Points.Count)
        ' The label joins the time, force and probe temperature of the row marked Gel-Pt.
        Assert.Equal("00:00:02 / 34.6 % / 115.4 °C", frm.ChartLogForce.Series(2).Points(1).Label)
    End Sub

    <Fact>
    Public Sub DeselectClearsTheChecks()
        Dim frm As frmMaster = NewMaster(FullIni)
        WriteLog("Resin A")
        WriteLog("Resin B")
        initFormLoad()
        Check(frm, 0, 1)
        Click(frm.BtnProtDeSelect)
        Assert.Equal(0, Checked(frm))
    End Sub

    <Fact>
    Public Sub DeleteAsksAndDeletesTheCheckedFilesOnOkOnly()
        Dim frm As frmMaster = NewMaster(FullIni)
        ' Twenty-one files are one more than the delete limit of 20.
        For i As Integer = 1 To 21
            WriteLog("Resin " & i)
        Next
        initFormLoad()
        ' The confirmation is answered with Cancel, so no file is deleted.
        Using answers As New Dialogs("Cancel")
            Check(frm, 0, 1)
            Click(frm.BtnProtDel)
            Assert.Equal({"Delete selected Log-File(s): are you shure?"}, answers.Texts)
        End Using
        Assert.Equal(21, IO.Directory.GetFiles(DataDir).Length)

        Using answers As New Dialogs()
            Check(frm, Enumerable.Range(0, 21).ToArray())
            Click(frm.BtnProtDel)
            ' The 20-file limit is checked after the confirmation, and 21 checked rows are refused
            ' as a whole.
            Assert.Equal({"Delete selected Log-File(s): are you shure?", "Please select max. 20 Log-Files"}, answers.Texts)
            Assert.Equal(21, IO.Directory.GetFiles(DataDir).Length)

            ' The path is read before deleting, because the row leaves the grid.
            Dim strGone As String = CStr(frm.DataGridView1.Rows(3).Cells(15).Value)
            Check(frm, 3, 4)
            Click(frm.BtnProtDel)
            Assert.False(IO.File.Exists(strGone))
        End Using
        ' 21 - 2 = 19 files and rows remain, so the grid was refreshed after the delete.
        Assert.Equal(19, IO.Directory.GetFiles(DataDir).Length)
        Assert.Equal(19, frm.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub LogFilesWithoutSeparatorOrWithAShortDataLineAreHandledAsTheCodeSays()
        Dim frm As frmMaster = NewMaster(FullIni)
        Dim strShort As String = WriteLog("Resin A", "00:00:00;81.2;5;77.2", "00:00:01;99.9;12.6;85.5", "00:00:02;50")
        ' This file has a probe line and one data line but no separator.
        Dim strBare As String = IO.Path.Combine(DataDir, "Bare_Measure.csv")
        IO.File.WriteAllLines(strBare, {"Probe;Bare", "00:00:00;81.2;5;77.2"})
        initFormLoad()
        initChart(frm.ChartLogForce)

        ' Without "---" the header takes every line of the file; Show draws nothing from it.
        Dim rowBare As DataGridViewRow = frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(15).Value = strBare)
        Assert.Equal("Bare", rowBare.Cells(1).Value)
        Assert.Equal("81.2;5;77.2", rowBare.Cells(2).Value)
        rowBare.Cells(0).Value = True
        Click(frm.BtnProtShow)
        Assert.Empty(frm.ChartLogForce.Series(0).Points)

        ' A data line without three fields ends the reading with a message; the points before it stay.
        Click(frm.BtnProtDeSelect)
        frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(15).Value = strShort).Cells(0).Value = True
        Using answers As New Dialogs()
            Click(frm.BtnProtShow)
            Assert.Equal({strShort & ": could not be opened, please close all Log-Files"}, answers.Texts)
        End Using
        ' The two full rows before "00:00:02;50" were drawn; the short row stopped the reading
        ' with the message.
        Assert.Equal(2, frm.ChartLogForce.Series(1).Points.Count)
    End Sub

    <Fact>
    Public Sub TheDirectoryButtonSetsTheDataFolderAndRefreshesTheList()
        Dim frm As frmMaster = NewMaster(FullIni)
        initFormLoad()
        Dim strOther As String = IO.Path.Combine(DataDir, "other")
        IO.Directory.CreateDirectory(strOther)
        IO.File.Copy(WriteLog("Resin A"), IO.Path.Combine(strOther, "Resin A_Measure.csv"))
        frm.FolderBrowserDialog1.SelectedPath = strOther
        ' Cancel in the folder dialog keeps the old path.
        Using New Dialogs("Cancel")
            Click(frm.BtnParaDir)
        End Using
        Assert.Equal(DataDir, frm.TxtParaFilePath.Text)
        Using answers As New Dialogs()
            Click(frm.BtnParaDir)
            Assert.Equal({"Browse For Folder"}, answers.Texts)
        End Using
        Assert.Equal(strOther, frm.TxtParaFilePath.Text)
        ' The list now comes from the new folder, whose one copied file is row 0.
        Assert.Equal(IO.Path.Combine(strOther, "Resin A_Measure.csv"), frm.DataGridView1.Rows(0).Cells(15).Value)
    End Sub

    <Fact>
    Public Sub AnUnwritableDataFolderAtStartIsAskedForAndSaved()
        Using Peer.Device(DevicePort, 20)
            Using answers As New Dialogs()
                ShowMaster(FullIni.Replace("MeasurementDataDir={data}", "MeasurementDataDir=/nonexistent/data"), Sub(frm)
                                                                                                                   End Sub, DataDir)
                ' The start check reports the missing folder, then offers the folder browser and
                ' saves the chosen folder as MeasurementDataDir.
                Assert.Equal({"The log file can not be written, please check the Measurement data directory /nonexistent/data", "Browse For Folder"}, answers.Texts)
            End Using
            Assert.Equal(DataDir, clsAppIni.WertLesen("Tab-Settings", "MeasurementDataDir", "", 1024))
        End Using
    End Sub

    <Fact>
    Public Sub TheSettingsListsAndTheCheckButtonSetWhatTheProgramUses()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(FullIni)
            ' Choosing a port sets strPortName at once; the device port is then chosen again so
            ' the check can reach both controllers.
            frm.ComboCOM.Items.Add("/dev/ttyUSB7")
            frm.ComboCOM.SelectedItem = "/dev/ttyUSB7"
            Assert.Equal("/dev/ttyUSB7", strPortName)
            frm.ComboCOM.SelectedItem = DevicePort
            frm.TxtParaInterfaceState.Text = ""
            Click(frm.BtnParaCheckInterface)
            Assert.Equal(DevicePort & ": Ch1=OK  Ch2=OK  ", frm.TxtParaInterfaceState.Text)

            frm.TxtParaInterval.SelectedItem = "3"
            ' The interval choice takes effect at once.
            Assert.Equal(3, intMeasureIntervall)
            frm.TxtParaInterval.SelectedItem = "1"
            frm.TxtMotorInterval.SelectedItem = "15"
            frm.RBtnCh1Method3.Checked = True
            ' The run is stopped right after it begins, because the motor interval and Method 3
            ' are taken over only when a run starts.
            Using New WhenThen(Function() Not frm.BtnCh1StartTest.Enabled, Sub() Click(frm.BtnCh1StopTest))
                Click(frm.BtnCh1StartTest)
            End Using
            Assert.Equal(15, intMotorOnOffPeriodSec)
            Assert.True(bolMotorIntervall)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingTheForceLimitOrTheStopDelaySavesIt()
        Dim frm As frmMaster = NewMaster(FullIni)
        initFormLoad()
        frm.TxtPara1Motor.Text = "70"
        ' Raise calls the protected OnLeave by name, so the Leave handler runs without a real
        ' change of focus.
        Raise(frm.TxtPara1Motor, "OnLeave")
        frm.TxtParaStopp2.Text = "5"
        Raise(frm.TxtParaStopp2, "OnLeave")

        Assert.Equal(70.0, dblMotorOverload)
        Assert.Equal("70", clsAppIni.WertLesen("Tab-Settings", "Stopp-Motor-Force-Max-Limit", "", 1024))
        Assert.Equal("5", clsAppIni.WertLesen("Tab-Settings", "Stopp-Delay", "", 1024))

        ' Emptied to be retyped, with Method 3 on: the gel force stays, and leaving the box empty
        ' brings the saved limit back.
        frm.RBtnCh1Method3.Checked = True
        frm.TxtPara1Motor.Text = ""
        ' With Method 3 the calibrated gel force follows the motor limit, and emptying the box
        ' leaves it at 70.
        Assert.Equal(70.0, dblForceCalibrated)
        Raise(frm.TxtPara1Motor, "OnLeave")
        Assert.Equal("70", frm.TxtPara1Motor.Text)
        Assert.Equal("70", clsAppIni.WertLesen("Tab-Settings", "Stopp-Motor-Force-Max-Limit", "", 1024))
    End Sub

    <Fact>
    Public Sub TheLanguageListAppliesTheGermanCaptionsOrOnlyTheTitleAndTheList()
        Dim frm As frmMaster = NewMaster(FullIni)
        initFormLoad()
        frm.ComboParaLanguage.SelectedIndex = 1
        ' Selecting an index alone applies nothing; closing the drop-down does.
        Raise(frm.ComboParaLanguage, "OnDropDownClosed")
        Assert.Equal("Einstellung / Parameter", frm.TabPage1.Text)
        Assert.Equal("Kanal 1", frm.GrpCh1.Text)
        Assert.Equal(1, frm.ComboParaLanguage.SelectedIndex)

        frm.ComboParaLanguage.SelectedIndex = 0
        Raise(frm.ComboParaLanguage, "OnDropDownClosed")
        Assert.Equal("NORDWIND MESSTECHNIK AG", frm.Text)
        Assert.Equal({"Englisch / English", "German / Deutsch"}, frm.ComboParaLanguage.Items.Cast(Of String)())
        ' Going back to index 0 resets only the title and the list texts, so the tab caption stays
        ' German.
        Assert.Equal("Einstellung / Parameter", frm.TabPage1.Text)
    End Sub

    <Fact>
    Public Sub TheDevelopmentButtonsMakeTheirRoundTripsToTheControllers()
        Using Peer.Device(DevicePort, 20)
            Dim frm As frmMaster = StartedMaster(FullIni)
            ' 850 goes to the heater set point, then 12 goes to the correction registers and 60 to
            ' channel 2's correction.
            frm.TxtValue.Text = "850"
            frm.TxtValue2.Text = "60"
            Using answers As New Dialogs()
                Click(frm.btnSV)
                frm.TxtValue.Text = "12"
                For Each btn As Button In {frm.btnCorr1, frm.btnCorr2, frm.btnCorr, frm.btnMotorON, frm.btnMotorOFF,
                                           frm.btnSVval, frm.btnEV1, frm.btnEV2, frm.btnCorr1val, frm.btnCorr2val, frm.btnCorr1valCh2, frm.btnPVvalCh2, frm.btnSVvalCh2}
                    Click(btn)
                Next
                ' Force Out ON writes 0 to register 55, which the model reads as motor on, and OFF
                ' writes 1. With the motor off the force read is 0*10 plus the correction 60,
                ' giving 60. Controller 2's register 1 keeps its initial 0. Register 133 of
                ' controller 1 has &H2000 and no &H4, because the heater near 21 lies below the
                ' 85.0 set point.
                Assert.Equal({"Returnwert Heizung SV, Ch1: 850", "Returnwert Sensor Korrektur 1, Ch1: 12", "Returnwert Sensor Korrektur 2, Ch1: 12",
                              "Returnwert Sensor Korrektur, Ch2 : 60", "Returnwert Force Out ON, Ch2: 0", "Returnwert Force Out OFF, Ch2: 1",
                              "IST SollWert Heizung SV, Ch1: 850", "Status Alarm Heiz. EV1, Ch1: OFF", "Status Messvorgang EV2, Ch1: ON",
                              "IST Sensor Korrektur 1, Ch1: 12", "IST Sensor Korrektur 2, Ch1: 12", "IST Sensor Korrektur, Ch2: 60",
                              "Ist-Wert Kraft PV, Ch2: 60", "IST SollWert Kraft SV, Ch2: 0"}, answers.Texts)
                answers.Texts.Clear()
                Click(frm.btnPV1)
                Click(frm.btnPV2)
                ' The temperatures change over time, so only the format is matched.
                Assert.Matches("^Ist-Wert Heizung PV2, Ch1: \d+$", answers.Texts(0))
                Assert.Matches("^Ist-Wert Probe PV2, Ch1: \d+$", answers.Texts(1))
            End Using

            frm.TxtValueHeat.Text = "45"
            Click(frm.btnMeasuringPt)
            Click(frm.btnGelPt)
            ' btnMeasuringPt appends the 45 from TxtValueHeat to the temperature series, and
            ' btnGelPt draws the two-point gel marker starting at 0.
            Assert.Equal(45.0, frm.ChartCh1.Series(0).Points.Last().YValue)
            Assert.Equal({0.0, 46.0}, frm.ChartCh1.Series(2).Points.Select(Function(p) p.YValue))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringARunFinishesItsFileAndEndsTheProgram()
        Using Peer.Device(DevicePort, 2)
            Dim frm As frmMaster = ShowMaster(FullIni.Replace("Measurement-Interval=5", "Measurement-Interval=1"),
                                              Sub(f)
                                                  ' The temperature point comes just before a DoEvents in the middle of a pass,
                                                  ' so the close lands there, as a person's may.
                                                  Using New WhenThen(Function() f.ChartCh1.Series(0).Points.Count >= 3, Sub() f.Close())
                                                      Click(f.BtnCh1StartTest)
                                                  End Using
                                              End Sub)

            ' The close ended the run: the form is disposed, boolBreak is set, and the file was
            ' finished with its separator and no _Temp.csv left behind.
            Assert.True(frm.IsDisposed)
            Assert.True(boolBreak)
            Assert.Contains("-----;-----", LogLines("_Measure.csv"))
            Assert.Empty(IO.Directory.GetFiles(DataDir, "*_Temp.csv"))
        End Using
    End Sub

End Class
