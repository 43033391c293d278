''' <summary>
''' Checks how initFormLoad fills the main form and module fields from ValdeNia.ini: from the full
''' ini, with no ini, and after values are written back through clsAppIni. Each test starts from a
''' fresh form built by NewMaster, and Dispose deletes the ini and the data folder, so no test reads
''' a file that another test left.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub InitFormLoadFillsTheFieldsFromTheIni()
        Dim frm As frmMaster = NewMaster(FullIni)
        initFormLoad()

        ' HideEnviroment=False in FullIni gives bolHideTab False.
        Assert.False(bolHideTab)
        Assert.Equal("3", frm.TxtParaStopp1.Text)
        Assert.Equal("2", frm.TxtParaStopp2.Text)
        Assert.Equal("80", frm.TxtPara1Motor.Text)
        ' NewMaster writes DataDir in place of {data}, so the path field must hold DataDir itself.
        Assert.Equal(DataDir, frm.TxtParaFilePath.Text)
        Assert.Equal("5", frm.TxtParaInterval.Text)
        Assert.Equal("15", frm.TxtMotorInterval.Text)
        Assert.Equal(1, frm.ComboParaLanguage.SelectedIndex)
        Assert.Equal(30.0, dblForceCalibrated)
        Assert.Equal("Resin A", frm.TxtCh1Product.Text)
        Assert.Equal("4711", frm.TxtCh1ChargeNr.Text)
        Assert.False(frm.CheckCh1Temp.Checked)
        Assert.Equal("85.5", frm.TxtCh1SetHeatSV1.Text)
        ' FullIni has no [Tab-Channel2] section, and these expected values are the ones under
        ' [Tab-Calibrate].
        Assert.Equal("Cal Resin", frm.TxtCh2Product.Text)
        Assert.Equal("60", frm.TxtCh2GelTemp.Text)
        Assert.Equal("Gel Pt. calibrated: 30%", frm.ChartCh1.Series(3).LegendText)
    End Sub

    <Fact>
    Public Sub InitFormLoadWithoutIniKeepsTheDefaults()
        Dim frm As frmMaster = NewMaster(Nothing)
        initFormLoad()

        ' These are the values the form keeps when no ini exists.
        Assert.Equal("1", frm.TxtParaInterval.Text)
        Assert.Equal("10", frm.TxtMotorInterval.Text)
        Assert.Equal(0, frm.ComboParaLanguage.SelectedIndex)
        Assert.True(frm.CheckCh1Temp.Checked)
        Assert.True(frm.CheckCh2Heat.Checked)
        Assert.Equal("waiting ...", frm.TxtParaAdjust1.Text)
        Assert.Equal("", frm.TxtCh1Product.Text)
    End Sub

    <Fact>
    Public Sub AValueWrittenThroughTheIniIsReadBackByTheNextStart()
        NewMaster(FullIni)
        initFormLoad()
        clsAppIni.WertSchreiben("Tab-Channel1", "Product-Name", "Resin B")
        ' A Boolean and an Integer are written as well as a string, and each must read back as the
        ' same text.
        clsAppIni.WertSchreiben("Tab-Channel1", "With-Heating", False)
        clsAppIni.WertSchreiben("Tab-Calibrate", "Sensor-Correction-Force", 55)

        ' The changed file is fed to the next start through NewMaster, which removes the old ini
        ' before it writes this text back.
        Dim frm As frmMaster = NewMaster(IO.File.ReadAllText(IniPath))
        initFormLoad()

        Assert.Equal("Resin B", frm.TxtCh1Product.Text)
        Assert.False(frm.CheckCh1Heat.Checked)
        Assert.Equal("4711", frm.TxtCh1ChargeNr.Text)
        Assert.Equal("55", clsAppIni.WertLesen("Tab-Calibrate", "Sensor-Correction-Force", "", 1024))
        ' A missing key and a missing section both give back the default that is passed in.
        Assert.Equal("none", clsAppIni.WertLesen("Tab-Calibrate", "Missing", "none", 1024))
        Assert.Equal("none", clsAppIni.WertLesen("Missing", "Product-Name", "none", 1024))
    End Sub

End Class
