' Handlers and helpers for the design tab's VCO, reference-noise and divider text boxes. Each box
' follows the same path: its Enter-key and Leave handlers call an update routine with -1 or False,
' which parses the text, passes it through limit, checks it against related stored values and
' writes the result back to both the box and settings. Called with a part index or True instead,
' the same routine reloads the box from settings, and VCO boxes become read-only for any part
' above 0. VCO values live in settings.VCOparams, indexed by Regs6948.PART, and reference values
' live in settings.REFparams. The stuff routines repaint whole groups in a fixed order, and
' SuspendEvents gates the handlers.
Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the frequency-related design boxes, then recomputes the loop-bandwidth suggestions
    ''' only when needed. The static locals keep their values between calls, so suggestions are
    ''' rebuilt on the first call, when the part changes, or when the caller passes True. For
    ''' example, the first call rebuilds them. A later call with the same part and no flag skips the
    ''' rebuild. A call after PART changes from 0 to 1 rebuilds them again.
    ''' </summary>
    Private Sub stuffFreqsParams(Optional ByVal resetBWSuggestions As Boolean = False)
        ' Becomes True after the first rebuild and is never cleared, so later rebuilds come only
        ' from the flag or a part change.
        Static suggestBWchecked As Boolean = False
        ' Starts at 0. If the first part read is 0, no part change is seen, but the first-call
        ' check above still forces a rebuild.
        Static recentPart As Integer = 0

        updateFrefDsgnBox(True)
        updateReff0Box()

        updateFstepDsgnBox(True)
        updateFrfDsgnBox(True)
        updateBWDsgnBox(True)
        updateOSRDsgnBox()

        ' AutoRead is cleared before every read of Regs6948.PART in this form, so PART is always
        ' read under that setting.
        Regs6948.AutoRead = False
        ' A part change overrides the caller's flag, because the suggestions depend on the part's
        ' stored parameters.
        If recentPart <> Regs6948.PART Then
            resetBWSuggestions = True
            recentPart = Regs6948.PART
        End If

        If Not suggestBWchecked Or resetBWSuggestions Then
            updateBWSuggestionDsgnBoxes(False)
            suggestBWchecked = True
        End If

    End Sub

    ''' <summary>
    ''' Enter commits the entry and, unlike Leave, also calls checkBWFreq after the bandwidth is
    ''' updated. Kvco feeds the calculated Kvco box, so that box must be refreshed before the
    ''' bandwidth.
    ''' </summary>
    Private Sub KvcoMinDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles KvcoMinDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateKvcoMinDsgnBox(-1)
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' The optional parameters let other code call this handler directly with no arguments.
    ''' </summary>
    Private Sub KvcoMinDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles KvcoMinDsgnBox.Leave
        If Me.SuspendEvents Then Exit Sub

        updateKvcoMinDsgnBox(-1)
        updateKvcoCalcBox()
        updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Has two modes. With part 0 or above, it loads the stored Kvco minimum for that part. With
    ''' -1, it takes the user's text for the current PART. Either way the shown value is also
    ''' written back to settings, so loading rewrites the same value.
    ''' </summary>
    Private Overloads Sub updateKvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim temp As Double

        With KvcoMinDsgnBox
            ' Part 0 is editable and labelled in MHz/V. Other parts are read-only and labelled
            ' %Hz/V, so their stored numbers use a different unit.
            If part > -1 Then
                temp = settings.VCOparams(part).KvcoMin
                If 0 = part Then
                    KvcoMinLabel.Text = "MHz/V"
                    .ReadOnly = False
                Else
                    KvcoMinLabel.Text = "%Hz/V"
                    .ReadOnly = True
                End If
            Else
                ' The typed text is trimmed, parsed and passed through limit with bounds 0.001 and
                ' 9999.9 before it is compared with the maximum.
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, 0.001, 9999.9, 0)
                Regs6948.AutoRead = False
                part = Regs6948.PART
                ' The minimum may not exceed the stored maximum. For example, if KvcoMax is 50 and
                ' the user types 60, a message is shown and the box reverts to the previously
                ' stored minimum.
                If temp > settings.VCOparams(part).KvcoMax Then
                    MsgBox("Factor must be less than Kvco Max")
                    temp = settings.VCOparams(part).KvcoMin
                End If
            End If
            .Text = stringRound(temp, 5, False, True, False)
            settings.VCOparams(part).KvcoMin = temp
        End With
    End Sub

    ''' <summary>
    ''' Mirrors the Kvco minimum handler: Enter also runs checkBWFreq, while Leave does not.
    ''' </summary>
    Private Sub KvcoMaxDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles KvcoMaxDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateKvcoMaxDsgnBox(-1)
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub KvcoMaxDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles KvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateKvcoMaxDsgnBox(-1)
        updateKvcoCalcBox()
        updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Mirror of updateKvcoMinDsgnBox for the maximum: the same two modes, units and read-only
    ''' rule.
    ''' </summary>
    Private Overloads Sub updateKvcoMaxDsgnBox(Optional ByVal part As Short = -1)
        Dim temp As Double

        With KvcoMaxDsgnBox
            If part > -1 Then
                temp = settings.VCOparams(part).KvcoMax
                If 0 = part Then
                    KvcoMaxLabel.Text = "MHz/V"
                    .ReadOnly = False
                Else
                    .ReadOnly = True
                    KvcoMaxLabel.Text = "%Hz/V"
                End If
            Else
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, 0.001, 9999.9, 0)
                Regs6948.AutoRead = False
                part = Regs6948.PART
                ' The maximum may not fall below the stored minimum. An entry of 5 against a
                ' minimum of 10 shows the message and keeps the old maximum.
                If temp < settings.VCOparams(part).KvcoMin Then
                    MsgBox("Factor must be greater than Kvco Min")
                    temp = settings.VCOparams(part).KvcoMax
                End If
            End If
            .Text = stringRound(temp, 5, False, True, False)
            settings.VCOparams(part).KvcoMax = temp
        End With
    End Sub

    ''' <summary>
    ''' After the VCO range changes, the centre-frequency box is re-run, because it is bounded by
    ''' this range.
    ''' </summary>
    Private Sub FvcoMaxDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FvcoMaxDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateFvcoMaxDsgnBox(-1)
            updateVCOf0Box(-1)
        End If
    End Sub

    ''' <summary>
    ''' Leave does the same as Enter here. Neither path touches the bandwidth.
    ''' </summary>
    Private Sub FvcoMaxDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles FvcoMaxDsgnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateFvcoMaxDsgnBox(-1)
        updateVCOf0Box(-1)
    End Sub

    ''' <summary>
    ''' Loads or accepts the VCO upper frequency in MHz. Only part 0 may be edited.
    ''' </summary>
    Private Overloads Sub updateFvcoMaxDsgnBox(Optional ByVal part As Short = -1)
        Dim temp As Double
        With FvcoMaxDsgnBox
            If part > -1 Then
                temp = settings.VCOparams(part).FreqMaxMHz
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                ' The resource strings are converted with Val to give the global bounds that limit
                ' receives. The same pair bounds the minimum and the centre frequency.
                temp = limit(temp, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax), 0)
                ' A maximum below the stored minimum is refused and the stored maximum is kept.
                If temp < settings.VCOparams(part).FreqMinMHz Then
                    MsgBox("Frequency must be greater than Fvco Min")
                    temp = settings.VCOparams(part).FreqMaxMHz
                End If
            End If
            .Text = stringRound(temp, 5, False, True, False)
            settings.VCOparams(part).FreqMaxMHz = temp
        End With
    End Sub

    ''' <summary>
    ''' Same sequence as the maximum's handler, so the centre frequency is re-checked against the
    ''' new lower edge.
    ''' </summary>
    Private Sub FvcoMinDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FvcoMinDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateFvcoMinDsgnBox(-1)
            updateVCOf0Box(-1)
        End If
    End Sub

    Private Sub FvcoMinDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles FvcoMinDsgnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateFvcoMinDsgnBox(-1)
        updateVCOf0Box(-1)
    End Sub

    ''' <summary>
    ''' Lower-edge counterpart of updateFvcoMaxDsgnBox, with the comparison reversed.
    ''' </summary>
    Private Overloads Sub updateFvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim temp As Double
        With FvcoMinDsgnBox
            If part > -1 Then
                temp = settings.VCOparams(part).FreqMinMHz
                If part > 0 Then
                    .ReadOnly = True
                Else
                    .ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax), 0)
                ' A minimum above the stored maximum is refused, and the stored minimum is
                ' restored.
                If temp > settings.VCOparams(part).FreqMaxMHz Then
                    MsgBox("Frequency must be less than Fvco Max")
                    temp = settings.VCOparams(part).FreqMinMHz
                End If
            End If
            .Text = stringRound(temp, 5, False, True, False)
            settings.VCOparams(part).FreqMinMHz = temp
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the centre frequency. Nothing else depends on it in this code.
    ''' </summary>
    Private Sub VCOf0Box_KeyDown(sender As Object, e As KeyEventArgs) Handles VCOf0Box.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateVCOf0Box(-1)
        End If
    End Sub

    Private Sub VCOf0Box_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles VCOf0Box.Leave
        If SuspendEvents Then Exit Sub
        updateVCOf0Box(-1)
    End Sub

    ''' <summary>
    ''' Unlike the other VCO boxes, this one runs its limits in both modes. A stored value that has
    ''' drifted outside the range is therefore pulled back and saved on load.
    ''' </summary>
    Private Overloads Sub updateVCOf0Box(Optional ByVal part As Short = -1)
        Dim temp As Double
        With VCOf0Box
            ' When imported VCO noise is in use, the manual noise boxes are disabled. This is why
            ' stuffVCOParams updates the checkbox before these boxes.
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                temp = settings.VCOparams(part).Freq0Lm
                If part > 0 Then
                    VCOf0Box.ReadOnly = True
                Else
                    VCOf0Box.ReadOnly = False
                End If

            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
            End If
            ' The part's own band is applied first, then the global resource bounds. A value is
            ' passed through both even when the part's band is wider.
            temp = limit(temp, settings.VCOparams(part).FreqMinMHz, settings.VCOparams(part).FreqMaxMHz, 0)
            temp = limit(temp, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax), 0)
            .Text = stringRound(temp, 4, False, True, False)
            settings.VCOparams(part).Freq0Lm = temp
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the 1/f corner and re-runs the corner-versus-offset check.
    ''' </summary>
    Private Sub VCO1fBox_KeyDown(sender As Object, e As KeyEventArgs) Handles VCO1fBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateVCO1fBox(-1)
        End If
    End Sub

    Private Sub VCO1fBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles VCO1fBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateVCO1fBox(-1)
    End Sub

    ''' <summary>
    ''' Stores the VCO 1/f corner in kHz. It then compares the corner with the phase-noise offset
    ''' frequency and shows or clears the warning tooltip.
    ''' </summary>
    Private Overloads Sub updateVCO1fBox(Optional ByVal part As Short = -1)
        Dim temp As Double
        With VCO1fBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                temp = settings.VCOparams(part).Freq1fKHz
                If part > 0 Then
                    VCO1fBox.ReadOnly = True
                Else
                    VCO1fBox.ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                ' Typed corners go through limit with bounds 0 and 1000. Loaded values skip this
                ' step.
                temp = limit(temp, 0, 1000, 0)
            End If

            .Text = stringRound(temp, 4, False, True, False)
            settings.VCOparams(part).Freq1fKHz = temp
            ' A corner at or above the offset raises the warning. For example, a corner of 100
            ' with an offset of 100 triggers it, while a corner of 10 does not.
            If temp >= settings.VCOparams(part).LmOffsetKHz Then
                ToolTipCPActive.Active = True
                ' The warning text is the regular ToolTipCP text of the same box. It is shown at
                ' offset 20, -85 for 4000 ms.
                Dim tempstr As String = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(tempstr, VCO1fBox, 20, -85, 4000)
            Else
                ' Deactivating and clearing the tooltip removes any warning left by an earlier
                ' entry in this box or in the offset box.
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the VCO phase-noise level.
    ''' </summary>
    Private Sub VCOPnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles VCOPnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateVCOPnBox(-1)
        End If
    End Sub

    Private Sub VCOPnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles VCOPnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateVCOPnBox(-1)
    End Sub

    ''' <summary>
    ''' Stores the VCO phase-noise level. Typed values go through limit between -200 and -10, and
    ''' loaded values are shown as stored.
    ''' </summary>
    Private Overloads Sub updateVCOPnBox(Optional ByVal part As Short = -1)
        Dim temp As Double

        With VCOPnBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                temp = settings.VCOparams(part).LmDBc
                If part > 0 Then
                    VCOPnBox.ReadOnly = True
                Else
                    VCOPnBox.ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, -200.0, -10.0, 0)
            End If
            ' This and the noise-floor box pass True as the second stringRound argument, unlike
            ' the frequency boxes.
            .Text = stringRound(temp, 1, True, True, False)
            settings.VCOparams(part).LmDBc = temp
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the offset and re-runs the same warning check as the corner box.
    ''' </summary>
    Private Sub VCOFoffsetBox_KeyDown(sender As Object, e As KeyEventArgs) Handles VCOFoffsetBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateVCOFoffsetBox(-1)
        End If
    End Sub

    Private Sub VCOFoffsetBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles VCOFoffsetBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateVCOFoffsetBox(-1)
    End Sub

    ''' <summary>
    ''' Stores the offset frequency at which the VCO noise level is specified. It then repeats the
    ''' corner check from the offset's side.
    ''' </summary>
    Private Overloads Sub updateVCOFoffsetBox(Optional ByVal part As Short = -1)
        Dim temp As Double
        With VCOFoffsetBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                temp = settings.VCOparams(part).LmOffsetKHz
                If part > 0 Then
                    VCOFoffsetBox.ReadOnly = True
                Else
                    VCOFoffsetBox.ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, 1.0, 9999.0, 0)
            End If
            .Text = stringRound(temp, 4, False, True, False)
            settings.VCOparams(part).LmOffsetKHz = temp
            ' This is the same condition as in updateVCO1fBox, written from the offset's side. The
            ' tooltip is anchored on VCO1fBox, so both checks drive one warning in one place.
            If temp <= settings.VCOparams(part).Freq1fKHz Then
                ToolTipCPActive.Active = True
                Dim tempstr As String = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(tempstr, VCO1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If

        End With
    End Sub

    ''' <summary>
    ''' Enter commits the VCO noise floor.
    ''' </summary>
    Private Sub VCONoiseFloorBox_KeyDown(sender As Object, e As KeyEventArgs) Handles VCONoiseFloorBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateVCONoiseFloorBox(-1)
        End If
    End Sub

    Private Sub VCONoiseFloorBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles VCONoiseFloorBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateVCONoiseFloorBox(-1)
    End Sub

    ''' <summary>
    ''' Stores the VCO noise floor. Typed values go through limit between -200 and -100, a narrower
    ''' band than the phase-noise level box.
    ''' </summary>
    Private Overloads Sub updateVCONoiseFloorBox(Optional ByVal part As Short = -1)
        Dim temp As Double
        With VCONoiseFloorBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                temp = settings.VCOparams(part).LmFloorDBc
                If part > 0 Then
                    VCONoiseFloorBox.ReadOnly = True
                Else
                    VCONoiseFloorBox.ReadOnly = False
                End If
            Else
                Regs6948.AutoRead = False
                part = Regs6948.PART
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, -200.0, -100.0, 0)
            End If
            .Text = stringRound(temp, 1, True, True, False)
            settings.VCOparams(part).LmFloorDBc = temp
        End With
    End Sub

    ''' <summary>
    ''' A click first turns the checkbox state into the setting, then reloads every VCO box so their
    ''' Enabled state follows. This handler has no SuspendEvents check.
    ''' </summary>
    Private Sub VCONoiseCheckBox_Click(sender As Object, e As EventArgs) Handles VCONoiseCheckBox.Click
        updateVCONoiseCheckBox(False)
        stuffVCOParams()
    End Sub

    ''' <summary>
    ''' Keeps UseVCONoise, the checkbox and its Enabled state consistent. The flag can be True only
    ''' when VCO noise has been imported and is48 is False. For example, with nothing imported, the
    ''' flag is forced to False, and the checkbox is unchecked and disabled.
    ''' </summary>
    Private Overloads Sub updateVCONoiseCheckBox(Optional ByVal getSetting As Boolean = False)
        With settings
            VCONoiseCheckBox.Enabled = .VCONoiseImported And Not is48
            If getSetting Then
                ' Loading path: the stored flag is kept only if the conditions still hold.
                .UseVCONoise = .UseVCONoise And .VCONoiseImported And Not is48
                VCONoiseCheckBox.Checked = .UseVCONoise
            Else
                ' Click path: the user's tick is accepted only if the conditions hold. Otherwise
                ' the box is unticked again.
                .UseVCONoise = VCONoiseCheckBox.Checked And .VCONoiseImported And Not is48
                VCONoiseCheckBox.Checked = .UseVCONoise
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reads PART once and reloads every VCO box for that part. The checkbox comes first so that
    ''' each box's Enabled state reads the settled UseVCONoise.
    ''' </summary>
    Private Sub stuffVCOParams()
        Dim part As Short
        Regs6948.AutoRead = False
        part = Regs6948.PART
        updateVCONoiseCheckBox(True)
        updateFvcoMaxDsgnBox(part)
        updateFvcoMinDsgnBox(part)
        updateKvcoMaxDsgnBox(part)
        updateKvcoMinDsgnBox(part)
        updateVCO1fBox(part)
        updateVCOf0Box(part)
        updateVCOPnBox(part)
        updateVCOFoffsetBox(part)
        updateVCONoiseFloorBox(part)
    End Sub

    ''' <summary>
    ''' Shows the stored reference frequency with no editing path. stuffFreqsParams calls it after
    ''' updateFrefDsgnBox, and stuffRefParams calls it as well.
    ''' </summary>
    Private Sub updateReff0Box()
        With Reff0Box
            .Text = stringRound(settings.FrefMHz, 4, False, False, False)
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the reference 1/f corner and re-runs its warning check.
    ''' </summary>
    Private Sub Ref1fBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Ref1fBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateRef1fBox(False)
        End If
    End Sub

    Private Sub Ref1fBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles Ref1fBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateRef1fBox(False)
    End Sub

    ''' <summary>
    ''' Reference counterpart of updateVCO1fBox, but it uses a Boolean mode and the single
    ''' settings.REFparams. No part selection or read-only rule applies.
    ''' </summary>
    Private Overloads Sub updateRef1fBox(Optional ByVal getSettings As Boolean = False)
        Dim temp As Double
        With Ref1fBox
            ' Imported reference noise disables the manual boxes, the same rule as on the VCO
            ' side.
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                temp = settings.REFparams.Freq1fKHz
            Else
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, 0, 999.0, 0)
            End If
            .Text = stringRound(temp, 4, False, True, False)
            settings.REFparams.Freq1fKHz = temp

            ' A corner at or above the reference offset shows the Ref1fBox warning tooltip.
            ' Otherwise the warning is cleared.
            If temp >= settings.REFparams.LmOffsetKHz Then
                ToolTipCPActive.Active = True
                Dim tempstr As String = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(tempstr, Ref1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the reference phase-noise level.
    ''' </summary>
    Private Sub RefPnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RefPnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateRefPnBox(False)
        End If
    End Sub

    Private Sub RefPnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles RefPnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateRefPnBox(False)
    End Sub

    ''' <summary>
    ''' Typed reference levels go through limit between -200 and -10, the same band as the VCO box.
    ''' </summary>
    Private Overloads Sub updateRefPnBox(Optional ByVal getSettings As Boolean = False)
        Dim temp As Double
        With RefPnBox
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                temp = settings.REFparams.LmDBc
            Else
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, -200.0, -10.0, 0)
            End If
            .Text = stringRound(temp, 1, True, True, False)
            settings.REFparams.LmDBc = temp
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the reference offset and re-checks the corner warning.
    ''' </summary>
    Private Sub RefFoffsetBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RefFoffsetBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateRefFoffsetBox(False)
        End If
    End Sub

    Private Sub RefFoffsetBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles RefFoffsetBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateRefFoffsetBox(False)
    End Sub

    ''' <summary>
    ''' Typed offsets go through limit between 0.01 and 999. The check afterwards drives the same
    ''' tooltip on Ref1fBox that updateRef1fBox uses.
    ''' </summary>
    Private Overloads Sub updateRefFoffsetBox(Optional ByVal getSettings As Boolean = False)
        Dim temp As Double
        With RefFoffsetBox
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                temp = settings.REFparams.LmOffsetKHz
            Else
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, 0.01, 999.0, 0)
            End If
            .Text = stringRound(temp, 4, False, True, False)
            settings.REFparams.LmOffsetKHz = temp
            ' An offset at or below the corner raises the warning. For example, an offset of 1
            ' against a corner of 1 triggers it.
            If temp <= settings.REFparams.Freq1fKHz Then
                ToolTipCPActive.Active = True
                Dim tempstr As String = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(tempstr, Ref1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter commits the reference noise floor.
    ''' </summary>
    Private Sub RefNoiseFloorBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RefNoiseFloorBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateRefNoiseFloorBox(False)
        End If
    End Sub

    Private Sub RefNoiseFloorBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles RefNoiseFloorBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateRefNoiseFloorBox(False)
    End Sub

    ''' <summary>
    ''' Typed floors go through limit between -200 and -100.
    ''' </summary>
    Private Overloads Sub updateRefNoiseFloorBox(Optional ByVal getSettings As Boolean = False)
        Dim temp As Double
        With RefNoiseFloorBox
            .Enabled = Not settings.UseRefNoise
            If getSettings Then
                temp = settings.REFparams.LmFloorDBc
            Else
                temp = parseDbl(Trim(.Text))
                temp = limit(temp, -200.0, -100.0, 0)
            End If
            .Text = stringRound(temp, 1, True, True, False)
            settings.REFparams.LmFloorDBc = temp
        End With
    End Sub

    ''' <summary>
    ''' Accepts the click into the setting, then reloads all reference boxes so their Enabled state
    ''' matches.
    ''' </summary>
    Private Sub RefNoiseCheckBox_Click(sender As Object, e As EventArgs) Handles RefNoiseCheckBox.Click
        updateRefNoiseCheckBox(False)
        stuffRefParams()
    End Sub

    ''' <summary>
    ''' The reference flag depends only on whether reference noise was imported. The is48 condition
    ''' used on the VCO side does not apply here.
    ''' </summary>
    Private Overloads Sub updateRefNoiseCheckBox(Optional ByVal getSetting As Boolean = False)
        With settings
            RefNoiseCheckBox.Enabled = .RefNoiseImported
            If getSetting Then
                ' Loading path: the stored flag survives only while imported data exists.
                .UseRefNoise = .UseRefNoise And .RefNoiseImported
                RefNoiseCheckBox.Checked = .UseRefNoise
            Else
                ' Click path: a tick without imported data is undone.
                .UseRefNoise = RefNoiseCheckBox.Checked And .RefNoiseImported
                RefNoiseCheckBox.Checked = .UseRefNoise
            End If
        End With
    End Sub

    ''' <summary>
    ''' The checkbox is updated first so that each box reads the final UseRefNoise when it sets its
    ''' Enabled state.
    ''' </summary>
    Private Sub stuffRefParams()
        updateRefNoiseCheckBox(True)
        updateReff0Box()
        updateRef1fBox(True)
        updateRefPnBox(True)
        updateRefFoffsetBox(True)
        updateRefNoiseFloorBox(True)
    End Sub

    ''' <summary>
    ''' Enter stores the new R, recalculates the derived frequencies, then updates the bandwidth and
    ''' runs checkBWFreq. Leave skips the check.
    ''' </summary>
    Private Sub RDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateRDsgnBox(False)
            updateCalcFreqs()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Leave commits R without the final bandwidth check.
    ''' </summary>
    Private Sub RDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles RDsgnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateRDsgnBox(False)
        updateCalcFreqs()
        updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Whole-number counterpart of the other update routines. On the user path, a changed R is
    ''' stored and, when events are not suspended, the bandwidth suggestions are rebuilt.
    ''' </summary>
    Private Overloads Sub updateRDsgnBox(Optional ByVal getSetting As Boolean = False)
        Dim temp As Integer
        With RDsgnBox
            If getSetting Then
                temp = settings.R
            Else
                ' toDec parses the text. limit then applies the Rmin and Rmax resource bounds, and
                ' Int drops any fraction.
                temp = toDec(.Text, False)
                temp = Int(limit(temp, Val(My.Resources.Rmin), Val(My.Resources.Rmax), 0))
                ' An unchanged value skips both the store and the suggestion rebuild, so leaving
                ' the box without editing costs nothing.
                If temp <> settings.R Then
                    settings.R = temp
                    ' The suggestion rebuild is held back while events are suspended, even though
                    ' the new R is still saved.
                    If Not SuspendEvents Then
                        updateBWSuggestionDsgnBoxes(False)
                    End If
                End If
            End If
            ' The value is shown as a plain integer, which replaces any extra text the user typed.
            .Text = Format(temp, "#0")
        End With
    End Sub

    ''' <summary>
    ''' Enter on N follows the same sequence as R: store, recalculate, update the bandwidth, then
    ''' check it.
    ''' </summary>
    Private Sub NDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles NDsgnBox.KeyDown
        If Me.SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateNDsgnBox(False)
            updateCalcFreqs()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Leave on N matches R's Leave handler and omits checkBWFreq.
    ''' </summary>
    Private Sub NDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles NDsgnBox.Leave
        If Me.SuspendEvents Then Exit Sub
        updateNDsgnBox(False)
        updateCalcFreqs()
        updateBWFreq(0, 0)
    End Sub

End Class
