' Stand-in for the CT435 temperature controller. It answers Modbus RTU frames for its own address
' on a serial device (one end of a socat pseudo-terminal pair), and prints one
' line for each request it answers.
' Usage: CT435.exe device [address] [input 1 °C] [input 2 °C] [output 1 %] [output 2 %]
Imports System.Globalization
Imports System.IO.Ports

Module CT435
    ' Seconds of each autotune phase: ramping up, then tuning.
    Const PhaseSeconds As Single = 2

    Dim port As SerialPort
    Dim address As Integer = 1
    Dim config(195) As Byte
    Dim calibration(31) As Byte
    Dim temperature1 As Single = 21.5
    Dim temperature2 As Single = 23.25
    Dim duty1 As Single = 40
    Dim duty2 As Single = 0
    Dim flashWrites As UInteger
    Dim inBootloader As Boolean
    Dim tuneOutput As Integer
    Dim tuneStart As DateTime

    Sub Main(ByVal args As String())
        If args.Length > 1 Then address = CInt(args(1))
        If args.Length > 2 Then temperature1 = Single.Parse(args(2), CultureInfo.InvariantCulture)
        If args.Length > 3 Then temperature2 = Single.Parse(args(3), CultureInfo.InvariantCulture)
        If args.Length > 4 Then duty1 = Single.Parse(args(4), CultureInfo.InvariantCulture)
        If args.Length > 5 Then duty2 = Single.Parse(args(5), CultureInfo.InvariantCulture)
        SetDefaults()
        port = New SerialPort(args(0), 115200, Parity.None, 8, StopBits.One)
        port.Open()
        Console.WriteLine("CT435 stand-in at address {0} on {1}", address, args(0))
        Do
            Answer(ReadFrame())
        Loop
    End Sub

    Sub SetDefaults()
        config(8) = 1 'Input 2 PT1000
        For o = 0 To 76 Step 76
            config(20 + o) = If(o = 0, 1, 3) 'PID, Alarm
            config(16 + o) = If(o = 0, 0, 1)
            SetSingle(24 + o, If(o = 0, 50, 80))
            SetSingle(28 + o, 1)
            SetSingle(36 + o, 2)
            SetSingle(40 + o, 0.5)
            SetSingle(44 + o, 1)
            SetSingle(68 + o, 2)
            SetSingle(72 + o, 50)
            SetSingle(76 + o, 100)
            SetUnsigned(84 + o, 1000)
            SetUnsigned(88 + o, 100)
        Next
        config(172) = address
        Text.Encoding.ASCII.GetBytes("CT435 Stand-in      ", 0, 20, config, 176)
    End Sub

    ' A frame is as long as its function says: 8 bytes for 3 and 4, header, data and CRC for 16.
    Function ReadFrame() As Byte()
        Dim frame As New List(Of Byte)
        Dim length As Integer = 8
        port.ReadTimeout = SerialPort.InfiniteTimeout
        frame.Add(CByte(port.ReadByte()))
        port.ReadTimeout = 100
        Try
            Do While frame.Count < length
                frame.Add(CByte(port.ReadByte()))
                If frame.Count = 7 AndAlso frame(1) = &H10 Then length = 9 + frame(6)
            Loop
        Catch ex As TimeoutException
        End Try
        Return frame.ToArray()
    End Function

    Sub Answer(ByVal frame As Byte())
        ' Frames for address 0 are dropped here, while a Modbus RTU device carries out a write
        ' broadcast to address 0 without replying.
        If inBootloader OrElse frame.Length < 8 OrElse frame(0) <> address OrElse CRC(frame, frame.Length - 2) <> BitConverter.ToUInt16(frame, frame.Length - 2) Then Return
        Dim start As Integer = frame(2) * 256 + frame(3)
        Dim count As Integer = frame(4) * 256 + frame(5)
        ' A function code other than 3, 4 or 16 gets no reply in this stub, where a Modbus server
        ' answers with exception code 1 (illegal function).
        Select Case frame(1)
            Case &H3
                ' A read past the last register gets no reply here, unlike a Modbus server, which
                ' answers with exception code 2 (illegal data address).
                If start + count > 98 Then Return
                Send(frame, config, start, count)
                Console.WriteLine("address {0}: read configuration registers {1} to {2}", address, start, start + count - 1)
            Case &H4
                If start + count > 16 Then Return
                Send(frame, Inputs(), start, count)
                Console.WriteLine("address {0}: read input registers {1} to {2}", address, start, start + count - 1)
            Case &H10
                ' The byte count in frame(6) is not checked against twice the register count,
                ' which a Modbus server checks before it writes.
                Dim data(frame(6) - 1) As Byte
                Array.Copy(frame, 7, data, 0, data.Length)
                If start = &HFFE4 Then
                    Array.Copy(data, calibration, Math.Min(data.Length, 32))
                    Console.WriteLine("address {0}: calibration {1}", address, String.Join(" ", Enumerable.Range(0, 8).Select(Function(i) BitConverter.ToSingle(calibration, 4 * i))))
                ElseIf start = &HFFE5 Then
                    Command(frame, data(0) * 256 + data(1))
                    Return
                ElseIf start + count <= 98 Then
                    Array.Copy(data, 0, config, start * 2, data.Length)
                    Console.WriteLine("address {0}: wrote configuration registers {1} to {2}: {3}", address, start, start + count - 1, BitConverter.ToString(data))
                    Configured()
                Else
                    Return
                End If
                Echo(frame)
        End Select
    End Sub

    Sub Command(ByVal frame As Byte(), ByVal value As Integer)
        Echo(frame)
        Select Case value
            Case &HA00A
                Console.WriteLine("address {0}: soft reset", address)
            Case &HA00B
                flashWrites += 1UI
                Console.WriteLine("address {0}: write to flash ({1})", address, flashWrites)
            Case &HA00C
                Console.WriteLine("address {0}: halt communications", address)
            Case &HA00D
                inBootloader = True
                Console.WriteLine("address {0}: bootloader, no more answers", address)
        End Select
    End Sub

    ' After a configuration write: the new address, and an autotune started or stopped by its flag.
    Sub Configured()
        If config(172) >= 1 AndAlso config(172) <= 247 Then address = config(172)
        If tuneOutput = 0 Then
            For output = 1 To 2
                If config(52 + (output - 1) * 76) = 1 Then
                    tuneOutput = output
                    tuneStart = Now
                    Console.WriteLine("address {0}: autotune of output {1} started", address, output)
                    Exit For
                End If
            Next
        ElseIf config(52 + (tuneOutput - 1) * 76) = 0 Then
            Console.WriteLine("address {0}: autotune of output {1} cancelled", address, tuneOutput)
            tuneOutput = 0
        End If
    End Sub

    ' 0 none, 1 ramping up, 2 tuning; at the end Ku, Tu and the Classic PID gains are stored.
    Function TuneState() As Integer
        If tuneOutput = 0 Then Return 0
        Dim elapsed As Double = (Now - tuneStart).TotalSeconds
        If elapsed < PhaseSeconds Then Return 1
        If elapsed < 2 * PhaseSeconds Then Return 2
        Dim o As Integer = (tuneOutput - 1) * 76
        Dim ku As Single = 4 * (GetSingle(76 + o) / 10) / (Math.PI * GetSingle(68 + o))
        Dim kp As Single = ku * 0.6
        SetSingle(60 + o, ku)
        SetSingle(64 + o, PhaseSeconds)
        SetSingle(36 + o, kp)
        SetSingle(40 + o, 2 * kp / PhaseSeconds)
        SetSingle(44 + o, kp * PhaseSeconds / 8)
        config(52 + o) = 0
        Console.WriteLine("address {0}: autotune of output {1} done, Ku {2}, Tu {3}", address, tuneOutput, ku, PhaseSeconds)
        tuneOutput = 0
        Return 0
    End Function

    Function Inputs() As Byte()
        Dim image As New List(Of Byte)
        image.AddRange(BitConverter.GetBytes(&H10001B3UI))
        image.AddRange(BitConverter.GetBytes(CUShort(1500))) 'firmware 1.5
        image.AddRange(BitConverter.GetBytes(CUShort(2000))) 'hardware 2.0
        image.AddRange(BitConverter.GetBytes(flashWrites))
        image.AddRange(BitConverter.GetBytes(temperature1))
        image.AddRange(BitConverter.GetBytes(temperature2))
        image.AddRange(BitConverter.GetBytes(CUInt(duty1 * 10)))
        image.AddRange(BitConverter.GetBytes(CUInt(duty2 * 10)))
        image.AddRange(BitConverter.GetBytes(CUInt(TuneState())))
        Return image.ToArray()
    End Function

    Sub Send(ByVal frame As Byte(), ByVal registers As Byte(), ByVal start As Integer, ByVal count As Integer)
        Dim reply(4 + count * 2) As Byte
        reply(0) = frame(0)
        reply(1) = frame(1)
        reply(2) = CByte(count * 2)
        Array.Copy(registers, start * 2, reply, 3, count * 2)
        Write(reply)
    End Sub

    Sub Echo(ByVal frame As Byte())
        Dim reply(7) As Byte
        Array.Copy(frame, reply, 6)
        Write(reply)
    End Sub

    ' Appends the CRC, low byte first, and sends the frame in one write.
    Sub Write(ByVal reply As Byte())
        BitConverter.GetBytes(CUShort(CRC(reply, reply.Length - 2))).CopyTo(reply, reply.Length - 2)
        port.Write(reply, 0, reply.Length)
    End Sub

    Function CRC(ByVal buf As Byte(), ByVal length As Integer) As Integer
        Dim value As Integer = &HFFFF
        For i = 0 To length - 1
            value = value Xor buf(i)
            For j = 1 To 8
                value = If((value And 1) = 1, (value >> 1) Xor &HA001, value >> 1)
            Next
        Next
        Return value
    End Function

    Function GetSingle(ByVal index As Integer) As Single
        Return BitConverter.ToSingle(config, index)
    End Function

    Sub SetSingle(ByVal index As Integer, ByVal value As Single)
        BitConverter.GetBytes(value).CopyTo(config, index)
    End Sub

    Sub SetUnsigned(ByVal index As Integer, ByVal value As UInteger)
        BitConverter.GetBytes(value).CopyTo(config, index)
    End Sub
End Module
