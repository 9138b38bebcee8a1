' Handles the form's button and menu events for a CT435 device on a serial port. These handlers
' switch tabs by changing fonts, colours and panel visibility, and find the device by querying COM
' ports through WMI and then probing them over Modbus. They also send settings, autotune flags and
' calibration values to the device. Most handlers edit the shared configArray byte buffer and turn
' btnWriteConfig red, WriteConfiguration sends that buffer, and ReadConfiguration refills it from
' the device. The shared port, DeviceConnected and ConnectedModbusAddress tie these steps
' together, so connecting comes first, and several handlers pause UpdateStatusTimer around their
' own port traffic.
Partial Public Class CT435_Utilities


    ''' <summary>
    ''' Shows only the autotune panel and marks its tab bold on Gainsboro while resetting the other
    ''' five tab buttons; pnlStatusBox is kept visible alongside it.
    ''' </summary>
    Private Sub btnAutotune_Click(sender As System.Object, e As System.EventArgs) Handles btnAutotune.Click
        btnStatus.Font = Tab
        btnInputSettings.Font = Tab
        btnOutputSettings.Font = Tab
        btnPIDSettings.Font = Tab
        btnAutotune.Font = BoldTab
        btnDataCollectionSettings.Font = Tab
        btnStatus.BackColor = SystemColors.Control
        btnInputSettings.BackColor = SystemColors.Control
        btnOutputSettings.BackColor = SystemColors.Control
        btnPIDSettings.BackColor = SystemColors.Control
        btnAutotune.BackColor = Color.Gainsboro
        btnDataCollectionSettings.BackColor = SystemColors.Control
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = True
        pnlDataLogging.Visible = False
        pnlCalibration.Visible = False
        pnlStatusBox.Visible = True
    End Sub

    ''' <summary>
    ''' Uses the same tab pattern for data logging. Both tab handlers here list every tab button and
    ''' panel by hand, so a new tab needs an entry in each of them.
    ''' </summary>
    Private Sub btnDataCollectionSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnDataCollectionSettings.Click
        btnStatus.Font = Tab
        btnInputSettings.Font = Tab
        btnOutputSettings.Font = Tab
        btnPIDSettings.Font = Tab
        btnAutotune.Font = Tab
        btnDataCollectionSettings.Font = BoldTab
        btnStatus.BackColor = SystemColors.Control
        btnInputSettings.BackColor = SystemColors.Control
        btnOutputSettings.BackColor = SystemColors.Control
        btnPIDSettings.BackColor = SystemColors.Control
        btnAutotune.BackColor = SystemColors.Control
        btnDataCollectionSettings.BackColor = Color.Gainsboro
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = True
        pnlCalibration.Visible = False
        pnlStatusBox.Visible = True
    End Sub

    Private Sub btnConnect_Click(sender As System.Object, e As System.EventArgs) Handles btnConnect.Click


        ' Holding Shift while clicking turns on advanced mode, which reveals calibration, the
        ' bootloader and the Ku/Tu controls for both outputs; a later click without Shift only
        ' clears AdvancedUser and leaves those controls visible.
        If My.Computer.Keyboard.ShiftKeyDown Then
            AdvancedUser = True
            cmdCalibrate.Visible = True
            btnBootloader.Visible = True
            numKuOutput1.Visible = True
            numKuOutput2.Visible = True
            numTuOutput1.Visible = True
            numTuOutput2.Visible = True
            kuLabel1.Visible = True
            kuLabel2.Visible = True
            TuLabel1.Visible = True
            TuLabel2.Visible = True
        Else
            AdvancedUser = False
        End If

        ' When already connected, the click acts as a disconnect. Polling stops before the port
        ' closes, the readouts show dashes and the device panels are disabled; in general settings
        ' the name, scale, offset and input fields are disabled and address scanning is enabled
        ' again.
        If DeviceConnected = True Then
            UpdateStatusTimer.Enabled = False
            port.Close()
            txtTemperature1.Text = "        –"
            txtTemperature2.Text = "        –"
            btnConnect.Text = "Connect to Device"
            DeviceConnected = False
            pnlPIDSettings.Enabled = False
            pnlAutotuninginProgress.Enabled = False
            pnlGeneralSettings.Enabled = True
            txtDeviceName.Enabled = False
            cboTempScale.Enabled = False
            numOffset1.Enabled = False
            numOffset2.Enabled = False
            txtInput1.Enabled = False
            txtInput2.Enabled = False
            btnScanAddress.Enabled = True
            pnlOutputSettings.Enabled = False
            pnlStatus.Enabled = False
            pnlAutotune.Enabled = False
            pnlDataLogging.Enabled = False
            btnWriteConfig.Enabled = False

        Else

            ' Every probe below uses this address, so only a device that answers at the address
            ' shown in numModbusAddress counts as found.
            ConnectedModbusAddress = numModbusAddress.Value

            portArrayList.Clear()
            validCT435onPortArrayList.Clear()
            ' WMI lists Plug and Play devices whose name contains '(COM' followed by one character
            ' from the set 0-9, which matches names such as 'USB Serial Port (COM7)'.
            Dim searcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE Name LIKE '%(COM[0-99]%'")
            Dim queryCollection As System.Management.ManagementObjectCollection = searcher.Get()
            Dim m As System.Management.ManagementObject


            Dim FullCOMName As String
            For Each m In queryCollection

                FullCOMName = m("Name").ToString()
                ' Cuts the port name out of the display name, from the first 'COM' up to the last
                ' ')'. For 'USB Serial Port (COM12)', InStr gives 18 and InStrRev gives 23, so Mid
                ' takes 5 characters, 'COM12'.
                port.PortName = Mid(FullCOMName, InStr(FullCOMName, "COM"), InStrRev(FullCOMName, ")") - InStr(FullCOMName, "COM"))


                ' IsOpen reflects the single shared port object, not the enumerated device, so a
                ' port is probed only while that object is closed.
                If port.IsOpen = False Then

                    If General_ModBus_Functions_isValidDevice(deviceCommunicationType.USB_Communication, device.CT435, Nothing, Nothing, ConnectedModbusAddress) Then
                        validCT435onPortArrayList.Add(port.PortName)
                        port.Open()
                        port.Close()
                        Threading.Thread.Sleep(50)
                    End If

                End If

            Next


            ' Exactly one responding device is required. None or several closes the form after a
            ' message; exactly one has its port opened for the session.
            Dim numberofvalidCT435 As Integer = validCT435onPortArrayList.Count

            If numberofvalidCT435 = 0 Then
                MsgBox("No device detected with selected Modbus address - Please connect an evaluation board.", MsgBoxStyle.Exclamation)
                ' Me.Close does not end this handler; execution falls through to resetting the
                ' cursor at the end.
                Me.Close()
            ElseIf numberofvalidCT435 = 1 Then

                Try
                    port.PortName = validCT435onPortArrayList.Item(0)
                    ' The port stays open from here until disconnect or exit. If opening fails,
                    ' the form closes and the handler exits before DeviceConnected or any panel
                    ' changes.
                    port.Open()

                Catch ex As Exception

                    MsgBox("Error Communicating with CT435. Please reset device and restart program.")
                    Me.Close()
                    Exit Sub
                End Try

                ReadConfiguration()

                ' Black marks the configuration as matching the device just read; the change
                ' handlers further down turn it red after any edit.
                btnWriteConfig.ForeColor = Color.Black

                DeviceConnected = True
                btnConnect.Text = "Disconnect"
                pnlPIDSettings.Enabled = True
                pnlAutotuninginProgress.Enabled = True
                pnlGeneralSettings.Enabled = True
                pnlOutputSettings.Enabled = True
                pnlStatus.Enabled = True
                pnlAutotune.Enabled = True
                pnlDataLogging.Enabled = True
                btnWriteConfig.Enabled = True
                txtDeviceName.Enabled = True
                cboTempScale.Enabled = True
                numOffset1.Enabled = True
                numOffset2.Enabled = True
                txtInput1.Enabled = True
                txtInput2.Enabled = True
                txtAddressAttempt.Visible = False
                btnScanAddress.Enabled = False
                ' The status tab is opened and the panels are enabled before polling starts, so
                ' the timer begins only once the port is open.
                btnStatus_Click(Me, e)


                UpdateStatusTimer.Enabled = True
            ElseIf numberofvalidCT435 > 1 Then
                MsgBox("Only one CT435 may be connected. Please connect only one device and restart the program.")
                Me.Close()


            End If


        End If
        ' Every path that does not Exit Sub reaches this line, including those that called
        ' Me.Close.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Polling is paused only if it was running and restored afterwards, so the write never
    ''' overlaps a poll. In both branches btnWriteConfig turns black to show the device now holds
    ''' the edited settings.
    ''' </summary>
    Private Sub btnWriteConfig_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteConfig.Click
        Me.Cursor = Cursors.WaitCursor
        If UpdateStatusTimer.Enabled = True Then
            UpdateStatusTimer.Enabled = False
            WriteConfiguration()
            btnWriteConfig.ForeColor = Color.Black
            UpdateStatusTimer.Enabled = True
        Else
            WriteConfiguration()
            btnWriteConfig.ForeColor = Color.Black
        End If
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' After a Yes, the connection and tab buttons are locked so the user stays on the progress
    ''' panel. Bytes 52 to 55 are set and the whole configuration is sent, then both timers start to
    ''' follow progress.
    ''' </summary>
    Private Sub btnAutotuneOutput1_Click(sender As System.Object, e As System.EventArgs) Handles btnAutotuneOutput1.Click
        Dim AutotuningWarning As Integer

        AutotuningWarning = MsgBox("Warning: Autotuning will overwrite all stored PID gains. Would you like to proceed?", MsgBoxStyle.YesNo)
        If AutotuningWarning = MsgBoxResult.Yes Then

            btnConnect.Enabled = False

            ' Only byte 52 is set to 1; the next three bytes of the group are cleared so that no
            ' old values remain in the four-byte field.
            configArray(52) = 1
            configArray(53) = 0
            configArray(54) = 0
            configArray(55) = 0
            btnStatus.Enabled = False
            btnInputSettings.Enabled = False
            btnOutputSettings.Enabled = False
            btnPIDSettings.Enabled = False
            btnAutotune.Enabled = False
            btnDataCollectionSettings.Enabled = False
            pnlAutotuninginProgress.Visible = True
            pnlAutotune.Visible = False
            WriteConfiguration()
            UpdateStatusTimer.Enabled = True
            OneSecondTimer.Enabled = True
            txtAutotuningTitle.Text = "Autotuning Output 1 in Progress"
        End If

    End Sub

    ''' <summary>
    ''' Follows the same sequence as output 1, but uses configArray bytes 128 to 131 instead of 52
    ''' to 55.
    ''' </summary>
    Private Sub btnAutotuneOutput2_Click(sender As System.Object, e As System.EventArgs) Handles btnAutotuneOutput2.Click
        Dim AutotuningWarning As Integer

        AutotuningWarning = MsgBox("Warning: Autotuning will overwrite all stored PID gains. Would you like to proceed?", MsgBoxStyle.YesNo)
        If AutotuningWarning = MsgBoxResult.Yes Then

            btnConnect.Enabled = False

            configArray(128) = 1
            configArray(129) = 0
            configArray(130) = 0
            configArray(131) = 0
            btnStatus.Enabled = False
            btnInputSettings.Enabled = False
            btnOutputSettings.Enabled = False
            btnPIDSettings.Enabled = False
            btnAutotune.Enabled = False
            btnDataCollectionSettings.Enabled = False
            pnlAutotuninginProgress.Visible = True
            pnlAutotune.Visible = False
            WriteConfiguration()
            UpdateStatusTimer.Enabled = True
            OneSecondTimer.Enabled = True
            txtAutotuningTitle.Text = "Autotuning Output 2 in Progress"
        End If

    End Sub

    ''' <summary>
    ''' Cancel clears both autotune groups, 52 to 55 and 128 to 131, whichever output is running,
    ''' and writes them with polling stopped; polling is not restarted here.
    ''' </summary>
    Private Sub btnAutotuneCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnAutotuneCancel.Click
        UpdateStatusTimer.Enabled = False

        configArray(52) = 0
        configArray(53) = 0
        configArray(54) = 0
        configArray(55) = 0
        configArray(128) = 0
        configArray(129) = 0
        configArray(130) = 0
        configArray(131) = 0
        WriteConfiguration()
        AutotuningComplete()
    End Sub

    Private Sub btnGraph_Click(sender As System.Object, e As System.EventArgs) Handles btnGraph.Click
        ' Uses the default instance of Graph, so repeated clicks bring up the same window.
        Graph.Show()
    End Sub

    Private Sub btnBootloader_Click(sender As System.Object, e As System.EventArgs) Handles btnBootloader.Click
        ' After Bootloader returns, clicking Connect toggles the connection: if the device is
        ' connected it disconnects, and otherwise it runs the full port search.
        Bootloader()
        btnConnect.PerformClick()
    End Sub

    ''' <summary>
    ''' First counts the ports that answer at the address in numModbusAddress. If exactly one
    ''' answers, it tries addresses 1 to 247 on that port and stops at the first one that responds;
    ''' if none responds, the label stays at the last attempt.
    ''' </summary>
    Private Sub btnScanAddress_Click(sender As System.Object, e As System.EventArgs) Handles btnScanAddress.Click
        ConnectedModbusAddress = numModbusAddress.Value


        portArrayList.Clear()
        validCT435onPortArrayList.Clear()
        Dim searcher As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE Name LIKE '%(COM[0-99]%'")
        Dim queryCollection As System.Management.ManagementObjectCollection = searcher.Get()

        Dim m As System.Management.ManagementObject

        Dim FullCOMName As String
        For Each m In queryCollection

            FullCOMName = m("Name").ToString()
            port.PortName = Mid(FullCOMName, InStr(FullCOMName, "COM"), InStrRev(FullCOMName, ")") - InStr(FullCOMName, "COM"))
            ' portArrayList records every listed port, whether or not it answers the probe.
            portArrayList.Add(port.PortName)


            If port.IsOpen = False Then
                If General_ModBus_Functions_isValidDevice(deviceCommunicationType.USB_Communication, device.CT435, Nothing, Nothing, ConnectedModbusAddress) Then
                    validCT435onPortArrayList.Add(port.PortName)
                    Threading.Thread.Sleep(50)
                End If
            End If


        Next
        ' With no responder or with several, the form closes, just as in the connect search.
        Select Case validCT435onPortArrayList.Count
            Case 0
                MsgBox("No Device Detected - Please Connect an evaluation board", MsgBoxStyle.Exclamation)
                Me.Close()

            Case 1
                txtAddressAttempt.Visible = True
                ' The scan probes the port the device answered on, not the last one listed.
                port.PortName = validCT435onPortArrayList(0)
                ' 247 is the highest ordinary Modbus slave address. The loop blocks the UI thread,
                ' so Me.Refresh is needed to show each attempt in the label.
                For i = 1 To 247
                    txtAddressAttempt.Text = "Trying address " + i.ToString()
                    Me.Refresh()
                    ConnectedModbusAddress = i
                    If General_ModBus_Functions_isValidDevice(deviceCommunicationType.USB_Communication, device.CT435, Nothing, Nothing, ConnectedModbusAddress) Then

                        validCT435onPortArrayList.Add(portArrayList(0))
                        ' When the value differs, this raises numModbusAddress_ValueChanged,
                        ' which copies the found address into configArray(172) and marks the
                        ' configuration unsaved.
                        numModbusAddress.Value = i
                        ConnectedModbusAddress = i
                        txtAddressAttempt.Text = "Address found"
                        Exit Sub
                    End If
                Next
            Case Else
                MsgBox("Only one CT435 may be connected. Please connect only one device and restart the program.")
                Me.Close()

        End Select


    End Sub

    ''' <summary>
    ''' Hides every other panel and shows calibration. If Calibrate.cal exists in the program
    ''' folder, its first eight entries fill the four 100 fields and then the four 1000 fields, in
    ''' that order.
    ''' </summary>
    Private Sub cmdCalibrate_Click(sender As System.Object, e As EventArgs) Handles cmdCalibrate.Click
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlPIDSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        pnlCalibration.Enabled = True
        pnlCalibration.Visible = True

        Dim CalibrationFile As String
        Dim FileStringArray(204) As String
        Dim FilePath As String = Application.StartupPath + "\Calibrate.cal"
        If IO.File.Exists(FilePath) Then
            Dim TextReader As New IO.StreamReader(FilePath)

            CalibrationFile = TextReader.ReadToEnd
            TextReader.Close()
            FileStringArray = CalibrationFile.Split(Environment.NewLine)

            ' Val takes the leading numeric part of each entry and gives 0 for text it cannot
            ' read. A file with fewer than eight entries makes this indexing throw.
            numCal100_1.Value = Val(FileStringArray(0))
            numCal100_2.Value = Val(FileStringArray(1))
            numCal100_3.Value = Val(FileStringArray(2))
            numCal100_4.Value = Val(FileStringArray(3))
            numCal1000_1.Value = Val(FileStringArray(4))
            numCal1000_2.Value = Val(FileStringArray(5))
            numCal1000_3.Value = Val(FileStringArray(6))
            numCal1000_4.Value = Val(FileStringArray(7))

        End If

    End Sub


    ''' <summary>
    ''' Sends the eight calibration values in one Modbus write-multiple-registers frame: a 7-byte
    ''' header, 32 data bytes and a 2-byte CRC, 41 bytes in all.
    ''' </summary>
    Private Sub btnBeginCalibration_Click(sender As System.Object, e As EventArgs) Handles btnBeginCalibration.Click

        Dim CalibrationPacket(40) As Byte
        Dim CalculatedCRC As Integer
        Dim ReceivePacket(8) As Byte
        ' Status polling is stopped so its requests cannot interleave with this frame on the
        ' shared port, and resumed afterwards if it was running.
        Dim Polling As Boolean = UpdateStatusTimer.Enabled
        UpdateStatusTimer.Enabled = False
        Me.Cursor = Cursors.WaitCursor


        CalibrationPacket(0) = ConnectedModbusAddress         'ModBus Device Address Hex
        CalibrationPacket(1) = &H10        'Function Code Hex Preset Multiple Registers
        CalibrationPacket(2) = &HFF     'Starting Register Address Hex High
        CalibrationPacket(3) = &HE4       'Starting Register Address Hex Low
        ' The count of 0x0010 means 16 two-byte registers, which matches the byte count of 32 and
        ' the eight 4-byte values that follow.
        CalibrationPacket(4) = &H0       'Number of Registers Hex
        CalibrationPacket(5) = &H10      'Number of Registers Hex
        CalibrationPacket(6) = &H20      'Byte Count
        'End of Header

        Dim ConversionArray() As Byte

        ' The k-th value, counting from 0, fills bytes 7+4k to 10+4k. For example, numCal1000_1 is
        ' value 4 and fills bytes 23 to 26.
        ConversionArray = SingleValuetoModbusByteArray(numCal100_1.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(7) = ConversionArray(0)
        CalibrationPacket(8) = ConversionArray(1)
        CalibrationPacket(9) = ConversionArray(2)
        CalibrationPacket(10) = ConversionArray(3)


        ConversionArray = SingleValuetoModbusByteArray(numCal100_2.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(11) = ConversionArray(0)
        CalibrationPacket(12) = ConversionArray(1)
        CalibrationPacket(13) = ConversionArray(2)
        CalibrationPacket(14) = ConversionArray(3)


        ConversionArray = SingleValuetoModbusByteArray(numCal100_3.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(15) = ConversionArray(0)
        CalibrationPacket(16) = ConversionArray(1)
        CalibrationPacket(17) = ConversionArray(2)
        CalibrationPacket(18) = ConversionArray(3)


        ConversionArray = SingleValuetoModbusByteArray(numCal100_4.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(19) = ConversionArray(0)
        CalibrationPacket(20) = ConversionArray(1)
        CalibrationPacket(21) = ConversionArray(2)
        CalibrationPacket(22) = ConversionArray(3)

        ConversionArray = SingleValuetoModbusByteArray(numCal1000_1.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(23) = ConversionArray(0)
        CalibrationPacket(24) = ConversionArray(1)
        CalibrationPacket(25) = ConversionArray(2)
        CalibrationPacket(26) = ConversionArray(3)

        ConversionArray = SingleValuetoModbusByteArray(numCal1000_2.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(27) = ConversionArray(0)
        CalibrationPacket(28) = ConversionArray(1)
        CalibrationPacket(29) = ConversionArray(2)
        CalibrationPacket(30) = ConversionArray(3)


        ConversionArray = SingleValuetoModbusByteArray(numCal1000_3.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(31) = ConversionArray(0)
        CalibrationPacket(32) = ConversionArray(1)
        CalibrationPacket(33) = ConversionArray(2)
        CalibrationPacket(34) = ConversionArray(3)


        ConversionArray = SingleValuetoModbusByteArray(numCal1000_4.Value, numberType.Number, tempUnits.C)
        CalibrationPacket(35) = ConversionArray(0)
        CalibrationPacket(36) = ConversionArray(1)
        CalibrationPacket(37) = ConversionArray(2)
        CalibrationPacket(38) = ConversionArray(3)


        ' The CRC covers bytes 0 to 38, everything before the checksum. Modbus RTU sends the CRC
        ' low byte first, so LSB goes to byte 39 and MSB to byte 40.
        CalculatedCRC = CRC(CalibrationPacket, 39)


        CalibrationPacket(39) = LSB(CalculatedCRC)
        CalibrationPacket(40) = MSB(CalculatedCRC)


        ' The pauses leave a quiet gap before the frame and give the device time to reply. Eight
        ' bytes is the length of a write-multiple-registers reply: address, function, start, count
        ' and CRC.
        Threading.Thread.Sleep(50)
        port.Write(CalibrationPacket, 0, 41)
        Threading.Thread.Sleep(50)
        port.Read(ReceivePacket, 0, 8)
        UpdateStatusTimer.Enabled = Polling

        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        ' Polling stops before the port closes, as in disconnect, and then the form closes.
        If DeviceConnected = True Then
            UpdateStatusTimer.Enabled = False
            port.Close()
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes every configArray byte as decimal text, one per line, overwriting any existing file.
    ''' Upload later reads back only the first 172 of these entries.
    ''' </summary>
    Private Sub SaveConfigurationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveConfigurationToolStripMenuItem.Click
        Dim DeviceConfigComplete As String = ""
        SaveFileDialog1.Filter = "Lannelor Configuration Files (*.cfg*)|*.cfg"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For x = 0 To configArray.Length - 1
                DeviceConfigComplete += configArray(x).ToString + Environment.NewLine
            Next x
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, DeviceConfigComplete, False)
        End If

    End Sub

    Private Sub UploadConfigurationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UploadConfigurationToolStripMenuItem.Click

        ' A connection is required because the loaded values are written to the device at once.
        ' Only entries 0 to 171 are loaded, so the Modbus address at 172 and the name from 176
        ' keep their current values.
        If DeviceConnected = True Then
            Dim ConfigFile As String
            Dim FileStringArray(264) As String
            OpenFileDialog1.ShowDialog()
            Dim FilePath As String = OpenFileDialog1.FileName

            If IO.File.Exists(FilePath) Then
                ' Only the last three characters are checked, so any path that ends in 'cfg' is
                ' accepted.
                If Strings.Right(FilePath, 3) = "cfg" Then
                    Dim TextReader As New IO.StreamReader(FilePath)

                    ConfigFile = TextReader.ReadToEnd
                    TextReader.Close()
                    FileStringArray = ConfigFile.Split(Environment.NewLine)
                    For x = 0 To 171
                        configArray(x) = Val(FileStringArray(x))
                    Next
                    ' The handler writes the buffer, waits 100 ms and then reads the configuration
                    ' back from the device.
                    WriteConfiguration()
                    Threading.Thread.Sleep(100)
                    ReadConfiguration()

                Else
                    MsgBox("Invalid File Format")
                End If


            End If

        Else
            MsgBox("Please Connect to a CT435 Before Uploading Configuration", MsgBoxStyle.Critical)

        End If
    End Sub


    Private Sub FactoryResetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FactoryResetToolStripMenuItem.Click
        If DeviceConnected = True Then

            FactoryDefaults()
            ' From here on the session talks to address 1; numModbusAddress itself is left
            ' unchanged.
            ConnectedModbusAddress = 1
        Else
            MsgBox("Please Connect to a CT435 Before Uploading Factory Configuration", MsgBoxStyle.Critical)

        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Show()

    End Sub

    Private Sub CT435ManualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CT435ManualToolStripMenuItem.Click
        ' Opens the PDF from the program folder with the shell's default handler; if the file is
        ' missing, Process.Start throws.
        Process.Start(Application.StartupPath + "\CT435 Manual.pdf")
    End Sub
    Private Sub EvalBoardManualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EvalBoardManualToolStripMenuItem.Click
        Process.Start(Application.StartupPath + "\Eval Board Manual.pdf")
    End Sub

    Private Sub DisableToolTipsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DisableToolTipsToolStripMenuItem.Click
        ' The menu text serves as the on/off state, so both labels must match these strings
        ' exactly.
        If DisableToolTipsToolStripMenuItem.Text = "Disable ToolTips" Then
            ToolTip1.Active = False
            DisableToolTipsToolStripMenuItem.Text = "Enable ToolTips"
        Else
            ToolTip1.Active = True
            DisableToolTipsToolStripMenuItem.Text = "Disable ToolTips"
        End If
    End Sub

    Private Sub txtDeviceName_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtDeviceName.LostFocus
        ' Pads the name with spaces to at least 20 characters, then stores characters 0 to 19 as
        ' codes in bytes 176 to 195; longer names are cut to 20 in the buffer only. For example,
        ' 'Oven' gets 16 spaces, so byte 176 holds 79 and bytes 180 to 195 hold 32.
        While txtDeviceName.TextLength < 20
            txtDeviceName.Text = txtDeviceName.Text + " "
        End While

        For x = 0 To 19
            configArray(176 + x) = Asc(txtDeviceName.Text(x))
        Next

    End Sub

    Private Sub txtDeviceName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDeviceName.TextChanged
        ' Only marks the configuration as unsaved; the name bytes are stored when the box loses
        ' focus.
        btnWriteConfig.ForeColor = Color.Red
    End Sub

    Private Sub cboTempScale_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTempScale.SelectedIndexChanged
        ' units is read as the previous scale and is not updated here. Index 1 stores 1 in byte
        ' 168, and any other index, including -1 with nothing selected, stores 0.
        Dim PreviousUnits As tempUnits = units
        Dim NewUnits As tempUnits
        If cboTempScale.SelectedIndex = 1 Then
            NewUnits = tempUnits.F
            configArray(168) = 1
        Else
            NewUnits = tempUnits.C
            configArray(168) = 0
        End If
        configArray(169) = 0
        configArray(170) = 0
        configArray(171) = 0
        If PreviousUnits <> NewUnits Then
            btnWriteConfig.ForeColor = Color.Red
            MsgBox("Write Configuration to Update All Values")
        End If
    End Sub

    Private Sub numOffset1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numOffset1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        ' The offset is converted as a temperature difference in the current units and written as
        ' four bytes starting at configArray 4; output 2 uses 12.
        Write_4_bytes_toConfigArray(4, SingleValuetoModbusByteArray(numOffset1.Value, numberType.DeltaTemperature, units))

    End Sub


    Private Sub numOffset2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numOffset2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red
        Write_4_bytes_toConfigArray(12, SingleValuetoModbusByteArray(numOffset2.Value, numberType.DeltaTemperature, units))
    End Sub

    Private Sub numModbusAddress_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numModbusAddress.ValueChanged
        btnWriteConfig.ForeColor = Color.Red
        ' The address goes into byte 172 and the next three bytes are cleared, the same four-byte
        ' pattern used for the autotune flags.
        configArray(172) = numModbusAddress.Value
        configArray(173) = 0
        configArray(174) = 0
        configArray(175) = 0

    End Sub

    Private Sub cboSourceOutput1_SelectedIndexChanged(sender As System.Object, e As EventArgs) Handles cboSourceOutput1.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red
        ' Index 0 stores 0 in byte 16; any other index, including -1, stores 1, and the rest of
        ' the four-byte group is cleared.
        If cboSourceOutput1.SelectedIndex = 0 Then
            configArray(16) = 0
        Else
            configArray(16) = 1
        End If
        configArray(17) = 0
        configArray(18) = 0
        configArray(19) = 0

    End Sub



End Class
