Partial Public Class CT435_Utilities

    ' ********************************************************************************************* '
    ' DATA COLLECTION PAGE
    ' ********************************************************************************************* '
    Private Sub btnDataLogStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataLogStartStop.Click
        If btnDataLogStartStop.Text = "Start" Then
            'Check to make sure the data source & filepath fields are entered
            If txtDataFilePath.Text = "" Or (chkDataInput1.Checked = False And chkDataInput2.Checked = False And chkDataOutput1.Checked = False And chkDataOutput2.Checked = False) Then
                MsgBox("Please check filepath and PC data collection source settings then try again")
                Exit Sub
            End If
            Try
                btnConnect.Enabled = False
                btnWriteConfig.Enabled = False
                ' Status polling pauses while logging, because each DataLogTimer tick calls
                ' ReadInputs itself. stopDataCollection turns it back on.
                UpdateStatusTimer.Enabled = False
                'Create file even if one already exists with the same name.
                btnDataLogStartStop.Text = "Stop"
                ' Opening with a plain path overwrites any existing file of that name. If the file
                ' is locked or the path is bad, the Catch below closes the file, undoes the lockouts
                ' and resets the button to "Start".
                CSVFile = New System.IO.StreamWriter(txtDataFilePath.Text)
                ' Inputs are read before the first row so it holds current values, not stale ones.
                ReadInputs()
                'Write the Headers Line of the file
                Dim outstr As String = ""

                'Initialize time and sample variables on start button
                Minutes = 0
                Samples = 0
                Files = 1
                If rdoDataStopMinutes.Checked = True Then
                    OneMinuteTimer.Enabled = True
                End If
                ' The interval is in milliseconds, so 1000 gives one row per second.
                DataLogTimer.Interval = numDataSampleRate.Value

                outstr = "Note: Excel users may have to change the formatting on the time columns to a custom format of hh:mm:ss.000 so that they are properly displayed"
                CSVFile.WriteLine(outstr)

                'Initialize each column header to add based on what is checked
                outstr = "Date,"
                outstr = outstr & "Absolute Time (hh:mm:ss.000),"
                outstr = outstr & "Relative Time (hh:mm:ss.000),"
                If chkDataInput1.Checked = True Then outstr = outstr & "Input 1 Temperature " & units.ToString & ","
                If chkDataInput2.Checked = True Then outstr = outstr & "Input 2 Temperature " & units.ToString & ","
                If chkDataOutput1.Checked = True Then outstr = outstr & "Output 1 Duty Cycle,"
                If chkDataOutput2.Checked = True Then outstr = outstr & "Output 2 Duty Cycle,"
                CSVFile.WriteLine(outstr)  'Write the column headers to the file
            Catch ex As Exception
                MsgBox("Error creating or opening file. Please make sure it is not in use by another program.", MsgBoxStyle.Critical)
                If CSVFile IsNot Nothing Then CSVFile.Close()
                btnDataLogStartStop.Text = "Start"
                btnConnect.Enabled = True
                btnWriteConfig.Enabled = True
                UpdateStatusTimer.Enabled = True
                Exit Sub
            End Try

            'If we made it here after opening the file successfully, then we are good to go
            'Start the timer that records the data
            WriteDatatoCSV()
            DataLogTimer.Enabled = True

            'DISABLE controls that interfere with data log collection
            'disable autotune
            pnlAutotune.Enabled = False
            'disable general settings
            pnlGeneralSettings.Enabled = False
            'disable output settings
            pnlOutputSettings.Enabled = False
            'disable PID settings
            pnlPIDSettings.Enabled = False

            'disable GUI data logging settings (disable datafield, filepath etc so connection only inits once, don't start two loggings at same time.
            txtDataFilePath.Enabled = False
            btnBrowse.Enabled = False
            numDataNewFileSamples.Enabled = False
            numDataSampleRate.Enabled = False
            numDataStopMinutes.Enabled = False
            numDataStopSamples.Enabled = False
            pnlDataSources.Enabled = False
            chkDataNewFile.Enabled = False
            rdoDataContinuous.Enabled = False
            rdoDataStopMinutes.Enabled = False
            rdoDataStopSamples.Enabled = False

        Else
            stopDataCollection()
            'otherwise if clicked while running we stop
        End If
    End Sub
    ''' <summary>
    ''' Called once at start and then on every DataLogTimer tick. It applies any stop or rollover
    ''' rule first, then writes one CSV row and feeds the graph. The return value is always 0.
    ''' </summary>
    Public Function WriteDatatoCSV()
        'Read Inputs
        Dim SkipSample As Boolean = False
        ' Six slots are allocated. Slot 0 holds elapsed seconds and slots 1 to 4 hold the
        ' channels.
        Dim graphData(5) As Single
        If rdoDataStopSamples.Checked = True Then
            txtDataCollectionStatus.Text = "Sample: " & Samples.ToString & " of " & numDataStopSamples.Value.ToString
            ' The check runs before Samples is incremented. With a limit of 10, rows 1 to 10 are
            ' written and the 11th tick stops logging.
            If Samples >= numDataStopSamples.Value Then
                stopDataCollection()
                ' Setting SkipSample skips the row write, since the file has just been closed.
                SkipSample = True
            End If
        ElseIf rdoDataStopMinutes.Checked = True Then
            txtDataCollectionStatus.Text = "Minute: " & Minutes.ToString & " of " & numDataStopMinutes.Value.ToString
            ' Minutes only advances on OneMinuteTimer ticks, so a minute limit has one-minute
            ' resolution.
            If Minutes >= numDataStopMinutes.Value Then
                stopDataCollection()
                SkipSample = True
            End If
        ElseIf chkDataNewFile.Checked = True Then
            txtDataCollectionStatus.Text = "Files: " & Files.ToString & "           Samples: " & Samples.ToString
            If Samples >= numDataNewFileSamples.Value Then
                CSVFile.Close()
                ' This drops the last four characters, expected to be ".csv", and adds a counter.
                ' For example, run.csv is followed by run-1.csv, then run-2.csv. The first file
                ' has no suffix.
                CSVFile = New System.IO.StreamWriter(Microsoft.VisualBasic.Left(txtDataFilePath.Text, txtDataFilePath.Text.Length - 4) & "-" & Files.ToString & ".csv")
                Files = Files + 1
                ' Samples goes back to 0 and is raised to 1 for the row written below. With a
                ' limit of 100, every file gets 100 rows.
                Samples = 0
            End If
        Else
            txtDataCollectionStatus.Text = "Samples: " & Samples.ToString
        End If

        txtDataLogging_StatusPage.Text = txtDataCollectionStatus.Text

        If SkipSample = False Then
            Samples = Samples + 1
            Dim outstr As String = ""

            'Add Time information and increment the time variables
            ' The date is always written as month/day/year, whatever the system culture.
            outstr = outstr & Month(Now).ToString & "/" & DateAndTime.Day(Now).ToString & "/" & Year(Now).ToString & ","
            ' The time uses a 12-hour clock with an AM/PM marker.
            outstr = outstr & Now.ToString("hh:mm:ss.fff tt") & ","

            ' stopDataCollection sets the flag, so the first row of each later run restarts
            ' relative time at zero.
            If dataCollection_FirstRunThrough = False Then
                Dim runTime As TimeSpan = Now() - startTime
                ' TimeSpan formats need escaped separators. "hh" shows only the hours part, so
                ' whole days are left out.
                outstr = outstr & runTime.ToString("hh\:mm\:ss\.fff") & ","
                graphData(0) = runTime.TotalSeconds
            Else
                outstr = outstr & "0,"
                startTime = Now()
                dataCollection_FirstRunThrough = False
                graphData(0) = 0
            End If


            If chkDataInput1.Checked = True Then outstr = outstr & Ch1Temp.ToString & ","
            If chkDataInput2.Checked = True Then outstr = outstr & Ch2Temp.ToString & ","
            If chkDataOutput1.Checked = True Then outstr = outstr & Ch1DutyCycle.ToString & ","
            If chkDataOutput2.Checked = True Then outstr = outstr & Ch2DutyCycle.ToString & ","

            CSVFile.WriteLine(outstr)
            ' The graph always gets all four channels, even those unchecked for the file.
            graphData(1) = Ch1Temp
            graphData(2) = Ch2Temp
            graphData(3) = Ch1DutyCycle
            graphData(4) = Ch2DutyCycle
            If Graph.Visible Then Graph.NewData(graphData)
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Ends logging, whether from the Stop button or a sample or minute limit. It closes the file
    ''' and undoes every lockout set at start.
    ''' </summary>
    Public Function stopDataCollection()
        ' Closing the writer flushes the rows still held in its buffer.
        CSVFile.Close()               ' close the file
        btnDataLogStartStop.Text = "Start"  ' reset the button
        txtDataCollectionStatus.Text = "Done"
        txtDataLogging_StatusPage.Text = txtDataCollectionStatus.Text

        'stop hitting the timed functions 
        DataLogTimer.Enabled = False
        OneMinuteTimer.Enabled = False
        UpdateStatusTimer.Enabled = True
        'enable autotune
        pnlAutotune.Enabled = True
        'enable data logging settings
        pnlDataLoggingSettings.Enabled = True
        'enable general settings
        pnlGeneralSettings.Enabled = True
        'enable output settings
        pnlOutputSettings.Enabled = True
        'enable PID settings
        pnlPIDSettings.Enabled = True

        'enable GUI data settings again (datafield, filepath etc)
        txtDataFilePath.Enabled = True
        btnBrowse.Enabled = True
        numDataNewFileSamples.Enabled = True
        numDataSampleRate.Enabled = True
        numDataStopMinutes.Enabled = True
        numDataStopSamples.Enabled = True
        pnlDataSources.Enabled = True
        chkDataNewFile.Enabled = True
        rdoDataContinuous.Enabled = True
        rdoDataStopMinutes.Enabled = True
        rdoDataStopSamples.Enabled = True
        btnConnect.Enabled = True
        btnWriteConfig.Enabled = True
        dataCollection_FirstRunThrough = True
        Return 0

    End Function

    ''' <summary>
    ''' The file rollover options only appear in continuous mode.
    ''' </summary>
    Private Sub rdoDataStopMinutes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDataStopMinutes.CheckedChanged
        chkDataNewFile.Visible = False
        numDataNewFileSamples.Visible = False
    End Sub


    Private Sub rdoDataStopSamples_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDataStopSamples.CheckedChanged
        chkDataNewFile.Visible = False
        numDataNewFileSamples.Visible = False
    End Sub

    Private Sub rdoDataContinuous_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDataContinuous.CheckedChanged
        chkDataNewFile.Visible = True
        numDataNewFileSamples.Visible = True
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        SaveFileDialog1.Filter = "Comma-Separated Value (*.csv*)|*.csv"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDataFilePath.Text = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If
    End Sub

    Private Sub UpdateStatusTimer_Tick(sender As System.Object, e As System.EventArgs) Handles UpdateStatusTimer.Tick
        ' Re-enabling the timer restarts its interval, so the next poll is timed from the end of
        ' this read.
        UpdateStatusTimer.Enabled = False
        ReadInputs()
        UpdateStatusTimer.Enabled = True
    End Sub
    Private Sub DataLogTimer_Tick(sender As System.Object, e As System.EventArgs) Handles DataLogTimer.Tick
        ReadInputs()
        WriteDatatoCSV()
    End Sub

    ''' <summary>
    ''' Only enabled in stop-by-minutes mode, where it counts whole minutes since Start.
    ''' </summary>
    Private Sub OneMinuteTimer_Tick(sender As System.Object, e As System.EventArgs) Handles OneMinuteTimer.Tick
        Minutes = Minutes + 1
    End Sub
End Class
