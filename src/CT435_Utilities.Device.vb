Partial Public Class CT435_Utilities

    'These fonts need to be here because they are used by the routine to display errors
    'But then used again be the update tab. This feels overkill but it is what we are doing for the moment
    Dim BoldTab As New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
    Dim Tab As New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular)

    Private DeviceConnected As Boolean = False
    Private AdvancedUser As Boolean = False
    Dim dataCollection_FirstRunThrough As Boolean = True

    Dim oConfigArray As New clsConfigArray

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False this call comes from the finalizer, so other managed objects
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' The control of output n named prefix & "Output" & n, found by name as Graph finds its own.
    Private Function OutputControl(ByVal prefix As String, ByVal output As Integer) As Object
        Return Me.Controls.Find(prefix & "Output" & output.ToString, True)(0)
    End Function

    ''' <summary>
    ''' Sends one request to ConnectedModbusAddress: function, start register and register count,
    ''' then the byte count and data where there are any. It waits as the module's functions do and
    ''' reads a reply of replyLength bytes.
    ''' </summary>
    Private Function Transact(ByVal functionCode As Byte, ByVal start As Integer, ByVal count As Integer, ByVal data() As Byte, ByVal replyLength As Integer) As Byte()
        Dim writeArray(If(data Is Nothing, 7, 8 + data.Length)) As Byte
        Dim reply(replyLength - 1) As Byte
        Dim CRCValue As Integer

        writeArray(0) = ConnectedModbusAddress 'Modbus Address
        writeArray(1) = functionCode 'Function Code
        writeArray(2) = MSB(start) 'Start Address
        writeArray(3) = LSB(start) 'Start Address
        writeArray(4) = MSB(count) 'Number of Registers
        writeArray(5) = LSB(count)
        If data IsNot Nothing Then
            writeArray(6) = data.Length 'Byte Count
            data.CopyTo(writeArray, 7)
        End If
        CRCValue = CRC(writeArray, writeArray.Length - 2) 'CRC Calculation
        writeArray(writeArray.Length - 2) = LSB(CRCValue)
        writeArray(writeArray.Length - 1) = MSB(CRCValue)

        port.DiscardInBuffer()
        port.DiscardOutBuffer()
        port.Write(writeArray, 0, writeArray.Length)
        Threading.Thread.Sleep(Int(210000 * port.BaudRate ^ (-0.73)))
        port.Read(reply, 0, replyLength)
        Return reply
    End Function

    ''' <summary>
    ''' Reads holding registers 0 to 97 into configArray and sets every page from them. Each
    ''' control's handler rewrites its slot as its value lands, so values come from the reply.
    ''' </summary>
    Friend Sub ReadConfiguration()
        Dim reply() As Byte = Transact(&H3, 0, 98, Nothing, 201)
        Dim cfg(195) As Byte
        Dim o As Integer

        If Not isValidCRC(reply, 201) Then Exit Sub

        Array.Copy(reply, 3, cfg, 0, 196)
        Array.Copy(cfg, configArray, 196)

        ' units first, so the scale combo raises no unit-change box.
        units = cfg(168)
        cboTempScale.SelectedIndex = cfg(168)
        txtDeviceName.Text = System.Text.Encoding.ASCII.GetString(cfg, 176, 20)
        numModbusAddress.Value = cfg(172)
        txtInput1.Text = If(cfg(0) = 0, "PT100", "PT1000")
        txtInput2.Text = If(cfg(8) = 0, "PT100", "PT1000")
        numOffset1.Value = ModbusByteArraytoSingleValue(cfg, 4, numberType.DeltaTemperature, units)
        numOffset2.Value = ModbusByteArraytoSingleValue(cfg, 12, numberType.DeltaTemperature, units)

        For output = 1 To 2
            o = (output - 1) * 76
            OutputControl("cboFunction", output).SelectedIndex = cfg(20 + o)
            OutputControl("cboSource", output).SelectedIndex = cfg(16 + o)
            OutputControl("cboReverseActing", output).SelectedIndex = cfg(32 + o)
            OutputControl("cboOverUnder", output).SelectedIndex = cfg(48 + o)
            OutputControl("numSetpoint", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 24 + o, numberType.Temperature, units))
            OutputControl("numHysteresis", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 28 + o, numberType.DeltaTemperature, units))
            ' The minimum drops first, so the limits the two handlers set let both new values in.
            OutputControl("numMinDutyCycle", output).Value = 0
            OutputControl("numMaxDutyCycle", output).Value = CDec(arrayToUnsigned32(cfg, 84 + o) / 10)
            OutputControl("numMinDutyCycle", output).Value = CDec(arrayToUnsigned32(cfg, 80 + o) / 10)
            OutputControl("numSampleTime", output).Value = CDec(arrayToUnsigned32(cfg, 88 + o))
            ' Ku and Tu before the method, and the method before the gains its rule would overwrite.
            OutputControl("numKu", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 60 + o, numberType.Number, units))
            OutputControl("numTu", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 64 + o, numberType.Number, units))
            OutputControl("cboAutotuneType", output).SelectedIndex = cfg(56 + o)
            OutputControl("numKp", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 36 + o, numberType.Number, units))
            OutputControl("numKi", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 40 + o, numberType.Number, units))
            OutputControl("numKd", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 44 + o, numberType.Number, units))
            OutputControl("numAutotuneBand", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 68 + o, numberType.Number, units))
            OutputControl("numAutotuneOutputStep", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 76 + o, numberType.Number, units) / 10)
            OutputControl("numIntendedSetpoint", output).Value = CDec(ModbusByteArraytoSingleValue(cfg, 72 + o, numberType.Temperature, units))
        Next
    End Sub

    ''' <summary>
    ''' Writes configArray(0 to 195) to holding register 0 in one function 16 frame and reads its
    ''' 8-byte echo.
    ''' </summary>
    Friend Sub WriteConfiguration()
        Dim data(195) As Byte
        Array.Copy(configArray, data, 196)
        Transact(&H10, 0, 98, data, 8)
        ' The device answers at the address in byte 172 from now on.
        ConnectedModbusAddress = configArray(172)
        ' A new temperature scale shows once the configuration is read back.
        If configArray(168) <> units Then ReadConfiguration()
    End Sub

    ''' <summary>
    ''' Reads input registers 6 to 15 and shows the temperatures, duty cycles and autotune state.
    ''' A reply that times out or fails its CRC counts one I/O error and keeps the last readings.
    ''' </summary>
    Friend Sub ReadInputs()
        Dim reply() As Byte
        Try
            reply = Transact(&H4, 6, 10, Nothing, 25)
            If Not isValidCRC(reply, 25) Then Throw New IO.InvalidDataException()
        Catch
            numErrors.Value += 1
            Exit Sub
        End Try

        Ch1Temp = ModbusByteArraytoSingleValue(reply, 3, numberType.Temperature, units)
        Ch2Temp = ModbusByteArraytoSingleValue(reply, 7, numberType.Temperature, units)
        Ch1DutyCycle = arrayToUnsigned32(reply, 11) / 10
        Ch2DutyCycle = arrayToUnsigned32(reply, 15) / 10

        txtTemperature1.Text = Format(Ch1Temp, "0.00") & "°" & units.ToString
        txtTemperature2.Text = Format(Ch2Temp, "0.00") & "°" & units.ToString
        txtOutput1.Text = "Output 1: " & Format(Ch1DutyCycle, "0.0") & "%"
        txtOutput2.Text = "Output 2: " & Format(Ch2DutyCycle, "0.0") & "%"
        txtAutotuneTemperature1.Text = txtTemperature1.Text
        txtAutotuneTemperature2.Text = txtTemperature2.Text
        txtStatusBox.Text = "Input1: " & txtTemperature1.Text & "     Input 2: " & txtTemperature2.Text & "     PC Data Collection: " & If(btnDataLogStartStop.Text = "Stop", "Running", "Not Running")

        If pnlAutotuninginProgress.Visible Then
            Select Case arrayToUnsigned32(reply, 19)
                Case 0
                    AutotuningComplete()
                Case 1
                    txtAutotuneStatus.Text = "Status: Ramping Up"
                Case 2
                    txtAutotuneStatus.Text = "Status: Tuning"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Undoes what the autotune buttons set and reads the configuration back, so the new Ku, Tu
    ''' and gains show and configArray's start flags are clear again.
    ''' </summary>
    Friend Sub AutotuningComplete()
        OneSecondTimer.Enabled = False
        btnConnect.Enabled = True
        btnStatus.Enabled = True
        btnInputSettings.Enabled = True
        btnOutputSettings.Enabled = True
        btnPIDSettings.Enabled = True
        btnAutotune.Enabled = True
        btnDataCollectionSettings.Enabled = True
        ReadConfiguration()
        btnAutotune_Click(Me, EventArgs.Empty)
        UpdateStatusTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts every setting to its factory value and writes the configuration. The device then
    ''' answers at address 1.
    ''' </summary>
    Friend Sub FactoryDefaults()
        units = tempUnits.C
        cboTempScale.SelectedIndex = 0
        txtDeviceName.Text = ""
        txtDeviceName_LostFocus(Me, EventArgs.Empty)
        numOffset1.Value = 0
        numOffset2.Value = 0
        numModbusAddress.Value = 1
        For output = 1 To 2
            OutputControl("cboFunction", output).SelectedIndex = 0
            OutputControl("cboSource", output).SelectedIndex = 0
            OutputControl("cboReverseActing", output).SelectedIndex = 0
            OutputControl("cboOverUnder", output).SelectedIndex = 0
            OutputControl("numSetpoint", output).Value = 0
            OutputControl("numHysteresis", output).Value = 0
            OutputControl("numMinDutyCycle", output).Value = 0
            OutputControl("numMaxDutyCycle", output).Value = 100
            OutputControl("cboAutotuneType", output).SelectedIndex = 0
            OutputControl("numKp", output).Value = 100
            OutputControl("numKi", output).Value = 1
            OutputControl("numKd", output).Value = 0
            OutputControl("numSampleTime", output).Value = 100
            OutputControl("numAutotuneBand", output).Value = 0
            OutputControl("numAutotuneOutputStep", output).Value = 1
            OutputControl("numIntendedSetpoint", output).Value = 0
        Next
        WriteConfiguration()
    End Sub

    Friend Sub Bootloader()
        ' enterBootloader returns False when the device echoed the command.
        If enterBootloader(port, ConnectedModbusAddress) Then
            MsgBox("The device did not enter its bootloader.", MsgBoxStyle.Exclamation)
        Else
            MsgBox("The device is now in its bootloader.")
        End If
    End Sub

End Class
