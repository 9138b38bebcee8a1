' Talks Modbus RTU to a device over a serial port. Each request builds a frame of address,
' function code, register start, count and any data, then appends the CRC low byte first. It
' clears both port buffers, writes the frame, sleeps for a baud-dependent delay and reads a
' fixed-length reply. Functions given no port use the shared port field. Only
' General_ModBus_Functions_isValidDevice opens a port: it configures it, probes the device ID and
' closes it again, so the other request functions need a port the caller has already opened.
Imports System.IO.Ports
Module General_Modbus_Functions


    ''' <summary>
    ''' USB selects 115200 baud; LED selects 4800 baud and a preamble of zero bytes.
    ''' </summary>
    Enum deviceCommunicationType As Int32
        USB_Communication
        LED_Communication
    End Enum

    ''' <summary>
    ''' isValidDevice compares each value with the 32-bit ID read from input registers 0 and 1.
    ''' </summary>
    Enum device As Int32
        CT425 = &H10001A9
        CT435 = &H10001B3
        CT398 = &H100018E
        CT298 = &H100012A
    End Enum

    ''' <summary>
    ''' Used by every request function whose comPort argument is Nothing.
    ''' </summary>
    Public port As New SerialPort
    Public portArrayList As New ArrayList
    Public validCT435onPortArrayList As New ArrayList
    ' The Modbus address every request goes to.
    Public ConnectedModbusAddress As Int32 = 1

    ''' <summary>
    ''' Reports whether the ID read from the device equals desiredDevice. The port is closed before
    ''' every return, and any exception yields False. Because comPort is ByRef, a caller passing
    ''' Nothing gets the shared port back in its own variable.
    ''' </summary>
    Function General_ModBus_Functions_isValidDevice(ByVal communications As deviceCommunicationType, ByVal desiredDevice As General_Modbus_Functions.device, Optional ByRef comPort As SerialPort = Nothing, Optional ByRef baudRate As Integer = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Boolean
        Dim deviceID As UInt32
        Dim zeroCount As Int32
        Dim zeroArray(9) As Byte
        Dim i As Int32

        If comPort Is Nothing Then
            comPort = port
        End If

        If (comPort.IsOpen) Then
            comPort.Close()
            Threading.Thread.Sleep(50)
        End If


        Try


            Select Case communications
                Case deviceCommunicationType.USB_Communication

                    'Setup the serial port for USB pass-through and open the port
                    comPort.ReadTimeout = 500
                    comPort.BaudRate = 115200
                    comPort.DataBits = 8
                    comPort.StopBits = StopBits.One
                    comPort.Parity = Parity.None
                    comPort.Handshake = Handshake.None
                    comPort.Open()


                Case deviceCommunicationType.LED_Communication

                    comPort.ReadTimeout = 500
                    comPort.WriteTimeout = 2000
                    comPort.BaudRate = 4800
                    comPort.DataBits = 8
                    comPort.StopBits = StopBits.One
                    comPort.Parity = Parity.None
                    comPort.Handshake = Handshake.None
                    comPort.Open()

                    ' At 4800 baud and 10 bits per byte this comes to 720 zero bytes, about 1.5
                    ' seconds of line time, followed by a one-second pause.
                    zeroCount = comPort.BaudRate / 10 * 1.5
                    ReDim zeroArray(zeroCount)
                    For i = 0 To zeroCount
                        zeroArray(i) = &H0
                    Next
                    comPort.Write(zeroArray, 0, zeroCount)
                    Threading.Thread.Sleep(1000)
            End Select

            ' An Integer compared with Nothing is compared with 0, so 0 keeps the rate set above
            ' and any other value replaces it on the open port.
            If (baudRate <> Nothing) Then
                comPort.BaudRate = baudRate
            End If

            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()

            deviceID = General_ModBus_Functions_DetermineID(comPort, modbusAddress)
            comPort.Close()
            ' Int(210000 * baud ^ -0.73) is the millisecond delay used around requests throughout
            ' this module: about 431 ms at 4800 baud and 42 ms at 115200.
            Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))

            ' A failed ID read gives 0, which no device value equals.
            If deviceID = desiredDevice Then
                Return True
            Else
                Return False
            End If


        Catch
            comPort.Close()
            Return False
        End Try


    End Function



    ''' <summary>
    ''' Reads input registers 0 and 1 with function 4 and expects a 9-byte reply: address, function,
    ''' byte count, four data bytes and CRC. Reply byte 3 is the least significant and byte 6 the
    ''' most. Any exception, such as a read timeout, returns 0.
    ''' </summary>
    Function General_ModBus_Functions_DetermineID(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As UInt32
        Dim readArray(10) As Byte
        Dim writeArray(8) As Byte
        Dim CRCValue As Integer
        Dim value As UInt32 'Return Value
        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()


        Try


            writeArray(0) = modbusAddress 'Modbus Address
            writeArray(1) = &H4 'Function Code
            writeArray(2) = &H0 'Start Address
            writeArray(3) = &H0 'Start Address
            writeArray(4) = &H0 'Number of Addresses to Write
            writeArray(5) = &H2
            CRCValue = CRC(writeArray, 6) 'CRC Calculation
            writeArray(6) = LSB(CRCValue)
            writeArray(7) = MSB(CRCValue)

            comPort.Write(writeArray, 0, 8)
            Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
            comPort.Read(readArray, 0, 9)


            value = arrayToUnsigned32(readArray, 3)


        Catch
            value = &H0

        End Try

        Return value

    End Function

    ''' <summary>
    ''' Standard Modbus CRC-16: starts at &amp;HFFFF, XORs in each of the first lbuf bytes and
    ''' shifts right eight times, XORing &amp;HA001 whenever the bit shifted out was 1. Callers
    ''' append the LSB and then the MSB.
    ''' </summary>
    Function CRC(ByVal buf() As Byte, ByVal lbuf As Integer) As Int32

        Dim crclo As Int32 = &HFFFF
        Dim i As Int32, j As Int32, temp As Int32

        For i = 0 To lbuf - 1
            crclo = crclo Xor buf(i) ' xor the data to lo crc
            For j = 1 To 8
                temp = crclo And &H1 ' save lsbit
                ' Dividing the even value by 2 is a right shift by one bit.
                crclo = ((crclo And &HFFFE) / 2) And &H7FFF ' shift crc right 1
                If (temp > 0) Then ' if lsb is high then crc = crc xor polynomial
                    crclo = crclo Xor &HA001
                End If
            Next
        Next
        CRC = crclo
    End Function


    ''' <summary>
    ''' Reads input register 3 and divides it by 1000, with reply byte 4 as the high byte and byte 3
    ''' as the low byte, so bytes E8 03 give 1000 and then 1.0. With no Try block, a read timeout
    ''' reaches the caller as an exception.
    ''' </summary>
    Function readHardwareVersion(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Single
        Dim readArray(10) As Byte
        Dim writeArray(8) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()


        writeArray(0) = modbusAddress 'Modbus Address

        writeArray(1) = &H4 'Function Code
        writeArray(2) = &H0 'Start Address
        writeArray(3) = &H3 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H1
        CRCValue = CRC(writeArray, 6) 'CRC Calculation
        writeArray(6) = LSB(CRCValue)
        writeArray(7) = MSB(CRCValue)

        comPort.Write(writeArray, 0, 8)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 7)

        Return ((Val(readArray(4)) << 8) Or (Val(readArray(3)))) / 1000

    End Function


    ''' <summary>
    ''' Same request and decoding as readHardwareVersion, but for input register 2.
    ''' </summary>
    Function readFirmwareVersion(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Single
        Dim readArray(10) As Byte
        Dim writeArray(8) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()


        writeArray(0) = modbusAddress 'Modbus Address
        writeArray(1) = &H4 'Function Code
        writeArray(2) = &H0 'Start Address
        writeArray(3) = &H2 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H1
        CRCValue = CRC(writeArray, 6) 'CRC Calculation
        writeArray(6) = LSB(CRCValue)
        writeArray(7) = MSB(CRCValue)

        comPort.Write(writeArray, 0, 8)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 7)

        Return ((Val(readArray(4)) << 8) Or (Val(readArray(3)))) / 1000
    End Function


    ''' <summary>
    ''' Requests input registers 4 and 5 and combines reply bytes 3 to 6, with byte 3 as the least
    ''' significant, into the returned Single.
    ''' </summary>
    Function readNumberofNVWrites(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Single
        Dim readArray(10) As Byte
        Dim writeArray(8) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If

        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()


        writeArray(0) = modbusAddress 'Modbus Address
        writeArray(1) = &H4 'Function Code
        writeArray(2) = &H0 'Start Address
        writeArray(3) = &H4 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H2
        CRCValue = CRC(writeArray, 6) 'CRC Calculation
        writeArray(6) = LSB(CRCValue)
        writeArray(7) = MSB(CRCValue)

        comPort.Write(writeArray, 0, 8)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 7)


        Return (Val(readArray(6)) << 24) Or (Val(readArray(5)) << 16) Or (Val(readArray(4)) << 8) Or (Val(readArray(3)))

    End Function

    ''' <summary>
    ''' Writes the value &amp;HA00A to holding register &amp;HFFE5 with function 16, then reads the
    ''' 8-byte reply of address, function, start, count and CRC. The reply is not inspected, and
    ''' False is returned in every case.
    ''' </summary>
    Function softReset(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Boolean
        Dim readArray(10) As Byte
        Dim writeArray(11) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()

        writeArray(0) = modbusAddress 'Modbus Address
        writeArray(1) = &H10 'Function Code
        writeArray(2) = &HFF 'Start Address
        writeArray(3) = &HE5 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H1
        ' Byte count, then the two data bytes. softReset, writeToFlash, haltCommunicationsMode and
        ' enterBootloader differ only in this last data byte, from &HA to &HD.
        writeArray(6) = &H2
        writeArray(7) = &HA0
        writeArray(8) = &HA
        CRCValue = CRC(writeArray, 9) 'CRC Calculation
        writeArray(9) = LSB(CRCValue)
        writeArray(10) = MSB(CRCValue)

        comPort.Write(writeArray, 0, 11)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 8)

        Return False
    End Function

    ''' <summary>
    ''' Sends &amp;HA00B to the same register, pausing for the baud-dependent delay both before and
    ''' after the write; always returns False.
    ''' </summary>
    Function writeToFlash(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Boolean
        Dim readArray(10) As Byte
        Dim writeArray(11) As Byte
        Dim CRCValue As Integer

        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()

        writeArray(0) = modbusAddress 'Modbus Address
        writeArray(1) = &H10 'Function Code
        writeArray(2) = &HFF 'Start Address
        writeArray(3) = &HE5 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H1
        writeArray(6) = &H2
        writeArray(7) = &HA0
        writeArray(8) = &HB
        CRCValue = CRC(writeArray, 9) 'CRC Calculation
        writeArray(9) = LSB(CRCValue)
        writeArray(10) = MSB(CRCValue)

        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))


        comPort.Write(writeArray, 0, 11)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 8)

        Return False
    End Function

    ''' <summary>
    ''' Sends &amp;HA00C to the same register. If any step throws, the Catch swallows it and the
    ''' function ends without a Return, which yields the Boolean default False, the same value as
    ''' the normal path.
    ''' </summary>
    Function haltCommunicationsMode(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Boolean
        Dim readArray(10) As Byte
        Dim writeArray(11) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If

        Try


            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()

            writeArray(0) = modbusAddress 'Modbus Address
            writeArray(1) = &H10 'Function Code
            writeArray(2) = &HFF 'Start Address
            writeArray(3) = &HE5 'Start Address
            writeArray(4) = &H0 'Number of Addresses to Write
            writeArray(5) = &H1
            writeArray(6) = &H2
            writeArray(7) = &HA0
            writeArray(8) = &HC
            CRCValue = CRC(writeArray, 9) 'CRC Calculation
            writeArray(9) = LSB(CRCValue)
            writeArray(10) = MSB(CRCValue)
            Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
            comPort.Write(writeArray, 0, 11)
            Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
            comPort.Read(readArray, 0, 8)



            Return False

        Catch
        End Try


    End Function


    ''' <summary>
    ''' Sends &amp;HA00D to the same register. Returns False when the reply echoes the request
    ''' header and has a valid CRC, and True otherwise, including when missing bytes leave zeros in
    ''' the buffer.
    ''' </summary>
    Function enterBootloader(Optional ByVal comPort As SerialPort = Nothing, Optional ByRef modbusAddress As Int32 = 1) As Boolean
        Dim readArray(10) As Byte
        Dim writeArray(11) As Byte
        Dim CRCValue As Integer


        If comPort Is Nothing Then
            comPort = port
        End If
        comPort.DiscardInBuffer()
        comPort.DiscardOutBuffer()

        writeArray(0) = modbusAddress 'Modbus Address
        writeArray(1) = &H10 'Function Code
        writeArray(2) = &HFF 'Start Address
        writeArray(3) = &HE5 'Start Address
        writeArray(4) = &H0 'Number of Addresses to Write
        writeArray(5) = &H1
        writeArray(6) = &H2
        writeArray(7) = &HA0
        writeArray(8) = &HD
        CRCValue = CRC(writeArray, 9) 'CRC Calculation
        writeArray(9) = LSB(CRCValue)
        writeArray(10) = MSB(CRCValue)

        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Write(writeArray, 0, 11)
        Threading.Thread.Sleep(Int(210000 * comPort.BaudRate ^ (-0.73)))
        comPort.Read(readArray, 0, 8)

        ' Compares the echoed header against the request and checks the reply's CRC.
        If (readArray(0) = modbusAddress And readArray(1) = &H10 And readArray(2) = &HFF And readArray(3) = &HE5 And readArray(4) = &H0 And readArray(5) = &H1 And isValidCRC(readArray, 8)) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' length counts the whole frame including its two CRC bytes. For an 8-byte reply, the CRC of
    ''' bytes 0 to 5 must match byte 6 as the low byte and byte 7 as the high byte.
    ''' </summary>
    Function isValidCRC(ByVal inputArray() As Byte, ByVal length As Int32) As Boolean
        Dim valueTemp As Int32

        valueTemp = CRC(inputArray, length - 2)
        If (LSB(valueTemp) <> inputArray(length - 2)) Or (MSB(valueTemp) <> inputArray(length - 1)) Then
            Return False
        Else
            Return True
        End If


    End Function


End Module
