Partial Public Class CT435_Utilities

    'Generalized Set-Up actions for the form
    Private Sub CT435_Utilities_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

#Region "Set-Up"

        'Initial size necessary to display everything at 96 dpi
        Me.Size = New Size(745, 390)

        'Set all sub-panels except General Settings to invisible
        pnlStatus.Visible = False
        ' The input settings page is the start page. It must be visible and enabled here, even
        ' though most of its own controls are disabled below.
        pnlGeneralSettings.Visible = True
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        pnlCalibration.Visible = False

        'Set location of all subpanels
        Dim pnlLoc As New Point(204, 73)

        'Disable most of the form's elements until a connection is made
        btnConnect.Enabled = True
        ' Writing the configuration stays disabled until a device is connected.
        btnWriteConfig.Enabled = False
        pnlPIDSettings.Enabled = False
        pnlAutotuninginProgress.Enabled = False
        ' This panel stays enabled so that the connect and address-scan controls on it work before
        ' a device is connected. Its other controls are disabled one by one instead.
        pnlGeneralSettings.Enabled = True
        cboTempScale.Enabled = False
        txtDeviceName.Enabled = False
        numOffset1.Enabled = False
        numOffset2.Enabled = False
        txtInput1.Enabled = False
        txtInput2.Enabled = False
        txtAddressAttempt.Visible = False
        ' Address scanning is allowed before a connection exists, so the device address can be
        ' found first.
        btnScanAddress.Enabled = True
        pnlOutputSettings.Enabled = False
        pnlStatus.Enabled = False
        pnlAutotune.Enabled = False
        pnlDataLogging.Enabled = False
        pnlCalibration.Enabled = False

        'Set panel locations
        pnlDataLogging.Location = pnlLoc
        ' All sub-panels share one location and sit on top of each other, so only their Visible
        ' flags decide which page shows. A new panel must be placed here and hidden in every tab
        ' handler, or it will overlap the others.
        pnlPIDSettings.Location = pnlLoc
        pnlAutotuninginProgress.Location = pnlLoc
        pnlGeneralSettings.Location = pnlLoc
        pnlOutputSettings.Location = pnlLoc
        pnlAutotune.Location = pnlLoc
        pnlCalibration.Location = pnlLoc

        ' This throws if cboTempScale has no items, so its item list must be filled before the
        ' form loads.
        cboTempScale.SelectedIndex = 0

#End Region

    End Sub

#Region "Tab Buttons on form - Only 1 can be enabled at a time"

    'Status tab-button was clicked
    Private Sub btnStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatus.Click
        'Change label fonts on button-tabs to indicate which one is being viewed currently
        btnStatus.Font = BoldTab
        btnInputSettings.Font = Tab
        btnOutputSettings.Font = Tab
        btnPIDSettings.Font = Tab
        btnAutotune.Font = Tab
        btnDataCollectionSettings.Font = Tab

        'Change background colors on button-tabs to indicate which one is being viewed currently
        btnStatus.BackColor = Color.Gainsboro
        btnInputSettings.BackColor = SystemColors.Control
        btnOutputSettings.BackColor = SystemColors.Control
        btnPIDSettings.BackColor = SystemColors.Control
        btnAutotune.BackColor = SystemColors.Control
        btnDataCollectionSettings.BackColor = SystemColors.Control

        'Set visibility of tab subpanels to indicate which one is being viewed currently
        pnlStatus.Visible = True
        pnlGeneralSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        pnlCalibration.Visible = False

    End Sub

    'Input Settings tab-button was clicked
    Private Sub btnInputSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputSettings.Click
        'Change label fonts on button-tabs to indicate which one is being viewed currently
        btnStatus.Font = Tab
        btnInputSettings.Font = BoldTab
        btnOutputSettings.Font = Tab
        btnPIDSettings.Font = Tab
        btnAutotune.Font = Tab
        btnDataCollectionSettings.Font = Tab

        'Change background colors on button-tabs to indicate which one is being viewed currently
        btnStatus.BackColor = SystemColors.Control
        btnInputSettings.BackColor = Color.Gainsboro
        btnOutputSettings.BackColor = SystemColors.Control
        btnPIDSettings.BackColor = SystemColors.Control
        btnAutotune.BackColor = SystemColors.Control
        btnDataCollectionSettings.BackColor = SystemColors.Control


        'Set visibility of tab subpanels to indicate which one is being viewed currently
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = True
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        pnlCalibration.Visible = False
        ' The status box is shown again here, but the Status tab handler leaves its visibility as
        ' it was.
        pnlStatusBox.Visible = True

    End Sub

    'Output Settings tab-button was clicked
    Private Sub btnOutputSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputSettings.Click
        'Change label fonts on button-tabs to indicate which one is being viewed currently
        btnStatus.Font = Tab
        btnInputSettings.Font = Tab
        btnOutputSettings.Font = BoldTab
        btnPIDSettings.Font = Tab
        btnAutotune.Font = Tab
        btnDataCollectionSettings.Font = Tab

        'Change background colors on button-tabs to indicate which one is being viewed currently
        btnStatus.BackColor = SystemColors.Control
        btnInputSettings.BackColor = SystemColors.Control
        btnOutputSettings.BackColor = Color.Gainsboro
        btnPIDSettings.BackColor = SystemColors.Control
        btnAutotune.BackColor = SystemColors.Control
        btnDataCollectionSettings.BackColor = SystemColors.Control

        'Set visibility of tab subpanels to indicate which one is being viewed currently
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = False
        pnlOutputSettings.Visible = True
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        pnlCalibration.Visible = False
        ' The status box is shown again, as in the other settings tabs.
        pnlStatusBox.Visible = True

    End Sub

    'PID Settings tab-button was clicked
    Private Sub btnPIDSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPIDSettings.Click
        'Change label fonts on button-tabs to indicate which one is being viewed currently
        btnStatus.Font = Tab
        btnInputSettings.Font = Tab
        btnOutputSettings.Font = Tab
        btnPIDSettings.Font = BoldTab
        btnAutotune.Font = Tab
        btnDataCollectionSettings.Font = Tab

        'Change background colors on button-tabs to indicate which one is being viewed currently
        btnStatus.BackColor = SystemColors.Control
        btnInputSettings.BackColor = SystemColors.Control
        btnOutputSettings.BackColor = SystemColors.Control
        btnPIDSettings.BackColor = Color.Gainsboro
        btnAutotune.BackColor = SystemColors.Control
        btnDataCollectionSettings.BackColor = SystemColors.Control

        'Set visibility of tab subpanels to indicate which one is being viewed currently
        pnlStatus.Visible = False
        pnlGeneralSettings.Visible = False
        pnlAutotuninginProgress.Visible = False
        pnlPIDSettings.Visible = True
        pnlOutputSettings.Visible = False
        pnlAutotune.Visible = False
        pnlDataLogging.Visible = False
        ' This enable/disable decision is made only when the PID tab is opened. Changes to Ku, Tu
        ' or the function made while this tab is showing are not reflected until it is reopened.
        pnlCalibration.Visible = False
        ' The status box is shown again, as in the other settings tabs.
        pnlStatusBox.Visible = True

        'Enable or disable the Autotune Type dropdown
        If numKuOutput1.Value = 0 Or numTuOutput1.Value = 0 Or cboFunctionOutput1.SelectedIndex = 0 Or cboFunctionOutput1.SelectedIndex = 2 Or cboFunctionOutput1.SelectedIndex = 3 Then
            cboAutotuneTypeOutput1.Enabled = False
        Else
            cboAutotuneTypeOutput1.Enabled = True
        End If

        ' Same rule as Output 1, applied to Output 2's own Ku, Tu and function values.
        If numKuOutput2.Value = 0 Or numTuOutput2.Value = 0 Or cboFunctionOutput2.SelectedIndex = 0 Or cboFunctionOutput2.SelectedIndex = 2 Or cboFunctionOutput2.SelectedIndex = 3 Then
            cboAutotuneTypeOutput2.Enabled = False
        Else
            cboAutotuneTypeOutput2.Enabled = True
        End If

    End Sub

#End Region

End Class
