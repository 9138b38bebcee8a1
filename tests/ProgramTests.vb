' One test for each job of CT435 Utilities, through its own form, handlers and Modbus module, with
' the CT435 stand-in on the far end; then the rules those jobs rest on.
Imports CT435_GUI

Public Class ProgramTests

    <Fact>
    Sub WindowOpensOnGeneralSettingsAndEachLabelShowsOnlyItsPage()
        Ui.Run(Sub()
                   Using bench As New Bench(False)
                       Dim f = bench.Form
                       ' The first six panels are listed in the same order as the six labels
                       ' below, so label i is expected to show page i; the last two panels have no
                       ' label and must stay hidden throughout.
                       Dim pages As Panel() = {f.pnlStatus, f.pnlGeneralSettings, f.pnlOutputSettings, f.pnlPIDSettings, f.pnlAutotune, f.pnlDataLogging, f.pnlAutotuninginProgress, f.pnlCalibration}
                       ' Before any label is clicked, the general settings panel is the only
                       ' visible page out of all eight.
                       Assert.Equal({f.pnlGeneralSettings}, pages.Where(Function(p) p.Visible))
                       Assert.NotNull(f.Icon)
                       Assert.NotNull(f.BackgroundImage)
                       Dim labels As Label() = {f.btnStatus, f.btnInputSettings, f.btnOutputSettings, f.btnPIDSettings, f.btnAutotune, f.btnDataCollectionSettings}
                       For i = 0 To labels.Length - 1
                           ' ClickLabel fires the label's click handling; after each click exactly
                           ' one panel may be visible, the one at the label's own index.
                           ClickLabel(labels(i))
                           Assert.Equal({pages(i)}, pages.Where(Function(p) p.Visible))
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ConnectFillsEveryPageAndDisconnectDisablesThem()
        Ui.Run(Sub()
                   Using bench As New Bench(True, "9")
                       Dim f = bench.Form
                       Assert.True(f.pnlStatus.Visible)
                       ' The name is trimmed because the device holds it as fixed-width text
                       ' padded with spaces (see the factory reset test, where bytes 176 to 195
                       ' are all spaces).
                       Assert.Equal("CT435 Stand-in", f.txtDeviceName.Text.Trim())
                       Assert.Equal(9D, f.numModbusAddress.Value)
                       Assert.Equal("PT100", f.txtInput1.Text)
                       Assert.Equal("PT1000", f.txtInput2.Text)
                       Assert.Equal("PID", f.cboFunctionOutput1.SelectedItem)
                       Assert.Equal("Alarm", f.cboFunctionOutput2.SelectedItem)
                       Assert.Equal("Input 2", f.cboSourceOutput2.SelectedItem)
                       Assert.Equal(80D, f.numSetpointOutput2.Value)
                       Assert.Equal(1D, f.numHysteresisOutput2.Value)
                       Assert.Equal(100D, f.numMaxDutyCycleOutput1.Value)
                       Assert.Equal(2D, f.numKpOutput1.Value)
                       Assert.Equal(0.5D, f.numKiOutput1.Value)
                       Assert.Equal(10D, f.numAutotuneOutputStepOutput1.Value)
                       Assert.Equal(2D, f.numAutotuneBandOutput1.Value)

                       ' With a connection already open, the same button disconnects: the
                       ' module-level port closes and the settings controls are disabled rather
                       ' than cleared.
                       f.btnConnect.PerformClick()
                       Assert.False(port.IsOpen)
                       Assert.False(f.pnlOutputSettings.Enabled)
                       Assert.False(f.btnWriteConfig.Enabled)
                       Assert.False(f.txtDeviceName.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ConnectWithNoDeviceAtTheAddressSaysSoAndCloses()
        Ui.Run(Sub()
                   Using bench As New Bench(False, "9")
                       ' The single message shown is answered with OK, and after it the form
                       ' disposes itself instead of staying open unconnected.
                       Dim texts = Answering(DialogResult.OK, Sub() bench.Form.btnConnect.PerformClick())
                       Assert.Contains("No device detected", texts.Single())
                       Assert.True(bench.Form.IsDisposed)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub StatusPollingShowsReadingsAndCountsABadReply()
        Ui.Run(Sub()
                   Using bench As New Bench(True, "1", "30.5", "12.25", "55.5", "7")
                       Dim f = bench.Form
                       ' Polling runs on a timer, so the test waits for the first reading instead
                       ' of asserting at once.
                       WaitUntil(Function() f.txtTemperature1.Text = "30.50°C")
                       Assert.Equal("12.25°C", f.txtTemperature2.Text)
                       Assert.Equal("Output 1: 55.5%", f.txtOutput1.Text)
                       Assert.Equal("Output 2: 7.0%", f.txtOutput2.Text)
                       Assert.Equal("Input1: 30.50°C     Input 2: 12.25°C     PC Data Collection: Not Running", f.txtStatusBox.Text)

                       ' The timer is stopped so no scheduled poll runs alongside the manual
                       ' ReadInputs call and changes the error count.
                       f.UpdateStatusTimer.Enabled = False
                       Dim errors As Decimal = f.numErrors.Value
                       ConnectedModbusAddress = 200
                       f.ReadInputs()
                       Assert.Equal(errors + 1, f.numErrors.Value)
                       Assert.Equal(30.5F, f.Ch1Temp)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub WrittenSettingsAreWhatTheDeviceHolds()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       f.numOffset1.Value = 1.5D
                       f.numSetpointOutput1.Value = 42.5D
                       f.cboFunctionOutput2.SelectedIndex = 1
                       f.numKpOutput1.Value = 7.25D
                       f.numMinDutyCycleOutput2.Value = 12.5D
                       ' Typing "0" leaves the value at 40, which is also what reaches the device
                       ' at offset 164.
                       f.numSampleTimeOutput2.Text = "0"
                       Assert.Equal(40D, f.numSampleTimeOutput2.Value)
                       ' Editing any setting turns the write button red to flag changes not yet
                       ' sent; a successful write sets it back to black.
                       Assert.Equal(Color.Red, f.btnWriteConfig.ForeColor)
                       f.btnWriteConfig.PerformClick()
                       Dim held = bench.Device.Held()
                       Assert.Equal(1.5F, BitConverter.ToSingle(held, 4))
                       Assert.Equal(42.5F, BitConverter.ToSingle(held, 24))
                       Assert.Equal(1, held(96))
                       Assert.Equal(7.25F, BitConverter.ToSingle(held, 36))
                       ' Minimum duty cycle is sent as an unsigned count of tenths: 12.5 becomes
                       ' 125.
                       Assert.Equal(125UI, BitConverter.ToUInt32(held, 156))
                       Assert.Equal(40UI, BitConverter.ToUInt32(held, 164))
                       Assert.Equal(Color.Black, f.btnWriteConfig.ForeColor)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub PidMethodDerivesGainsFromKuAndTu()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       f.numKuOutput1.Value = 10
                       f.numTuOutput1.Value = 20
                       ' With Ku 10 and Tu 20, Classic PID gives Kp = 0.6 × 10 = 6, Ki = 6 / (20 /
                       ' 2) = 0.6 and Kd = 6 × 20 / 8 = 15.
                       f.cboAutotuneTypeOutput1.SelectedItem = "Classic PID"
                       Assert.Equal(6D, f.numKpOutput1.Value)
                       Assert.Equal(0.6D, f.numKiOutput1.Value)
                       Assert.Equal(15D, f.numKdOutput1.Value)
                       ' The derived Kp is written into configArray straight away, without
                       ' pressing the write button.
                       Assert.Equal(6.0F, BitConverter.ToSingle(configArray, 36))
                       f.cboAutotuneTypeOutput1.SelectedItem = "P"
                       ' P gives Kp = 0.5 × 10 = 5, clears Kd and disables the Ki box.
                       Assert.Equal(5D, f.numKpOutput1.Value)
                       Assert.Equal(0D, f.numKdOutput1.Value)
                       Assert.False(f.numKiOutput1.Enabled)
                       f.cboAutotuneTypeOutput1.SelectedItem = "PI"
                       ' PI gives Kp = 0.45 × 10 = 4.5 and Ki = 4.5 / (20 / 1.2) = 0.27.
                       Assert.Equal(4.5D, f.numKpOutput1.Value)
                       Assert.Equal(0.27D, f.numKiOutput1.Value)
                       f.numKuOutput2.Value = 10
                       f.numTuOutput2.Value = 20
                       f.cboAutotuneTypeOutput2.SelectedItem = "PI"
                       Assert.Equal(0.27D, f.numKiOutput2.Value)
                       ' Output 2 uses the same rules, and its Ki lands at offset 116 of
                       ' configArray.
                       Assert.Equal(0.27F, BitConverter.ToSingle(configArray, 116))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub FahrenheitShowsEveryTemperatureConvertedAfterTheWrite()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       ' Index 1 of the scale box is Fahrenheit; choosing it shows one message,
                       ' and the displayed values stay in Celsius until the configuration is
                       ' written.
                       Dim texts = Answering(DialogResult.OK, Sub() f.cboTempScale.SelectedIndex = 1)
                       Assert.Equal("Write Configuration to Update All Values", texts.Single())
                       Assert.Equal(50D, f.numSetpointOutput1.Value)
                       f.btnWriteConfig.PerformClick()
                       ' After the write the unit byte at offset 168 is 1, yet the setpoint held
                       ' by the device is still 50 in Celsius; only the display changes.
                       Assert.Equal(1, bench.Device.Held()(168))
                       Assert.Equal(50.0F, BitConverter.ToSingle(bench.Device.Held(), 24))
                       ' Absolute temperatures convert as C × 1.8 + 32: 50 becomes 122 and 80
                       ' becomes 176; the hysteresis is a difference, so 1 becomes only 1.8.
                       Assert.Equal(122D, f.numSetpointOutput1.Value)
                       Assert.Equal(1.8D, f.numHysteresisOutput1.Value)
                       Assert.Equal(176D, f.numSetpointOutput2.Value)
                       WaitUntil(Function() f.txtTemperature1.Text = "70.70°F")
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub DiscoverIdFindsTheDevicesAddress()
        Ui.Run(Sub()
                   Using bench As New Bench(False, "3")
                       ' A second serial entry, listed after the device's, answers nothing.
                       File.WriteAllText(Path.Combine(bench.Device.Folder, "COM8"), "")
                       bench.Form.numModbusAddress.Value = 3
                       ' The scan tries the listed serial entries for a device at the chosen
                       ' address; on success it sets the shared ConnectedModbusAddress as well as
                       ' the on-screen text.
                       bench.Form.btnScanAddress.PerformClick()
                       Assert.Equal("Address found", bench.Form.txtAddressAttempt.Text)
                       Assert.Equal(3D, bench.Form.numModbusAddress.Value)
                       Assert.Equal(3, ConnectedModbusAddress)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub AutotuneEndsOnTheAutotunePageWithTheDevicesKuAndTu()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       ClickLabel(f.btnAutotune)
                       ' The confirmation prompt is answered Yes; while tuning runs, the progress
                       ' panel replaces the autotune page and connecting is blocked.
                       Answering(DialogResult.Yes, Sub() f.btnAutotuneOutput1.PerformClick())
                       Assert.True(f.pnlAutotuninginProgress.Visible)
                       Assert.False(f.btnConnect.Enabled)
                       WaitUntil(Function() f.txtAutotuneStatus.Text = "Status: Tuning")
                       WaitUntil(Function() f.pnlAutotune.Visible)
                       Assert.False(f.pnlAutotuninginProgress.Visible)
                       Assert.True(f.btnConnect.Enabled)
                       ' Ku reported by the device is expected as 4 × 10 / (2π) ≈ 6.366, and Tu as
                       ' 2; comparisons use four decimal places.
                       Assert.Equal(4 * 10 / (Math.PI * 2), CDbl(f.numKuOutput1.Value), 4)
                       Assert.Equal(2D, f.numTuOutput1.Value)
                       ' Kp follows as 0.6 × Ku ≈ 3.820, the Classic PID factor applied to the
                       ' tuned Ku.
                       Assert.Equal(0.6 * 4 * 10 / (Math.PI * 2), CDbl(f.numKpOutput1.Value), 4)
                       ' Once tuning ends, byte 52 of configArray is expected back at zero.
                       Assert.Equal(0, configArray(52))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub CancelEndsAutotuneAtOnce()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       ClickLabel(f.btnAutotune)
                       ' Tab 1 holds the output 2 controls; output 2's function is set to index 1
                       ' before the autotune for that output is started.
                       f.TabControl3.SelectedIndex = 1
                       f.cboFunctionOutput2.SelectedIndex = 1
                       Answering(DialogResult.Yes, Sub() f.btnAutotuneOutput2.PerformClick())
                       Assert.True(f.pnlAutotuninginProgress.Visible)
                       ' Cancel returns to the autotune page immediately, without waiting for the
                       ' device to finish tuning.
                       f.btnAutotuneCancel.PerformClick()
                       Assert.True(f.pnlAutotune.Visible)
                       Assert.Contains("autotune of output 2 cancelled", bench.Device.Log)
                       ' A cancelled run leaves Ku for output 2 at zero and byte 128 of
                       ' configArray at zero.
                       Assert.Equal(0D, f.numKuOutput2.Value)
                       Assert.Equal(0, configArray(128))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub DataCollectionWritesItsCsvStopsAfterSamplesAndFeedsTheGraph()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       ClickLabel(f.btnDataCollectionSettings)
                       f.btnGraph.PerformClick()
                       f.txtDataFilePath.Text = Path.Combine(bench.Device.Folder, "run.csv")
                       f.chkDataInput1.Checked = True
                       f.chkDataOutput1.Checked = True
                       ' The stop-after-samples mode with a count of 3 ends collection on its own,
                       ' which is why the test waits for the button caption to return to "Start".
                       f.rdoDataStopSamples.PerformClick()
                       f.numDataStopSamples.Value = 3
                       f.btnDataLogStartStop.PerformClick()
                       WaitUntil(Function() f.btnDataLogStartStop.Text = "Start")
                       Dim lines = File.ReadAllLines(f.txtDataFilePath.Text)
                       ' The file has two header lines, then one row per sample: 2 + 3 = 5 lines.
                       ' Only the chosen columns appear, each followed by a comma.
                       Assert.Equal("Date,Absolute Time (hh:mm:ss.000),Relative Time (hh:mm:ss.000),Input 1 Temperature C,Output 1 Duty Cycle,", lines(1))
                       Assert.Equal(5, lines.Length)
                       Assert.All(lines.Skip(2), Sub(row) Assert.EndsWith(",21.5,40,", row))
                       Assert.Equal("Done", f.txtDataCollectionStatus.Text)
                       ' The graph opened before the run receives one point per sample, so its
                       ' first curve holds 3 points.
                       Assert.Equal(3, Global.CT435_GUI.My.MyProject.Forms.Graph.zg1.GraphPane.CurveList(0).Points.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ContinuousDataCollectionStartsANewFileAfterSamples()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       f.txtDataFilePath.Text = Path.Combine(bench.Device.Folder, "run.csv")
                       ClickLabel(f.btnDataCollectionSettings)
                       f.chkDataInput2.Checked = True
                       f.rdoDataContinuous.PerformClick()
                       f.chkDataNewFile.Checked = True
                       ' In continuous mode with a new file every 2 samples, the next file takes a
                       ' numbered suffix on the base name, here run-1.csv.
                       f.numDataNewFileSamples.Value = 2
                       f.btnDataLogStartStop.PerformClick()
                       WaitUntil(Function() File.Exists(Path.Combine(bench.Device.Folder, "run-1.csv")))
                       f.btnDataLogStartStop.PerformClick()
                       ' The first file is closed after two samples: two header lines plus two
                       ' rows.
                       Assert.Equal(4, File.ReadAllLines(f.txtDataFilePath.Text).Length)
                       Assert.Equal("Start", f.btnDataLogStartStop.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub GraphPlotsWhatItIsFedSkippingNoSignalValues()
        Ui.Run(Sub()
                   Dim graph = Global.CT435_GUI.My.MyProject.Forms.Graph
                   graph.Show()
                   ' The first value is the time and the other four are one reading per curve; the
                   ' second and fourth readings are values the graph treats as no signal, so those
                   ' curves stay empty.
                   graph.NewData({1.5F, 25, 10000, 50, -17968})
                   Dim curves = graph.zg1.GraphPane.CurveList
                   Assert.Equal({1, 0, 1, 0}, Enumerable.Range(0, 4).Select(Function(i) curves(i).Points.Count))
                   Assert.Equal(25, curves(0).Points(0).Y)
                   ' The designer hides the pause and scale controls; shown here to reach them.
                   graph.boxGraphControl.Visible = True
                   ' While paused, NewData adds nothing; after resuming, points are added again.
                   graph.btnPauseGraphing.PerformClick()
                   graph.NewData({2.5F, 26, 10000, 50, -17968})
                   Assert.Equal(1, curves(0).Points.Count)
                   graph.btnPauseGraphing.PerformClick()
                   graph.NewData({3.5F, 27, 10000, 50, -17968})
                   Assert.Equal(2, curves(0).Points.Count)

                   ' In user scale mode the two boxes set the Y axis limits directly.
                   graph.rdoScaleUser.Checked = True
                   graph.numScaleMin.Value = 10
                   graph.numScaleMax.Value = 90
                   Assert.Equal({10.0, 90.0}, {graph.myPane.YAxis.Scale.Min, graph.myPane.YAxis.Scale.Max})
                   ' Assigning Nothing disposes the default Graph instance, so later tests start
                   ' with a new one.
                   Global.CT435_GUI.My.MyProject.Forms.Graph = Nothing
               End Sub)
    End Sub

    <Fact>
    Sub SavedConfigurationUploadsBackAndOtherExtensionsAreRefused()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       Dim saved As String = Path.Combine(bench.Device.Folder, "saved.cfg")
                       f.SaveFileDialog1.FileName = saved
                       Answering(DialogResult.OK, Sub() f.SaveConfigurationToolStripMenuItem.PerformClick(), f.SaveFileDialog1)
                       Dim lines = File.ReadAllLines(saved)
                       Assert.Equal(configArray.Length, lines.Length)
                       Assert.Equal("1", lines(172))

                       Dim setpoint = BitConverter.GetBytes(33.0F)
                       For i = 0 To 3
                           lines(24 + i) = setpoint(i).ToString()
                       Next
                       File.WriteAllLines(saved, lines)
                       f.OpenFileDialog1.FileName = saved
                       Answering(DialogResult.OK, Sub() f.UploadConfigurationToolStripMenuItem.PerformClick(), f.OpenFileDialog1)
                       Assert.Equal(33.0F, BitConverter.ToSingle(bench.Device.Held(), 24))
                       Assert.Equal(33D, f.numSetpointOutput1.Value)

                       File.Copy(saved, saved & ".txt")
                       f.OpenFileDialog1.FileName = saved & ".txt"
                       ' The same content with a .txt extension is refused by its extension alone,
                       ' with a single message.
                       Dim texts = Answering(DialogResult.OK, Sub() f.UploadConfigurationToolStripMenuItem.PerformClick(), f.OpenFileDialog1)
                       Assert.Equal("Invalid File Format", texts.Single())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub FactoryResetLeavesTheDeviceWithFactoryValuesAtAddressOne()
        Ui.Run(Sub()
                   ' The reset starts at address 4 and leaves the device at address 1, both in its
                   ' own configuration and in ConnectedModbusAddress.
                   Using bench As New Bench(True, "4")
                       bench.Form.FactoryResetToolStripMenuItem.PerformClick()
                       Dim held = bench.Device.Held()
                       Assert.Equal(1, held(172))
                       Assert.Equal(0, held(168))
                       Assert.Equal(0, held(20))
                       Assert.Equal(100.0F, BitConverter.ToSingle(held, 36))
                       Assert.Equal(1.0F, BitConverter.ToSingle(held, 116))
                       Assert.Equal(0.0F, BitConverter.ToSingle(held, 100))
                       Assert.Equal(1000UI, BitConverter.ToUInt32(held, 84))
                       Assert.Equal(10.0F, BitConverter.ToSingle(held, 152))
                       ' The 20 name bytes from offset 176 are reset to spaces.
                       Assert.All(held.Skip(176).Take(20), Sub(b) Assert.Equal(AscW(" "c), CInt(b)))
                       Assert.Equal(1, ConnectedModbusAddress)
                       ' After the reset the form keeps polling at address 1, reading input
                       ' registers 6 to 15.
                       WaitUntil(Function() bench.Device.Log.EndsWith("address 1: read input registers 6 to 15"))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub CalibrationLoadsItsFileAndSendsTheValues()
        ' The calibration file is read from the program's startup folder, one value per line; the
        ' Finally block deletes it so later tests never see it.
        Dim calFile As String = Path.Combine(Application.StartupPath, "Calibrate.cal")
        File.WriteAllText(calFile, "1.5" & vbLf & "2" & vbLf & "3" & vbLf & "4" & vbLf & "5" & vbLf & "6" & vbLf & "7" & vbLf & "-8.25" & vbLf)
        Try
            Ui.Run(Sub()
                       Using bench As New Bench(True, "5")
                           Dim f = bench.Form
                           ' The designer hides the calibrate button, so it is shown here to make
                           ' it clickable.
                           f.cmdCalibrate.Visible = True
                           f.cmdCalibrate.PerformClick()
                           Assert.True(f.pnlCalibration.Visible)
                           Assert.Equal(1.5D, f.numCal100_1.Value)
                           Assert.Equal(-8.25D, f.numCal1000_4.Value)
                           f.btnBeginCalibration.PerformClick()
                           ' The eight values are sent in file order to the connected address, 5.
                           Assert.Contains("address 5: calibration 1.5 2 3 4 5 6 7 -8.25", bench.Device.Log)
                       End Using
                   End Sub)
        Finally
            File.Delete(calFile)
        End Try
    End Sub

    <Fact>
    Sub BootloaderPutsTheDeviceInItsBootloaderAndDisconnects()
        Ui.Run(Sub()
                   Using bench As New Bench(True)
                       Dim f = bench.Form
                       ' The bootloader button is hidden by the designer too; after the one
                       ' message the device stops answering and the form returns to its
                       ' disconnected state.
                       f.btnBootloader.Visible = True
                       Dim texts = Answering(DialogResult.OK, Sub() f.btnBootloader.PerformClick())
                       Assert.Equal("The device is now in its bootloader.", texts.Single())
                       Assert.Contains("bootloader, no more answers", bench.Device.Log)
                       Assert.Equal("Connect to Device", f.btnConnect.Text)
                       Assert.False(port.IsOpen)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ModuleCommandsGoToThePortTheyAreGiven()
        Ui.Run(Sub()
                   Using standIn As New Device({})
                       Dim own As New IO.Ports.SerialPort("COM7")
                       own.Open()
                       ' The check talks over the port it is given instead of the module's own
                       ' port, and leaves that port closed, so it is opened again before the next
                       ' commands.
                       Assert.True(General_ModBus_Functions_isValidDevice(deviceCommunicationType.USB_Communication, General_Modbus_Functions.device.CT435, own))
                       Assert.False(own.IsOpen)
                       own.Open()
                       writeToFlash(own)
                       haltCommunicationsMode(own)
                       Assert.False(enterBootloader(own))
                       own.Close()
                       ' The log shows the three commands arriving in call order, all at address
                       ' 1.
                       Assert.Contains("address 1: write to flash (1)" & vbLf & "address 1: halt communications" & vbLf & "address 1: bootloader", standIn.Log)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub HelpTurnsToolTipsOffAndOnAndTheAboutBoxShowsTheTitle()
        Ui.Run(Sub()
                   Using bench As New Bench(False)
                       Dim f = bench.Form
                       f.DisableToolTipsToolStripMenuItem.PerformClick()
                       ' The menu item toggles ToolTip1.Active and changes its own caption to the
                       ' action the next click will take.
                       Assert.False(f.ToolTip1.Active)
                       Assert.Equal("Enable ToolTips", f.DisableToolTipsToolStripMenuItem.Text)
                       f.DisableToolTipsToolStripMenuItem.PerformClick()
                       Assert.True(f.ToolTip1.Active)
                       f.AboutToolStripMenuItem.PerformClick()
                       Dim about = Global.CT435_GUI.My.MyProject.Forms.AboutBox
                       ' The caption takes the title of the program that runs: here the test runner's.
                       Assert.Equal("About " & My.Application.Info.Title, about.Text)
                       ' The program's own title is checked through its assembly attribute,
                       ' because the caption above comes from the test runner.
                       Assert.Equal("CT435 Utilities", GetType(CT435_Utilities).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyTitleAttribute), False).Cast(Of Reflection.AssemblyTitleAttribute).Single().Title)
                       Assert.NotNull(about.PictureBox1.Image)
                       about.Close()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Sub ModbusFramesCarryTheirCrcLowByteFirstAndTemperaturesConvert()
        ' A read-input-registers request for two registers at address 0 on device 1, with its CRC
        ' appended low byte first: &H71 then &HCB.
        Dim frame As Byte() = {1, 4, 0, 0, 0, 2, &H71, &HCB}
        ' CRC covers the first 6 bytes and returns &HCB71; on the wire it goes low byte first.
        Assert.Equal(&HCB71, CRC(frame, 6))
        Assert.True(isValidCRC(frame, 8))
        ' Changing one byte makes the stored CRC no longer match.
        frame(3) = 1
        Assert.False(isValidCRC(frame, 8))

        ' In Fahrenheit, a temperature is converted to Celsius before being sent: 77 °F becomes 25
        ' °C as a single; reading it back converts it again to 77.
        Dim bytes = SingleValuetoModbusByteArray(77, numberType.Temperature, tempUnits.F)
        Assert.Equal(BitConverter.GetBytes(25.0F), bytes)
        Assert.Equal(77.0F, ModbusByteArraytoSingleValue(bytes, 0, numberType.Temperature, tempUnits.F))
        ' A temperature difference only scales: 18 °F of difference is 18 / 1.8 = 10 °C.
        Assert.Equal(BitConverter.GetBytes(10.0F), SingleValuetoModbusByteArray(18, numberType.DeltaTemperature, tempUnits.F))
        ' Plain numbers pass unconverted, so the same bytes read as 25.
        Assert.Equal(25.0F, ModbusByteArraytoSingleValue(bytes, 0, numberType.Number, tempUnits.F))
        ' Bytes are taken least significant first: 78 56 34 12 gives &H12345678.
        Assert.Equal(&H12345678UI, arrayToUnsigned32({&H78, &H56, &H34, &H12}, 0))
    End Sub
End Class
