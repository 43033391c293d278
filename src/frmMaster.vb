' Runs the main window of a two-channel measuring device. The Shown handler checks that the log
' folder can be written, reads the polling interval and checks the interface. It then stays in a
' loop that calls motorState, heatingStateMeasure and measureMode for both channels until the form
' closes. Handlers share fields: boolBreak ends the loop, boolStart marks a running test, and each
' channel has a measure state from 0 to 3. The start and stop buttons change these fields, and the
' loop acts on them.
Imports System.Threading

Partial Public Class frmMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting boolBreak lets the Shown handler leave its loop. A channel in state 1 or 2 is moved
    ''' to state 3, and measureMode is called here once more for both channels, because the loop
    ''' will no longer make that call.
    ''' </summary>
    Private Sub frmMaster_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        boolStart = False
        boolBreak = True
        If (intMeasureStateCh1 > 0 And intMeasureStateCh1 < 3) Then intMeasureStateCh1 = 3
        If (intMeasureStateCh2 > 0 And intMeasureStateCh2 < 3) Then intMeasureStateCh2 = 3
        If (intMeasureStateCh1 = 3 Or intMeasureStateCh2 = 3) Then
            measureMode(1)
            measureMode(2)
        End If
    End Sub

    Private Sub frmMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim n As Integer
        boolCheckPath = True
        initFormLoad()

        initForm(1)
        initForm(2)
        initChart(ChartCh1)
        initChart(ChartCh2)
        initChart(ChartLogForce)

        If bolHideTab Then TabControl.TabPages.Remove(TabPage8)

        ' A probe file is written and then deleted. If this fails, the user picks a folder, the
        ' choice is saved to the ini, and the probe runs again. Cancelling the dialog keeps the
        ' old path, so the prompt comes back until the folder can be written.
        Do While boolCheckPath
            Try
                writeTextToFile((TxtParaFilePath.Text & "\Test.csv"), ("Test"))
                System.Threading.Thread.Sleep(100)
                System.IO.File.Delete(TxtParaFilePath.Text & "\Test.csv")
                boolCheckPath = False
            Catch ex As Exception
                MsgBox("The log file can not be written, please check the Measurement data directory " & TxtParaFilePath.Text)
                If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxtParaFilePath.Text = FolderBrowserDialog1.SelectedPath
                clsAppIni.WertSchreiben("Tab-Settings", "MeasurementDataDir", TxtParaFilePath.Text)
            End Try
        Loop
        ' The text is converted to an integer by implicit conversion.
        intMeasureIntervall = TxtParaInterval.Text

        ' A failed interface check is retried once.
        If Not checkInterface() Then checkInterface()
        ' Show and Refresh run first because the polling loop below keeps this handler from
        ' returning, and the form would otherwise stay unpainted.
        Me.Show()
        Me.Refresh()
        ' When either channel answered, the states are read once and the load form is closed
        ' before polling begins.
        If bolCh1 Or bolCh2 Then
            measureMode(1)
            measureMode(2)
            motorState()
            heatingStateMeasure()
            ComboCOM.Enabled = False
            boolStart = False
            frmLoad.Close()
            Me.BringToFront()
        End If
        boolBreak = False
        ' The whole polling loop runs inside this handler (wired to Shown, so that the window is
        ' mapped first), which returns only after FormClosing sets boolBreak. Each pass refreshes the motor, heating and both channels' measurement states.
        Do Until boolBreak = True
            motorState()
            heatingStateMeasure()
            measureMode(1)
            measureMode(2)
            Application.DoEvents()
            ' The wait is split into 500 ms steps, checking boolBreak after each one. For example,
            ' an interval of 5 gives 10 steps, which is 5 seconds in all, and a close request is
            ' seen within half a second. An interval of 1 or less waits a fixed 200 ms.
            If intMeasureIntervall > 1 Then
                For n = 1 To intMeasureIntervall * 2
                    Thread.Sleep(500)
                    Application.DoEvents()
                    If boolBreak Then Exit For
                Next
            Else
                Thread.Sleep(200)
            End If
            Application.DoEvents()
        Loop
    End Sub

    Private Sub TxtParaInterval_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TxtParaInterval.SelectedIndexChanged
        ' The new value applies from the next wait in the polling loop.
        intMeasureIntervall = TxtParaInterval.Text
    End Sub

    Private Sub ComboCOM_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboCOM.SelectedIndexChanged
        strPortName = ComboCOM.SelectedItem
    End Sub

    Private Sub ComboParaLanguage_DropDownClosed(sender As Object, e As System.EventArgs) Handles ComboParaLanguage.DropDownClosed
        'Language
        If ComboParaLanguage.SelectedIndex = 0 Then
            setLanguage(0)
            ComboParaLanguage.SelectedIndex = 0
        ElseIf ComboParaLanguage.SelectedIndex = 1 Then
            setLanguage(1)
            ComboParaLanguage.SelectedIndex = 1
        End If
    End Sub

    Private Sub BtnParaDir_Click(sender As Object, e As System.EventArgs) Handles BtnParaDir.Click
        ' Cancel keeps the folder as it was.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then TxtParaFilePath.Text = FolderBrowserDialog1.SelectedPath
        ' The log file list is refreshed even when the dialog is cancelled.
        logFilesList()
    End Sub

    Private Sub BtnParaCheckInterface_Click(sender As Object, e As System.EventArgs) Handles BtnParaCheckInterface.Click
        TxtParaInterfaceState.BackColor = Color.Orange
        TxtParaInterfaceState.Text = "...Checking Interface..."

        checkInterface()

        ' This runs only when both channels responded to the check.
        If bolCh1 And bolCh2 Then
            measureMode(1)
            heatingStateMeasure()
        End If
    End Sub

    Private Sub CheckCh1Temp_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckCh1Temp.CheckedChanged
        measuringFieldsLogic()
    End Sub

    Private Sub CheckCh1Heat_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckCh1Heat.CheckedChanged
        measuringFieldsLogic()
    End Sub


    Private Sub BtnCh1SetHeatSV1_Click(sender As Object, e As System.EventArgs) Handles BtnCh1SetHeatSV1.Click
        Dim dblTemp As Double
        If bolCh1 Then
            Try
                ' The value is typed in degrees with one decimal and sent in tenths. For example,
                ' 25.5 becomes 255. The range check accepts results up to 250.0, which becomes
                ' 2500. Text that is not a number throws, and the catch shows the same message.
                dblTemp = CDbl(TxtCh1SetHeatSV1.Text) * 10
                If dblTemp > 0 And dblTemp < 2501 Then
                    setSV(1, CInt(dblTemp))
                Else
                    MsgBox("please enter a value on a scale of 1.0 to 250.0")
                End If
            Catch ex As Exception
                MsgBox("please enter a value on a scale of 1.0 to 250.0")
            End Try
        End If
    End Sub

    Private Sub BtnCh1StartTest_Click(sender As Object, e As System.EventArgs) Handles BtnCh1StartTest.Click
        RBtnCh1Method1.Enabled = False
        RBtnCh1Method2.Enabled = False
        RBtnCh1Method3.Enabled = False

        ' Method 3 turns on motor on/off cycling, with the period taken from TxtMotorInterval. Val
        ' gives 0 for text that is not a number.
        bolMotorIntervall = RBtnCh1Method3.Checked
        intMotorOnOffPeriodSec = Val(TxtMotorInterval.Text)

        BtnCh1StartTest.Enabled = False
        ' The channel 2 group stays disabled while channel 1 runs.
        GrpCh2.Enabled = False

        boolStart = True
        ' This call is paired with setMotorON(2, 1) in the stop handler.
        setMotorON(2, 0)
        strMeasureStateCh1 = "ON"
        ' State 0 marks a started test that has no sample yet, and measureStart begins after a
        ' one-second pause.
        intMeasureStateCh1 = 0
        Thread.Sleep(1000)
        BtnCh1StopTest.Focus()
        measureStart(1)

    End Sub

    Private Sub BtnCh1StopTest_Click(sender As Object, e As System.EventArgs) Handles BtnCh1StopTest.Click
        ' State 3 makes the next measureMode(1) in the polling loop finish a running channel 1
        ' (states 1 and 2). Before the first sample (state 0) the cancel flag alone ends the start,
        ' and no file is written.
        If (intMeasureStateCh1 > 0 And intMeasureStateCh1 < 3) Then intMeasureStateCh1 = 3
        bolAbbrechenCh1 = True
        boolStart = False
        strMeasureStateCh1 = "OFF"
        setMotorON(2, 1)
        ' Reading the motor state at once updates the display without waiting for the next pass of
        ' the loop.
        motorState()
        BtnCh1StartTest.Enabled = True
        GrpCh2.Enabled = True

        RBtnCh1Method1.Enabled = True
        RBtnCh1Method2.Enabled = True
        RBtnCh1Method3.Enabled = True
    End Sub


    Private Sub CheckCh2Temp_CheckedChanged(sender As Object, e As EventArgs)
        measuringFieldsLogic()
    End Sub

    ''' <summary>
    ''' This is the handler the channel 2 temperature checkbox is wired to, so it refreshes the
    ''' fields the same way channel 1 does.
    ''' </summary>
    Private Sub CheckCh2Temp_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckCh2Temp.CheckedChanged
        measuringFieldsLogic()
    End Sub
End Class
