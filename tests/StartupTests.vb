Public Class StartupTests
    Implements IDisposable

    Const OtherPort As String = "/dev/ttyUSB2"

    Public Sub Dispose() Implements IDisposable.Dispose
        ' strPortName is shared module state; leaving a port here would make the next test's
        ' search begin at it.
        strPortName = ""
        CleanUp()
    End Sub

    <Fact>
    Public Sub StartUpFindsBothControllersOnTheSavedPort()
        Using Peer.Device(DevicePort, 20)
            Dim bolDevelopment As Boolean
            ' The lambda runs only once the polling loop is going, so it sees the tabs as they are
            ' after start-up.
            Dim frm As frmMaster = ShowMaster(FullIni, Sub(f) bolDevelopment = f.TabControl.TabPages.Contains(f.TabPage8))

            Assert.Equal(DevicePort & ": Ch1=OK  Ch2=OK  ", frm.TxtParaInterfaceState.Text)
            Assert.True(bolCh1)
            Assert.True(bolCh2)
            ' The port that was found is saved back to the ini.
            Assert.Equal(DevicePort, clsAppIni.WertLesen("General", "Interface", "", 1024))
            ' HideEnviroment=False keeps the development tab.
            Assert.True(bolDevelopment)
        End Using
    End Sub

    <Fact>
    Public Sub AFixedPortWithoutControllersIsOffline()
        ' cat swallows every request and never answers.
        Using New Peer(OtherPort, "SYSTEM:cat >/dev/null")
            Dim frm As frmMaster = NewMaster(FullIni)
            initFormLoad()
            frm.ComboCOM.Items.Add(OtherPort)
            frm.ComboCOM.SelectedItem = OtherPort
            ' The text is cleared so that the assertion sees only what the button writes.
            frm.TxtParaInterfaceState.Text = ""
            Click(frm.BtnParaCheckInterface)

            Assert.Equal("No Connection / Offline", frm.TxtParaInterfaceState.Text)
            Assert.False(bolCh1)
            Assert.False(bolCh2)
        End Using
    End Sub

    <Fact>
    Public Sub CalcCRCGivesTheModbusCheckBytes()
        Assert.Equal(New Byte() {&HC5, &HCD}, calcCRC(New Byte() {1, 3, 0, 0, 0, 10}, 6))
        ' Running the CRC over the message with its own two check bytes appended gives zero.
        Assert.Equal(New Byte() {0, 0}, calcCRC(New Byte() {1, 3, 0, 0, 0, 10, &HC5, &HCD}, 8))
    End Sub

    <Fact>
    Public Sub AReplyThatArrivesInTwoPartsIsTakenWhole()
        ' The test is the controller here: it echoes the write in two halves and raises
        ' DataReceived after each, as the serial driver does when a reply comes in parts.
        Dim strEnd As String = IO.Path.Combine(IO.Path.GetTempPath(), "gardaria-split")
        Dim raise As Reflection.MethodInfo = GetType(IO.Ports.SerialPort).GetMethod("OnDataReceived", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IO.Ports.SerialDataReceivedEventArgs)}, Nothing)
        Dim chars As Object = Activator.CreateInstance(GetType(IO.Ports.SerialDataReceivedEventArgs), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {IO.Ports.SerialData.Chars}, Nothing)
        ' socat links OtherPort to a second pty at strEnd, and the test opens strEnd as the
        ' controller's side.
        Using peerLink As New Peer(OtherPort, "pty,raw,echo=0,link=" & strEnd), spController As New IO.Ports.SerialPort(strEnd)
            spController.Open()
            Dim controller As New Threading.Thread(
                Sub()
                    Dim bytRequest(7) As Byte, n As Integer
                    ' Read can return fewer bytes than asked for, so it loops until all 8 request
                    ' bytes are in.
                    Do While n < 8
                        n += spController.Read(bytRequest, n, 8 - n)
                    Loop
                    For intHalf As Integer = 0 To 4 Step 4
                        spController.Write(bytRequest, intHalf, 4)
                        ' The event is raised only once the 4 bytes of this half are waiting in
                        ' mSP1.
                        Do While mSP1.BytesToRead < 4
                            Threading.Thread.Sleep(1)
                        Loop
                        raise.Invoke(mSP1, New Object() {chars})
                    Next
                End Sub)
            controller.Start()
            strPortName = OtherPort
            ' setSV returns 123 only if both halves were taken together as one reply.
            Assert.Equal(123L, setSV(1, 123))
            controller.Join()
        End Using
    End Sub

    <Fact>
    Public Sub AReplyWithABadCRCIsNotTaken()
        ' This peer answers every request with a read reply of 5 whose CRC is wrong.
        NewMaster(FullIni)
        Dim strReply As String = IO.Path.Combine(DataDir, "reply.bin")
        IO.File.WriteAllBytes(strReply, New Byte() {1, 3, 2, 0, 5, 0, 0})
        ' The loop answers each full 8-byte request with the file's bytes, and it stops once fewer
        ' than 8 bytes arrive.
        Using New Peer(OtherPort, "SYSTEM:while [ $(head -c 8 | wc -c) = 8 ]; do cat " & strReply & "; done")
            strPortName = OtherPort
            Assert.Equal(65535L, getSV(1))
        End Using
    End Sub

End Class
