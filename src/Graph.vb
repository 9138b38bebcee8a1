Imports ZedGraph

Public Class Graph

    Dim LineItems(4) As LineItem, PointLists(4) As PointPairList
    Dim unitsC As Boolean
    Private GraphInitialized As Boolean = False
    Private PauseGraph As Boolean = False
    Private UnpauseFlag As Boolean = False
    Public myPane As GraphPane

    ''' <summary>
    ''' On load of the form set settings for the Zed Graph
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Graph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'INITIALIZE

        If CT435_Utilities.cboTempScale.SelectedIndex = 0 Then
            ' SelectedIndex 0 means Celsius. It is read only here, so changing the unit later does
            ' not affect an open window.
            unitsC = True
        Else
            unitsC = False
        End If

        myPane = zg1.GraphPane

        ' Set the Titles and Y-Axis settings
        myPane.Title.Text = "CT435 Graphing Utility"
        myPane.XAxis.Title.Text = "Time (Seconds)"
        ' The Fahrenheit limits are the Celsius limits converted, for example 650 × 1.8 + 32 =
        ' 1202 and -70 × 1.8 + 32 = -94.
        If unitsC Then
            myPane.YAxis.Title.Text = "Temperature (°C)"
            myPane.YAxis.Scale.Min = -70
            myPane.YAxis.Scale.Max = 650
        Else
            myPane.YAxis.Title.Text = "Temperature (°F)"
            myPane.YAxis.Scale.Min = -94
            myPane.YAxis.Scale.Max = 1202
        End If
        myPane.Y2Axis.Title.Text = "Output (%)"

        'Set control settings
        zg1.IsShowHScrollBar = True
        zg1.IsShowVScrollBar = True
        zg1.IsAutoScrollRange = True
        zg1.IsScrollY2 = True
        zg1.IsShowPointValues = True
        SetSize()
        'Set the secondary axis
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.Blue
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.Blue
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = True

        'Align the yaxes like before
        myPane.Y2Axis.Scale.Align = AlignP.Inside
        myPane.Y2Axis.Scale.Min = 0
        myPane.Y2Axis.Scale.Max = 100

        'Set so other subs can modify
        GraphInitialized = True

        'Set up curves
        Dim c As Control
        For i = 0 To 3
            ' Curve i is tied by name to clr{i} and chkSource{i}. Renaming either control makes
            ' Find return an empty array, and indexing it throws.
            c = Me.Controls.Find("clr" & i.ToString, True)(0)
            ' The label is the last three characters of the name, for example "clr0" gives "lr0".
            ' Labels are hidden anyway.
            LineItems(i) = myPane.AddCurve(Microsoft.VisualBasic.Right(c.Name, 3), PointLists(i), c.BackColor, SymbolType.None)
            LineItems(i).IsVisible = True
            LineItems(i).Label.IsVisible = False
            ' Indices 2 and 3 are the outputs and use the 0 to 100 % Y2 axis. Indices 0 and 1 are
            ' the temperature inputs.
            If i > 1 Then
                LineItems(i).IsY2Axis = True 'Set output curves to secondary axis
            End If
        Next i

        ' AxisChange recomputes the axis ranges from the current curves. Without it, the axes
        ' would not follow the data.
        zg1.AxisChange()
        zg1.Invalidate()

        'LAYOUT

        layoutForm()

    End Sub

    ''' <summary>
    ''' Invoke the set size function from when the window resizes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Graph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SetSize()
    End Sub
    Private Sub SetSize()
        zg1.Location = New System.Drawing.Point(10, 10)

        ' This leaves 200 px below the chart for the hint label and the control panel. The
        ' designer's 990 × 740 client area gives a 970 × 540 chart.
        zg1.Size = New System.Drawing.Size(Me.ClientRectangle.Width - 20, Me.ClientRectangle.Height - 200)
    End Sub

    ''' <summary>
    ''' Sets the form settings
    ''' </summary>
    ''' <remarks></remarks>
    Public Function layoutForm()
        Dim c As CheckBox, cc As Control

        For i = 0 To 3
            'Find the relevant control
            c = Me.Controls.Find("chkSource" & i.ToString, True)(0)
            c.Visible = True
            cc = Me.Controls.Find("clr" & i.ToString, True)(0)
            cc.Visible = True
        Next
        updateLineItems()
        Return (0)
    End Function

    Public Function clearGraph()
        'Completely resets graph settings

        myPane = zg1.GraphPane

        ' Set the Titles and Y-Axis settings
        myPane.Title.Text = "CT435 Graphing Utility"
        myPane.XAxis.Title.Text = "Time (Seconds)"
        myPane.Y2Axis.Title.Text = "Output (%)"
        If unitsC Then
            myPane.YAxis.Title.Text = "Temperature (°C)"
            myPane.YAxis.Scale.Min = -70
            myPane.YAxis.Scale.Max = 650
        Else
            myPane.YAxis.Title.Text = "Temperature (°F)"
            myPane.YAxis.Scale.Min = -94
            myPane.YAxis.Scale.Max = 1202
        End If

        'Set control settings
        zg1.IsShowHScrollBar = True
        zg1.IsShowVScrollBar = True
        zg1.IsAutoScrollRange = True
        zg1.IsScrollY2 = True
        zg1.IsShowPointValues = True
        SetSize()
        'Set the secondary axis
        myPane.Y2Axis.IsVisible = True
        myPane.Y2Axis.Scale.FontSpec.FontColor = Color.Blue
        myPane.Y2Axis.Title.FontSpec.FontColor = Color.Blue
        myPane.Y2Axis.MajorTic.IsOpposite = False
        myPane.Y2Axis.MinorTic.IsOpposite = False
        myPane.Y2Axis.MajorGrid.IsVisible = True

        'Align the yaxes like before
        myPane.Y2Axis.Scale.Align = AlignP.Inside
        myPane.Y2Axis.Scale.Min = 0
        myPane.Y2Axis.Scale.Max = 100

        'Set up curves
        Dim c As Control
        For i = 0 To 3
            ' The old curve loses its points and leaves the pane. LineItems(i) then points at a
            ' new curve, and only the new curve is touched by updateLineItems and NewData.
            LineItems(i).Clear()
            myPane.CurveList.Remove(LineItems(i))
            c = Me.Controls.Find("clr" & i.ToString, True)(0)
            LineItems(i) = myPane.AddCurve(Microsoft.VisualBasic.Right(c.Name, 3), PointLists(i), c.BackColor, SymbolType.None)
            LineItems(i).IsVisible = True
            LineItems(i).Label.IsVisible = False
            If i > 1 Then
                LineItems(i).IsY2Axis = True 'Set output curves to secondary axis
                ' Only curves rebuilt here get dashed output lines. The curves created in
                ' Graph_Load stay solid.
                LineItems(i).Line.Style = Drawing2D.DashStyle.Custom
                LineItems(i).Line.DashOn = 10
                LineItems(i).Line.DashOff = 10
            End If
        Next i

        zg1.AxisChange()
        zg1.Invalidate()

        'LAYOUT
        layoutForm()

    End Function

    ''' <summary>
    ''' Add new data points to the Zed Graph
    ''' </summary>
    ''' <param name="Data">An array of data points</param>
    ''' <remarks></remarks>
    Public Function NewData(ByRef Data As Single())
        ' While paused, samples are not plotted.
        If PauseGraph Then Return (0)
        For i = 0 To 3
            ' Data(0) is the time and Data(1) to Data(4) feed curves 0 to 3, so Data needs at
            ' least five elements. A reading that exactly equals one of these values means no
            ' signal, and it is skipped rather than plotted.
            If Data(i + 1) = 10000 Or Data(i + 1) = -10000 Or Data(i + 1) = 18032 Or Data(i + 1) = -17968 Or Data(i + 1) = 9995 Or Data(i + 1) = 18023 Then
                'If there's no signal, don't add the point
            Else
                LineItems(i).AddPoint(Data(0), Data(i + 1))
            End If

        Next i
        zg1.AxisChange()
        zg1.Invalidate()
        Return (0)
    End Function

    Private Sub ChangeColor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clr3.Click, clr2.Click, clr1.Click, clr0.Click
        ' Cancel keeps the old colour. sender is late-bound, so only the clr buttons may use this
        ' handler.
        If ColorDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            sender.BackColor = ColorDialog1.Color
            updateLineItems()
        End If

    End Sub

    ''' <summary>
    ''' GraphInitialized guards against the CheckedChanged events that fire while the designer sets
    ''' Checked, which happens before Graph_Load has created the curves. A curve shows only when its
    ''' checkbox is both checked and visible, so every curve stays hidden until layoutForm makes the
    ''' checkboxes visible.
    ''' </summary>
    Function updateLineItems()
        'Subroutine that actually draws new settings for line items on the graph

        If GraphInitialized Then
            If chkSource0.Checked And chkSource0.Visible Then
                LineItems(0).IsVisible = True
                LineItems(0).Color = clr0.BackColor
            Else
                LineItems(0).IsVisible = False
            End If

            If chkSource1.Checked And chkSource1.Visible Then
                LineItems(1).IsVisible = True
                LineItems(1).Color = clr1.BackColor
            Else
                LineItems(1).IsVisible = False
            End If

            If chkSource2.Checked And chkSource2.Visible Then
                LineItems(2).IsVisible = True
                LineItems(2).Color = clr2.BackColor
            Else
                LineItems(2).IsVisible = False
            End If

            If chkSource3.Checked And chkSource3.Visible Then
                LineItems(3).IsVisible = True
                LineItems(3).Color = clr3.BackColor
            Else
                LineItems(3).IsVisible = False
            End If
        End If

        Return (0)

    End Function

#Region "Events"
    Private Sub ChangeSources(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSource3.CheckedChanged, chkSource2.CheckedChanged, chkSource1.CheckedChanged, chkSource0.CheckedChanged
        updateLineItems()
    End Sub

    Private Sub btnClearGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearGraph.Click
        clearGraph()
    End Sub

    Private Sub btnPauseGraphing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPauseGraphing.Click
        If PauseGraph = True Then
            PauseGraph = False
            UnpauseFlag = True
        Else
            PauseGraph = True
        End If
    End Sub

    Private Sub rdoScaleMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoScaleMax.CheckedChanged
        numScaleMax.Visible = False
        numScaleMin.Visible = False

        ' These are the same limits that Graph_Load uses.
        If unitsC Then
            myPane.YAxis.Scale.Min = -70
            myPane.YAxis.Scale.Max = 650
        Else
            myPane.YAxis.Scale.Min = -94
            myPane.YAxis.Scale.Max = 1202
        End If
    End Sub

    Private Sub rdoScaleDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoScaleDefault.CheckedChanged
        numScaleMax.Visible = False
        numScaleMin.Visible = False
    End Sub

    Private Sub rdoScaleUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoScaleUser.CheckedChanged
        numScaleMax.Visible = True
        numScaleMin.Visible = True
    End Sub

    Private Sub numScale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numScaleMin.ValueChanged, numScaleMax.ValueChanged
        ' The entered limits apply while the user-defined scale is chosen.
        If rdoScaleUser.Checked Then
            myPane.YAxis.Scale.Min = numScaleMin.Value
            myPane.YAxis.Scale.Max = numScaleMax.Value
            zg1.Invalidate()
        End If
    End Sub
#End Region

End Class
