' Stand-in for the part of the Windows serial driver that Mono lacks: Mono's SerialPort never raises
' DataReceived (its System.dll calls SerialPort.OnDataReceived nowhere). This launcher raises it as
' Windows does, from a background thread, while the program's port modInterface.mSP1 is open and
' has bytes to read, and then runs the program's own entry point in the same process. It also ends
' the process once the main window has closed and the message loop is idle: Mono's
' Application.DoEvents drops the quit message that closing the main form posts when a handler's
' DoEvents loop is still running then, so the program's message loop would wait on.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows.Forms

Public Module Launcher

    ''' <summary>Set by the pump thread once the main window is open.</summary>
    Private bolShown As Boolean

    Sub Main(ByVal args As String())
        Dim asm As Assembly = GetType(WindowsApplication_GARDARIA.frmMaster).Assembly
        StartPump(asm)
        AddHandler Application.Idle,
            Sub()
                If bolShown And Not Application.OpenForms.OfType(Of WindowsApplication_GARDARIA.frmMaster)().Any() Then Environment.Exit(0)
            End Sub
        asm.EntryPoint.Invoke(Nothing, New Object() {args})
    End Sub

    ''' <summary>Starts the background thread that raises mSP1's DataReceived.</summary>
    Public Sub StartPump(ByVal asm As Assembly)
        Const Any As BindingFlags = BindingFlags.Static Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim portProperty As PropertyInfo = asm.GetType("WindowsApplication_GARDARIA.modInterface").GetProperty("mSP1", Any)
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Any, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Any, Nothing, New Object() {SerialData.Chars}, Nothing)
        Dim pump As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(5)
                    Try
                        bolShown = bolShown OrElse Application.OpenForms.OfType(Of WindowsApplication_GARDARIA.frmMaster)().Any()
                        Dim port As SerialPort = CType(portProperty.GetValue(Nothing), SerialPort)
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then
                            ' Lets the rest of a reply arrive before the event, as the driver's
                            ' receive threshold does.
                            Threading.Thread.Sleep(20)
                            raise.Invoke(port, New Object() {chars})
                        End If
                    Catch ex As Exception
                        ' The port was closed, or the forms changed, between the check and the read; the
                        ' next pass looks again.
                    End Try
                Loop
            End Sub) With {.IsBackground = True}
        pump.Start()
    End Sub

End Module
