''' <summary>
''' Holds the single serial port mSP1 and the reply state shared by all commands of this module.
''' </summary>
Module modInterface

    'Variablen Liste
    Private byteArrCRCHi As Byte() 'init by initCRC at Module start
    Private byteArrCRCLo As Byte()
    ''' <summary>
    ''' Empty or "automatically" makes checkInterface search all ports, otherwise only this port is
    ''' used. The search overwrites it with each port it tries.
    ''' </summary>
    Public strPortName As String

    '------------------------------------------------------
    Public WithEvents mSP1 As IO.Ports.SerialPort = New IO.Ports.SerialPort

    'Funktioncode
    Public Const fcSend As Byte = 6
    ''' <summary>
    ''' The Modbus function codes that the functions below send: fcSend (6) writes a single
    ''' register and fcReceive (3) reads holding registers.
    ''' </summary>
    Public Const fcReceive As Byte = 3
    Public Const EV1 As Byte = 4
    Public Const EV2 As Byte = 50

    'Kanal des Sensor
    Public Const Ch1 As Integer = 1
    Public Const Ch2 As Integer = 2
    ''' <summary>
    ''' Set by checkInterface for each channel that passed its write and read-back test.
    ''' </summary>
    Public bolCh1 As Boolean = False
    Public bolCh2 As Boolean = False

    'Speicher damit empfangene Informaiton an die aktuelle Anfrage rückgeliefert werden kann
    Public ReceiveBuffer As Byte() = {} 'Speicher zur Zwischenspeicherung des empfangenen Wertes
    ''' <summary>
    ''' Set on the DataReceived thread, polled by sendCommand and cleared before each send.
    ''' </summary>
    Public boolReceived As Boolean         'Statusflag ausgelöst durch das Event "DataReceived"  
    'Anzuwendende Wiederholungen wenn keine Antwort vom Sensor
    Public intSendAttempts As Integer = 3

    'Watchdog 
    Public intCounterWaitReceived As Integer       'Statusflag zum Kontrollieren des Counters
    ''' <summary>
    ''' openInterface resets SleepPeriod, intCounterWaitReceived and intSendAttempts to 50, 10 and 3
    ''' each time it opens the port.
    ''' </summary>
    Public SleepPeriod As Integer
    Public intMeasureIntervall As Integer 'Zeit die für die Messintervall gewählt wird, sonst sleeping problem
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
    Public TestMsgBox As Boolean = False

    'Grenzwert um zu kontrollieren ob LSB wirklich 0 ist oder keine Kommunikation
    'Alle Sensor-Korrekturen sind oberhalb von 4001
    Public intSensInvalid As Integer = 4001
    ''' <summary>
    ''' checkInterface treats a correction as plausible below intSensInvalid or above
    ''' intSensInvalid2. getSensCorr1 and getSensCorr2 use their own bounds, 4000 and 61536.
    ''' </summary>
    Public intSensInvalid2 As Integer = 61534 '65536 - 2000 schon zu italic - 61534 größer aktuelle Filterdämpfung

    Public dblForceInvalid As Double = 100 '[g] breite des bereichs 100 oder 250 g für crit Force 250


    ''' <summary>
    ''' Default for calibSensForce, replaced by the ini key "Force-OffSet" when it is present.
    ''' </summary>
    Public dblForceOffSet As Double = 10 '[g] Verschiebung der messung Kalibration wurde bei xx[g] Gewicht gemacht


#Region "Subs + Funktionen"
    ''' <summary>
    ''' Converts one or two uppercase hex digits to a Byte, e.g. "3F" gives 3 * 16 + 15 = 63. An
    ''' empty string gives 0. More than two characters shows a message and gives 255. Any character
    ''' other than 0-9 and A-F, lowercase included, runs the search past the table and throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Function strHexToByte(ByVal strHex As String) As Byte

        Dim intCounter As Integer
        Dim intStellenwert As Integer
        Dim strHexVar() As String = New String(15) {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F"}
        Dim intLength As Integer

        intStellenwert = 0
        intLength = strHex.Length
        If intLength > 2 Then
            'Falscher Übergabewert 2 stelliges Hexadezimalsystem erlaubt
            MsgBox("Falscher Übergabewert: " & strHex)
            intStellenwert = 255
        ElseIf intLength = 1 Then
            'Suchen des Stellenwertes
            intCounter = 0
            Do While strHexVar(intCounter) <> strHex(0)
                intCounter = intCounter + 1
            Loop
            intStellenwert = intStellenwert + intCounter
        ElseIf intLength = 2 Then
            'Suchen des Stellenwertes Höherwertiges Byte
            intCounter = 0
            Do While strHexVar(intCounter) <> strHex(0)
                intCounter = intCounter + 1
            Loop
            intStellenwert = intCounter * 16
            'Suchen des Stellenwertes Niederwertiges Byte
            intCounter = 0
            Do While strHexVar(intCounter) <> strHex(1)
                intCounter = intCounter + 1
            Loop
            intStellenwert = intStellenwert + intCounter
        End If
        strHexToByte = CByte(intStellenwert)
    End Function

    ''' <summary>
    ''' Table-driven Modbus CRC-16 over the first intNumberofBytes bytes of msgBuffer, which must
    ''' not exceed its length. Returns two bytes in frame order. Over a whole frame including its
    ''' own CRC the result is 0,0, and over zero bytes it stays FF,FF. The lookup tables are filled
    ''' anew on every call.
    ''' </summary>
    Function calcCRC(ByVal msgBuffer As Byte(), ByVal intNumberofBytes As Integer) As Byte()

        '**********************************************************
        ' Berechnen der Cyclic-Redundancy-Check Werte nach MODBUS
        ' Eingabeparameter: Feld mit Datenbytes [msgBuffer()]
        '                   Anzahl zu verarbeitender Bytes [intBytes]
        ' Ausgabewert:  CRC Wert HI und LO [arrByte(2)]
        '****************************************************
        Dim crcHi As Byte = &HFF        'Berechnung der beiden CRC-Verify Bytes
        Dim CrcLo As Byte = &HFF
        Dim i As Integer            'Loop Counter
        Dim intIndex As Integer
        Dim bytResult(1) As Byte

        'Parameter laden
        initCRCArrays()

        For i = 0 To intNumberofBytes - 1
            intIndex = crcHi Xor msgBuffer(i)
            crcHi = CrcLo Xor byteArrCRCHi(intIndex)
            CrcLo = byteArrCRCLo(intIndex)
        Next
        bytResult(0) = crcHi
        bytResult(1) = CrcLo
        Return bytResult

    End Function

#End Region

#Region "Interface Control"

    ''' <summary>
    ''' Fills ComboCOM. Entry 0 is "automatically", then comes the saved port if one is stored, then
    ''' each port name that could be opened and closed. The entry of the port that matches the
    ''' saved one is selected.
    ''' </summary>
    Public Sub checkPorts()


        Dim intSelectedCOM As Integer = 0 'default zurücksetzen
        Dim i As Integer = 0
        Dim j As Integer
        Dim strSavedPort As String = clsAppIni.WertLesen("General", "Interface", "", 1024)

        frmMaster.ComboCOM.Items.Add("automatically")

        If strSavedPort <> "" Then frmMaster.ComboCOM.Items.Add(strSavedPort)

        For j = 1 To IO.Ports.SerialPort.GetPortNames.Count

            Try
                strPortName = IO.Ports.SerialPort.GetPortNames(i)
                openInterface()
                closeInterface()

                frmMaster.ComboCOM.Items.Add(strPortName)

                If strSavedPort = strPortName Then intSelectedCOM = frmMaster.ComboCOM.Items.Count - 1
            Catch ex As Exception
            End Try

            i = i + 1

        Next j

        frmMaster.ComboCOM.SelectedIndex = intSelectedCOM

    End Sub

    ''' <summary>
    ''' Checks whether a sensor controller answers, on strPortName or, when that is empty or
    ''' "automatically", on each port in turn. Channel 1 is slave address 1 and channel 2 is slave
    ''' address 2. Returns True as soon as a port has at least one channel that passed the write and
    ''' read-back test, and sets bolCh1 and bolCh2 for the channels that passed.
    ''' </summary>
    Public Function checkInterface() As Boolean

        Dim intSelectedCOM As Integer = 0 'default zurücksetzen
        Dim strSensChckInit As String = ""
        Dim i, j, intErrWhere As Integer
        Dim strSavedPort As String = ""
        Dim bolPortFound As Boolean = False
        Dim intReadBack As Integer = 999
        Dim Ch1Init, Ch2Init As Integer
        bolCh1 = False
        bolCh2 = False
        Dim intDelay As Integer = 3

        closeInterface()
        intSelectedCOM = 0 'default zurücksetzen
        strSavedPort = clsAppIni.WertLesen("General", "Interface", "", 1024)

        frmMaster.ComboCOM.Items.Add("automatically")

        'Suche nach Int-Speicher und Wechsel auf diesen in Auswahl-Liste wenn noch vorhanden       
        If strSavedPort <> "" Then
            ' Finds the index of the saved port among the current port names so the automatic
            ' search starts there.
            For j = 1 To IO.Ports.SerialPort.GetPortNames.Count

                If (strSavedPort = IO.Ports.SerialPort.GetPortNames(intSelectedCOM)) Then
                    bolPortFound = True
                    Exit For
                End If
                intSelectedCOM = intSelectedCOM + 1

            Next j
        End If


        'Suchen des ersten Ports an wenn automatic 
        'daher sind alle beide com port werte leer
        If strPortName = "" Or strPortName = "automatically" Then
            If bolPortFound = False Then intSelectedCOM = 0    'zurücksetzen auf 0 da bei automatic mit 0 immer anfangen
            For j = 1 To IO.Ports.SerialPort.GetPortNames.Count

                Try
                    'set the search port - in the list of ports which are available on my computer

                    strPortName = IO.Ports.SerialPort.GetPortNames(intSelectedCOM)
                    'Port öffnen
                    openInterface()
                    'add the searched port to the comobox
                    frmMaster.ComboCOM.Items.Add(strPortName)

                    '----------------------------------------------------
                    'prüfen ob am Port ein Sensor hängt - durch lesen der Sensorwerte
                    For i = 0 To intDelay
                        ' getSensCorr1 returns 32768 when no valid reply came. Up to four reads,
                        ' 100 ms apart, give the controller time to answer after the port was
                        ' opened.
                        Ch1Init = getSensCorr1(1)
                        If Ch1Init <> 32768 Then
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(100)
                    Next
                    ' Values below 4001 are moved up by one and all others down by one, so 65000
                    ' is written as 64999.
                    If Ch1Init < intSensInvalid Then intErrWhere = 1 Else intErrWhere = -1

                    ' A reply alone is not taken as proof of a sensor. A port without one leaves
                    ' 32768, which fails this range test. Inside the range, meaning below 4001 or
                    ' above 61534, the value is moved by one, read back, and then restored in both
                    ' branches, so the stored correction ends as it was. Example: 120 is written
                    ' as 121, and if 121 comes back the channel counts as present.
                    If Ch1Init < intSensInvalid Or Ch1Init > intSensInvalid2 Then
                        'Korrektur Wert verstellen
                        setSensCorr1(1, Ch1Init + intErrWhere)
                        'Neuen Sensro-Korrekturwert lesen
                        For i = 0 To intDelay
                            intReadBack = getSensCorr1(1)
                            If intReadBack <> 32768 Then
                                Exit For
                            End If
                            System.Threading.Thread.Sleep(100)
                        Next
                        'Wenn veschiebung um +-1 übereinstimmt dann Wert zurückstellen
                        If intReadBack = Ch1Init + intErrWhere Then
                            setSensCorr1(1, Ch1Init)
                            strSensChckInit = "Ch1=OK  "
                            bolCh1 = True
                        Else
                            'sobald nicht übereinstimmt - ursprungswert setzen!
                            setSensCorr1(1, Ch1Init)
                        End If
                    End If

                    'Die 2. if längste soll gelten für den neueren Controller wo fixe Korrekturwerte gemessen werden.

                    For i = 0 To intDelay
                        Ch2Init = getSensCorr1(2)
                        If Ch2Init <> 32768 Then
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(100)
                    Next
                    If Ch2Init < intSensInvalid Then intErrWhere = 1 Else intErrWhere = -1

                    If Ch2Init < intSensInvalid Or Ch2Init > intSensInvalid2 Then
                        'Korrektur Wert verstellen
                        setSensCorr1(2, Ch2Init + intErrWhere)
                        'Neuen Sensro-Korrekturwert lesen
                        For i = 0 To intDelay
                            intReadBack = getSensCorr1(2)
                            If intReadBack <> 32768 Then
                                Exit For
                            End If
                            System.Threading.Thread.Sleep(100)
                        Next
                        'Wenn veschiebung um +-1 übereinstimmt dann Wert zurückstellen
                        If intReadBack = Ch2Init + intErrWhere Then
                            setSensCorr1(2, Ch2Init)
                            strSensChckInit = strSensChckInit & "Ch2=OK  "
                            bolCh2 = True
                        Else
                            'sobald nicht übereinstimmt - ursprungswert setzen!
                            setSensCorr1(2, Ch2Init)
                        End If
                    End If

                    ' Success needs at least one verified channel. The ini entry is written only
                    ' when the port differs from the saved one.
                    If strSensChckInit <> "" Then
                        'Init List Controls
                        frmMaster.TxtParaInterfaceState.Text = strPortName & ": " & strSensChckInit
                        frmMaster.TxtParaInterfaceState.BackColor = Color.LimeGreen
                        frmMaster.ComboCOM.SelectedItem = strPortName
                        If strPortName <> strSavedPort Then
                            clsAppIni.WertSchreiben("General", "Interface", strPortName)
                        End If

                        Return True
                    Else
                        'Init List Controls    IF only clean on One connection otherwise measurement lost
                        frmMaster.TxtParaInterfaceState.Text = "No Connection / Offline"
                        frmMaster.TxtParaInterfaceState.BackColor = Color.Coral
                        ' The port is closed only on failure. On success it stays open for the
                        ' commands that follow.
                        closeInterface()
                    End If

                Catch ex As Exception
                    frmMaster.TxtParaInterfaceState.Text = strPortName & ": Error at open Connection"
                    closeInterface()
                End Try
                'included at the first sensor found here - next line is beginning of next port
                If bolPortFound Then
                    ' When the search started at the saved port, it restarts once from index 0
                    ' with j = 0, so every port is still tried. With three ports and the saved one
                    ' at index 2, the order is 2, 0, 1, 2.
                    bolPortFound = False
                    intSelectedCOM = 0
                    j = 0
                Else
                    intSelectedCOM = intSelectedCOM + 1
                End If

            Next j

        Else
            '----------------------------------------------------


            'Port öffnen
            Try
                ' Fixed port: the same test as in the search, run once on strPortName.
                openInterface()
                'prüfen ob am Port ein Sensor hängt - durch lesen der Sensorwerte
                For i = 0 To intDelay
                    Ch1Init = getSensCorr1(1)
                    If Ch1Init <> 32768 Then
                        Exit For
                    End If
                    System.Threading.Thread.Sleep(100)
                Next
                If Ch1Init < intSensInvalid Then intErrWhere = 1 Else intErrWhere = -1

                If Ch1Init < intSensInvalid Or Ch1Init > intSensInvalid2 Then
                    'Korrektur Wert verstellen
                    setSensCorr1(1, Ch1Init + intErrWhere)
                    'Neuen Sensro-Korrekturwert lesen
                    For i = 0 To intDelay
                        intReadBack = getSensCorr1(1)
                        If intReadBack <> 32768 Then
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(100)
                    Next
                    'Wenn veschiebung um +-1 übereinstimmt dann Wert zurückstellen
                    If intReadBack = Ch1Init + intErrWhere Then
                        setSensCorr1(1, Ch1Init)
                        strSensChckInit = "Ch1=OK  "
                        bolCh1 = True
                    Else
                        'sobald nicht übereinstimmt - ursprungswert setzen!
                        setSensCorr1(1, Ch1Init)
                    End If
                End If

                'Die 2. if längste soll gelten für den neueren Controller wo fixe Korrekturwerte gemessen werden.

                For i = 0 To intDelay
                    Ch2Init = getSensCorr1(2)
                    If Ch2Init <> 32768 Then
                        Exit For
                    End If
                    System.Threading.Thread.Sleep(100)
                Next
                If Ch2Init < intSensInvalid Then intErrWhere = 1 Else intErrWhere = -1

                If Ch2Init < intSensInvalid Or Ch2Init > intSensInvalid2 Then
                    'Korrektur Wert verstellen
                    setSensCorr1(2, Ch2Init + intErrWhere)
                    'Neuen Sensro-Korrekturwert lesen
                    For i = 0 To intDelay
                        intReadBack = getSensCorr1(2)
                        If intReadBack <> 32768 Then
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(100)
                    Next
                    'Wenn veschiebung um +-1 übereinstimmt dann Wert zurückstellen
                    If intReadBack = Ch2Init + intErrWhere Then
                        setSensCorr1(2, Ch2Init)
                        strSensChckInit = strSensChckInit & "Ch2=OK  "
                        bolCh2 = True
                    Else
                        'sobald nicht übereinstimmt - ursprungswert setzen!
                        setSensCorr1(2, Ch2Init)
                    End If
                End If

                If strSensChckInit <> "" Then
                    'Init List Controls
                    frmMaster.TxtParaInterfaceState.Text = strPortName & ": " & strSensChckInit
                    frmMaster.TxtParaInterfaceState.BackColor = Color.LimeGreen
                    frmMaster.ComboCOM.SelectedItem = strPortName
                    If strPortName <> strSavedPort Then
                        clsAppIni.WertSchreiben("General", "Interface", strPortName)
                    End If
                    Return True
                Else
                    'Init List Controls    IF only clean on One connection otherwise measurement lost
                    frmMaster.TxtParaInterfaceState.Text = "No Connection / Offline"
                    frmMaster.TxtParaInterfaceState.BackColor = Color.Coral
                    frmMaster.BtnParaCheckInterface.Enabled = True
                    frmMaster.BtnParaCheckInterface.Visible = True
                    frmMaster.ComboCOM.Enabled = True
                    closeInterface()
                End If

            Catch ex As Exception
                frmMaster.TxtParaInterfaceState.Text = strPortName & ": Error at open Connection"
            End Try

        End If

        'SearchApplication Fuse
        If strPortName = "" Or strPortName = "automatically" Then
            ' Reached with these values only when no serial port exists, since the search loop
            ' sets strPortName to each port it tries.
            frmMaster.TxtParaInterfaceState.Text = "No Connection / Offline"
            frmMaster.TxtParaInterfaceState.BackColor = Color.Coral
            frmMaster.BtnParaCheckInterface.Enabled = True
            frmMaster.BtnParaCheckInterface.Visible = True
            frmMaster.ComboCOM.Enabled = True
        End If

        Return False

    End Function


    ''' <summary>
    ''' Applies the line settings only while the port is closed, so a new strPortName takes effect
    ''' only after closeInterface. 19200 baud, even parity, 8 data bits, one stop bit and 200 ms
    ''' timeouts must match the controller.
    ''' </summary>
    Sub openInterface()

        If mSP1.IsOpen = False Then

            intSendAttempts = 3                     'Parameter einstellen
            intCounterWaitReceived = 10

            'Watchdogs
            SleepPeriod = 50

            mSP1.PortName = strPortName    'COM-Port
            mSP1.Parity = IO.Ports.Parity.Even
            mSP1.BaudRate = 19200
            mSP1.DataBits = 8
            mSP1.StopBits = IO.Ports.StopBits.One

            mSP1.WriteTimeout = 200
            mSP1.ReadTimeout = 200

            Try
                'Port öffnen
                mSP1.Open()   'COM Port öffnen

            Catch ex As Exception
                MsgBox(ex.Message)
                ' The port stays closed and the exception goes on to the caller, so checkPorts
                ' does not list the port and the Try blocks in checkInterface catch it.
                boolStart = False
                frmMaster.BtnParaCheckInterface.Enabled = True
                frmMaster.BtnParaCheckInterface.Visible = True
                frmMaster.ComboCOM.Enabled = True
                Throw
            End Try
        Else

            mSP1.WriteTimeout = 200
            mSP1.ReadTimeout = 200
        End If

    End Sub

    Sub closeInterface()
        'Port zuerst schließen sonst Fehlermeldung - weil beim öffnen nur geprüft wird ob order ist oder nicht - wenn auf ist, und application terminiert
        'wird öffnen nicht möglisch - daher wird der Port zuerst geschlossen sollte er verfügbar sein
        If mSP1.IsOpen = True Then
            mSP1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sends one 8-byte Modbus RTU request to slaveAdr and waits on mSP1 for the reply. Returns
    ''' True only when a reply with a valid CRC arrived. ReceiveValue is written only then, so on
    ''' failure the caller's own default bytes stay in it, and the get and set functions below rely
    ''' on that default to mark a missing answer. Only one call may run at a time, since every call
    ''' shares ReceiveBuffer and boolReceived with the DataReceived handler.
    ''' </summary>
    Function sendCommand(ByVal slaveAdr As Integer, _
                         ByVal fCode As Byte, _
                         ByVal datItemHi As Byte, _
                         ByVal datItemLo As Byte, _
                         ByVal setValue As Integer, _
                         ByRef ReceiveValue As Byte()) As Boolean

        Dim BytArrCRCNew As Byte()       'Aktueller CRC  Wert des Buffers
        Dim intNumberOfSendAttempts As Integer
        Dim intCounterSends As Integer    'Counter of sendattempts
        Dim SendBuffer As Byte()
        Dim BytArrCRC As Byte() = {0, 0}
        Dim intCounterWaitSleep As Integer  'Counter of Sleep cycles

        BytArrCRCNew = New Byte() {&HFF, &HFF}    'CRC des empangenen Buffers

        'Erstellen es Sendestrings
        SendBuffer = New Byte(7) {CByte(slaveAdr), fCode, datItemHi, datItemLo, CByte(setValue \ 256), CByte(setValue Mod 256), 0, 0}
        ' The frame built above is address, function code, register hi and lo, then setValue split
        ' into hi and lo. For reads with code 3, setValue is the register count. Example: 300
        ' gives the bytes 1 and 44. setValue must lie in 0 to 65535, otherwise CByte throws
        ' OverflowException.
        sendCommand = False

        'Lesen der CRC-Werte aus der Antwort
        'Selbe Berechnung ausserhalb Flag für Lesebefehle

        BytArrCRC = calcCRC(SendBuffer, SendBuffer.Length - 2)

        'Übertragen der Ergebnisse in den SendBuffer
        SendBuffer(6) = BytArrCRC(0)
        ' The CRC bytes go in the order calcCRC returns them, and the reply check below depends on
        ' the same order.
        SendBuffer(7) = BytArrCRC(1)

        'Port öffnen
        openInterface()

        'Parameter einstellen
        intNumberOfSendAttempts = intSendAttempts

        ' Step 2 means intSendAttempts = 3 gives only two sends, at counter 1 and 3. If both fail,
        ' the counter ends at 5.
        For intCounterSends = 1 To intNumberOfSendAttempts Step 2
            intCounterWaitSleep = 0
            'Empfangspuffer leeren
            ReDim ReceiveBuffer(-1)
            ' The buffer was just emptied and the flag is cleared, so a reply from an earlier
            ' attempt is not checked again.
            boolReceived = False         'zuruecksetzen des warten auf DateReceived

            'Puffer löschen
            mSP1.DiscardOutBuffer()
            ' Dropping unread input keeps late bytes of an earlier reply from being joined to this
            ' one.
            mSP1.DiscardInBuffer()

            'Senden des Sendestrings
            mSP1.Write(SendBuffer, 0, SendBuffer.Length)

            'Warten auf Antwort
            'wenn kein Empfang oder normale übertragung dann CRC fehler: TIM Timing Fehler interner CRC
            'wenn einwandfrei copyieren in byte array
            'Prüfen auf vollständigkeit anstatt CRC Prüfung
            Do While ((boolReceived = False) And (intCounterWaitSleep < intCounterWaitReceived))
                System.Threading.Thread.Sleep(SleepPeriod)
                ' The counter grows 0, 1, 3, 7, 15, so with intCounterWaitReceived = 10 the loop
                ' sleeps at most four times. With SleepPeriod = 50 that is at most 200 ms of
                ' waiting per attempt.
                intCounterWaitSleep = intCounterWaitSleep + (intCounterWaitSleep + 1)
            Loop

            'Berechnen der Cyclic-Redundancy-Check Werte nach MODBUS
            'Eingabeparameter: Feld mit Datenbytes [msgBuffer()]
            '                  Anzahl zu verarbeitender Bytes [intBytes]
            BytArrCRCNew = calcCRC(ReceiveBuffer, ReceiveBuffer.Length)

            'Vergleich mit CRC des Verify Bytes
            If BytArrCRCNew(0) = 0 And BytArrCRCNew(1) = 0 AndAlso ReceiveBuffer(0) = slaveAdr AndAlso ReceiveBuffer(1) = fCode Then
                'Senderichtiger Wert
                sendCommand = True
                ' Reached only when the CRC over the whole reply, its own two CRC bytes included,
                ' came out 0,0, which holds for an intact Modbus frame, and the frame comes from
                ' slaveAdr with the function code sent; an exception reply carries fCode + &H80
                ' and counts as no reply. The value is the two bytes
                ' in front of the CRC. A one-register read reply has 7 bytes (address, 3, byte
                ' count, hi, lo, CRC, CRC), so indexes 3 and 4 are used. A write echo has 8 bytes,
                ' so indexes 4 and 5 hold the echoed value.
                ReceiveValue(0) = ReceiveBuffer(ReceiveBuffer.Length - 4)
                ReceiveValue(1) = ReceiveBuffer(ReceiveBuffer.Length - 3)
                'Einmal ein Value gefunden und schleife beenden
                Exit For
            End If
        Next

        'Ausgabe
        If TestMsgBox Then
            ' After a run with no valid reply intCounterSends is 5, not the number of sends made.
            receiveControl(sendCommand, BytArrCRCNew(0), BytArrCRCNew(1), ReceiveValue(0), ReceiveValue(1), intCounterSends)
        End If

        'Rückgabewert falls erfolgreich
        Return sendCommand

    End Function

    ''' <summary>
    ''' SerialPort raises this on a worker thread, not the UI thread. It only hands the bytes and
    ''' the flag to sendCommand, which polls boolReceived.
    ''' </summary>
    Private Sub mSP1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles mSP1.DataReceived

        'RS-485: zwischen wechsel Light Mode DUAL Receive ähnlich wie rs232
        'Schwankung der Nummern der Empfangenen Bytes

        'Antwort des Sensor wurde empfangen
        'Feststellen, ob angefragter Wert oder Confirmationmeldung verwendet werden kann
        'FC3 Werteanfrage muss im Buffer liegen
        'FC3 Confirm muss im Buffer liegen

        Select Case e.EventType
            Case IO.Ports.SerialData.Chars 'Sensor number asking
                'Data received
                'Einlesen der Zeichen und Zurückschreiben in den MasterControlUnit
                Dim intCount As Integer
                intCount = mSP1.BytesToRead     'Ermitteln wieviele Zeichen im Buffer stehen
                ' Each event appends the bytes waiting at that moment to ReceiveBuffer, which
                ' sendCommand empties before each send, so a reply that arrives over two events
                ' within one wait is checked whole.
                Dim intOld As Integer = ReceiveBuffer.Length
                ReDim Preserve ReceiveBuffer(intOld + intCount - 1) 'Redim Empfangsbuffer
                mSP1.Read(ReceiveBuffer, intOld, intCount)
                boolReceived = True  'Empfang freigegeben

            Case IO.Ports.SerialData.Eof    'UART communication done

            Case Else
                MsgBox("DataReceived unbekannter Auslöser", , MessageBoxIcon.Exclamation)
        End Select

    End Sub

    Private Sub receiveControl(ByVal msgOK As Boolean, _
                               ByVal crc16Hi As Byte, _
                               ByVal crc16Lo As Byte, _
                               ByVal valueHi As Byte, _
                               ByVal valueLo As Byte, _
                               ByVal CounterSend As Integer)

        Dim i As Integer
        Dim strMsgBox As String = ""

        'Meldung ob OK oder mit falschen CRC16
        strMsgBox = "Meldung gültig: " & msgOK & vbLf & vbCr
        strMsgBox = strMsgBox & "Empfangskontrolle CRC16: " & crc16Hi & " - " & crc16Lo & vbLf & vbCr
        strMsgBox = strMsgBox & "Empfangskontrolle Message: "
        For i = 0 To (ReceiveBuffer.Length - 1)
            strMsgBox = strMsgBox & CStr(ReceiveBuffer(i)) & "H "
        Next
        strMsgBox = strMsgBox & vbLf & vbCr
        strMsgBox = strMsgBox & "Empfanger Wert: " & valueHi & "H " & valueLo & vbLf & vbCr
        strMsgBox = strMsgBox & "Sendeversuche: " & CounterSend & vbLf & vbCr
        strMsgBox = strMsgBox & "Empfangszeit in [ms]: " & SleepPeriod * CounterSend & vbLf & vbCr
        MsgBox(strMsgBox)

    End Sub

    ''' <summary>
    ''' Writes intSV to register 1 with function 6 and returns the echoed value, or 65535 when no
    ''' valid echo came.
    ''' </summary>
    Function setSV(ByVal slaveAdr As Integer, ByVal intSV As Integer) As Long
        Dim ReceiveValue As Byte() = {&HFF, &HFF}

        'Aufruf von sendCommand für das Schreiben von Werten
        'Eingabe zu versendender Wert in Digits 0 - 3200
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 0 angegeben Anbindung an MVC für die Konfiguration
        sendCommand(slaveAdr, fcSend, 0, 1, intSV, ReceiveValue)     'einstellen des Sollwertes
        setSV = 256 * ReceiveValue(0) + ReceiveValue(1)

    End Function

    ''' <summary>
    ''' Writes register 21; checkInterface uses this to nudge and restore a correction. Returns the
    ''' echo, or 65535.
    ''' </summary>
    Function setSensCorr1(ByVal slaveAdr As Integer, ByVal intSensCorr2 As Integer) As Long

        'Aufruf von sendCommand für das Schreiben von Werten
        'Eingabe zu versendender Wert in Digits 0 - 3200
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 0 angegeben Anbindung an MVC für die Konfiguration
        Dim ReceiveValue As Byte() = {&HFF, &HFF}

        sendCommand(slaveAdr, fcSend, 0, 21, intSensCorr2, ReceiveValue)
        setSensCorr1 = 256 * ReceiveValue(0) + ReceiveValue(1)

    End Function

    ''' <summary>
    ''' Writes register 84 and returns the echo, or 65535.
    ''' </summary>
    Function setSensCorr2(ByVal slaveAdr As Integer, ByVal intSensCorr2 As Integer) As Long

        'Aufruf von sendCommand für das Schreiben von Werten
        'Eingabe zu versendender Wert in Digits 0 - 3200
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 0 angegeben Anbindung an MVC für die Konfiguration
        Dim ReceiveValue As Byte() = {&HFF, &HFF}

        sendCommand(slaveAdr, fcSend, 0, 84, intSensCorr2, ReceiveValue)
        setSensCorr2 = 256 * ReceiveValue(0) + ReceiveValue(1)

    End Function

    ''' <summary>
    ''' Computes a new correction for channel 2 as current correction minus the reading plus
    ''' dblForceOffSet. Readings above 64000 are taken as negative 16-bit values. Returns False,
    ''' and writes nothing, when the current correction could not be read (32768); otherwise True.
    ''' The echoed value, or 65535 when no echo came, is what goes into the ini file and the text
    ''' box.
    ''' </summary>
    Public Function calibSensForce(ByVal lngForceValue As Long) As Boolean

        If clsAppIni.WertLesen("Tab-Calibrate", "Force-OffSet", "", 1024) <> "" Then
            ' A non-numeric ini value makes this conversion to Double throw InvalidCastException.
            dblForceOffSet = clsAppIni.WertLesen("Tab-Calibrate", "Force-OffSet", "", 1024)
        End If

        Dim lngMinForce As Long
        Dim lngSensCorr2Value As Long = getSensCorr1(2)
        Dim intBuffer As Integer
        If lngSensCorr2Value = &H8000 Then Return False

        If lngForceValue > 64000 Then
            'negativ setzen 

            lngMinForce = 0 - (65536 - lngForceValue)
            ' Example: reading 65436 is -100, so with correction 50 and offset 10 the new value is
            ' 50 + 100 + 10 = 160. A fractional offset is rounded when stored in intBuffer. A
            ' negative correction wraps as 16 bits: 65530 (-6) gives 65640 - 65536 = 104.
            intBuffer = lngSensCorr2Value - lngMinForce + dblForceOffSet 'Force verschiebung verkleinern
            If intBuffer > 65535 Then intBuffer = intBuffer - 65536

        ElseIf lngForceValue = lngSensCorr2Value Then
            ' A reading equal to the current correction sets the correction to the offset alone,
            ' 10 by default.
            intBuffer = dblForceOffSet
        ElseIf lngForceValue > 5 Then
            'aktuellen entfernen
            lngMinForce = lngForceValue
            ' Example: correction 50, reading 200 and offset 10 give 50 - 190 = -140.
            intBuffer = lngSensCorr2Value - (lngMinForce - dblForceOffSet)
            ' Negative results go out as 16-bit two's complement: -140 becomes 65396, which
            ' getSensCorr1 accepts because it lies above 61536.
            If intBuffer < 0 Then intBuffer = 65536 + intBuffer
        Else
            ' Readings of 5 or less rewrite the current correction unchanged.
            intBuffer = lngSensCorr2Value
        End If

        lngSensCorr2Value = setSensCorr1(2, intBuffer)
        clsAppIni.WertSchreiben("Tab-Calibrate", "Sensor-Correction-Force", CStr(lngSensCorr2Value))
        frmMaster.TxtParaAdjust1Ch2.Text = Str(lngSensCorr2Value)

        Return True

    End Function

    ''' <summary>
    ''' Writes intMotComand to register 55 and returns the echo, or 65535.
    ''' </summary>
    Function setMotorON(ByVal slaveAdr As Integer, ByVal intMotComand As Integer) As Long
        Dim ReceiveValue As Byte() = {&HFF, &HFF}

        sendCommand(slaveAdr, fcSend, 0, 55, intMotComand, ReceiveValue)
        setMotorON = 256 * ReceiveValue(0) + ReceiveValue(1)
    End Function

    ''' <summary>
    ''' Reads register 1 once. 65535 means no valid reply.
    ''' </summary>
    Function getSV(ByVal slaveAdr As Integer) As Long

        'Aufruf von sendCommand für das Lesen von Werten
        'Parameter floatSetPointValue = (0-10V)
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 1 angegeben Anbindung an MVC für die Kalibrierung
        Dim ReceiveValue As Byte() = {&HFF, &HFF}            'Für Empfangene Bytes

        sendCommand(slaveAdr, fcReceive, 0, 1, 1, ReceiveValue)
        'mit sendCommand der Wert geladen - durchführen des Calculates im Return
        getSV = 256 * ReceiveValue(0) + ReceiveValue(1)

    End Function

    ''' <summary>
    ''' Reads register 128, up to two times, until the value is 4000 or less. 65535 means no valid
    ''' reply; any other value above 4000 is the last one read.
    ''' </summary>
    Function getPV1(ByVal slaveAdr As Integer) As Long

        'Aufruf von sendCommand für das Lesen von Werten
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 1 angegeben Anbindung an MVC für die Kalibrierung
        Dim ReceiveValue As Byte() = {&HFF, &HFF}
        getPV1 = &HFFFF

        Dim intCounter As Integer
        For intCounter = 1 To intSendAttempts Step 2
            sendCommand(slaveAdr, fcReceive, 0, 128, 1, ReceiveValue)
            getPV1 = 256 * ReceiveValue(0) + ReceiveValue(1)
            If getPV1 <= 4000 Then
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Same as getPV1, for register 136.
    ''' </summary>
    Function getPV2(ByVal slaveAdr As Integer) As Long

        'Aufruf von sendCommand für das Lesen von Werten
        'Rückgabe von Funktionen wird nur geprüft nicht erhoben
        'Funktionsschutzcode wird mit 1 angegeben Anbindung an MVC für die Kalibrierung
        Dim ReceiveValue As Byte() = {&HFF, &HFF}
        getPV2 = &HFFFF

        Dim intCounter As Integer

        For intCounter = 1 To intSendAttempts Step 2
            sendCommand(slaveAdr, fcReceive, 0, 136, 1, ReceiveValue)
            getPV2 = 256 * ReceiveValue(0) + ReceiveValue(1)
            If getPV2 <= 4000 Then
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Reads register 21 of slaveAdr, up to two times with intSendAttempts = 3, until the value is
    ''' 4000 or less or 61536 or more. Returns 32768 when no valid reply came, which checkInterface
    ''' tests for.
    ''' </summary>
    Function getSensCorr1(ByVal slaveAdr As Integer) As Long

        Dim ReceiveValue As Byte() = {&H80, &H0}
        Dim intCounter As Integer

        getSensCorr1 = &H8000
        For intCounter = 1 To intSendAttempts Step 2
            sendCommand(slaveAdr, fcReceive, 0, 21, 1, ReceiveValue)
            getSensCorr1 = 256 * ReceiveValue(0) + ReceiveValue(1)
            ' Outside this range the last value read is returned after the second try.
            If getSensCorr1 <= 4000 Or getSensCorr1 >= 61536 Then
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Same as getSensCorr1, for register 84.
    ''' </summary>
    Function getSensCorr2(ByVal slaveAdr As Integer) As Long

        Dim ReceiveValue As Byte() = {&H80, &H0}
        Dim intCounter As Integer

        getSensCorr2 = &H8000
        For intCounter = 1 To intSendAttempts Step 2
            sendCommand(slaveAdr, fcReceive, 0, 84, 1, ReceiveValue)
            getSensCorr2 = 256 * ReceiveValue(0) + ReceiveValue(1)
            If getSensCorr2 <= 4000 Or getSensCorr2 >= 61536 Then
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Reads register 133 and tests bit value 4 of its low byte.
    ''' </summary>
    Function getEV1(ByVal slaveAdr As Integer) As String

        Dim ReceiveValue As Byte() = {&HFF, &HFF}         'Festlegen der Empfangslänge
        Dim bolControl As Boolean
        Dim intCounter As Integer
        Dim intResult As Integer

        intResult = &HFFFF
        Dim strBuffer As String = "ERR"
        For intCounter = 1 To intSendAttempts   'jeden 2.ten cycle kein Sensor an alle 6 probieren 3x --  also 12 
            bolControl = sendCommand(slaveAdr, fcReceive, 0, 133, 1, ReceiveValue)
            intResult = 256 * ReceiveValue(0) + ReceiveValue(1)
            If intResult = &HFFFF Then
                ' Adding one here on top of the loop's own step skips a count. With
                ' intSendAttempts = 3, a missing reply is tried at counter 1 and 3 only, and the
                ' result stays "ERR". A real reply of FFFF is treated the same as no reply.
                intCounter = intCounter + 1 'kein Abug bei counter weil immer auf ERR steht - abummsen des Versuchs soll Probieren lassen
            ElseIf bolControl = False Then
                strBuffer = "ERR"
                Exit For
            ElseIf (ReceiveValue(1) And EV1) = EV1 Then
                strBuffer = "ON"     'Feststellen der Werte mit binärem bitwise Vergleich
                Exit For
            Else
                strBuffer = "OFF"
                Exit For
            End If
        Next

        getEV1 = strBuffer

    End Function

    ''' <summary>
    ''' Reads the same register 133 as getEV1 but tests bit &amp;H20 of the high byte.
    ''' </summary>
    Function getEV2(ByVal slaveAdr As Integer) As String

        Dim ReceiveValue As Byte() = {&HFF, &HFF}            'Festlegen der Empfangslänge
        Dim bolControl As Boolean
        Dim intCounter As Integer
        Dim intResult As Integer

        intResult = &HFFFF
        Dim strBuffer As String = "ERR"
        For intCounter = 1 To intSendAttempts   'jeden 2.ten cycle kein Sensor an alle 6 probieren 3x --  also 12
            bolControl = sendCommand(slaveAdr, fcReceive, 0, 133, 1, ReceiveValue)
            intResult = 256 * ReceiveValue(0) + ReceiveValue(1)
            If intResult = &HFFFF Then
                intCounter = intCounter + 1 'kein Abug bei counter weil immer auf ERR steht - abummsen des Versuchs soll Probieren lassen
            ElseIf bolControl = False Then
                strBuffer = "ERR"
                Exit For
            ElseIf (ReceiveValue(0) And &H20) = &H20 Then
                strBuffer = "ON"     'Feststellen der Werte mit binärem bitwise Vergleich
                Exit For
            Else
                strBuffer = "OFF"
                Exit For
            End If

        Next

        getEV2 = strBuffer

    End Function

    ''' <summary>
    ''' Reads the same register 133. Bit &amp;H4 of the high byte set means "OFF" and clear means
    ''' "ON". Example: the bytes &amp;H20 &amp;H04 give getEV1 "ON", getEV2 "ON" and getControlOut
    ''' "ON".
    ''' </summary>
    Function getControlOut(ByVal slaveAdr As Integer) As String

        Dim ReceiveValue As Byte() = {&HFF, &HFF}         'Festlegen der Empfangslänge
        Dim bolControl As Boolean
        Dim intCounter As Integer
        Dim intResult As Integer

        intResult = &HFFFF
        Dim strBuffer As String = "ERR"
        For intCounter = 1 To intSendAttempts  'jeden 2.ten cycle kein Sensor an alle 6 probieren 3x --  also 12
            bolControl = sendCommand(slaveAdr, fcReceive, 0, 133, 1, ReceiveValue)
            intResult = 256 * ReceiveValue(0) + ReceiveValue(1)
            If intResult = &HFFFF Then
                intCounter = intCounter + 1 'kein Abug bei counter weil immer auf ERR steht - abummsen des Versuchs soll Probieren lassen
            ElseIf bolControl = False Then
                strBuffer = "ERR"
                Exit For
            ElseIf (ReceiveValue(0) And &H4) = &H4 Then
                strBuffer = "OFF"
                Exit For
            Else
                strBuffer = "ON"
                Exit For
            End If
        Next

        getControlOut = strBuffer

    End Function

#End Region

#Region "serial.port events"

    Private Sub mSP1_Disposed(sender As Object, e As System.EventArgs) Handles mSP1.Disposed
    End Sub
    Private Sub mSP1_ErrorReceived(sender As Object, e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles mSP1.ErrorReceived
    End Sub

    Private Sub mSP1_PinChanged(sender As Object, e As System.IO.Ports.SerialPinChangedEventArgs) Handles mSP1.PinChanged
    End Sub

    ''' <summary>
    ''' Fills the two 256-entry lookup tables for calcCRC. Because calcCRC calls this on every run,
    ''' the tables exist before the first CRC is computed.
    ''' </summary>
    Sub initCRCArrays()

        'Initialisierung der hohen und niederen Bytes des CRC-16
        Dim byteBuffer(255) As Byte
        byteBuffer(0) = &H0
        byteBuffer(1) = &HC1
        byteBuffer(2) = &H81
        byteBuffer(3) = &H40
        byteBuffer(4) = &H1
        byteBuffer(5) = &HC0
        byteBuffer(6) = &H80
        byteBuffer(7) = &H41
        byteBuffer(8) = &H1
        byteBuffer(9) = &HC0
        byteBuffer(10) = &H80
        byteBuffer(11) = &H41
        byteBuffer(12) = &H0
        byteBuffer(13) = &HC1
        byteBuffer(14) = &H81
        byteBuffer(15) = &H40
        byteBuffer(16) = &H1
        byteBuffer(17) = &HC0
        byteBuffer(18) = &H80
        byteBuffer(19) = &H41
        byteBuffer(20) = &H0
        byteBuffer(21) = &HC1
        byteBuffer(22) = &H81
        byteBuffer(23) = &H40
        byteBuffer(24) = &H0
        byteBuffer(25) = &HC1
        byteBuffer(26) = &H81
        byteBuffer(27) = &H40
        byteBuffer(28) = &H1
        byteBuffer(29) = &HC0
        byteBuffer(30) = &H80
        byteBuffer(31) = &H41
        byteBuffer(32) = &H1
        byteBuffer(33) = &HC0
        byteBuffer(34) = &H80
        byteBuffer(35) = &H41
        byteBuffer(36) = &H0
        byteBuffer(37) = &HC1
        byteBuffer(38) = &H81
        byteBuffer(39) = &H40
        byteBuffer(40) = &H0
        byteBuffer(41) = &HC1
        byteBuffer(42) = &H81
        byteBuffer(43) = &H40
        byteBuffer(44) = &H1
        byteBuffer(45) = &HC0
        byteBuffer(46) = &H80
        byteBuffer(47) = &H41
        byteBuffer(48) = &H0
        byteBuffer(49) = &HC1
        byteBuffer(50) = &H81
        byteBuffer(51) = &H40
        byteBuffer(52) = &H1
        byteBuffer(53) = &HC0
        byteBuffer(54) = &H80
        byteBuffer(55) = &H41
        byteBuffer(56) = &H1
        byteBuffer(57) = &HC0
        byteBuffer(58) = &H80
        byteBuffer(59) = &H41
        byteBuffer(60) = &H0
        byteBuffer(61) = &HC1
        byteBuffer(62) = &H81
        byteBuffer(63) = &H40
        byteBuffer(64) = &H1
        byteBuffer(65) = &HC0
        byteBuffer(66) = &H80
        byteBuffer(67) = &H41
        byteBuffer(68) = &H0
        byteBuffer(69) = &HC1
        byteBuffer(70) = &H81
        byteBuffer(71) = &H40
        byteBuffer(72) = &H0
        byteBuffer(73) = &HC1
        byteBuffer(74) = &H81
        byteBuffer(75) = &H40
        byteBuffer(76) = &H1
        byteBuffer(77) = &HC0
        byteBuffer(78) = &H80
        byteBuffer(79) = &H41
        byteBuffer(80) = &H0
        byteBuffer(81) = &HC1
        byteBuffer(82) = &H81
        byteBuffer(83) = &H40
        byteBuffer(84) = &H1
        byteBuffer(85) = &HC0
        byteBuffer(86) = &H80
        byteBuffer(87) = &H41
        byteBuffer(88) = &H1
        byteBuffer(89) = &HC0
        byteBuffer(90) = &H80
        byteBuffer(91) = &H41
        byteBuffer(92) = &H0
        byteBuffer(93) = &HC1
        byteBuffer(94) = &H81
        byteBuffer(95) = &H40
        byteBuffer(96) = &H0
        byteBuffer(97) = &HC1
        byteBuffer(98) = &H81
        byteBuffer(99) = &H40
        byteBuffer(100) = &H1
        byteBuffer(101) = &HC0
        byteBuffer(102) = &H80
        byteBuffer(103) = &H41
        byteBuffer(104) = &H1
        byteBuffer(105) = &HC0
        byteBuffer(106) = &H80
        byteBuffer(107) = &H41
        byteBuffer(108) = &H0
        byteBuffer(109) = &HC1
        byteBuffer(110) = &H81
        byteBuffer(111) = &H40
        byteBuffer(112) = &H1
        byteBuffer(113) = &HC0
        byteBuffer(114) = &H80
        byteBuffer(115) = &H41
        byteBuffer(116) = &H0
        byteBuffer(117) = &HC1
        byteBuffer(118) = &H81
        byteBuffer(119) = &H40
        byteBuffer(120) = &H0
        byteBuffer(121) = &HC1
        byteBuffer(122) = &H81
        byteBuffer(123) = &H40
        byteBuffer(124) = &H1
        byteBuffer(125) = &HC0
        byteBuffer(126) = &H80
        byteBuffer(127) = &H41
        byteBuffer(128) = &H1
        byteBuffer(129) = &HC0
        byteBuffer(130) = &H80
        byteBuffer(131) = &H41
        byteBuffer(132) = &H0
        byteBuffer(133) = &HC1
        byteBuffer(134) = &H81
        byteBuffer(135) = &H40
        byteBuffer(136) = &H0
        byteBuffer(137) = &HC1
        byteBuffer(138) = &H81
        byteBuffer(139) = &H40
        byteBuffer(140) = &H1
        byteBuffer(141) = &HC0
        byteBuffer(142) = &H80
        byteBuffer(143) = &H41
        byteBuffer(144) = &H0
        byteBuffer(145) = &HC1
        byteBuffer(146) = &H81
        byteBuffer(147) = &H40
        byteBuffer(148) = &H1
        byteBuffer(149) = &HC0
        byteBuffer(150) = &H80
        byteBuffer(151) = &H41
        byteBuffer(152) = &H1
        byteBuffer(153) = &HC0
        byteBuffer(154) = &H80
        byteBuffer(155) = &H41
        byteBuffer(156) = &H0
        byteBuffer(157) = &HC1
        byteBuffer(158) = &H81
        byteBuffer(159) = &H40
        byteBuffer(160) = &H0
        byteBuffer(161) = &HC1
        byteBuffer(162) = &H81
        byteBuffer(163) = &H40
        byteBuffer(164) = &H1
        byteBuffer(165) = &HC0
        byteBuffer(166) = &H80
        byteBuffer(167) = &H41
        byteBuffer(168) = &H1
        byteBuffer(169) = &HC0
        byteBuffer(170) = &H80
        byteBuffer(171) = &H41
        byteBuffer(172) = &H0
        byteBuffer(173) = &HC1
        byteBuffer(174) = &H81
        byteBuffer(175) = &H40
        byteBuffer(176) = &H1
        byteBuffer(177) = &HC0
        byteBuffer(178) = &H80
        byteBuffer(179) = &H41
        byteBuffer(180) = &H0
        byteBuffer(181) = &HC1
        byteBuffer(182) = &H81
        byteBuffer(183) = &H40
        byteBuffer(184) = &H0
        byteBuffer(185) = &HC1
        byteBuffer(186) = &H81
        byteBuffer(187) = &H40
        byteBuffer(188) = &H1
        byteBuffer(189) = &HC0
        byteBuffer(190) = &H80
        byteBuffer(191) = &H41
        byteBuffer(192) = &H0
        byteBuffer(193) = &HC1
        byteBuffer(194) = &H81
        byteBuffer(195) = &H40
        byteBuffer(196) = &H1
        byteBuffer(197) = &HC0
        byteBuffer(198) = &H80
        byteBuffer(199) = &H41
        byteBuffer(200) = &H1
        byteBuffer(201) = &HC0
        byteBuffer(202) = &H80
        byteBuffer(203) = &H41
        byteBuffer(204) = &H0
        byteBuffer(205) = &HC1
        byteBuffer(206) = &H81
        byteBuffer(207) = &H40
        byteBuffer(208) = &H1
        byteBuffer(209) = &HC0
        byteBuffer(210) = &H80
        byteBuffer(211) = &H41
        byteBuffer(212) = &H0
        byteBuffer(213) = &HC1
        byteBuffer(214) = &H81
        byteBuffer(215) = &H40
        byteBuffer(216) = &H0
        byteBuffer(217) = &HC1
        byteBuffer(218) = &H81
        byteBuffer(219) = &H40
        byteBuffer(220) = &H1
        byteBuffer(221) = &HC0
        byteBuffer(222) = &H80
        byteBuffer(223) = &H41
        byteBuffer(224) = &H1
        byteBuffer(225) = &HC0
        byteBuffer(226) = &H80
        byteBuffer(227) = &H41
        byteBuffer(228) = &H0
        byteBuffer(229) = &HC1
        byteBuffer(230) = &H81
        byteBuffer(231) = &H40
        byteBuffer(232) = &H0
        byteBuffer(233) = &HC1
        byteBuffer(234) = &H81
        byteBuffer(235) = &H40
        byteBuffer(236) = &H1
        byteBuffer(237) = &HC0
        byteBuffer(238) = &H80
        byteBuffer(239) = &H41
        byteBuffer(240) = &H0
        byteBuffer(241) = &HC1
        byteBuffer(242) = &H81
        byteBuffer(243) = &H40
        byteBuffer(244) = &H1
        byteBuffer(245) = &HC0
        byteBuffer(246) = &H80
        byteBuffer(247) = &H41
        byteBuffer(248) = &H1
        byteBuffer(249) = &HC0
        byteBuffer(250) = &H80
        byteBuffer(251) = &H41
        byteBuffer(252) = &H0
        byteBuffer(253) = &HC1
        byteBuffer(254) = &H81
        byteBuffer(255) = &H40
        byteArrCRCHi = byteBuffer

        byteBuffer = New Byte(255) {}
        byteBuffer(0) = &H0
        byteBuffer(1) = &HC0
        byteBuffer(2) = &HC1
        byteBuffer(3) = &H1
        byteBuffer(4) = &HC3
        byteBuffer(5) = &H3
        byteBuffer(6) = &H2
        byteBuffer(7) = &HC2
        byteBuffer(8) = &HC6
        byteBuffer(9) = &H6
        byteBuffer(10) = &H7
        byteBuffer(11) = &HC7
        byteBuffer(12) = &H5
        byteBuffer(13) = &HC5
        byteBuffer(14) = &HC4
        byteBuffer(15) = &H4
        byteBuffer(16) = &HCC
        byteBuffer(17) = &HC
        byteBuffer(18) = &HD
        byteBuffer(19) = &HCD
        byteBuffer(20) = &HF
        byteBuffer(21) = &HCF
        byteBuffer(22) = &HCE
        byteBuffer(23) = &HE
        byteBuffer(24) = &HA
        byteBuffer(25) = &HCA
        byteBuffer(26) = &HCB
        byteBuffer(27) = &HB
        byteBuffer(28) = &HC9
        byteBuffer(29) = &H9
        byteBuffer(30) = &H8
        byteBuffer(31) = &HC8
        byteBuffer(32) = &HD8
        byteBuffer(33) = &H18
        byteBuffer(34) = &H19
        byteBuffer(35) = &HD9
        byteBuffer(36) = &H1B
        byteBuffer(37) = &HDB
        byteBuffer(38) = &HDA
        byteBuffer(39) = &H1A
        byteBuffer(40) = &H1E
        byteBuffer(41) = &HDE
        byteBuffer(42) = &HDF
        byteBuffer(43) = &H1F
        byteBuffer(44) = &HDD
        byteBuffer(45) = &H1D
        byteBuffer(46) = &H1C
        byteBuffer(47) = &HDC
        byteBuffer(48) = &H14
        byteBuffer(49) = &HD4
        byteBuffer(50) = &HD5
        byteBuffer(51) = &H15
        byteBuffer(52) = &HD7
        byteBuffer(53) = &H17
        byteBuffer(54) = &H16
        byteBuffer(55) = &HD6
        byteBuffer(56) = &HD2
        byteBuffer(57) = &H12
        byteBuffer(58) = &H13
        byteBuffer(59) = &HD3
        byteBuffer(60) = &H11
        byteBuffer(61) = &HD1
        byteBuffer(62) = &HD0
        byteBuffer(63) = &H10
        byteBuffer(64) = &HF0
        byteBuffer(65) = &H30
        byteBuffer(66) = &H31
        byteBuffer(67) = &HF1
        byteBuffer(68) = &H33
        byteBuffer(69) = &HF3
        byteBuffer(70) = &HF2
        byteBuffer(71) = &H32
        byteBuffer(72) = &H36
        byteBuffer(73) = &HF6
        byteBuffer(74) = &HF7
        byteBuffer(75) = &H37
        byteBuffer(76) = &HF5
        byteBuffer(77) = &H35
        byteBuffer(78) = &H34
        byteBuffer(79) = &HF4
        byteBuffer(80) = &H3C
        byteBuffer(81) = &HFC
        byteBuffer(82) = &HFD
        byteBuffer(83) = &H3D
        byteBuffer(84) = &HFF
        byteBuffer(85) = &H3F
        byteBuffer(86) = &H3E
        byteBuffer(87) = &HFE
        byteBuffer(88) = &HFA
        byteBuffer(89) = &H3A
        byteBuffer(90) = &H3B
        byteBuffer(91) = &HFB
        byteBuffer(92) = &H39
        byteBuffer(93) = &HF9
        byteBuffer(94) = &HF8
        byteBuffer(95) = &H38
        byteBuffer(96) = &H28
        byteBuffer(97) = &HE8
        byteBuffer(98) = &HE9
        byteBuffer(99) = &H29
        byteBuffer(100) = &HEB
        byteBuffer(101) = &H2B
        byteBuffer(102) = &H2A
        byteBuffer(103) = &HEA
        byteBuffer(104) = &HEE
        byteBuffer(105) = &H2E
        byteBuffer(106) = &H2F
        byteBuffer(107) = &HEF
        byteBuffer(108) = &H2D
        byteBuffer(109) = &HED
        byteBuffer(110) = &HEC
        byteBuffer(111) = &H2C
        byteBuffer(112) = &HE4
        byteBuffer(113) = &H24
        byteBuffer(114) = &H25
        byteBuffer(115) = &HE5
        byteBuffer(116) = &H27
        byteBuffer(117) = &HE7
        byteBuffer(118) = &HE6
        byteBuffer(119) = &H26
        byteBuffer(120) = &H22
        byteBuffer(121) = &HE2
        byteBuffer(122) = &HE3
        byteBuffer(123) = &H23
        byteBuffer(124) = &HE1
        byteBuffer(125) = &H21
        byteBuffer(126) = &H20
        byteBuffer(127) = &HE0
        byteBuffer(128) = &HA0
        byteBuffer(129) = &H60
        byteBuffer(130) = &H61
        byteBuffer(131) = &HA1
        byteBuffer(132) = &H63
        byteBuffer(133) = &HA3
        byteBuffer(134) = &HA2
        byteBuffer(135) = &H62
        byteBuffer(136) = &H66
        byteBuffer(137) = &HA6
        byteBuffer(138) = &HA7
        byteBuffer(139) = &H67
        byteBuffer(140) = &HA5
        byteBuffer(141) = &H65
        byteBuffer(142) = &H64
        byteBuffer(143) = &HA4
        byteBuffer(144) = &H6C
        byteBuffer(145) = &HAC
        byteBuffer(146) = &HAD
        byteBuffer(147) = &H6D
        byteBuffer(148) = &HAF
        byteBuffer(149) = &H6F
        byteBuffer(150) = &H6E
        byteBuffer(151) = &HAE
        byteBuffer(152) = &HAA
        byteBuffer(153) = &H6A
        byteBuffer(154) = &H6B
        byteBuffer(155) = &HAB
        byteBuffer(156) = &H69
        byteBuffer(157) = &HA9
        byteBuffer(158) = &HA8
        byteBuffer(159) = &H68
        byteBuffer(160) = &H78
        byteBuffer(161) = &HB8
        byteBuffer(162) = &HB9
        byteBuffer(163) = &H79
        byteBuffer(164) = &HBB
        byteBuffer(165) = &H7B
        byteBuffer(166) = &H7A
        byteBuffer(167) = &HBA
        byteBuffer(168) = &HBE
        byteBuffer(169) = &H7E
        byteBuffer(170) = &H7F
        byteBuffer(171) = &HBF
        byteBuffer(172) = &H7D
        byteBuffer(173) = &HBD
        byteBuffer(174) = &HBC
        byteBuffer(175) = &H7C
        byteBuffer(176) = &HB4
        byteBuffer(177) = &H74
        byteBuffer(178) = &H75
        byteBuffer(179) = &HB5
        byteBuffer(180) = &H77
        byteBuffer(181) = &HB7
        byteBuffer(182) = &HB6
        byteBuffer(183) = &H76
        byteBuffer(184) = &H72
        byteBuffer(185) = &HB2
        byteBuffer(186) = &HB3
        byteBuffer(187) = &H73
        byteBuffer(188) = &HB1
        byteBuffer(189) = &H71
        byteBuffer(190) = &H70
        byteBuffer(191) = &HB0
        byteBuffer(192) = &H50
        byteBuffer(193) = &H90
        byteBuffer(194) = &H91
        byteBuffer(195) = &H51
        byteBuffer(196) = &H93
        byteBuffer(197) = &H53
        byteBuffer(198) = &H52
        byteBuffer(199) = &H92
        byteBuffer(200) = &H96
        byteBuffer(201) = &H56
        byteBuffer(202) = &H57
        byteBuffer(203) = &H97
        byteBuffer(204) = &H55
        byteBuffer(205) = &H95
        byteBuffer(206) = &H94
        byteBuffer(207) = &H54
        byteBuffer(208) = &H9C
        byteBuffer(209) = &H5C
        byteBuffer(210) = &H5D
        byteBuffer(211) = &H9D
        byteBuffer(212) = &H5F
        byteBuffer(213) = &H9F
        byteBuffer(214) = &H9E
        byteBuffer(215) = &H5E
        byteBuffer(216) = &H5A
        byteBuffer(217) = &H9A
        byteBuffer(218) = &H9B
        byteBuffer(219) = &H5B
        byteBuffer(220) = &H99
        byteBuffer(221) = &H59
        byteBuffer(222) = &H58
        byteBuffer(223) = &H98
        byteBuffer(224) = &H88
        byteBuffer(225) = &H48
        byteBuffer(226) = &H49
        byteBuffer(227) = &H89
        byteBuffer(228) = &H4B
        byteBuffer(229) = &H8B
        byteBuffer(230) = &H8A
        byteBuffer(231) = &H4A
        byteBuffer(232) = &H4E
        byteBuffer(233) = &H8E
        byteBuffer(234) = &H8F
        byteBuffer(235) = &H4F
        byteBuffer(236) = &H8D
        byteBuffer(237) = &H4D
        byteBuffer(238) = &H4C
        byteBuffer(239) = &H8C
        byteBuffer(240) = &H44
        byteBuffer(241) = &H84
        byteBuffer(242) = &H85
        byteBuffer(243) = &H45
        byteBuffer(244) = &H87
        byteBuffer(245) = &H47
        byteBuffer(246) = &H46
        byteBuffer(247) = &H86
        byteBuffer(248) = &H82
        byteBuffer(249) = &H42
        byteBuffer(250) = &H43
        byteBuffer(251) = &H83
        byteBuffer(252) = &H41
        byteBuffer(253) = &H81
        byteBuffer(254) = &H80
        byteBuffer(255) = &H40
        byteArrCRCLo = byteBuffer
    End Sub

#End Region


End Module
