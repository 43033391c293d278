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

    Public Const FullIni As String =
"[General]
Channel=1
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
