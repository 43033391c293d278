' Stand-in for the tester's two controllers on the serial line: a Modbus RTU slave on standard
' input and output (socat joins them to a pty). Address 1 heats and measures the temperatures,
' address 2 reads the stirring force and switches the motor. Function 3 reads one register,
' function 6 writes one; a request with a bad CRC gets no reply.
' The model: the heater moves from 21.0 degrees toward its set point at up to 1 degree a second; a
' sample cures while the motor runs, its force 5.0 % for the first 20 s, then rising by 1 % a
' second; the probe follows the heater, and from 20 s on an exotherm lifts it by up to 30 degrees
' and lets it fall again; a switch-on after more than a minute off starts a fresh sample.
' "--speed N" runs the model's clock N times faster.
Module Device

    Const Ambient As Double = 21.0

    Private ReadOnly regs1 As New Dictionary(Of Integer, Integer) From {{1, 210}, {21, 0}, {84, 0}}
    Private ReadOnly regs2 As New Dictionary(Of Integer, Integer) From {{1, 0}, {21, 0}, {55, 1}}
    Private ReadOnly clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
    Private dblSpeed As Double = 1
    Private dblLast As Double                   ' model seconds at the last update
    Private dblHeater As Double = Ambient
    Private dblSampleStart As Double = -1       ' model seconds when the sample started, -1: none
    Private dblCured As Double                  ' model seconds the motor ran on this sample
    Private dblMotorOff As Double               ' model seconds when the motor went off

    Sub Main(ByVal args As String())
        If args.Length = 2 AndAlso args(0) = "--speed" Then dblSpeed = Double.Parse(args(1), Globalization.CultureInfo.InvariantCulture)
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim frame As New List(Of Byte)
        Dim chunk(255) As Byte
        Dim lastByte As Long
        Do
            Dim n As Integer = input.Read(chunk, 0, chunk.Length)
            If n <= 0 Then Exit Do
            ' A pause of more than 50 ms ends a frame, as the silence between RTU frames does.
            If clock.ElapsedMilliseconds - lastByte > 50 Then frame.Clear()
            lastByte = clock.ElapsedMilliseconds
            frame.AddRange(chunk.Take(n))
            If frame.Count >= 8 Then
                Dim reply As Byte() = Answer(frame.Take(8).ToArray())
                frame.Clear()
                If reply IsNot Nothing Then
                    output.Write(reply, 0, reply.Length)
                    output.Flush()
                End If
            End If
        Loop
    End Sub

    Function Crc(ByVal data As Byte(), ByVal intCount As Integer) As Integer
        Dim intCrc As Integer = &HFFFF
        For i As Integer = 0 To intCount - 1
            intCrc = intCrc Xor data(i)
            For b As Integer = 1 To 8
                intCrc = If((intCrc And 1) = 1, (intCrc >> 1) Xor &HA001, intCrc >> 1)
            Next
        Next
        Return intCrc
    End Function

    Function WithCrc(ByVal data As Byte()) As Byte()
        Dim intCrc As Integer = Crc(data, data.Length)
        Return data.Concat({CByte(intCrc And &HFF), CByte(intCrc >> 8)}).ToArray()
    End Function

    Function Answer(ByVal req As Byte()) As Byte()
        If Crc(req, 8) <> 0 Then Return Nothing
        Dim regs As Dictionary(Of Integer, Integer) = If(req(0) = 1, regs1, If(req(0) = 2, regs2, Nothing))
        If regs Is Nothing Then Return Nothing
        Dim intReg As Integer = req(2) * 256 + req(3)
        Dim intValue As Integer = req(4) * 256 + req(5)
        Update()
        If req(1) = 6 Then
            If req(0) = 2 AndAlso intReg = 55 Then SwitchMotor(intValue = 0)
            regs(intReg) = intValue
            Return req
        ElseIf req(1) = 3 Then
            Dim intRead As Integer = Read(req(0), intReg) And &HFFFF
            Return WithCrc({req(0), CByte(3), CByte(2), CByte(intRead >> 8), CByte(intRead And &HFF)})
        End If
        Return Nothing
    End Function

    Function MotorOn() As Boolean
        Return regs2(55) = 0
    End Function

    Sub SwitchMotor(ByVal bolOn As Boolean)
        Dim dblNow As Double = ModelSeconds()
        If bolOn And Not MotorOn() Then
            If dblSampleStart < 0 Or dblNow - dblMotorOff > 60 Then
                dblSampleStart = dblNow
                dblCured = 0
            End If
        ElseIf Not bolOn And MotorOn() Then
            dblMotorOff = dblNow
        End If
    End Sub

    Function ModelSeconds() As Double
        Return clock.Elapsed.TotalSeconds * dblSpeed
    End Function

    ' Moves the heater and the cure on by the model time since the last request.
    Sub Update()
        Dim dblNow As Double = ModelSeconds()
        Dim dt As Double = dblNow - dblLast
        dblLast = dblNow
        Dim dblTarget As Double = Math.Max(regs1(1) / 10.0, Ambient)
        dblHeater += Math.Max(-dt, Math.Min(dt, dblTarget - dblHeater))
        If MotorOn() And dblSampleStart >= 0 Then dblCured += dt
    End Sub

    Function Force() As Double
        If Not MotorOn() Or dblSampleStart < 0 Then Return 0
        Return If(dblCured < 20, 5.0, 5.0 + (dblCured - 20))
    End Function

    Function Probe() As Double
        If dblSampleStart < 0 Then Return dblHeater
        Dim u As Double = ModelSeconds() - dblSampleStart - 20
        If u <= 0 Then Return dblHeater
        Return dblHeater + 30 * (u / 30) * Math.Exp(1 - u / 30)
    End Function

    Function Read(ByVal intAdr As Integer, ByVal intReg As Integer) As Integer
        Dim bolHeating As Boolean = dblHeater < regs1(1) / 10.0
        If intAdr = 1 Then
            Select Case intReg
                Case 128 : Return CInt(dblHeater * 10)
                Case 136 : Return CInt(Probe() * 10)
                Case 133 : Return If(dblHeater > regs1(1) / 10.0 + 10, &H4, 0) Or If(bolHeating, &H2000, &H400)
            End Select
            Return If(regs1.ContainsKey(intReg), regs1(intReg), 0)
        End If
        Select Case intReg
            Case 128
                Dim intCorr As Integer = regs2(21)
                If intCorr > 32767 Then intCorr -= 65536
                Return CInt(Force() * 10) + intCorr
            Case 133 : Return If(MotorOn(), 0, &H400)
        End Select
        Return If(regs2.ContainsKey(intReg), regs2(intReg), 0)
    End Function

End Module
