''' <summary>
''' Converts between device byte layouts and .NET numbers, and holds the shared configArray image
''' that the write helpers fill. Integer helpers use little-endian order, with the lowest-addressed
''' byte as the least significant. Floats travel as four reversed bytes.
''' ModbusByteArraytoSingleValue reverses them, formats them as eight hex digits and parses that
''' with ConvertHexStringToSingle. SingleValuetoModbusByteArray runs the chain backwards through
''' Single_to_IEEE754, SplitStringtoHexBytes and ReverseByteArray. Both float paths convert
''' Fahrenheit only when the units and number type ask for it, so writing then reading with the same
''' arguments returns the original value.
''' </summary>
Module Data_Conversion_Functions


    ''' <summary>
    ''' Temperature converts with scale and offset, DeltaTemperature with the 1.8 scale only, and
    ''' Number passes through unchanged.
    ''' </summary>
    Enum numberType As Integer
        Number
        DeltaTemperature
        Temperature
    End Enum


    Enum tempUnits As Integer
        C
        F
    End Enum

    ''' <summary>
    ''' Indices run from 0 to 1000; the write helpers throw IndexOutOfRangeException if the copied
    ''' bytes would pass index 1000.
    ''' </summary>
    Public configArray(1000) As Byte


    ''' <summary>
    ''' array(startingAddress) is the least significant byte, so bytes 78 56 34 12 give
    ''' &amp;H12345678.
    ''' </summary>
    Function arrayToUnsigned32(ByVal array() As Byte, ByVal startingAddress As Integer) As UInt32

        Dim value As UInt32
        value = (Val(array(startingAddress + 3)) << 24) Or (Val(array(startingAddress + 2)) << 16) Or (Val(array(startingAddress + 1)) << 8) Or (Val(array(startingAddress + 0)))
        Return value

    End Function


    Function arrayToUnsigned16(ByVal array() As Byte, ByVal startingAddress As Integer) As UInt16

        Dim value As UInt16
        value = (Val(array(startingAddress + 1)) << 8) Or (Val(array(startingAddress + 0)))
        Return value

    End Function


    ''' <summary>
    ''' Bytes FE FF give &amp;HFFFE; because the high byte is 128 or more, sign extension turns it
    ''' into -2.
    ''' </summary>
    Function arrayToSigned16(ByVal array() As Byte, ByVal startingPoint As Integer) As Int32
        Dim a1 As Int32
        Dim a2 As Int32
        Dim value As Int32

        a1 = array(startingPoint + 1) : a2 = array(startingPoint)
        value = (a1 << 8) Or a2

        If a1 >= 128 Then
            value = value Or &HFFFF0000 'Sign Extension
        End If

        Return value
    End Function


    ''' <summary>
    ''' No separate sign extension is needed here, because shifting the top byte into bit 31 makes
    ''' any top byte of 128 or more give a negative result.
    ''' </summary>
    Function arrayToSigned32(ByVal array() As Byte, ByVal startingPoint As Integer) As Int32

        Dim a1 As Int32
        Dim a2 As Int32
        Dim a3 As Int32
        Dim a4 As Int32
        Dim value As Int32

        a1 = (array(startingPoint + 3))
        a2 = (array(startingPoint + 2))
        a3 = (array(startingPoint + 1))
        a4 = (array(startingPoint))

        value = (a1 << 24) Or (a2 << 16) Or (a3 << 8) Or (a4)
        Return value
    End Function


    ''' <summary>
    ''' Bytes 00 00 20 41 reverse to 41 20 00 00, become "41200000" and parse as 10.0; with
    ''' Temperature and F the value is returned as 50.
    ''' </summary>
    Function ModbusByteArraytoSingleValue(ByVal Array() As Byte, ByVal startaddress As Integer, ByVal type As numberType, ByVal units As tempUnits) As Single
        Dim byteArrayTemp(3) As Byte
        Dim hexValueTemp As String
        byteArrayTemp = ReverseByteArray(Array, startaddress)
        hexValueTemp = Byte_to_String(byteArrayTemp)
        Return ConvertHexStringToSingle(hexValueTemp, type, units)
    End Function

    ''' <summary>
    ''' Fahrenheit is turned into Celsius first, so 50 with Temperature and F becomes 10, then hex
    ''' "41200000", then bytes 41 20 00 00, and finally 00 00 20 41.
    ''' </summary>
    Function SingleValuetoModbusByteArray(ByVal singleValue As Single, ByVal type As numberType, ByVal units As tempUnits) As Byte()
        Dim byteArrayTemp(3) As Byte
        Dim hexValueTemp As String


        If units = tempUnits.F Then
            If type = numberType.DeltaTemperature Then
                singleValue = singleValue / 1.8
            ElseIf type = numberType.Temperature Then
                singleValue = (singleValue - 32) / 1.8
            End If
        End If

        hexValueTemp = Single_to_IEEE754(singleValue)
        byteArrayTemp = SplitStringtoHexBytes(hexValueTemp)
        byteArrayTemp = ReverseByteArray(byteArrayTemp, 0)
        Return byteArrayTemp
    End Function

    Function LSB(ByVal Input As Integer) As Byte
        Return Input And &HFF
    End Function

    Function MSB(ByVal Input As Integer) As Byte
        Return (Input And &HFF00) >> 8
    End Function


    ''' <summary>
    ''' Walks the BitConverter bytes from the last index down, which puts the most significant byte
    ''' first. Padding each one-digit Hex result keeps eight digits, so 10.0 gives "41200000" rather
    ''' than "412000".
    ''' </summary>
    Function Single_to_IEEE754(ByVal number As Single) As String

        Dim outputstring As String = ""

        Dim data() As Byte = BitConverter.GetBytes(number)

        For i = data.GetUpperBound(0) To 0 Step -1
            If Hex(data(i)).Length = 1 Then
                outputstring = outputstring & "0"
            End If
            outputstring = outputstring & Hex(data(i))
        Next

        Return outputstring

    End Function

    ''' <summary>
    ''' Digit pairs at offsets 6, 4, 2 and 0 fill bytes 0 to 3, reversing the string into the order
    ''' that BitConverter.ToSingle reads. A string shorter than eight characters, or one with a
    ''' non-hex digit, returns Single.NaN.
    ''' </summary>
    Function ConvertHexStringToSingle(ByVal hexValue As String, ByVal type As numberType, ByVal units As tempUnits) As Single

        Try
            Dim counter = 0
            Dim bytes(3) As Byte
            Dim value As Single
            For index As Integer = 6 To 0 Step -2
                bytes(counter) = Byte.Parse(hexValue.Substring(index, 2), System.Globalization.NumberStyles.HexNumber)
                counter += 1
            Next

            value = BitConverter.ToSingle(bytes, 0)

            If (units = tempUnits.F) Then
                If (type = numberType.Temperature) Then
                    value = (1.8 * value) + 32.0
                ElseIf (type = numberType.DeltaTemperature) Then
                    value = (1.8 * value)
                End If
            End If

            Return value
        Catch ex As Exception
            Return Single.NaN
        End Try


    End Function

    Function SplitStringtoHexBytes(ByVal hexString As String) As Byte()
        Dim Output(3) As Byte
        Output(0) = Convert.ToByte(hexString.Substring(0, 2), 16)
        Output(1) = Convert.ToByte(hexString.Substring(2, 2), 16)
        Output(2) = Convert.ToByte(hexString.Substring(4, 2), 16)
        Output(3) = Convert.ToByte(hexString.Substring(6, 2), 16)
        Return Output
    End Function

    Function ReverseByteArray(ByVal inputByte() As Byte, ByVal startingAddress As Integer) As Byte()
        Dim ReturnedReverseByteArray(3) As Byte
        ReturnedReverseByteArray(0) = inputByte(startingAddress + 3)
        ReturnedReverseByteArray(1) = inputByte(startingAddress + 2)
        ReturnedReverseByteArray(2) = inputByte(startingAddress + 1)
        ReturnedReverseByteArray(3) = inputByte(startingAddress + 0)
        Return ReturnedReverseByteArray
    End Function

    Function Byte_to_String(ByVal inputByte() As Byte) As String
        Return BitConverter.ToString(inputByte).Replace("-", "")
    End Function

    Function Write_4_bytes_toConfigArray(ByVal startingAddress As Integer, ByVal Array() As Byte) As Integer
        Dim i As Integer
        For i = 0 To 3
            configArray(startingAddress + i) = Array(i)
        Next
        Return 0
    End Function

    Function Write_2_bytes_toConfigArray(ByVal startingAddress As Integer, ByVal Array() As Byte) As Integer
        Dim i As Integer
        For i = 0 To 1
            configArray(startingAddress + i) = Array(i)
        Next
        Return 0
    End Function

    ''' <summary>
    ''' BitConverter gives the least significant byte first on little-endian hosts, which is the
    ''' order arrayToUnsigned32 reads back.
    ''' </summary>
    Function Unsigned32_to_ByteArray(ByVal integerValue As UInteger) As Byte()
        Return BitConverter.GetBytes(integerValue)
    End Function


    Function Unsigned16_to_ByteArray(ByVal integerValue As UInt16) As Byte()
        Return BitConverter.GetBytes(integerValue)
    End Function

    Function Signed16_to_ByteArray(ByVal integerValue As Int16) As Byte()
        Return BitConverter.GetBytes(integerValue)

    End Function


    'Return values:
    ' 0 = no error
    Function FormatNumericUpDown(ByVal sender As System.Object, Optional ByVal maxNumberofZeros As Integer = 50)

        ' Sets DecimalPlaces to the number of digits after the point in the current value, capped
        ' at maxNumberofZeros. The '#' format drops trailing zeros, so 12.500 formats as "12.5".
        Dim ctrl As NumericUpDown = DirectCast(sender, NumericUpDown)
        Dim value As String = ctrl.Value.ToString("##################################################.##################################################")
        Dim index As Integer

        index = InStrRev(value, ".") 'Get index of decimal point. Zero if not found

        ' Without a point, one decimal place is still shown. Otherwise the length minus the
        ' 1-based position of the point counts the decimals, so "12.345" gives 6 - 3 = 3.
        If index = 0 Then
            index = 1
        Else
            index = value.Length - index
        End If

        If index > maxNumberofZeros Then
            ctrl.DecimalPlaces = maxNumberofZeros
            Return 0
        End If

        ctrl.DecimalPlaces = index
        Return 0
    End Function

End Module
