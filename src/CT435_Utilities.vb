' Declares the controls of a Windows form that collects autotune settings for each of two outputs
' on separate tab pages and shows a status panel. It also offers connect, write-config, calibrate,
' bootloader, graph and Modbus address scan actions, and runs four timers. Alongside the controls
' it holds state that the form's pages share: the display units, the latest temperature and duty
' cycle for each of two channels, and the data-logging writer, counters and start time.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CT435_Utilities
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls Friend WithEvents lets event handlers in other parts of this partial
    ''' class bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents txtAutotuningTitle As System.Windows.Forms.Label
    Friend WithEvents pnlAutotune As System.Windows.Forms.Panel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tabAutotuneOutput1 As System.Windows.Forms.TabPage
    Friend WithEvents numIntendedSetpointOutput1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAutotuneOutput1 As System.Windows.Forms.Button
    Friend WithEvents numAutotuneOutputStepOutput1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAutotuneBandOutput1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    ''' <summary>
    ''' The second tab repeats the first tab's setpoint, output-step and band inputs and its start
    ''' button, giving one set per output.
    ''' </summary>
    Friend WithEvents tabAutotuneOutput2 As System.Windows.Forms.TabPage
    Friend WithEvents numIntendedSetpointOutput2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnAutotuneOutput2 As System.Windows.Forms.Button
    Friend WithEvents numAutotuneOutputStepOutput2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAutotuneBandOutput2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents pnlStatusBox As System.Windows.Forms.Panel
    Friend WithEvents txtStatusBox As System.Windows.Forms.Label
    ''' <summary>
    ''' These navigation items carry btn names but are Labels, not Buttons, so they react to Click
    ''' like any control but cannot take keyboard focus or be triggered with Enter or Space.
    ''' </summary>
    Friend WithEvents btnStatus As System.Windows.Forms.Label
    Friend WithEvents btnInputSettings As System.Windows.Forms.Label
    Friend WithEvents btnOutputSettings As System.Windows.Forms.Label
    Friend WithEvents btnPIDSettings As System.Windows.Forms.Label
    Friend WithEvents btnAutotune As System.Windows.Forms.Label
    Friend WithEvents btnDataCollectionSettings As System.Windows.Forms.Label
    Friend WithEvents cmdCalibrate As System.Windows.Forms.Button
    Friend WithEvents btnWriteConfig As System.Windows.Forms.Button
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents UpdateStatusTimer As System.Windows.Forms.Timer
    Friend WithEvents OneSecondTimer As System.Windows.Forms.Timer
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents btnBootloader As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown holds its Value as a Decimal, so it must be converted before use as an integer
    ''' bus address.
    ''' </summary>
    Friend WithEvents numModbusAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnScanAddress As System.Windows.Forms.Button
    Friend WithEvents txtAddressAttempt As System.Windows.Forms.TextBox
    Friend WithEvents DataLogTimer As System.Windows.Forms.Timer
    Friend WithEvents OneMinuteTimer As System.Windows.Forms.Timer
    Friend WithEvents btnGraph As System.Windows.Forms.Button
    Friend WithEvents EvalBoardManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Form Wide Variables"
    ' The units the pages show, following the device's temperature scale (byte 168).
    Friend units As tempUnits = tempUnits.C
    ' The last readings: temperatures in units, duty cycles in percent.
    Friend Ch1Temp As Single
    Friend Ch2Temp As Single
    Friend Ch1DutyCycle As Single
    Friend Ch2DutyCycle As Single
#End Region

#Region "Data Logging Variables"
    ''' <summary>
    ''' A StreamWriter buffers text, so rows reach the CSV file only after a flush or when the
    ''' writer is closed.
    ''' </summary>
    Private CSVFile As IO.StreamWriter
    ''' <summary>
    ''' These counters start at zero, the Integer default, until code assigns them.
    ''' </summary>
    Private Minutes As Integer
    Private Samples As Integer
    Private Files As Integer

    ''' <summary>
    ''' Until it is assigned, startTime holds DateTime.MinValue, the DateTime default.
    ''' </summary>
    Private startTime As DateTime
#End Region

End Class
