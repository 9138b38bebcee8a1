<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Graph
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Graph))
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlDataSources = New System.Windows.Forms.Panel()
        Me.boxGraphControl = New System.Windows.Forms.GroupBox()
        Me.numScaleMin = New System.Windows.Forms.NumericUpDown()
        Me.numScaleMax = New System.Windows.Forms.NumericUpDown()
        Me.rdoScaleUser = New System.Windows.Forms.RadioButton()
        Me.rdoScaleDefault = New System.Windows.Forms.RadioButton()
        Me.rdoScaleMax = New System.Windows.Forms.RadioButton()
        Me.btnPauseGraphing = New System.Windows.Forms.Button()
        Me.btnClearGraph = New System.Windows.Forms.Button()
        Me.boxDataSources = New System.Windows.Forms.GroupBox()
        Me.clr3 = New System.Windows.Forms.Button()
        Me.clr2 = New System.Windows.Forms.Button()
        Me.chkSource3 = New System.Windows.Forms.CheckBox()
        Me.chkSource2 = New System.Windows.Forms.CheckBox()
        Me.chkSource1 = New System.Windows.Forms.CheckBox()
        Me.chkSource0 = New System.Windows.Forms.CheckBox()
        Me.clr1 = New System.Windows.Forms.Button()
        Me.clr0 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.pnlDataSources.SuspendLayout()
        Me.boxGraphControl.SuspendLayout()
        CType(Me.numScaleMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numScaleMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxDataSources.SuspendLayout()
        Me.SuspendLayout()
        '
        'zg1
        '
        Me.zg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.zg1.Location = New System.Drawing.Point(0, 0)
        Me.zg1.Name = "zg1"
        Me.zg1.ScrollGrace = 0.0R
        Me.zg1.ScrollMaxX = 0.0R
        Me.zg1.ScrollMaxY = 0.0R
        Me.zg1.ScrollMaxY2 = 0.0R
        Me.zg1.ScrollMinX = 0.0R
        Me.zg1.ScrollMinY = 0.0R
        Me.zg1.ScrollMinY2 = 0.0R
        Me.zg1.Size = New System.Drawing.Size(989, 525)
        Me.zg1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(12, 528)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(966, 24)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "     Zoom: Left Mouse and Drag          Pan: Middle Mouse and Drag          Context " & _
            "Menu: Right Mouse     "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDataSources
        '
        Me.pnlDataSources.Controls.Add(Me.boxGraphControl)
        Me.pnlDataSources.Controls.Add(Me.boxDataSources)
        Me.pnlDataSources.Location = New System.Drawing.Point(12, 563)
        Me.pnlDataSources.Name = "pnlDataSources"
        Me.pnlDataSources.Size = New System.Drawing.Size(966, 130)
        Me.pnlDataSources.TabIndex = 10
        '
        'boxGraphControl
        '
        Me.boxGraphControl.Controls.Add(Me.numScaleMin)
        Me.boxGraphControl.Controls.Add(Me.numScaleMax)
        Me.boxGraphControl.Controls.Add(Me.rdoScaleUser)
        Me.boxGraphControl.Controls.Add(Me.rdoScaleDefault)
        Me.boxGraphControl.Controls.Add(Me.rdoScaleMax)
        Me.boxGraphControl.Controls.Add(Me.btnPauseGraphing)
        Me.boxGraphControl.Controls.Add(Me.btnClearGraph)
        Me.boxGraphControl.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.boxGraphControl.Location = New System.Drawing.Point(282, 108)
        Me.boxGraphControl.Name = "boxGraphControl"
        Me.boxGraphControl.Size = New System.Drawing.Size(460, 103)
        Me.boxGraphControl.TabIndex = 1
        Me.boxGraphControl.TabStop = False
        Me.boxGraphControl.Text = "Graph Control"
        Me.boxGraphControl.Visible = False
        '
        'numScaleMin
        '
        Me.numScaleMin.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numScaleMin.Location = New System.Drawing.Point(325, 58)
        Me.numScaleMin.Maximum = New Decimal(New Integer() {1201, 0, 0, 0})
        Me.numScaleMin.Minimum = New Decimal(New Integer() {94, 0, 0, -2147483648})
        Me.numScaleMin.Name = "numScaleMin"
        Me.numScaleMin.Size = New System.Drawing.Size(65, 25)
        Me.numScaleMin.TabIndex = 35
        Me.numScaleMin.TabStop = False
        Me.numScaleMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numScaleMin.Value = New Decimal(New Integer() {650, 0, 0, 0})
        Me.numScaleMin.Visible = False
        '
        'numScaleMax
        '
        Me.numScaleMax.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.numScaleMax.Location = New System.Drawing.Point(325, 25)
        Me.numScaleMax.Maximum = New Decimal(New Integer() {1202, 0, 0, 0})
        Me.numScaleMax.Minimum = New Decimal(New Integer() {93, 0, 0, -2147483648})
        Me.numScaleMax.Name = "numScaleMax"
        Me.numScaleMax.Size = New System.Drawing.Size(65, 25)
        Me.numScaleMax.TabIndex = 34
        Me.numScaleMax.TabStop = False
        Me.numScaleMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numScaleMax.Value = New Decimal(New Integer() {650, 0, 0, 0})
        Me.numScaleMax.Visible = False
        '
        'rdoScaleUser
        '
        Me.rdoScaleUser.AutoSize = True
        Me.rdoScaleUser.Location = New System.Drawing.Point(173, 61)
        Me.rdoScaleUser.Name = "rdoScaleUser"
        Me.rdoScaleUser.Size = New System.Drawing.Size(101, 21)
        Me.rdoScaleUser.TabIndex = 5
        Me.rdoScaleUser.TabStop = True
        Me.rdoScaleUser.Text = "User defined"
        Me.rdoScaleUser.UseVisualStyleBackColor = True
        '
        'rdoScaleDefault
        '
        Me.rdoScaleDefault.AutoSize = True
        Me.rdoScaleDefault.Location = New System.Drawing.Point(173, 40)
        Me.rdoScaleDefault.Name = "rdoScaleDefault"
        Me.rdoScaleDefault.Size = New System.Drawing.Size(96, 21)
        Me.rdoScaleDefault.TabIndex = 4
        Me.rdoScaleDefault.TabStop = True
        Me.rdoScaleDefault.Text = "Zoom To Fit"
        Me.rdoScaleDefault.UseVisualStyleBackColor = True
        '
        'rdoScaleMax
        '
        Me.rdoScaleMax.AutoSize = True
        Me.rdoScaleMax.Location = New System.Drawing.Point(173, 19)
        Me.rdoScaleMax.Name = "rdoScaleMax"
        Me.rdoScaleMax.Size = New System.Drawing.Size(88, 21)
        Me.rdoScaleMax.TabIndex = 3
        Me.rdoScaleMax.TabStop = True
        Me.rdoScaleMax.Text = "Max Limits"
        Me.rdoScaleMax.UseVisualStyleBackColor = True
        '
        'btnPauseGraphing
        '
        Me.btnPauseGraphing.Location = New System.Drawing.Point(6, 56)
        Me.btnPauseGraphing.Name = "btnPauseGraphing"
        Me.btnPauseGraphing.Size = New System.Drawing.Size(90, 25)
        Me.btnPauseGraphing.TabIndex = 2
        Me.btnPauseGraphing.Text = "Pause Graphing"
        Me.btnPauseGraphing.UseVisualStyleBackColor = True
        '
        'btnClearGraph
        '
        Me.btnClearGraph.Location = New System.Drawing.Point(6, 23)
        Me.btnClearGraph.Name = "btnClearGraph"
        Me.btnClearGraph.Size = New System.Drawing.Size(90, 25)
        Me.btnClearGraph.TabIndex = 0
        Me.btnClearGraph.Text = "Clear Graph"
        Me.btnClearGraph.UseVisualStyleBackColor = True
        '
        'boxDataSources
        '
        Me.boxDataSources.BackColor = System.Drawing.SystemColors.Control
        Me.boxDataSources.Controls.Add(Me.clr3)
        Me.boxDataSources.Controls.Add(Me.clr2)
        Me.boxDataSources.Controls.Add(Me.chkSource3)
        Me.boxDataSources.Controls.Add(Me.chkSource2)
        Me.boxDataSources.Controls.Add(Me.chkSource1)
        Me.boxDataSources.Controls.Add(Me.chkSource0)
        Me.boxDataSources.Controls.Add(Me.clr1)
        Me.boxDataSources.Controls.Add(Me.clr0)
        Me.boxDataSources.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.boxDataSources.ForeColor = System.Drawing.SystemColors.ControlText
        Me.boxDataSources.Location = New System.Drawing.Point(267, 12)
        Me.boxDataSources.Name = "boxDataSources"
        Me.boxDataSources.Size = New System.Drawing.Size(463, 81)
        Me.boxDataSources.TabIndex = 0
        Me.boxDataSources.TabStop = False
        Me.boxDataSources.Text = "Data Sources"
        '
        'clr3
        '
        Me.clr3.BackColor = System.Drawing.Color.DarkViolet
        Me.clr3.Location = New System.Drawing.Point(240, 46)
        Me.clr3.Name = "clr3"
        Me.clr3.Size = New System.Drawing.Size(15, 15)
        Me.clr3.TabIndex = 118
        Me.clr3.UseVisualStyleBackColor = False
        Me.clr3.Visible = False
        '
        'clr2
        '
        Me.clr2.BackColor = System.Drawing.Color.Green
        Me.clr2.Location = New System.Drawing.Point(240, 25)
        Me.clr2.Name = "clr2"
        Me.clr2.Size = New System.Drawing.Size(15, 15)
        Me.clr2.TabIndex = 117
        Me.clr2.UseVisualStyleBackColor = False
        Me.clr2.Visible = False
        '
        'chkSource3
        '
        Me.chkSource3.Checked = True
        Me.chkSource3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSource3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSource3.Location = New System.Drawing.Point(261, 44)
        Me.chkSource3.Name = "chkSource3"
        Me.chkSource3.Size = New System.Drawing.Size(121, 20)
        Me.chkSource3.TabIndex = 116
        Me.chkSource3.TabStop = False
        Me.chkSource3.Text = "Output 2"
        Me.chkSource3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSource3.UseVisualStyleBackColor = True
        Me.chkSource3.Visible = False
        '
        'chkSource2
        '
        Me.chkSource2.Checked = True
        Me.chkSource2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSource2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSource2.Location = New System.Drawing.Point(261, 23)
        Me.chkSource2.Name = "chkSource2"
        Me.chkSource2.Size = New System.Drawing.Size(121, 20)
        Me.chkSource2.TabIndex = 115
        Me.chkSource2.TabStop = False
        Me.chkSource2.Text = "Output 1"
        Me.chkSource2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSource2.UseVisualStyleBackColor = True
        Me.chkSource2.Visible = False
        '
        'chkSource1
        '
        Me.chkSource1.Checked = True
        Me.chkSource1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSource1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSource1.Location = New System.Drawing.Point(50, 44)
        Me.chkSource1.Name = "chkSource1"
        Me.chkSource1.Size = New System.Drawing.Size(121, 20)
        Me.chkSource1.TabIndex = 114
        Me.chkSource1.TabStop = False
        Me.chkSource1.Text = "Input 2"
        Me.chkSource1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSource1.UseVisualStyleBackColor = True
        Me.chkSource1.Visible = False
        '
        'chkSource0
        '
        Me.chkSource0.Checked = True
        Me.chkSource0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSource0.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSource0.Location = New System.Drawing.Point(50, 23)
        Me.chkSource0.Name = "chkSource0"
        Me.chkSource0.Size = New System.Drawing.Size(121, 20)
        Me.chkSource0.TabIndex = 113
        Me.chkSource0.TabStop = False
        Me.chkSource0.Text = "Input 1"
        Me.chkSource0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSource0.UseVisualStyleBackColor = True
        Me.chkSource0.Visible = False
        '
        'clr1
        '
        Me.clr1.BackColor = System.Drawing.Color.Red
        Me.clr1.Location = New System.Drawing.Point(29, 46)
        Me.clr1.Name = "clr1"
        Me.clr1.Size = New System.Drawing.Size(15, 15)
        Me.clr1.TabIndex = 109
        Me.clr1.UseVisualStyleBackColor = False
        Me.clr1.Visible = False
        '
        'clr0
        '
        Me.clr0.BackColor = System.Drawing.Color.RoyalBlue
        Me.clr0.Location = New System.Drawing.Point(29, 25)
        Me.clr0.Name = "clr0"
        Me.clr0.Size = New System.Drawing.Size(15, 15)
        Me.clr0.TabIndex = 8
        Me.clr0.UseVisualStyleBackColor = False
        Me.clr0.Visible = False
        '
        'Graph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.BackgroundLarge
        Me.ClientSize = New System.Drawing.Size(990, 740)
        Me.Controls.Add(Me.pnlDataSources)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.zg1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Graph"
        Me.Text = "Graph"
        Me.pnlDataSources.ResumeLayout(False)
        Me.boxGraphControl.ResumeLayout(False)
        Me.boxGraphControl.PerformLayout()
        CType(Me.numScaleMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numScaleMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxDataSources.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents zg1 As ZedGraph.ZedGraphControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlDataSources As System.Windows.Forms.Panel
    Friend WithEvents boxGraphControl As System.Windows.Forms.GroupBox
    Friend WithEvents boxDataSources As System.Windows.Forms.GroupBox
    Friend WithEvents chkSource3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSource2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSource1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSource0 As System.Windows.Forms.CheckBox
    Friend WithEvents clr1 As System.Windows.Forms.Button
    Friend WithEvents clr0 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents clr3 As System.Windows.Forms.Button
    Friend WithEvents clr2 As System.Windows.Forms.Button
    Friend WithEvents btnClearGraph As System.Windows.Forms.Button
    Friend WithEvents btnPauseGraphing As System.Windows.Forms.Button
    Friend WithEvents rdoScaleUser As System.Windows.Forms.RadioButton
    Friend WithEvents rdoScaleDefault As System.Windows.Forms.RadioButton
    Friend WithEvents rdoScaleMax As System.Windows.Forms.RadioButton
    Friend WithEvents numScaleMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents numScaleMin As System.Windows.Forms.NumericUpDown
End Class
