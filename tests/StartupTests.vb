Public Class StartupTests
    Implements IDisposable

    Const OtherPort As String = "/dev/ttyUSB2"

    Public Sub Dispose() Implements IDisposable.Dispose
        strPortName = ""
        CleanUp()
    End Sub

    <Fact>
    Public Sub StartUpFindsBothControllersOnTheSavedPort()
        Using Peer.Device(DevicePort, 20)
            Dim bolDevelopment As Boolean
            Dim frm As frmMaster = ShowMaster(FullIni, Sub(f) bolDevelopment = f.TabControl.TabPages.Contains(f.TabPage8))

            Assert.Equal(DevicePort & ": Ch1=OK  Ch2=OK  ", frm.TxtParaInterfaceState.Text)
            Assert.True(bolCh1)
            Assert.True(bolCh2)
            Assert.Equal(DevicePort, clsAppIni.WertLesen("General", "Interface", "", 1024))
            ' HideEnviroment=False keeps the development tab.
            Assert.True(bolDevelopment)
        End Using
    End Sub

    <Fact>
    Public Sub AFixedPortWithoutControllersIsOffline()
        Using New Peer(OtherPort, "SYSTEM:cat >/dev/null")
            Dim frm As frmMaster = NewMaster(FullIni)
            initFormLoad()
            frm.ComboCOM.Items.Add(OtherPort)
            frm.ComboCOM.SelectedItem = OtherPort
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
        Assert.Equal(New Byte() {0, 0}, calcCRC(New Byte() {1, 3, 0, 0, 0, 10, &HC5, &HCD}, 8))
    End Sub

    <Fact>
    Public Sub AReplyWithABadCRCIsNotTaken()
        ' This peer answers every request with a read reply of 5 whose CRC is wrong.
        NewMaster(FullIni)
        Dim strReply As String = IO.Path.Combine(DataDir, "reply.bin")
        IO.File.WriteAllBytes(strReply, New Byte() {1, 3, 2, 0, 5, 0, 0})
        Using New Peer(OtherPort, "SYSTEM:while [ $(head -c 8 | wc -c) = 8 ]; do cat " & strReply & "; done")
            strPortName = OtherPort
            Assert.Equal(65535L, getSV(1))
        End Using
    End Sub

End Class
