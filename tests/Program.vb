' Starts the program's parts as the program itself joins them: a fresh main form (the default
' instance that the modules use) and a ValdeNia.ini in the program's folder, or none.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Program

    Public ReadOnly IniPath As String = IO.Path.Combine(Application.StartupPath, "ValdeNia.ini")

    Public ReadOnly DataDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "gardaria-tests")

    ''' <summary>Removes the ini and the data folder that a test left.</summary>
    Public Sub CleanUp()
        IO.File.Delete(IniPath)
        If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
    End Sub

    Public Function NewMaster(ByVal strIni As String) As frmMaster
        WindowsApplication_GARDARIA.My.MyProject.Forms.frmMaster = Nothing
        If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
        IO.Directory.CreateDirectory(DataDir)
        If strIni Is Nothing Then
            IO.File.Delete(IniPath)
        Else
            IO.File.WriteAllText(IniPath, strIni.Replace("{data}", DataDir))
        End If
        Return WindowsApplication_GARDARIA.My.MyProject.Forms.frmMaster
    End Function

    Public Const DevicePort As String = "/dev/ttyUSB1"

    ''' <summary>
    ''' The Shown handler's start-up parts without its polling loop: the form read from the ini, the
    ''' channel fields and charts, and the interface check on the device stand-in's port.
    ''' </summary>
    Public Function StartedMaster(ByVal strIni As String) As frmMaster
        Dim frm As frmMaster = NewMaster(strIni)
        initFormLoad()
        initForm(1)
        initForm(2)
        initChart(frm.ChartCh1)
        initChart(frm.ChartCh2)
        initChart(frm.ChartLogForce)
        intMeasureIntervall = frm.TxtParaInterval.Text
        strPortName = DevicePort
        Assert.True(checkInterface())
        Return frm
    End Function

    ''' <summary>
    ''' Starts the main form as the program does, with its Shown handler's start-up and polling
    ''' loop on the device stand-in's port, runs actPerson from that loop as a person would once it
    ''' polls, and then closes the window.
    ''' </summary>
    Public Function ShowMaster(ByVal strIni As String, ByVal actPerson As Action(Of frmMaster), Optional ByVal strFolder As String = Nothing) As frmMaster
        ' The search begins at the port that the ini saves; make sure the stand-in answers there
        ' first, so that it never goes on to the machine's own lines.
        strPortName = DevicePort
        Assert.NotEqual(65535L, getSV(1))
        closeInterface()
        strPortName = ""

        Dim frm As frmMaster = NewMaster(strIni)
        ' The folder that a person would pick in the folder dialog.
        If strFolder IsNot Nothing Then frm.FolderBrowserDialog1.SelectedPath = strFolder
        boolBreak = True
        Using New WhenThen(Function() Not boolBreak, Sub()
                                                         actPerson(frm)
                                                         If Not frm.IsDisposed Then frm.Close()
                                                     End Sub)
            frm.Show()
        End Using
        Return frm
    End Function

    ''' <summary>The rows of the one log file in the data folder whose name ends so.</summary>
    Public Function LogLines(ByVal strSuffix As String) As String()
        Return IO.File.ReadAllLines(IO.Directory.GetFiles(DataDir, "*" & strSuffix).Single())
    End Function

    ''' <summary>Raises a control's event (OnClick, OnLeave, ...) as a person does, shown or not.</summary>
    Public Sub Raise(ByVal ctl As Control, ByVal strOn As String)
        ctl.GetType().GetMethod(strOn, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {GetType(EventArgs)}, Nothing).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    Public Sub Click(ByVal ctl As Control)
        Raise(ctl, "OnClick")
    End Sub

    Public Const FullIni As String =
"[General]
Channel=1
Interface=/dev/ttyUSB1
HideEnviroment=False
[Tab-Settings]
Language=1
Measurement-Interval=5
Motor-On-Off-Interval=15
Stopp-Temp=3
Stopp-Delay=2
Stopp-Motor-Force-Max-Limit=80
Stopp-Motor-Force-Drop=10
MeasurementDataDir={data}
[Tab-Calibrate]
Calibrate-Idle-Force=5
Calibrate-Idle-Temp=21
Calibrate-Gel-Force=30
Calibrate-Gel-Temp=60
Sensor-Correction-Force=0
Product-Name=Cal Resin
With-Product-Temp=True
With-Heating=True
Heating-Temp=80
[Tab-Channel1]
Product-Name=Resin A
Charge-Nr=4711
Test-Nr=7
Mixture-Ratio=100:3
Product-Quantity=100
With-Product-Temp=False
With-Heating=True
Heating-Temp=85.5
"

End Module

''' <summary>
''' The other end of a pty pair that socat links as a serial port: the device stand-in, or any
''' other peer command. Mono's SerialPort reaches it through the ioctl shim (LD_PRELOAD) and the
''' launcher's DataReceived pump, which the first peer starts in this process.
''' </summary>
Public Class Peer
    Implements IDisposable

    Private Shared bolPump As Boolean
    Private ReadOnly proc As Process

    Public Sub New(ByVal strLink As String, ByVal strPeer As String)
        If Not bolPump Then
            Launcher.StartPump(GetType(frmMaster).Assembly)
            bolPump = True
        End If
        proc = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & strLink & " """ & strPeer & """") With {.UseShellExecute = False})
        For i As Integer = 1 To 100
            If IO.File.Exists(strLink) Then Return
            Threading.Thread.Sleep(50)
        Next
        Throw New InvalidOperationException("socat made no " & strLink)
    End Sub

    ''' <summary>The device stand-in with its clock run intSpeed times faster.</summary>
    Public Shared Function Device(ByVal strLink As String, ByVal intSpeed As Integer) As Peer
        Dim strExe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe")
        Return New Peer(strLink, "EXEC:mono " & strExe & " --speed " & intSpeed)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        closeInterface()
        ' SIGTERM lets socat remove its link.
        Process.Start("kill", proc.Id.ToString()).WaitForExit()
        proc.WaitForExit(5000)
    End Sub

End Class

''' <summary>
''' Answers the message boxes and dialogs that open while it lives as a person would: it keeps each
''' text (a message box's message, else the dialog's title) and clicks the named button.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly strButton As String
    Private WithEvents tmrLook As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(Optional ByVal strButton As String = "OK")
        Me.strButton = strButton
    End Sub

    Private Sub tmrLook_Tick(sender As Object, e As EventArgs) Handles tmrLook.Tick
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim field As Reflection.FieldInfo = frmOpen.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If field IsNot Nothing Then
                Texts.Add(CStr(field.GetValue(frmOpen)))
            ElseIf frmOpen.GetType().Name = "DialogForm" Then
                Texts.Add(frmOpen.Text)
            Else
                Continue For
            End If
            frmOpen.Controls.OfType(Of Button)().First(Function(b) b.Text = strButton).PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrLook.Dispose()
    End Sub

End Class

''' <summary>Runs an action from the form's own message loop once a condition holds.</summary>
Public Class WhenThen
    Implements IDisposable

    Private WithEvents tmrLook As New Timer With {.Interval = 100, .Enabled = True}
    Private ReadOnly funcWhen As Func(Of Boolean)
    Private ReadOnly actThen As Action

    Public Sub New(ByVal funcWhen As Func(Of Boolean), ByVal actThen As Action)
        Me.funcWhen = funcWhen
        Me.actThen = actThen
    End Sub

    Private Sub tmrLook_Tick(sender As Object, e As EventArgs) Handles tmrLook.Tick
        If Not funcWhen() Then Return
        tmrLook.Stop()
        actThen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrLook.Dispose()
    End Sub

End Class
