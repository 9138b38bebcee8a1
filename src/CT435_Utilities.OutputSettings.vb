' Keeps the output-settings buffer configArray in step with the controls for two outputs, and
' enables or disables controls to suit each output's chosen function. Each handler turns
' btnWriteConfig red and then writes its value into a fixed slot of configArray. Selector indexes
' go into the slot's first byte with the next three bytes zeroed. Decimals go through
' SingleValuetoModbusByteArray and Write_4_bytes_toConfigArray, while duty cycles and sample times
' go through Unsigned32_to_ByteArray. Each output 2 slot here sits 76 bytes after its output 1
' twin, for example 20 and 96, or 88 and 164. Choosing an autotune type assigns new gain values,
' which raises the gain handlers and so rewrites those slots too.
Option Strict Off
Option Explicit On

Partial Public Class CT435_Utilities

    ''' <summary>
    ''' Stores the chosen function index in the slot at 20 and sets which controls apply. Index 0
    ''' leaves only the PID gain, sample time and autotune controls on. Index 1 adds source,
    ''' setpoint, direction and the duty-cycle limits. Indexes 2 and 3 turn off the PID and autotune
    ''' controls and use setpoint with hysteresis, and 3 also enables the over/under choice. An
    ''' index that matches no case, such as -1 with nothing selected, leaves every Enabled flag as
    ''' it was.
    ''' </summary>
    Private Sub cboFunctionOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFunctionOutput1.SelectedIndexChanged
        ' Every handler in this file does this first, so any edit to the buffer recolours the
        ' write button.
        btnWriteConfig.ForeColor = Color.Red

        ' The index fills the first byte of the slot, and the next three bytes are cleared so no
        ' bytes from an earlier value remain.
        configArray(20) = cboFunctionOutput1.SelectedIndex
        configArray(21) = &H0
        configArray(22) = &H0
        configArray(23) = &H0

        Select Case cboFunctionOutput1.SelectedIndex

            Case 0 'PID Only control
                TabPIDOutput1.Enabled = False
                cboSourceOutput1.Enabled = False
                cboReverseActingOutput1.Enabled = False
                cboOverUnderOutput1.Enabled = False
                numSetpointOutput1.Enabled = False
                numHysteresisOutput1.Enabled = False
                numKpOutput1.Enabled = True
                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True
                numSampleTimeOutput1.Enabled = True
                cboAutotuneTypeOutput1.Enabled = True
                numAutotuneBandOutput1.Enabled = True
                numAutotuneOutputStepOutput1.Enabled = True
                numIntendedSetpointOutput1.Enabled = True
                btnAutotuneOutput1.Enabled = True
                numMaxDutyCycleOutput1.Enabled = False
                numMinDutyCycleOutput1.Enabled = False

            Case 1 'Heat from process value
                TabPIDOutput1.Enabled = True
                cboSourceOutput1.Enabled = True
                cboReverseActingOutput1.Enabled = True
                cboOverUnderOutput1.Enabled = False
                numSetpointOutput1.Enabled = True
                numHysteresisOutput1.Enabled = False
                numKpOutput1.Enabled = True
                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True
                numSampleTimeOutput1.Enabled = True
                cboAutotuneTypeOutput1.Enabled = True
                numAutotuneBandOutput1.Enabled = True
                numAutotuneOutputStepOutput1.Enabled = True
                numIntendedSetpointOutput1.Enabled = True
                btnAutotuneOutput1.Enabled = True
                numMaxDutyCycleOutput1.Enabled = True
                numMinDutyCycleOutput1.Enabled = True


            Case 2 'ON/OFF
                TabPIDOutput1.Enabled = False
                cboSourceOutput1.Enabled = True
                cboReverseActingOutput1.Enabled = True
                cboOverUnderOutput1.Enabled = False
                numSetpointOutput1.Enabled = True
                numHysteresisOutput1.Enabled = True
                numKpOutput1.Enabled = False
                numKiOutput1.Enabled = False
                numKdOutput1.Enabled = False
                numSampleTimeOutput1.Enabled = False
                cboAutotuneTypeOutput1.Enabled = False
                numAutotuneBandOutput1.Enabled = False
                numAutotuneOutputStepOutput1.Enabled = False
                numIntendedSetpointOutput1.Enabled = False
                btnAutotuneOutput1.Enabled = False
                numMaxDutyCycleOutput1.Enabled = False
                numMinDutyCycleOutput1.Enabled = False

            Case 3 'Alarm 
                TabPIDOutput1.Enabled = False
                cboSourceOutput1.Enabled = True
                cboReverseActingOutput1.Enabled = True
                cboOverUnderOutput1.Enabled = True ' Over or Under
                numSetpointOutput1.Enabled = True
                numHysteresisOutput1.Enabled = True
                numKpOutput1.Enabled = False
                numKiOutput1.Enabled = False
                numKdOutput1.Enabled = False
                numSampleTimeOutput1.Enabled = False
                cboAutotuneTypeOutput1.Enabled = False
                numAutotuneBandOutput1.Enabled = False
                numAutotuneOutputStepOutput1.Enabled = False
                numIntendedSetpointOutput1.Enabled = False
                btnAutotuneOutput1.Enabled = False
                numMaxDutyCycleOutput1.Enabled = False
                numMinDutyCycleOutput1.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Writes 0 or 1 into the first byte of the slot at 32 and clears the rest; any selection other
    ''' than index 0 is stored as 1.
    ''' </summary>
    Private Sub cboReverseActingOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboReverseActingOutput1.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red
        configArray(33) = &H0
        configArray(34) = &H0
        configArray(35) = &H0

        If cboReverseActingOutput1.SelectedIndex = 0 Then 'Reverse Acting = False
            configArray(32) = &H0
        Else
            configArray(32) = &H1
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern for the over/under choice at 48: index 0 stores 0, and any other
    ''' index stores 1.
    ''' </summary>
    Private Sub cboOverUnderOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboOverUnderOutput1.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red
        configArray(49) = &H0
        configArray(50) = &H0
        configArray(51) = &H0

        If cboOverUnderOutput1.SelectedIndex = 0 Then   'Under True
            configArray(48) = &H0
        Else
            configArray(48) = &H1
        End If
    End Sub

    ''' <summary>
    ''' Converts the setpoint to bytes tagged as a temperature with the current units, then writes
    ''' them at offset 24, the slot just before hysteresis at 28.
    ''' </summary>
    Private Sub numSetpointOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetpointOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(24, SingleValuetoModbusByteArray(CSng(numSetpointOutput1.Value), numberType.Temperature, units))

    End Sub

    ''' <summary>
    ''' Hysteresis is tagged DeltaTemperature rather than the setpoint's Temperature tag, and is
    ''' stored at 28.
    ''' </summary>
    Private Sub numHysteresisOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHysteresisOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red
        Write_4_bytes_toConfigArray(28, SingleValuetoModbusByteArray(CSng(numHysteresisOutput1.Value), numberType.DeltaTemperature, units))
    End Sub

    ''' <summary>
    ''' Stores the minimum duty cycle at 80 as an unsigned whole number of tenths, so 45.5 becomes
    ''' 455. CUInt rounds any finer fraction to the nearest integer with ties to even, so 12.35
    ''' gives 124. A negative value would throw.
    ''' </summary>
    Private Sub numMinDutyCycleOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMinDutyCycleOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red
        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numMinDutyCycleOutput1.Value * 10))
        For index = 0 To 3
            configArray(index + 80) = tempArray(index)
        Next
        ' Keeps the two duty-cycle limits at least 1 apart. With the maximum at 90, this minimum
        ' cannot exceed 89, and a minimum of 10 forces the maximum to at least 11. The max handler
        ' sets the same two bounds, so whichever control changes last re-applies the gap.
        numMinDutyCycleOutput1.Maximum = numMaxDutyCycleOutput1.Value - 1
        numMaxDutyCycleOutput1.Minimum = numMinDutyCycleOutput1.Value + 1
    End Sub

    Private Sub numMaxDutyCycleOutput1_ValueChanged(sender As Object, e As System.EventArgs) Handles numMaxDutyCycleOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        ' Uses the same tenths encoding for the maximum duty cycle, written at 84, right after the
        ' minimum's slot.
        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numMaxDutyCycleOutput1.Value * 10))
        For index = 0 To 3
            configArray(index + 84) = tempArray(index)
        Next
        ' Sets the partner bounds in the opposite order to the min handler; the resulting pair of
        ' bounds is the same.
        numMaxDutyCycleOutput1.Minimum = numMinDutyCycleOutput1.Value + 1
        numMinDutyCycleOutput1.Maximum = numMaxDutyCycleOutput1.Value - 1
    End Sub

    ''' <summary>
    ''' Stores output 2's source selection in the first byte of the slot at 92: 0 for index 0 and 1
    ''' otherwise.
    ''' </summary>
    Private Sub cboSourceOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSourceOutput2.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red

        configArray(93) = &H0
        configArray(94) = &H0
        configArray(95) = &H0

        If cboSourceOutput2.SelectedIndex = 0 Then  'Source is Internal
            configArray(92) = &H0
        Else
            configArray(92) = &H1
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the output 1 function handler: it stores the index at 96 and toggles the output 2
    ''' controls with the same four-way rules. Keep the two handlers in step when adding a function.
    ''' </summary>
    Private Sub cboFunctionOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFunctionOutput2.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red

        configArray(96) = cboFunctionOutput2.SelectedIndex
        configArray(97) = &H0
        configArray(98) = &H0
        configArray(99) = &H0


        Select Case cboFunctionOutput2.SelectedIndex

            Case 0 'PID Only control
                TabPIDOutput2.Enabled = False
                cboSourceOutput2.Enabled = False
                cboReverseActingOutput2.Enabled = False
                cboOverUnderOutput2.Enabled = False
                numSetpointOutput2.Enabled = False
                numHysteresisOutput2.Enabled = False
                numKpOutput2.Enabled = True
                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True
                numSampleTimeOutput2.Enabled = True
                cboAutotuneTypeOutput2.Enabled = True
                numAutotuneBandOutput2.Enabled = True
                numAutotuneOutputStepOutput2.Enabled = True
                numIntendedSetpointOutput2.Enabled = True
                btnAutotuneOutput2.Enabled = True
                numMaxDutyCycleOutput2.Enabled = False
                numMinDutyCycleOutput2.Enabled = False

            Case 1 'Heat from process value
                TabPIDOutput2.Enabled = True
                cboSourceOutput2.Enabled = True
                cboReverseActingOutput2.Enabled = True
                cboOverUnderOutput2.Enabled = False
                numSetpointOutput2.Enabled = True
                numHysteresisOutput2.Enabled = False
                numKpOutput2.Enabled = True
                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True
                numSampleTimeOutput2.Enabled = True
                cboAutotuneTypeOutput2.Enabled = True
                numAutotuneBandOutput2.Enabled = True
                numAutotuneOutputStepOutput2.Enabled = True
                numIntendedSetpointOutput2.Enabled = True
                btnAutotuneOutput2.Enabled = True
                numMaxDutyCycleOutput2.Enabled = True
                numMinDutyCycleOutput2.Enabled = True

            Case 2 ' "ON/OFF Control"
                TabPIDOutput2.Enabled = False
                cboSourceOutput2.Enabled = True
                cboReverseActingOutput2.Enabled = True
                cboOverUnderOutput2.Enabled = False
                numSetpointOutput2.Enabled = True
                numHysteresisOutput2.Enabled = True
                numKpOutput2.Enabled = False
                numKiOutput2.Enabled = False
                numKdOutput2.Enabled = False
                numSampleTimeOutput2.Enabled = False
                cboAutotuneTypeOutput2.Enabled = False
                numAutotuneBandOutput2.Enabled = False
                numAutotuneOutputStepOutput2.Enabled = False
                numIntendedSetpointOutput2.Enabled = False
                btnAutotuneOutput2.Enabled = False
                numMaxDutyCycleOutput2.Enabled = False
                numMinDutyCycleOutput2.Enabled = False

            Case 3 ' Alarm
                TabPIDOutput2.Enabled = False
                cboSourceOutput2.Enabled = True
                cboReverseActingOutput2.Enabled = True
                cboOverUnderOutput2.Enabled = True
                numSetpointOutput2.Enabled = True
                numHysteresisOutput2.Enabled = True
                numKpOutput2.Enabled = False
                numKiOutput2.Enabled = False
                numKdOutput2.Enabled = False
                numSampleTimeOutput2.Enabled = False
                cboAutotuneTypeOutput2.Enabled = False
                numAutotuneBandOutput2.Enabled = False
                numAutotuneOutputStepOutput2.Enabled = False
                numIntendedSetpointOutput2.Enabled = False
                btnAutotuneOutput2.Enabled = False
                numMaxDutyCycleOutput2.Enabled = False
                numMinDutyCycleOutput2.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Mirrors output 1's direction handler, writing to the slot at 108.
    ''' </summary>
    Private Sub cboReverseActingOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboReverseActingOutput2.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red

        configArray(109) = &H0
        configArray(110) = &H0
        configArray(111) = &H0

        If cboReverseActingOutput2.SelectedIndex = 0 Then   'False
            configArray(108) = &H0
        Else
            configArray(108) = &H1          'True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors output 1's over/under handler, writing to the slot at 124.
    ''' </summary>
    Private Sub cboOverUnderOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboOverUnderOutput2.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red

        configArray(125) = &H0
        configArray(126) = &H0
        configArray(127) = &H0

        If cboOverUnderOutput2.SelectedIndex = 0 Then   'Under True
            configArray(124) = &H0
        Else
            configArray(124) = &H1          'Over True
        End If
    End Sub

    ''' <summary>
    ''' Stores output 2's setpoint at 100, which is 76 bytes after output 1's slot at 24.
    ''' </summary>
    Private Sub numSetpointOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSetpointOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(100, SingleValuetoModbusByteArray(CSng(numSetpointOutput2.Value), numberType.Temperature, units))
    End Sub

    ''' <summary>
    ''' Stores output 2's hysteresis at 104 with the DeltaTemperature tag.
    ''' </summary>
    Private Sub numHysteresisOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numHysteresisOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(104, SingleValuetoModbusByteArray(CSng(numHysteresisOutput2.Value), numberType.DeltaTemperature, units))
    End Sub

    ''' <summary>
    ''' Stores tenths at 156 and applies the same one-step gap between output 2's duty-cycle limits.
    ''' </summary>
    Private Sub numMinDutyCycleOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMinDutyCycleOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numMinDutyCycleOutput2.Value * 10))
        For index = 0 To 3
            configArray(index + 156) = tempArray(index)
        Next
        numMinDutyCycleOutput2.Maximum = numMaxDutyCycleOutput2.Value - 1
        numMaxDutyCycleOutput2.Minimum = numMinDutyCycleOutput2.Value + 1
    End Sub

    ''' <summary>
    ''' Stores output 2's maximum duty cycle in tenths at 160.
    ''' </summary>
    Private Sub numMaxDutyCycleOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMaxDutyCycleOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red
        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numMaxDutyCycleOutput2.Value * 10))
        For index = 0 To 3
            configArray(index + 160) = tempArray(index)
        Next
        numMaxDutyCycleOutput2.Minimum = numMinDutyCycleOutput2.Value + 1
        numMinDutyCycleOutput2.Maximum = numMaxDutyCycleOutput2.Value - 1
    End Sub

    ''' <summary>
    ''' Output 1's gains are stored as plain numbers at 36, 40 and 44. This handler also runs when
    ''' an autotune rule assigns numKpOutput1.Value a different value, so a computed gain reaches
    ''' the buffer without a separate write.
    ''' </summary>
    Private Sub numKpOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKpOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(36, SingleValuetoModbusByteArray(CSng(numKpOutput1.Value), numberType.Number, units))
    End Sub

    Private Sub numKiOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKiOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(40, SingleValuetoModbusByteArray(CSng(numKiOutput1.Value), numberType.Number, units))
    End Sub

    Private Sub numKdOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKdOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(44, SingleValuetoModbusByteArray(CSng(numKdOutput1.Value), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Sample time is stored unscaled as an unsigned integer at 88, unlike the tenths used for duty
    ''' cycles. A fractional entry such as 100.5 rounds to 100, since ties go to even.
    ''' </summary>
    Private Sub numSampleTimeOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSampleTimeOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numSampleTimeOutput1.Value))
        For index = 0 To 3
            configArray(index + 88) = tempArray(index)
        Next

    End Sub

    ''' <summary>
    ''' Stores output 2's gains at 112, 116 and 120.
    ''' </summary>
    Private Sub numKpOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKpOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(112, SingleValuetoModbusByteArray(CSng(numKpOutput2.Value), numberType.Number, units))
    End Sub

    Private Sub numKiOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKiOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(116, SingleValuetoModbusByteArray(CSng(numKiOutput2.Value), numberType.Number, units))
    End Sub

    Private Sub numKdOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numKdOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(120, SingleValuetoModbusByteArray(CSng(numKdOutput2.Value), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Stores output 2's sample time unscaled at 164.
    ''' </summary>
    Private Sub numSampleTimeOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSampleTimeOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Dim tempArray() As Byte = Unsigned32_to_ByteArray(CUInt(numSampleTimeOutput2.Value))
        For index = 0 To 3
            configArray(index + 164) = tempArray(index)
        Next
    End Sub

    ''' <summary>
    ''' Stores the autotune type index at 56. It then applies the rule named by the selected item's
    ''' text: Kp comes from numKuOutput1, and Ki and Kd come from that Kp and numTuOutput1. Each
    ''' assignment to a gain control raises that control's ValueChanged handler, which rewrites the
    ''' gain slots at 36, 40 and 44. The Case labels must match the item text exactly, or no rule
    ''' applies.
    ''' </summary>
    Private Sub cboAutotuneTypeOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboAutotuneTypeOutput1.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red

        ' Sample time and Kp are re-enabled on every autotune selection, even if the function
        ' handler had disabled them.
        numSampleTimeOutput1.Enabled = True

        configArray(56) = cboAutotuneTypeOutput1.SelectedIndex
        configArray(57) = &H0
        configArray(58) = &H0
        configArray(59) = &H0

        numKpOutput1.Enabled = True


        ' Matches on the SelectedItem text, not on the index stored above; with Option Strict Off
        ' the item is compared as a string.
        Select Case cboAutotuneTypeOutput1.SelectedItem

            ' Manual keeps whatever gains are already entered and lets all three be edited.
            Case "Manual"
                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True

            Case "P"
                ' Kp is half of numKuOutput1, and Ki and Kd are zeroed and locked.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.5
                numKiOutput1.Value = 0
                numKdOutput1.Value = 0

                numKiOutput1.Enabled = False
                numKdOutput1.Enabled = False

            Case "PI"
                ' Ki uses the Kp just assigned, read back from the control. With numKuOutput1 at
                ' 10 and numTuOutput1 at 4, Kp is 4.5 and Ki is 1.2 × 4.5 / 4 = 1.35.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.45
                numKiOutput1.Value = 1.2 * CDbl(numKpOutput1.Value) / CDbl(numTuOutput1.Value)
                numKdOutput1.Value = 0

                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = False

            Case "PD"
                ' Kd is Kp × Tu / 8, so Ku 10 and Tu 4 give Kp 8 and Kd 4.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.8
                numKiOutput1.Value = 0
                numKdOutput1.Value = (numKpOutput1.Value * numTuOutput1.Value) / 8

                numKiOutput1.Enabled = False
                numKdOutput1.Enabled = True

            Case "Classic PID"
                ' With Ku 10 and Tu 4, Kp is 6, Ki is 2 × 6 / 4 = 3 and Kd is 6 × 4 / 8 = 3. A
                ' numTuOutput1 of zero makes the Ki division throw. Any result outside a gain
                ' control's Minimum or Maximum also throws when assigned.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.6
                numKiOutput1.Value = (2 * numKpOutput1.Value) / numTuOutput1.Value
                numKdOutput1.Value = (numKpOutput1.Value * numTuOutput1.Value) / 8

                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True

            Case "Pessen Integral Rule"
                ' With Ku 10 and Tu 4, Kp is 7, Ki is 2.5 × 7 / 4 = 4.375 and Kd is 0.15 × 7 × 4 =
                ' 4.2.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.7
                numKiOutput1.Value = 2.5 * CDbl(numKpOutput1.Value) / CDbl(numTuOutput1.Value)
                numKdOutput1.Value = 0.15 * CDbl(numKpOutput1.Value) * CDbl(numTuOutput1.Value)

                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True

            Case "Medium Overshoot"
                ' With Ku 10 and Tu 4, Kp is 3.3, Ki is 6.6 / 4 = 1.65 and Kd is 3.3 × 4 / 3 =
                ' 4.4.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.33
                numKiOutput1.Value = (2 * numKpOutput1.Value) / numTuOutput1.Value
                numKdOutput1.Value = (numKpOutput1.Value * numTuOutput1.Value) / 3

                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True

            Case "Minimum Overshoot"
                ' With Ku 10 and Tu 4, Kp is 2, Ki is 4 / 4 = 1 and Kd is 8 / 3, about 2.667.
                numKpOutput1.Value = CDbl(numKuOutput1.Value) * 0.2
                numKiOutput1.Value = (2 * numKpOutput1.Value) / numTuOutput1.Value
                numKdOutput1.Value = (numKpOutput1.Value * numTuOutput1.Value) / 3

                numKiOutput1.Enabled = True
                numKdOutput1.Enabled = True


        End Select
    End Sub

    ''' <summary>
    ''' Mirrors output 1's autotune handler, using numKuOutput2 and numTuOutput2 and storing the
    ''' type index at 132. Its computed gains flow through the output 2 gain handlers into 112, 116
    ''' and 120. Here the index is stored before sample time and Kp are re-enabled, which does not
    ''' change the stored bytes.
    ''' </summary>
    Private Sub cboAutotuneTypeOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboAutotuneTypeOutput2.SelectedIndexChanged
        btnWriteConfig.ForeColor = Color.Red
        configArray(132) = cboAutotuneTypeOutput2.SelectedIndex
        configArray(133) = &H0
        configArray(134) = &H0
        configArray(135) = &H0

        numSampleTimeOutput2.Enabled = True
        numKpOutput2.Enabled = True


        Select Case cboAutotuneTypeOutput2.SelectedItem

            Case "Manual"
                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True

            Case "P"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.5
                numKiOutput2.Value = 0
                numKdOutput2.Value = 0

                numKiOutput2.Enabled = False
                numKdOutput2.Enabled = False

            Case "PI"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.45
                numKiOutput2.Value = 1.2 * CDbl(numKpOutput2.Value) / CDbl(numTuOutput2.Value)
                numKdOutput2.Value = 0

                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = False

            Case "PD"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.8
                numKiOutput2.Value = 0
                numKdOutput2.Value = (numKpOutput2.Value * numTuOutput2.Value) / 8

                numKiOutput2.Enabled = False
                numKdOutput2.Enabled = True

            Case "Classic PID"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.6
                numKiOutput2.Value = (2 * numKpOutput2.Value) / numTuOutput2.Value
                numKdOutput2.Value = (numKpOutput2.Value * numTuOutput2.Value) / 8

                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True

            Case "Pessen Integral Rule"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.7
                numKiOutput2.Value = 2.5 * CDbl(numKpOutput2.Value) / CDbl(numTuOutput2.Value)
                numKdOutput2.Value = 0.15 * CDbl(numKpOutput2.Value) * CDbl(numTuOutput2.Value)

                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True

            Case "Medium Overshoot"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.33
                numKiOutput2.Value = (2 * numKpOutput2.Value) / numTuOutput2.Value
                numKdOutput2.Value = (numKpOutput2.Value * numTuOutput2.Value) / 3

                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True

            Case "Minimum Overshoot"
                numKpOutput2.Value = CDbl(numKuOutput2.Value) * 0.2
                numKiOutput2.Value = (2 * numKpOutput2.Value) / numTuOutput2.Value
                numKdOutput2.Value = (numKpOutput2.Value * numTuOutput2.Value) / 3

                numKiOutput2.Enabled = True
                numKdOutput2.Enabled = True


        End Select

    End Sub

    ''' <summary>
    ''' Stores the autotune band at 68 with the plain Number tag, not a temperature tag.
    ''' </summary>
    Private Sub numAutotuneBandOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numAutotuneBandOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(68, SingleValuetoModbusByteArray(CSng(numAutotuneBandOutput1.Value), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Multiplies the output step by 10 before conversion, so 12.5 is stored as 125 at 76. This is
    ''' the same tenths scaling as the duty cycles, but passed through the single-value converter.
    ''' </summary>
    Private Sub numAutotuneOutputStepOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numAutotuneOutputStepOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(76, SingleValuetoModbusByteArray(CSng(numAutotuneOutputStepOutput1.Value * 10), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Stores the intended setpoint at 72 with the Temperature tag, like the main setpoint.
    ''' </summary>
    Private Sub numIntendedSetpointOutput1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numIntendedSetpointOutput1.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(72, SingleValuetoModbusByteArray(CSng(numIntendedSetpointOutput1.Value), numberType.Temperature, units))
    End Sub

    ''' <summary>
    ''' Stores output 2's autotune band at 144.
    ''' </summary>
    Private Sub numAutotuneBandOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numAutotuneBandOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(144, SingleValuetoModbusByteArray(CSng(numAutotuneBandOutput2.Value), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Stores output 2's output step, scaled by 10 the same way, at 152.
    ''' </summary>
    Private Sub numAutotuneOutputStepOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numAutotuneOutputStepOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(152, SingleValuetoModbusByteArray(CSng(numAutotuneOutputStepOutput2.Value * 10), numberType.Number, units))
    End Sub

    ''' <summary>
    ''' Stores output 2's intended setpoint at 148 as a temperature.
    ''' </summary>
    Private Sub numIntendedSetpointOutput2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numIntendedSetpointOutput2.ValueChanged
        btnWriteConfig.ForeColor = Color.Red

        Write_4_bytes_toConfigArray(148, SingleValuetoModbusByteArray(CSng(numIntendedSetpointOutput2.Value), numberType.Temperature, units))
    End Sub

End Class
