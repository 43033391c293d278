' Loads and shows the settings of the main form `frmMaster`, resets channel displays before a run,
' and plots live temperature, force and gel-point marks onto the channel charts. It also lists the
' CSV log files of the measurement folder in a grid and lets the user check, delete or plot one of
' them into a separate log chart. Settings come from an ini file next to the executable through
' `clsAppIni`. Axis maxima are kept per channel in module fields. `setTempPt` copies them into the
' shared working fields `intAxisXMax`/`intAxisYMax`, grows them, and writes them back, and
' `initChart` resets all of them to the start values. The selection, delete and graph routines
' rely on the grid layout that `logFilesList` builds: checkbox in column 0, text in columns 1 to
' 14, and the file path in column 15.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading.Thread

Module modFrmCtrl

    Public strAppPath As String                                 'Path to Application-Ini-File 
    Public clsAppIni As New clsIniDatei()                       'Logical name for Ini-File reading operations
    Public bolHideTab As Boolean = True                         'Boolean to hide the Possible Environment (4 Tabs) to show
    Public strMeasureInterval As String = "1"                   'Interval to measure Temp and Force (in Seconds)
    Public strMotOnOffInterval As String = "10"                 'Motor Interval to toggle Motor Poti and avoid overheat 
    ''' <summary>
    ''' Becomes 3 only when the General/Channel ini value, trimmed, is exactly "3". Any other value
    ''' keeps 1.
    ''' </summary>
    Public intCountChannel As Integer = 1                       'flag for possible channel count (default 1, 3 opt.)
    Public intLanguage As Integer = 0                           'flag for language setting

    Public intAxisXMaxStart As Integer = 5                      'default x axis maximum in minutes
    ''' <summary>
    ''' Shared working copy. `setTempPt` loads the channel value into it, grows it, and stores it
    ''' back into the Ch1 or Ch2 field. `logFilesToGraph` grows it directly.
    ''' </summary>
    Public intAxisXMax As Integer = intAxisXMaxStart            'current x axis maximum in minutes
    Public intAxisXMaxCh1 As Integer = intAxisXMaxStart         'current x axis maximum minutes measuring channel 1
    Public intAxisXMaxCh2 As Integer = intAxisXMaxStart         'current x axis maximum minutes measuring channel 2
    Public intAxisXInterval As Integer = 1                      'Interval for X-Axis labels in Chart

    ''' <summary>
    ''' Set to the elapsed seconds of the channel being drawn, so the x-axis growth loop in
    ''' `setTempPt` compares against that channel.
    ''' </summary>
    Public diffSecondsTemp As Long                              'temp Access to secmeasure of Channel
    Public dblOffSetTemp As Double = 21                         'defines x-offset or intercept of measured temp. to appear in chart

    Public intAxisYMaxStart As Integer = 60                     'default y axis maximum in °C / %
    Public intAxisYMax As Integer = intAxisYMaxStart            'current y axis maximum °C / %
    Public intAxisYMaxCh1 As Integer = intAxisYMaxStart         'current y axis maximum °C / % measuring channel 1
    Public intAxisYMaxCh2 As Integer = intAxisYMaxStart         'current y axis maximum °C / % measuring channel 2
    ''' <summary>
    ''' Y label step used while the y maximum is at most 80. `intAxisYInterval2` is used above 80.
    ''' </summary>
    Public intAxisYInterval1 As Integer = 5                     'general interval for Y-Axis labels
    Public intAxisYInterval2 As Integer = 10
    ''' <summary>
    ''' Range and step of the secondary y axis, which `initChart` applies to every chart it sets up.
    ''' </summary>
    Public intAxisY2Max As Integer = 100
    Public intAxisY2Interval As Integer = 10

    ''' <summary>
    ''' In `logFilesList` this serves as the column index into `strLogData` for the current file: 1
    ''' to 15, restarting at 1 per file.
    ''' </summary>
    Public intRowCount As Integer                               'Row Counter for Logfiles list

    ''' <summary>
    ''' Runs once at form load. When the ini file exists, it copies its values into module fields
    ''' and form controls and fills the log grid. Otherwise it only sets default control states. On
    ''' both paths it then pushes the intervals and language into the form and calls
    ''' `measuringFieldsLogic`.
    ''' </summary>
    Public Sub initFormLoad()
        intLanguage = 0
        ' Numbers assigned to these String fields become "1" and "10". They stay in effect only
        ' when no ini file exists, because the ini branch overwrites them.
        strMeasureInterval = 1
        strMotOnOffInterval = 10
        ' The ini file is always looked for in the application startup folder. The path stored in
        ' `clsAppIni.Pfad` is used by every later `WertLesen` call here and in `initForm`.
        strAppPath = Application.StartupPath + "\ValdeNia.ini"           'Sets the Path and Filename of Ini-File
        clsAppIni.Pfad = strAppPath                                             'ReadOnly Property of Col Clsini Set here
        If System.IO.File.Exists(strAppPath) Then                               'Check existing Ini-File at Path 
            If Trim(clsAppIni.WertLesen("General", "Channel", "", 1024)) = "3" Then
                intCountChannel = 3
            End If                                    'flag nr of possible channel count in ini file
            ' `UCase` and `Trim` make "false" or " False " count too. Any other value, including
            ' an empty one, keeps the tabs hidden.
            If UCase(Trim(clsAppIni.WertLesen("General", "HideEnviroment", "", 1024))) = "FALSE" Then
                bolHideTab = False
            End If                       'flag to hide Tabs in FrmIni file
            ' The text is converted implicitly to Integer and later used as the combo
            ' `SelectedIndex`, so it has to hold a valid item index.
            intLanguage = clsAppIni.WertLesen("Tab-Settings", "Language", "", 1024)                   'flag that stores language setting
            strMeasureInterval = clsAppIni.WertLesen("Tab-Settings", "Measurement-Interval", "", 1024) 'flag that stores the interval of measurement
            strMotOnOffInterval = clsAppIni.WertLesen("Tab-Settings", "Motor-On-Off-Interval", "", 1024) 'flag that stores the motor interval of turinng on/off

            frmMaster.TxtParaStopp1.Text = clsAppIni.WertLesen("Tab-Settings", "Stopp-Temp", "", 1024)
            frmMaster.TxtParaStopp2.Text = clsAppIni.WertLesen("Tab-Settings", "Stopp-Delay", "", 1024)
            frmMaster.TxtPara1Motor.Text = clsAppIni.WertLesen("Tab-Settings", "Stopp-Motor-Force-Max-Limit", "", 1024)
            frmMaster.TxtPara2Motor.Text = clsAppIni.WertLesen("Tab-Settings", "Stopp-Motor-Force-Drop", "", 1024)
            ' The folder set here is the one `logFilesList` scans at the end of this branch, so
            ' this assignment has to come before that call.
            frmMaster.TxtParaFilePath.Text = clsAppIni.WertLesen("Tab-Settings", "MeasurementDataDir", "", 1024)
            frmMaster.TxtParaFileNr.Text = ""

            ' This is read before `TxtCh2GelForce` is filled below, so the fallback default is
            ' whatever that box held before loading. The same key also feeds `dblForceCalibrated`,
            ' which `initChart` uses for the calibrated line.
            strGelForceCh1 = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", frmMaster.TxtCh2GelForce.Text, 1024)
            ' Both chart legends show the same calibrated value, read from the Tab-Calibrate
            ' section.
            frmMaster.ChartCh1.Series(3).LegendText = "Gel Pt. calibrated: " & strGelForceCh1 & "%"
            frmMaster.ChartCh2.Series(3).LegendText = "Gel Pt. calibrated: " & strGelForceCh1 & "%"
            dblForceCalibrated = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", "", 1024)


            frmMaster.TxtCh2IdleForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Force", "", 1024)
            frmMaster.TxtCh2IdleTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Temp", "", 1024)
            frmMaster.TxtCh2GelForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", "", 1024)
            frmMaster.TxtCh2GelTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Temp", "", 1024)
            frmMaster.TxtParaAdjust1.Text = "waiting ..."
            frmMaster.TxtParaAdjust2.Text = "waiting ..."
            frmMaster.TxtCh1Product.Text = clsAppIni.WertLesen("Tab-Channel1", "Product-Name", "", 1024)
            frmMaster.TxtCh1ChargeNr.Text = clsAppIni.WertLesen("Tab-Channel1", "Charge-Nr", "", 1024)
            frmMaster.TxtCh1TestNr.Text = clsAppIni.WertLesen("Tab-Channel1", "Test-Nr", "", 1024)
            frmMaster.TxtCh1MixRatio.Text = clsAppIni.WertLesen("Tab-Channel1", "Mixture-Ratio", "", 1024)
            frmMaster.TxtCh1TestQuant.Text = clsAppIni.WertLesen("Tab-Channel1", "Product-Quantity", "", 1024)
            ' The ini text is converted implicitly to Boolean for `Checked`, as with "True" or
            ' "False".
            frmMaster.CheckCh1Temp.Checked = clsAppIni.WertLesen("Tab-Channel1", "With-Product-Temp", "", 1024)
            frmMaster.CheckCh1Heat.Checked = clsAppIni.WertLesen("Tab-Channel1", "With-Heating", "", 1024)
            frmMaster.TxtCh1SetHeatSV1.Text = clsAppIni.WertLesen("Tab-Channel1", "Heating-Temp", "", 1024)

            frmMaster.TxtParaAdjust1Ch2.Text = "waiting ..."
            frmMaster.TxtParaAdjust2Ch2.Text = "waiting ..."
            frmMaster.TxtCh2Product.Text = clsAppIni.WertLesen("Tab-Calibrate", "Product-Name", "", 1024)

            frmMaster.CheckCh2Temp.Checked = clsAppIni.WertLesen("Tab-Calibrate", "With-Product-Temp", "", 1024)
            frmMaster.CheckCh2Heat.Checked = clsAppIni.WertLesen("Tab-Calibrate", "With-Heating", "", 1024)
            frmMaster.TxtCh2SetHeatSV1.Text = clsAppIni.WertLesen("Tab-Calibrate", "Heating-Temp", "", 1024)

            ' Called only when an ini file exists. Without one, the grid is not filled at startup.
            logFilesList()                          'fill the Logfile grid

        Else
            ' Defaults without an ini file: both temperature and heating checkboxes on, heat set
            ' points empty. Intervals stay "1" and "10" and the language stays at index 0.
            frmMaster.TxtParaFileNr.Text = ""
            frmMaster.TxtParaAdjust1.Text = "waiting ..."
            frmMaster.TxtParaAdjust2.Text = "waiting ..."
            frmMaster.CheckCh1Temp.Checked = True
            frmMaster.CheckCh1Heat.Checked = True
            frmMaster.TxtCh1SetHeatSV1.Text = ""
            frmMaster.TxtParaAdjust1Ch2.Text = "waiting ..."
            frmMaster.TxtParaAdjust2Ch2.Text = "waiting ..."
            frmMaster.CheckCh2Temp.Checked = True
            frmMaster.CheckCh2Heat.Checked = True
            frmMaster.TxtCh2SetHeatSV1.Text = ""
        End If

        ' Runs on both paths, so the boxes show either the ini values or the defaults set at the
        ' top.
        frmMaster.TxtParaInterval.Text = strMeasureInterval
        frmMaster.TxtMotorInterval.Text = strMotOnOffInterval
        frmMaster.ComboParaLanguage.SelectedIndex = intLanguage
        measuringFieldsLogic()

    End Sub

    ''' <summary>
    ''' Prepares one channel (1 or 2) for a new run: status texts back to "waiting ...", backgrounds
    ''' back to the system colour, and the run state zeroed. For any other number only the overload
    ''' flags and the calibrated force are reset.
    ''' </summary>
    Public Sub initForm(ByVal intChannel As Integer)
        bolMotorOverloadMeas = False
        bolMotorOverloadCal = False

        ' With method 3 the reference force is the value in the motor force-limit box. Otherwise
        ' it is the ini Calibrate-Gel-Force value, with the current `TxtCh2GelForce` text as
        ' fallback. Either text is converted implicitly to Double.
        If frmMaster.RBtnCh1Method3.Checked Then
            dblForceCalibrated = frmMaster.TxtPara1Motor.Text
        Else
            dblForceCalibrated = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", frmMaster.TxtCh2GelForce.Text, 1024)
        End If

        ' Copied as text for the legends. Both channel charts show this same value.
        strGelForceCh1 = dblForceCalibrated
        If intChannel = 1 Then                              'Routine für Channel1
            frmMaster.TxtCh1StateHeat.Text = "waiting ..."
            frmMaster.TxtCh1StateHeat.BackColor = SystemColors.Control
            frmMaster.TxtCh1StateMeasure.Text = "waiting ..."
            frmMaster.TxtCh1StateMeasure.BackColor = SystemColors.Control
            frmMaster.TxtCh1Alarm.Text = "waiting ..."
            frmMaster.TxtCh1Alarm.BackColor = SystemColors.Control

            frmMaster.TxtCh1TestStart.Text = "waiting ..."
            frmMaster.TxtCh1MotorState.Text = "waiting ..."
            frmMaster.TxtCh1GelTime.Text = "waiting ..."
            frmMaster.TxtCh1StartTemp.Text = "waiting ..."
            frmMaster.TxtCh1StartForce.Text = "waiting ..."
            frmMaster.TxtCh1TestTime.Text = "waiting ..."
            frmMaster.TxtCh1Tmax.Text = "waiting ..."
            frmMaster.TxtCh1tTmax.Text = "waiting ..."
            frmMaster.TxtCh1LogFile.Text = "waiting ..."
            ' The run date is shown as a short date in the current culture.
            frmMaster.TxtCh1TestDate.Text() = Date.Now.ToShortDateString            'Get the Current Date as String to show in grid
            frmMaster.ChartCh1.Series(3).LegendText = "Gel Pt. calibrated: " & strGelForceCh1 & "%"
            If bolCh1 = False Then                                                    'only if no TCPip Connection
                frmMaster.TxtCh1ProdTemp.Text = "waiting ..."
                frmMaster.TxtCh1ProdForce.Text = "waiting ..."
                frmMaster.TxtCh1GetHeatSV1.Text = "waiting ..."
            End If
            ' Starts the measuring logic over at state 0 with zero elapsed seconds, gel time, gel
            ' temperature and Tmax.
            bolIsStartedCh1 = False                                                   'MeasureLogic Valuables Reset
            bolAbbrechenCh1 = False
            intMeasureStateCh1 = 0
            lngmeasureSecCh1 = 0
            lngGelTimeCh1 = 0
            dblGelTempCh1 = 0
            dblTmaxCh1 = 0
        End If

        If intChannel = 2 Then                              'Routine für Channel2
            frmMaster.TxtCh2StateHeat.Text = "waiting ..."
            frmMaster.TxtCh2StateHeat.BackColor = SystemColors.Control
            frmMaster.TxtCh2StateMeasure.Text = "waiting ..."
            frmMaster.TxtCh2StateMeasure.BackColor = SystemColors.Control
            frmMaster.TxtCh2Alarm.Text = "waiting ..."
            frmMaster.TxtCh2Alarm.BackColor = SystemColors.Control

            frmMaster.TxtCh2TestStart.Text = "waiting ..."
            frmMaster.TxtCh2MotorState.Text = "waiting ..."
            frmMaster.TxtCh2GelTime.Text = "waiting ..."
            frmMaster.TxtCh2StartTemp.Text = "waiting ..."
            frmMaster.TxtCh2StartForce.Text = "waiting ..."
            frmMaster.TxtCh2IdleTime.Text = "waiting ..."
            frmMaster.TxtCh2Tmax.Text = "waiting ..."
            frmMaster.TxtCh2tTmax.Text = "waiting ..."
            frmMaster.TxtCh2LogFile.Text = "waiting ..."
            frmMaster.TxtCh2TestDate.Text() = Date.Now.ToShortDateString            'Get the Current Date as String to show in grid

            frmMaster.ChartCh2.Series(3).LegendText = "Gel Pt. calibrated: " & strGelForceCh1 & "%"
            ' Only when `bolCh2` is False are the calibration boxes reloaded from the ini file and
            ' `dblIdleForce` taken from the idle-force text, converted implicitly to Double.
            If bolCh2 = False Then
                frmMaster.TxtCh2IdleForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Force", "", 1024)
                frmMaster.TxtCh2IdleTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Idle-Temp", "", 1024)
                frmMaster.TxtCh2GelForce.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Force", "", 1024)
                frmMaster.TxtCh2GelTemp.Text = clsAppIni.WertLesen("Tab-Calibrate", "Calibrate-Gel-Temp", "", 1024)
                frmMaster.TxtCh2GetHeatSV1.Text = "waiting ..."
                dblIdleForce = frmMaster.TxtCh2IdleForce.Text
            End If
            bolIsStartedCh2 = False                                                   'MeasureLogic Valuables Reset
            bolAbbrechenCh2 = False
            intMeasureStateCh2 = 0
            lngmeasureSecCh2 = 0
            lngGelTimeCh2 = 0
            dblGelTempCh2 = 0
            dblTmaxCh2 = 0
        End If

    End Sub


    ''' <summary>
    ''' Sets all four axes of the first chart area to their start ranges and seeds the series with
    ''' origin points. It then resets every axis-maximum field, for both channels and the shared
    ''' copies, so setting up one chart also restarts the growth tracking of the other.
    ''' </summary>
    Public Sub initChart(ByVal chartName As Chart)                                  'Initialisierung der Charts

        chartName.ChartAreas(0).AxisX.Minimum = 0
        ' The x axis is in minutes, 0 to 5 with a label every minute. `AxisX2` gets the same
        ' values so the top and bottom scales match.
        chartName.ChartAreas(0).AxisX.Maximum = intAxisXMaxStart
        chartName.ChartAreas(0).AxisX.Interval = intAxisXInterval
        chartName.ChartAreas(0).CursorX.IsUserEnabled = True
        chartName.ChartAreas(0).CursorX.IsUserSelectionEnabled = True

        chartName.ChartAreas(0).AxisY.Minimum = 0
        chartName.ChartAreas(0).AxisY.Maximum = intAxisYMaxStart
        chartName.ChartAreas(0).AxisY.Interval = intAxisYInterval1
        ' Only the x direction allows a user cursor and range selection. The y cursor is switched
        ' off.
        chartName.ChartAreas(0).CursorY.IsUserEnabled = False
        chartName.ChartAreas(0).CursorY.IsUserSelectionEnabled = False

        chartName.ChartAreas(0).AxisX2.Minimum = 0
        chartName.ChartAreas(0).AxisX2.Maximum = intAxisXMaxStart
        chartName.ChartAreas(0).AxisX2.Interval = intAxisXInterval

        chartName.ChartAreas(0).AxisY2.Minimum = 0
        chartName.ChartAreas(0).AxisY2.Maximum = intAxisY2Max
        chartName.ChartAreas(0).AxisY2.Interval = intAxisY2Interval
        chartName.ChartAreas(0).AxisY2.Enabled() = AxisEnabled.True

        'Initialisieren von Variables Chart Ch1
        If chartName.Name = "ChartCh1" Then
            ' `ChartCh1` only: the force series starts at the origin, and series 3 gets a
            ' horizontal line at the calibrated force across 0 to 5 minutes. For example, 35 gives
            ' the points (0,35) and (5,35). `setTempPt` extends that line whenever the x axis
            ' grows.
            chartName.Series(1).Points.AddXY(0, 0)
            frmMaster.ChartCh1.Series(3).LegendText = "Gel Pt. calibrated: " & dblForceCalibrated & "%"
            chartName.Series(3).Points.AddXY(0, dblForceCalibrated)
            chartName.Series(3).Points.AddXY(intAxisXMaxStart, dblForceCalibrated)
        End If

        ' Every chart passed in gets an origin point in series 0.
        chartName.Series(0).Points.AddXY(0, 0)
        If chartName.Name = "ChartLogForce" Then

        End If

        'Initialisieren von Variables
        intAxisXMax = intAxisXMaxStart
        intAxisXMaxCh1 = intAxisXMaxStart
        intAxisXMaxCh2 = intAxisXMaxStart

        intAxisYMax = intAxisYMaxStart
        intAxisYMaxCh1 = intAxisYMaxStart
        intAxisYMaxCh2 = intAxisYMaxStart

    End Sub

    ''' <summary>
    ''' Adds one temperature point in minutes for channel 1 or 2. It first grows the x and y axes
    ''' until the point fits, then stores the grown maxima back for that channel, so each channel
    ''' keeps its own scale across calls.
    ''' </summary>
    Public Sub setTempPt(ByRef chartChNrX As Chart, ByVal intChannel As Integer, ByVal dblTempChNrX As Double)
        ' Readings above 400 are dropped without touching the chart or the axes.
        If dblTempChNrX > 400 Then Exit Sub

        If intChannel = 1 Then
            diffSecondsTemp = diffSecondsCh1
            intAxisXMax = intAxisXMaxCh1
            intAxisYMax = intAxisYMaxCh1
        End If
        If intChannel = 2 Then
            diffSecondsTemp = diffSecondsCh2
            intAxisXMax = intAxisXMaxCh2
            intAxisYMax = intAxisYMaxCh2
        End If

        ' Grows in 5-minute steps. Example: 1900 s is 31.67 min, so a maximum of 5 goes 10, 15,
        ' 20, 25, 30, 35 and stops at 35, since 31.67 is not above 35.
        Do While (diffSecondsTemp / 60) > intAxisXMax                                                                      'enlarge x-axis if necessary
            intAxisXMax = intAxisXMax + 5
            chartChNrX.ChartAreas(0).AxisX.Maximum = intAxisXMax
            chartChNrX.ChartAreas(0).AxisX2.Maximum = intAxisXMax
            ' Extends the calibrated line to the new right edge, so it always spans the full axis.
            chartChNrX.Series(3).Points.AddXY(intAxisXMax, dblForceCalibrated)

            ' The label step follows the range: a 35-minute axis gets 5, 100 gets 10, 200 gets 30,
            ' and 500 gets 60.
            If intAxisXMax > 420 Then
                chartChNrX.ChartAreas(0).AxisX.Interval = 60
            ElseIf intAxisXMax > 150 Then
                chartChNrX.ChartAreas(0).AxisX.Interval = 30
            ElseIf intAxisXMax > 90 Then
                chartChNrX.ChartAreas(0).AxisX.Interval = 10
            ElseIf intAxisXMax > 30 Then
                chartChNrX.ChartAreas(0).AxisX.Interval = 5
            ElseIf intAxisXMax > 20 Then
                chartChNrX.ChartAreas(0).AxisX.Interval = 2
            Else
                chartChNrX.ChartAreas(0).AxisX.Interval = 1
            End If
            chartChNrX.ChartAreas(0).AxisX2.Interval = chartChNrX.ChartAreas(0).AxisX.Interval
            ' Lets the form repaint during growth. It also processes any other pending UI events
            ' before the point is added.
            Application.DoEvents()                                                                                  'enables direct axis-refresh
        Loop

        ' Example with a 60 maximum: 72.4 gives `CInt(73.4)` = 73, so the axis goes to 70, then
        ' 80. The step switches to 10 only once the maximum passes 80, and nothing here switches
        ' it back. `CInt` rounds halves to even.
        Do While CInt(dblTempChNrX + 1) > intAxisYMax                                                                 'enlarge y-axis if necessary
            intAxisYMax = intAxisYMax + 10
            chartChNrX.ChartAreas(0).AxisY.Maximum = intAxisYMax
            If intAxisYMax > 80 Then
                chartChNrX.ChartAreas(0).AxisY.Interval = intAxisYInterval2
            End If
        Loop

        If intChannel = 1 Then
            ' X is elapsed minutes as a fraction, so 90 s plots at 1.5.
            chartChNrX.Series(0).Points.AddXY(diffSecondsCh1 / 60, dblTempChNrX)
            Application.DoEvents()                                                                                  'enables direct axis-refresh
            ' Stored back so the next call for this channel continues from the grown range. The
            ' other channel's fields are left alone.
            intAxisXMaxCh1 = intAxisXMax
            intAxisYMaxCh1 = intAxisYMax
        End If
        If intChannel = 2 Then
            chartChNrX.Series(0).Points.AddXY(diffSecondsCh2 / 60, dblTempChNrX)
            intAxisXMaxCh2 = intAxisXMax
            intAxisYMaxCh2 = intAxisYMax
        End If

    End Sub


    ''' <summary>
    ''' Adds one force point to series 1 of channel 1 or 2 at the elapsed minutes. Unlike
    ''' `setTempPt` it changes no axis: `intAxisYMax` is copied in and back unchanged. Values above
    ''' `dblForceInvalid` are skipped.
    ''' </summary>
    Public Sub setForcePt(ByRef chartChNrX As Chart, ByVal intChannel As Integer, ByVal dblForceChNrX As Double)
        If dblForceChNrX > dblForceInvalid Then Exit Sub

        If intChannel = 1 Then
            diffSecondsTemp = diffSecondsCh1
            intAxisYMax = intAxisYMaxCh1
        End If
        If intChannel = 2 Then
            diffSecondsTemp = diffSecondsCh2
            intAxisYMax = intAxisYMaxCh2
        End If

        If intChannel = 1 Then
            chartChNrX.Series(1).Points.AddXY(diffSecondsCh1 / 60, dblForceChNrX)
            intAxisYMaxCh1 = intAxisYMax
        End If
        If intChannel = 2 Then
            chartChNrX.Series(1).Points.AddXY(diffSecondsCh2 / 60, dblForceChNrX)
            intAxisYMaxCh2 = intAxisYMax
        End If

    End Sub

    ''' <summary>
    ''' Draws the gel-point marker as two points at the same x, from 0 up to the force plus 1, and
    ''' labels the upper point "time / force% / temp°C". A force above `dblForceInvalid` is drawn at
    ''' 85 instead. Example: force 42 at 600 s gives (10,0) and (10,43).
    ''' </summary>
    Public Sub setGelPtLine(ByRef chartChNrX As Chart, ByVal intChannel As Integer, ByVal dblForceChNrX As Double, ByVal strProbeTemp As String)

        If dblForceChNrX > dblForceInvalid Then
            dblForceChNrX = 85
        End If

        If intChannel = 1 Then
            chartChNrX.Series(2).Points.AddXY(diffSecondsCh1 / 60, 0)
            chartChNrX.Series(2).Points.AddXY(diffSecondsCh1 / 60, dblForceChNrX + 1)
            ' Index 1 is the top of this marker only when series 2 had no points before this call.
            ' Otherwise the label lands on an earlier point.
            chartChNrX.Series(2).Points(1).Label = measureTimeCh1 & " / " & dblForceChNrX & "% / " & strProbeTemp & "°C"
        End If
        If intChannel = 2 Then
            chartChNrX.Series(2).Points.AddXY(diffSecondsCh2 / 60, 0)
            chartChNrX.Series(2).Points.AddXY(diffSecondsCh2 / 60, dblForceChNrX + 1)
            chartChNrX.Series(2).Points(1).Label = measureTimeCh2 & " / " & dblForceChNrX & "% / " & strProbeTemp & "°C"
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the log grid: one row per top-level `*.csv` file in the folder from
    ''' `TxtParaFilePath`. Each row holds the values of the file's header lines, read line by line
    ''' up to a "---" separator, plus the full path.
    ''' </summary>
    Public Sub logFilesList()

        ' Outer Try: any error not caught per file, such as a bad folder, ends the method silently
        ' and leaves the grid as far as it got.
        Try

            Dim strCheckFiles = From chkFile In IO.Directory.EnumerateFiles(frmMaster.TxtParaFilePath.Text, "*.csv", IO.SearchOption.TopDirectoryOnly) _
                                 Select chkFile           'Query gets Files

            Dim strTemp As String = ""                          'temp variable to secure the file content
            Dim intPosColon As Integer                          'temp Start position of substring
            intRowCount = 0                                     'reset rowCounter für logfile-List

            ' `Rows.Clear` removes data rows only. Columns added earlier remain.
            frmMaster.DataGridView1.Rows.Clear()                'Reset the DataGridView - this also deletes the CheckBox
            Dim chk As DataGridViewCheckBoxColumn               'Create Checkbox as the first column
            chk = New DataGridViewCheckBoxColumn()
            Dim strLogData(15) As String                        'Temp string variable for the grid row content
            ' On the first call the grid has no columns, so the checkbox lands at index 0 and
            ' `ColumnCount = 16` adds text columns 1 to 15. On later calls the grid already has 16
            ' columns, so this newly added 17th column is removed again by `ColumnCount = 16` and
            ' the earlier layout stays.
            frmMaster.DataGridView1.Columns.Add(chk)            'Aad a Checkbox
            chk.HeaderText = "Choice"
            chk.Name = "chk"
            frmMaster.DataGridView1.ColumnCount = 16
            frmMaster.DataGridView1.Columns(1).Name = "Probe"
            frmMaster.DataGridView1.Columns(2).Name = "Charge-Nr."
            frmMaster.DataGridView1.Columns(3).Name = "Test-Nr."
            frmMaster.DataGridView1.Columns(4).Name = "Mix-Ratio"
            frmMaster.DataGridView1.Columns(5).Name = "Test-Quant."
            frmMaster.DataGridView1.Columns(6).Name = "Method"
            frmMaster.DataGridView1.Columns(7).Name = "Test-Date"
            frmMaster.DataGridView1.Columns(8).Name = "Start-Time"
            frmMaster.DataGridView1.Columns(9).Name = "Gel-Time"
            frmMaster.DataGridView1.Columns(10).Name = "Gel-Force"
            frmMaster.DataGridView1.Columns(11).Name = "Start-Temp."
            frmMaster.DataGridView1.Columns(12).Name = "Tmax"
            frmMaster.DataGridView1.Columns(13).Name = "tTmax"
            frmMaster.DataGridView1.Columns(14).Name = "Heiz-Temp."
            frmMaster.DataGridView1.Columns(15).Name = "Log-File"
            ' Columns 7 to 15 are shaded, setting them apart from the checkbox and columns 1 to 6.
            frmMaster.DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(8).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(10).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(11).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(12).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(13).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(14).DefaultCellStyle.BackColor = Color.LightSteelBlue
            frmMaster.DataGridView1.Columns(15).DefaultCellStyle.BackColor = Color.LightSteelBlue

            For Each LogFile In strCheckFiles

                ' Starts at column 1 for each file, after the checkbox, with no value left from
                ' the file before.
                intRowCount = 1
                ' Gives a fresh array of 16 empty entries, so a short file cannot inherit values
                ' from the previous file.
                ReDim strLogData(15)

                Try                                         'Öffne die gefundene Log-File zum Einlesen
                    ' `Using` closes the reader even if reading throws. An open or read failure
                    ' skips to the catch, so that file gets no row.
                    Using MyReader As IO.StreamReader = IO.File.OpenText(LogFile) 'Create datastream 
                        ' Column 0 holds the text "False" (unchecked). Column 15 holds the full
                        ' path, which delete and graph later read.
                        strLogData(0) = False                                   'default checkbox not checked
                        strLogData(15) = LogFile                       'add the last Column with the path
                        ' At most 14 header lines are read, into columns 1 to 14, even if the file
                        ' has more lines before the separator.
                        Do While MyReader.Peek >= 0 And intRowCount < 15        'read files by row and separates
                            strTemp = MyReader.ReadLine()                       ' the keyinput after ";"

                            ' A line containing "---" ends the header. The remaining columns up to
                            ' 14 are filled with "- - - -", so short headers still give a full
                            ' row.
                            If InStr(strTemp, "---", Microsoft.VisualBasic.CompareMethod.Binary) > 0 Then
                                Do While intRowCount < 15                       'repeat if logfile is not complete
                                    strLogData(intRowCount) = "- - - -"         'à- - - - - gives the view 
                                    intRowCount += 1
                                Loop
                                Exit Do
                            End If
                            ' Keeps the text after the first ";". For "Probe;ABC", the length is 9
                            ' and ";" is at 6, so `Right` takes 3 characters: "ABC". A line
                            ' without ";" gives `InStr` 0 and is kept whole.
                            intPosColon = Len(strTemp) - InStr(strTemp, ";", Microsoft.VisualBasic.CompareMethod.Binary) 'Get position of ";"
                            strLogData(intRowCount) = Microsoft.VisualBasic.Right(strTemp, intPosColon)
                            intRowCount += 1
                        Loop
                    End Using
                    frmMaster.DataGridView1.Rows.Add(strLogData)            'add all row-elements
                Catch exp As Exception                                      'Meldung bei Fehler
                    ' One message per failed file. The loop goes on with the next file.
                    MsgBox(LogFile & ": konnte nicht geöffnet werden, bitte alle Log-Files schliessen")
                End Try                                                     'Ende der Log-File-Reihe

            Next
            ' Rows are ordered by the full path text, from highest to lowest.
            frmMaster.DataGridView1.Sort(frmMaster.DataGridView1.Columns("Log-File"), System.ComponentModel.ListSortDirection.Descending)

        Catch Except As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Counts the checked rows. With at most one, it shows the checked row's columns 1 to 3 joined
    ''' by " - ". With none checked, nothing is shown. With more than one, it shows the limit
    ''' message instead.
    ''' </summary>
    Public Sub logFilesSelected()                                       'Check max Nr of Log-Files selected

        Dim i As Integer                                                'count loop counter
        Dim j As Integer = 0                                            'count of selected rows
        Dim maxRow As Integer                                           'Max Nr of rows
        Dim SelectedNr As Integer = 1                                   'max Nr of selected possible

        maxRow = frmMaster.DataGridView1.Rows.Count

        For i = 0 To maxRow - 1
            ' The cell's Object value is compared late-bound with True. Cells holding "False" or
            ' "True" text compare by conversion.
            If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                j = j + 1
            End If
        Next

        If j <= SelectedNr Then
            For i = 0 To maxRow - 1
                If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                    MsgBox(frmMaster.DataGridView1.Rows(i).Cells(1).Value + " - " + frmMaster.DataGridView1.Rows(i).Cells(2).Value + " - " + frmMaster.DataGridView1.Rows(i).Cells(3).Value)
                End If
            Next
        Else
            MsgBox("Es können max. " & SelectedNr & " selektiert werden")
        End If

    End Sub


    ''' <summary>
    ''' Unchecks column 0 in every grid row.
    ''' </summary>
    Public Sub logFilesDeSelect()
        Dim i As Integer
        Dim j As Integer
        i = frmMaster.DataGridView1.Rows.Count
        j = 0
        For i = 0 To frmMaster.DataGridView1.RowCount - 1
            frmMaster.DataGridView1.Rows.Item(i).Cells(j).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Asks for confirmation, counts the checked rows, and with up to 20 deletes each checked row's
    ''' file at the path in column 15. With more than 20, nothing is deleted and a message is shown.
    ''' </summary>
    Public Sub logFilesDelete()                                                 'löscht die angeklickten LogFiles Max.20
        Dim i As Integer
        Dim j As Integer
        Dim maxRow As Integer
        Dim SelectedNr As Integer = 20
        Dim logFileName As String
        j = 0
        maxRow = frmMaster.DataGridView1.Rows.Count
        If (MsgBox("Delete selected Log-File(s): are you shure?", MsgBoxStyle.OkCancel)) = vbOK Then
            'Zähle die angeklickten Files
            For i = 0 To maxRow - 1
                If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                    j = j + 1
                End If
            Next

            If j <= SelectedNr Then
                For i = 0 To maxRow - 1
                    If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                        logFileName = frmMaster.DataGridView1.Rows(i).Cells(15).Value
                        ' `File.Delete` does not throw for a missing file. A file held open
                        ' elsewhere throws, and that is not caught in this method, so the
                        ' exception leaves it.
                        System.IO.File.Delete(frmMaster.DataGridView1.Rows(i).Cells(15).Value)
                    End If
                Next
            Else
                MsgBox("Please select max. " & SelectedNr & " Log-Files")
            End If
        End If
        ' Runs after OK and after Cancel alike, so the grid always reflects the folder contents
        ' afterwards.
        logFilesList()              ' Refresh File deleted (File List)
        frmMaster.Refresh()
    End Sub

    ''' <summary>
    ''' Plots exactly one checked log file into `ChartLogForce`: temperature on series 0, force on
    ''' series 1, and the gel-point marker on series 2. It then sizes the axes from the data and
    ''' switches to the log tab. Any other selection count clears all checks.
    ''' </summary>
    Public Sub logFilesToGraph()

        Dim i As Integer                                                'count loop counter
        Dim j As Integer = 0                                            'count of selected rows
        Dim k As Integer                                                'count of validated Selected Files
        Dim maxRow As Integer                                           'Max Nr of rows
        Dim SelectedNr As Integer = 1                                   'max Nr of selected possible
        Dim lngTimeStamp As Long                                        'system date-Timer
        Dim strSelectedFiles(SelectedNr) As String                      'array for selected filenames
        Dim logDataSetString As String                                  'line read from the log file
        Dim strLogDataSet(4) As String                                  'array for the log data of 1 TimeSet
        Dim strTimeStamp(3) As String                                   'array of TimeStamp HH:MM:SS

        maxRow = frmMaster.DataGridView1.Rows.Count
        For i = 0 To maxRow - 1
            If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                j = j + 1
            End If
        Next

        If j = 1 Then
            k = 0
            ' Series 0 to 2 are emptied and the gel-point legend reset before drawing.
            For i = 0 To 2                                                  'Clear the chart and the legend
                frmMaster.ChartLogForce.Series(i).Points.Clear()
                frmMaster.ChartLogForce.Series(2).LegendText = "Gel Pt.: ---"
            Next
            ' Provisional ranges of 1440 minutes and 400 °C. They are replaced after the file is
            ' read.
            frmMaster.ChartLogForce.ChartAreas(0).AxisX.Maximum = 1440      'Initialize the Chart for logFiles
            frmMaster.ChartLogForce.ChartAreas(0).AxisX2.Maximum = 1440
            frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 50
            frmMaster.ChartLogForce.ChartAreas(0).AxisX2.Interval = 50
            frmMaster.ChartLogForce.ChartAreas(0).AxisY.Maximum = 400
            frmMaster.ChartLogForce.ChartAreas(0).AxisY.Interval = 20
            For i = 0 To maxRow - 1
                If frmMaster.DataGridView1.Rows(i).Cells(0).Value = True Then
                    ' The legend text for the plotted file is "Probe / Charge-Nr. / Test-Nr." from
                    ' grid columns 1 to 3.
                    strSelectedFiles(k) = frmMaster.DataGridView1.Rows(i).Cells(1).Value + " / " + frmMaster.DataGridView1.Rows(i).Cells(2).Value + " / " + frmMaster.DataGridView1.Rows(i).Cells(3).Value
                    Try                                         'Open the selected logFile and store Data in Array
                        Using logDataSet As IO.StreamReader = IO.File.OpenText(frmMaster.DataGridView1.Rows(i).Cells(15).Value) 'Open the 1 selected LogFile and read it
                            ' Skips header lines up to the one containing "---", then one more
                            ' line of column titles, so the next loop reads data lines only.
                            Do While logDataSet.Peek >= 0                   'Datei-Umgehung start
                                logDataSetString = logDataSet.ReadLine()        'erste nicht benötigten Lines einlesen
                                If InStr(logDataSetString, "---", Microsoft.VisualBasic.CompareMethod.Binary) > 0 Then 'Wenn Trenner erreicht, continue
                                    logDataSet.ReadLine()                           'Readline1: Column Symbol added
                                    Exit Do
                                End If                                          'if Trennanfänge Data-Set

                            Loop
                            Do While logDataSet.Peek >= 0
                                logDataSetString = logDataSet.ReadLine()        'TimeStamp Force Temp Blank or FreeText Gel-Point
                                ' Data fields: 0 is HH:MM:SS, 1 is temperature, 2 is force, and 4,
                                ' when present, may hold the "Gel-Pt." mark.
                                strLogDataSet = logDataSetString.Split(";")     'Split String into 4 array-parts
                                strTimeStamp = strLogDataSet(0).Split(":")      'get the timestamp

                                ' Example: "01:02:30" gives 3600 + 120 + 30 = 3750 s, which plots
                                ' at 62.5 minutes.
                                lngTimeStamp = CLng(strTimeStamp(0) * 3600) + CLng(strTimeStamp(1) * 60) + CLng(strTimeStamp(2))      'Time Secunds
                                ' Starts from the shared `intAxisXMax`, so it can only grow here.
                                ' For 62.5 minutes, 63.5 is stored in an Integer and rounds to 64.
                                If intAxisXMax < (lngTimeStamp / 60) + 1 Then                                           'enlarge the x-axis if necessary
                                    intAxisXMax = lngTimeStamp / 60 + 1
                                End If
                                ' Temperatures above 400 are neither plotted nor allowed to widen
                                ' the y axis. `CInt` rounds the text value to a whole degree for
                                ' these checks.
                                If intAxisYMax < CInt(strLogDataSet(1)) + 1 And CInt(strLogDataSet(1)) <= 400 Then      'allow max of 400°C in the chart
                                    intAxisYMax = CInt(strLogDataSet(1)) + 1
                                End If
                                If CInt(strLogDataSet(1)) <= 400 Then                                                   'draw all temp points up to 400 °C
                                    frmMaster.ChartLogForce.Series(k).Points.AddXY(lngTimeStamp / 60, CDbl(strLogDataSet(1)))
                                End If
                                ' Force above 100 is skipped. Force values never change the y
                                ' maximum.
                                If CInt(strLogDataSet(2)) <= 100 Then                                                   'draw all force points up to 100 %
                                    frmMaster.ChartLogForce.Series(1).Points.AddXY(lngTimeStamp / 60, CDbl(strLogDataSet(2)))
                                End If

                                ' Checked first because shorter lines have no index 4.
                                If strLogDataSet.Count >= 5 Then
                                    If strLogDataSet(4) = "Gel-Pt." Then                                       'if last column field equals Gel-Pt. then Draw a vline
                                        ' Vertical marker from 0 to the force plus 2, labelled
                                        ' "time / force % / temp °C" on its upper point.
                                        frmMaster.ChartLogForce.Series(2).Points.AddXY(lngTimeStamp / 60, 0)
                                        frmMaster.ChartLogForce.Series(2).Points.AddXY(lngTimeStamp / 60, CDbl(strLogDataSet(2)) + 2)
                                        frmMaster.ChartLogForce.Series(2).LegendText = "Gel Pt."
                                        frmMaster.ChartLogForce.Series(2).Points(1).Label = strLogDataSet(0) & " / " & strLogDataSet(2) & " % / " & strLogDataSet(1) & " °C"
                                    End If
                                End If
                            Loop
                        End Using
                        ' Only a file read to the end gets its series enabled and named. A failed
                        ' file leaves both untouched.
                        frmMaster.ChartLogForce.Series(k).Enabled = True                                             'give the chart the selected files
                        frmMaster.ChartLogForce.Series(k).LegendText = strSelectedFiles(k)
                        k = k + 1                                                                                   'counter for file names and treated logfiles
                    Catch Except2 As Exception                                                                      'Meldung bei Fehler
                        MsgBox(frmMaster.DataGridView1.Rows(i).Cells(15).Value + ": could not be opened, please close all Log-Files")
                    End Try

                End If
            Next
            'Adding unused Labels and Ticks to Grahp X/Y-Axis
            If intAxisXMax > intAxisXMaxStart Then
                ' Adds 2 minutes of headroom, but only when the range grew beyond the 5-minute
                ' start.
                intAxisXMax = intAxisXMax + 2
            End If
            frmMaster.ChartLogForce.ChartAreas(0).AxisX.Maximum = intAxisXMax
            frmMaster.ChartLogForce.ChartAreas(0).AxisX2.Maximum = intAxisXMax

            ' Same label steps as in `setTempPt`: above 420 gives 60, above 150 gives 30, above 90
            ' gives 10, above 30 gives 5, above 20 gives 2, otherwise 1.
            If intAxisXMax > 420 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 60
            ElseIf intAxisXMax > 150 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 30
            ElseIf intAxisXMax > 90 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 10
            ElseIf intAxisXMax > 30 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 5
            ElseIf intAxisXMax > 20 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 2
            Else
                frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval = 1
            End If
            frmMaster.ChartLogForce.ChartAreas(0).AxisX2.Interval = frmMaster.ChartLogForce.ChartAreas(0).AxisX.Interval

            'adjust y-axis if necessary
            If intAxisYMax > intAxisYMaxStart Then
                ' Adds 5 degrees of headroom above the 60 start. Example: a peak of 183 gives 184,
                ' then 189, with a label step of 10.
                intAxisYMax = intAxisYMax + 5
            End If
            frmMaster.ChartLogForce.ChartAreas(0).AxisY.Maximum = intAxisYMax
            If intAxisYMax <= 80 Then
                frmMaster.ChartLogForce.ChartAreas(0).AxisY.Interval = intAxisYInterval1
            Else
                frmMaster.ChartLogForce.ChartAreas(0).AxisY.Interval = intAxisYInterval2
            End If


            ' Shows the tab holding the log chart.
            frmMaster.TabControl.SelectedTab = frmMaster.TabPage5                                                 'select the TabPage
        Else
            ' Reached with zero or several checked rows. All checks are cleared, so the user
            ' starts the selection over.
            MsgBox("Please select just 1 Log-File")
            logFilesDeSelect()
        End If

    End Sub

End Module
