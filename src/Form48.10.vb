' Recalculates and shows the derived frequency values on the form (Fpfd, Fstep, step error, Fvco,
' Frf, Fcal, Tcal, loop bandwidth and OSR) and checks the graph-setup text boxes. It also suggests
' part settings from the requested frequencies. Each graph box has an Enter-key handler and a
' Leave handler that share one update routine. Called with getSettings True, that routine copies
' the stored value back into the box instead, which is how stuffGraphParams refills them. All
' routines share the settings object, Regs6948 (AutoRead is turned off before PART is read) and
' the SuspendEvents flag, which is set while code fills boxes so their handlers do nothing.
Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each Calc value from settings and writes it to its box. Fpfd, Fvco, Frf and Fcal are
    ''' range-checked and shown in bold red when out of range. Fstep, step count and step error are
    ''' shown without a check.
    ''' </summary>
    Private Sub updateCalcFreqs() 'Update frequencies on VCO Design Data page and various devices
        '  The frequencies in various settings and most parameters need to be updated before calling this routine
        Dim FpfdMHz, FpfdMaxMHz, FstepMHz, FstepErrMHz, FvcoMHz, FrfMHz, FstepErrppmCalc As Decimal
        Dim part As Byte
        Dim labelStr As String
        Dim boldFont, regularFont As Font
        With Regs6948
            .AutoRead = False
            ' The part index chooses the VCO frequency limits, the FBTARGETMHZ threshold and
            ' whether the Fcal/Tcal boxes are shown at all.
            part = .PART
        End With
        labelStr = ""
        'Set up fonts
        regularFont = New Font(FpfdCalcBox.Font, FontStyle.Regular)
        boldFont = New Font(FpfdCalcBox.Font, FontStyle.Bold)
        Me.SuspendLayout() 'Stop control painting while the text boxes are changed
        'Update Fpfd
        FpfdMHz = settings.CalcFpfdMHz
        With settings
            ' The Fpfd ceiling depends on mode. Integer mode takes it from a resource. Fractional
            ' mode with LDOEN 0 takes the last LDOVFreqList entry. Otherwise the current LDOV
            ' index selects the entry.
            If .INTN = 1 Then 'Integer mode
                FpfdMaxMHz = Val(My.Resources.FpfdMax)
            Else
                If .LDOEN = 0 Then 'LDO disabled, so Fpfd max determined by LDOV range
                    FpfdMaxMHz = dC.LDOVFreqList(UBound(dC.LDOVFreqList))
                Else
                    FpfdMaxMHz = dC.LDOVFreqList(.LDOV)
                End If
            End If
        End With
        With FpfdCalcBox
            ' selectUnits returns the unit text through labelStr, so each label must be set after
            ' its own selectUnits call, since the same variable is reused for Fstep and FstepErr.
            .Text = selectUnits(FpfdMHz, 8, labelStr)
            If oobTest(FpfdMHz, 0, FpfdMaxMHz) Then
                .Font = boldFont
                .ForeColor = Color.Red
            Else
                .Font = regularFont
                .ForeColor = Color.Black
            End If
        End With
        FpfdDsgnLabel.Text = labelStr
        'Update Fstep
        FstepMHz = settings.CalcFstepMHz
        FstepCalcBox.Text = selectUnits(FstepMHz, 8, labelStr)
        FstepDsgnLabel.Text = labelStr
        NUMstepCalcBox.Text = stringRound(CDbl(settings.CalcNUMStep), 2, True, True, False)
        'Update FstepErr
        FstepErrMHz = settings.CalcFstepErrMHz
        FstepErrCalcBox.Text = selectUnits(FstepErrMHz, 8, labelStr)
        FstepErrDsgnLabel.Text = labelStr
        'Update Fvco
        FvcoMHz = settings.CalcFvcoMHz
        With FvcoCalcBox
            .Text = stringRound(FvcoMHz, 8, False, False, False)
            If oobTest(FvcoMHz, settings.VCOparams(part).FreqMinMHz, settings.VCOparams(part).FreqMaxMHz) Then
                .Font = boldFont
                .ForeColor = Color.Red
            Else
                .Font = regularFont
                .ForeColor = Color.Black
            End If
        End With
        'Update FstepErrppm
        FrfMHz = settings.CalcFrfMHz
        ' Step error is scaled to parts per million of Frf, e.g. an error of 0.000001 MHz at Frf
        ' 1000 MHz gives 1000000*0.000001/1000 = 0.001 ppm. A non-positive Frf shows 0 instead of
        ' dividing.
        If FrfMHz > 0 Then
            FstepErrppmCalc = 1000000 * FstepErrMHz / FrfMHz
        Else
            FstepErrppmCalc = 0
        End If
        FstepErrppmCalcBox.Text = stringRound(FstepErrppmCalc, 8, False, True, False)
        'Update Frf
        With FrfCalcBox
            .Text = stringRound(FrfMHz, 8, False, False, False)
            If oobTest(FrfMHz, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) Then
                .Font = boldFont
                .ForeColor = Color.Red
            Else
                .Font = regularFont
                .ForeColor = Color.Black
            End If
        End With
        'Update Fcal 
        With FcalCalcBox
            ' Part 0 has no calibration display, so the Fcal and Tcal groups are hidden.
            ' Visibility is only written when it actually changes.
            If part = 0 Then
                If .Visible Then
                    .Visible = False
                    FcalCalcLabel.Visible = False
                    FcalCalcUnitsLabel.Visible = False
                End If
            Else
                ' FrfMHz is reused here to hold Fcal. The box shows it times 1000, e.g. 0.5 MHz
                ' displays as 500. Exceeding FBTARGETMHZ(part) flags both Fcal and Tcal.
                FrfMHz = CDec(settings.CalcFcalMHz)
                .Text = stringRound(FrfMHz * 1000, 4, False, False, False)
                If FrfMHz > dC.FBTARGETMHZ(part) Then
                    .Font = boldFont
                    .ForeColor = Color.Red
                    TcalCalcBox.Font = boldFont
                    TcalCalcBox.ForeColor = Color.Red
                Else
                    .Font = regularFont
                    .ForeColor = Color.Black
                    TcalCalcBox.Font = regularFont
                    TcalCalcBox.ForeColor = Color.Black
                End If
                If Not .Visible Then
                    .Visible = True
                    FcalCalcLabel.Visible = True
                    FcalCalcUnitsLabel.Visible = True
                End If
            End If
        End With
        'Update Tcal
        With TcalCalcBox
            If part = 0 Then
                If .Visible Then
                    .Visible = False
                    TcalCalcLabel.Visible = False
                    TcalCalcUnitsLabel.Visible = False
                End If
            Else
                ' Depends on FrfMHz still holding Fcal from the block above, so these two blocks
                ' must stay in this order. For Fcal 0.5 the box shows 14/0.5 = 28, and a
                ' non-positive Fcal shows NA.
                If CDbl(FrfMHz) > 0 Then
                    .Text = stringRound(14 / CDbl(FrfMHz), 4, False, False, False)
                Else
                    .Text = "NA"
                End If
                If Not .Visible Then
                    .Visible = True
                    TcalCalcLabel.Visible = True
                    TcalCalcUnitsLabel.Visible = True
                End If
            End If
        End With

        updateKvcoCalcBox()
        Me.ResumeLayout() ' Allow painting to resume
    End Sub

    'Select the units for the displayed frequency
    Private Function selectUnits(ByVal freqMHz As Decimal, ByVal displayDigits As Short, ByRef labelStr As String) As String
        ' Values under 1 MHz are shown in kHz, e.g. 0.25 becomes 250 with label kHz, while 2.5
        ' stays 2.5 with label MHz.
        Dim mult As Decimal

        If CDbl(freqMHz) < 1 Then 'Less than 1 MHz
            labelStr = "kHz"
            mult = 1000
        Else
            labelStr = "MHz"
            mult = 1
        End If
        Return stringRound(freqMHz * mult, displayDigits, False, False, False)
    End Function

    ''' <summary>
    ''' Shows the calculated loop bandwidth and the ratio Fpfd/bandwidth. For example, Fpfd 50 MHz
    ''' is 50000 kHz, and with a 500 kHz bandwidth the OSR box shows 100. Both values are also
    ''' handed back through the ByRef arguments.
    ''' </summary>
    Private Function updateBWFreq(Optional ByRef BWkHz As Double = 0, Optional ByRef FpfdKHz As Double = 0) As Boolean 'Update display of bandwidth frequencies
        Dim osr As Double
        Dim part As Short

        Regs6948.AutoRead = False
        part = Regs6948.PART
        BWkHz = settings.CalcBWkHz(part)
        With BWCalcBox
            .Text = stringRound(BWkHz, 3, False, True, False)
        End With
        ' A zero bandwidth shows an OSR of 0 rather than dividing by zero. FpfdKHz is then left at
        ' its incoming value.
        If BWkHz > 0 Then
            FpfdKHz = CDbl(settings.CalcFpfdMHz) * 1000
            osr = FpfdKHz / BWkHz
        Else
            osr = 0
        End If
        With OSRCalcBox
            .Text = stringRound(osr, 3, True, True, False)
        End With
    End Function

    Private Function checkBWFreq(Optional ByRef BWkHz As Double = 0, Optional ByRef FpfdKHz As Double = 0) As Boolean 'Check if loop bandwidth is too high (< 10 Fpfd)
        Dim part As Short
        Dim mess As String

        Regs6948.AutoRead = False
        part = Regs6948.PART
        BWkHz = settings.CalcBWkHz(part)
        FpfdKHz = CDbl(settings.CalcFpfdMHz) * 1000
        ' Ratios of 9.95 or more pass, so one that rounds to 10 is accepted. E.g. Fpfd 50000 kHz
        ' with bandwidth 6000 kHz gives 8.33, and the message asks for less than 5000.00 kHz; the
        ' function then returns False.
        If FpfdKHz / BWkHz < 9.95 Then
            mess = "    Calculated Loop Bandwidth Too High!!!" & StrDup(2, vbCrLf) & "Lower Loop Bandwidth to less than " & Format(FpfdKHz / 10, "####0.00' kHz'")
            MsgBox(mess)
            checkBWFreq = False
        Else
            checkBWFreq = True
        End If
    End Function

    'Update Graph Boxes

    Private Sub StopGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StopGraphBox.KeyDown
        ' SuspendEvents is set while code fills the boxes, so programmatic text changes do not
        ' re-enter validation.
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updateStopGraphBox()
        End If
    End Sub

    Private Sub StopGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles StopGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateStopGraphBox()
    End Sub

    ''' <summary>
    ''' Two modes: getSettings True copies the stored stop value into the box, otherwise the typed
    ''' text is checked and stored. Either way the box is rewritten with the value actually kept.
    ''' </summary>
    Private Sub updateStopGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dx As Double

        With StopGraphBox
            If getSettings Then
                dx = settings.GraphStop
            Else
                dx = parseDbl(Trim(.Text))
                ' The typed stop value is multiplied by 1000 before comparing with the stored
                ' start, so the two boxes are compared on that scale. On failure the previous stop
                ' value is restored.
                If dx * 1000 <= settings.GraphStart Then
                    MsgBox("Stop value must be greater than Start value")
                    dx = settings.GraphStop
                Else
                    dx = limit(dx, 0.001, 999999, 0)
                End If
            End If
            .Text = stringRound(dx, 5, False, True, False)
            settings.GraphStop = dx
        End With
    End Sub

    Private Sub StartGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StartGraphBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updateStartGraphBox()
        End If
    End Sub

    Private Sub StartGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles StartGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateStartGraphBox()
    End Sub

    Private Sub updateStartGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dx As Double

        With StartGraphBox
            If getSettings Then
                dx = settings.GraphStart
            Else
                dx = parseDbl(Trim(.Text))
                ' Mirrors the stop check: the stored stop times 1000 must exceed the typed start,
                ' else the old start is kept. Accepted values are clamped to 0.001 to 99999.9.
                If dx >= settings.GraphStop * 1000 Then
                    MsgBox("Start value must be less than Stop value")
                    dx = settings.GraphStart
                Else
                    dx = limit(dx, 0.001, 99999.9, 0)
                End If
            End If
            .Text = stringRound(dx, 5, False, True, False)
            settings.GraphStart = dx
        End With
    End Sub

    Private Sub PointsGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PointsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updatePointsGraphBox()
        End If
    End Sub

    Private Sub PointsGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles PointsGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updatePointsGraphBox()
    End Sub

    Private Sub updatePointsGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim ix As Integer

        With PointsGraphBox
            If getSettings Then
                ix = settings.GraphPoints
            Else
                ' Non-numeric text gives Val 0, which the clamp raises to 10. Fractions are
                ' truncated, e.g. 150.7 becomes 150.
                ix = Int(limit(Val(Trim(.Text)), 10, 999, 0))
            End If
            .Text = Format(ix, "#0")
            settings.GraphPoints = ix
        End With
    End Sub

    Private Sub XscaleGraphBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XscaleGraphBox.SelectedIndexChanged
        updateXscaleGraphBox()
    End Sub

    Private Sub updateXscaleGraphBox(Optional ByVal getSetting As Boolean = False)
        Dim bx As Boolean = True

        If getSetting Then
            Select Case settings.GraphLogX
                Case False
                    XscaleGraphBox.SelectedIndex = 0
                ' bx is just True. Stored log scale selects index 1 and linear selects index 0,
                ' the same mapping that the write-back below uses.
                Case bx
                    XscaleGraphBox.SelectedIndex = 1
            End Select
        Else
            settings.GraphLogX = (XscaleGraphBox.SelectedIndex = 1)
        End If
    End Sub

    Private Sub YScaleGraphBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YScaleGraphBox.SelectedIndexChanged
        updateYscaleGraphBox()
    End Sub

    Private Sub updateYscaleGraphBox(Optional ByVal getSetting As Boolean = False)
        Dim bx As Boolean = True

        If getSetting Then
            Select Case settings.GraphYAuto
                Case False
                    YScaleGraphBox.SelectedIndex = 1
                Case bx
                    YScaleGraphBox.SelectedIndex = 0
            End Select
        Else
            settings.GraphYAuto = (YScaleGraphBox.SelectedIndex = 0)
        End If
        ' With automatic Y scaling the max, min and divisions boxes become read-only. Their values
        ' stay in settings but are not editable until manual scaling is chosen.
        If settings.GraphYAuto Then
            If YMaxGraphBox.ReadOnly = False Then
                YMaxGraphBox.ReadOnly = True
                YMinGraphBox.ReadOnly = True
                DivisionsGraphBox.ReadOnly = True
            End If
        Else
            If YMaxGraphBox.ReadOnly = True Then
                YMaxGraphBox.ReadOnly = False
                YMinGraphBox.ReadOnly = False
                DivisionsGraphBox.ReadOnly = False
            End If
        End If
    End Sub

    Private Sub YMaxGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YMaxGraphBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updateYMaxGraphBox()
        End If
    End Sub

    Private Sub YMaxGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles YMaxGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateYMaxGraphBox()
    End Sub

    Private Sub updateYMaxGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dx As Double

        With YMaxGraphBox
            If getSettings Then
                dx = settings.GraphYMax
            Else
                dx = Val(Trim(.Text))
                ' Max must stay above the stored min, or the old max is restored. Accepted values
                ' are clamped to ±200.
                If dx <= settings.GraphYMin Then
                    MsgBox("Max value must be greater than Min value")
                    dx = settings.GraphYMax
                Else
                    dx = limit(dx, -200.0, 200.0, 0)
                End If
            End If
            .Text = stringRound(dx, 1, True, True, False)
            settings.GraphYMax = dx
        End With
    End Sub

    Private Sub YMinGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YMinGraphBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updateYMinGraphBox()
        End If
    End Sub

    Private Sub YMinGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles YMinGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateYMinGraphBox()
    End Sub

    Private Sub updateYMinGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim dx As Double

        With YMinGraphBox
            If getSettings Then
                dx = settings.GraphYMin
            Else
                dx = Val(Trim(YMinGraphBox.Text))
                ' Min must stay below the stored max, or the old min is restored, with the same
                ' ±200 clamp.
                If dx >= settings.GraphYMax Then
                    MsgBox("Min value must be less than Max value")
                    dx = settings.GraphYMin
                Else
                    dx = limit(dx, -200.0, 200.0, 0)
                End If
            End If
            .Text = stringRound(dx, 1, True, True, False)
            settings.GraphYMin = dx
        End With
    End Sub

    Private Sub DivisionsGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DivisionsGraphBox.KeyDown
        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then 'look for cr
            updateDivisionsGraphBox()
        End If
    End Sub

    Private Sub DivisionsGraphBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles DivisionsGraphBox.Leave
        If SuspendEvents Then Exit Sub

        updateDivisionsGraphBox()
    End Sub

    Private Sub updateDivisionsGraphBox(Optional ByVal getSettings As Boolean = False)
        Dim ix As Int16

        With DivisionsGraphBox
            If getSettings Then
                ix = settings.GraphYDivisions
            Else
                ' Typed divisions are clamped to 1 to 20 and truncated. Unlike the other boxes,
                ' settings is written only in this branch, not when refilling from settings.
                ix = Int(limit(Val(Trim(.Text)), 1.0, 20.0, 0))
                settings.GraphYDivisions = ix
            End If
            .Text = Format(ix, "#0")
        End With
    End Sub

    ''' <summary>
    ''' Refills every graph box from settings with no validation, since each routine is called with
    ''' getSettings True.
    ''' </summary>
    Private Sub stuffGraphParams() 'Update graphing parameters 
        updateStartGraphBox(True)
        updateStopGraphBox(True)
        updatePointsGraphBox(True)
        updateXscaleGraphBox(True)
        updateYscaleGraphBox(True)
        updateYMaxGraphBox(True)
        updateYMinGraphBox(True)
        updateDivisionsGraphBox(True)
    End Sub

    Private Sub updateAllLoopBoxes(ByVal readPart As Boolean)
        ' Suspends box handlers while every parameter group, the filter type, the graph boxes and
        ' the calculated frequencies are refreshed. The calculated frequencies come last, since
        ' they read values the earlier calls load.
        SuspendEvents = True
        If readPart Then
            Regs6948.AutoRead = True
            ' With AutoRead on, PART is read for its effect on Regs6948; the value itself is
            ' discarded.
            Dim tempPart = Regs6948.PART
        End If
        updatePartBox(False)
        stuffFreqsParams(False)
        stuffVCOParams()
        stuffRefParams()
        stuffPartParams()
        updateFilterTypeButton(True)
        stuffLFParams()
        stuffGraphParams()
        updateCalcFreqs()
        updateBWFreq()
        SuspendEvents = False
    End Sub

    Private Sub ComputePlotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputePlotButton.Click
        Dim plotSuccess As Boolean

        With settings
            ' SuggestButton_Click returns True when it hits an error, so the simulation tab is
            ' selected and plotted only when no error was found. Passing False skips the bandwidth
            ' display and check.
            plotSuccess = SuggestButton_Click(, , False)
            If Not plotSuccess Then
                LoopDesignSimTab.SelectTab(SimTabPage)
                PlotButton.PerformClick()
            End If
        End With
    End Sub

    Private Function SuggestButton_Click(Optional ByVal sender As System.Object = Nothing,
                                         Optional ByVal e As System.EventArgs = Nothing,
                                         Optional ByVal doBW As Boolean = True) As Boolean Handles SuggestButton.Click 'Suggest settings and set res boxes
        Dim FMax, FMin, FpfdMHz As Double
        Dim i As Integer
        Dim O As Byte
        Dim Olist As New List(Of Byte)
        Dim part As Byte
        Dim foundError As Boolean
        Dim maxFilt As Short = CShort(Val(My.Resources.MaxFilt)) 'Maximum filter index
        ' Static, so the filter settings array persists between clicks. Its size comes from the
        ' MaxFilt resource and index 0 is never filled by the loop below.
        Static g(maxFilt) As settings.filtSettings

        Regs6948.AutoRead = False 'register reads don't update local registers
        part = Regs6948.PART
        foundError = False

        FMax = settings.VCOparams(part).FreqMaxMHz
        FMin = settings.VCOparams(part).FreqMinMHz
        FpfdMHz = 0
        ToolStripStatusText.Text = "Suggesting Part Parameters..." 'Update Status Strip
        With settings
            ' Each unlocked setting is reset to a default before searching, while locked settings
            ' keep the user's value.
            If Not .INTN_Lock Then
                .INTN = 0
            End If
            If Not .CPLE_Lock Then
                .CPLE = 1
            End If
            If Not .DITHEN_Lock Then
                .DITHEN = 1
            End If
            If .O_Lock Then 'Insure that O lock derived value causes no error
                O = .O
                ' A locked O is kept only if Frf*O lands inside the VCO range. Otherwise O becomes
                ' 0, which is reported as an error below.
                If oobTest(CDbl(.FrfMHz) * O, FMin, FMax) Then
                    O = 0
                End If
            Else 'Find the O divider that gives  frequency  within range
                ' findO returns the chosen divider and fills Olist, which the integer and
                ' fractional searches receive.
                O = findO(.FrfMHz, FMin, FMax, 1, .INTN, Olist)
            End If
            If O = 0 Then
                displayRFvsO("Solution for VCO frequency and O divider not found." & vbCrLf & vbCrLf, part)
                foundError = True
            End If

            If Not foundError Then
                If .INTN = 1 Then
                    ' Both search helpers return True on error, which stops the B, FILT, LKWIN and
                    ' LDOV choices below.
                    foundError = findIntSettings(O, Olist)
                Else
                    foundError = findFracSettings(O, Olist)
                End If
            End If
            If Not foundError Then 'No errors so far
                'Search for best options for B,FILT,LKWIN,LDOV given fixed values of FVCOMHZ (partially set by O), INTN,CPLE,CPOC, FREFHZ, (not FpfdMHZ)                        
                FpfdMHz = CDbl(.CalcFpfdMHz)

                ' B is only chosen for non-zero parts, and Bcount is then looked up from BDList at
                ' that index.
                If (part <> 0) And Not .B_Lock Then 'Lock bits may have been set by another function, and the bits may not be right
                    .B = dC.bestBindex(FpfdMHz, part)
                    .Bcount = CInt(dC.BDList(.B))
                End If

                If Not .FILT_Lock Then
                    .FILT = dC.bestFILTindex(.FrefMHz) 'Set .FILT to satisfy .REF
                End If

                If Not .LKWIN_Lock Then
                    If .INTN = 1 Then 'Integer Mode
                        .LKWIN = dC.bestLKWINintIndex(FpfdMHz)
                    Else 'Fractional Mode
                        .LKWIN = dC.bestLKWINfracIndex(.CalcFvcoMHz, .CPLE)
                    End If
                End If
                ' LDOV is picked from the Fpfd just computed, so this must run after the R and N
                ' search has set Fpfd.
                If Not .LDOV_Lock Then 'Set .LDOV temporarily to largest value (unless already set)
                    .LDOV = dC.bestLDOVindex(FpfdMHz) 'Get temp value for Idn calculation in design filter function
                End If
            End If
        End With

        ' Boxes are refilled with handlers suspended. The bandwidth display and its too-high
        ' warning run only when requested and no error occurred.
        SuspendEvents = True
        stuffPartParams()
        updateCalcFreqs()
        If doBW And Not foundError Then
            updateBWFreq()
            checkBWFreq()
        End If
        SuspendEvents = False

        If Not foundError And settings.RecBW Then
            'Design the filters [to generate noise plots for best loop bandwidth]
            For i = 1 To maxFilt
                ' Each filter 1 to maxFilt is copied from settings and designed before the noise
                ' search uses the whole array.
                g(i) = settings.FiltParams(i)
                designLoopFilter(100, g(i), i, False)
            Next i

            'Optimize Loop Bandwidth
            Regs6948.AutoRead = False
            ' The optimum bandwidth is kept in optLBWkHz. It is shown in the BW box only when doBW
            ' is set, while the suggestion boxes are always refreshed.
            optLBWkHz = plotting.findOptNoiseBWkHz(settings, g, Regs6948.PART, minOSR)

            'Update the BW suggestion boxes if requested
            If doBW Then
                displayBWBox(optLBWkHz)
            End If
            updateBWSuggestionDsgnBoxes(True)
        End If
        ' Returns the error flag, not a success flag.
        SuggestButton_Click = foundError
    End Function

    ''' <summary>
    ''' Chooses R, N and NUM for fractional mode, respecting each lock, and writes them with O back
    ''' into settings even when an error is found. The return value is True on error.
    ''' </summary>
    Private Function findFracSettings(ByRef O As Byte, ByRef Olist As List(Of Byte)) As Boolean 'Find fractional settings for R,N,NUM
        Dim Rtemp, FpfdMaxMHz As Double
        Dim gotError As Boolean
        Dim R As Integer
        Dim N, NUM As Integer
        Dim part As Byte
        Dim nRterror As Double
        Dim etemp As Double
        With settings
            Regs6948.AutoRead = False 'register reads don't update local registers
            part = Regs6948.PART
            gotError = False
            'Fractional-N Mode
            Rtemp = 0
            ' The largest LDOV frequency is used as the Fpfd ceiling, independent of the current
            ' LDOV.
            FpfdMaxMHz = dC.LDOVFreqList(UBound(dC.LDOVFreqList))
            'First handle case where N and N_Lock are set and R is not.. ie calculate R that satisfies input data
            If (.N_Lock) And Not .R_Lock Then
                ' With N locked and R free, the phase-detector frequency needed is Frf*O/N. E.g.
                ' Frf 1000, O 1, N 30 gives 33.33 MHz, and findR searches for an R near that.
                Rtemp = CDbl(.FrfMHz) * O / .N
                etemp = Rtemp
                R = findR(.FrefMHz, Rtemp, Rtemp, nRterror, O) 'Sets R within range 1-16384 (if possible)
                ' A non-positive R from findR marks an error and falls back to the stored R.
                If R <= 0 Then
                    gotError = True
                    R = .R
                End If
                ' Rtemp is then rebuilt from the chosen R, so NUM below uses the Fpfd that is
                ' really achieved.
                Rtemp = CDbl(.FrefMHz) / R
                N = .N
            Else 'Otherwise calculate N using R (which may be lock bit derived)
                'First search for R
                If settings.R_Lock Then 'use the locked R value
                    R = .R
                Else 'Choose R to be minimum allowed that satisfies FPDLTFREFMHZ
                    'Use this R irrespective of FLKMHZ.  If bad value chosen, user can lower FLKMHZMAX
                    R = CInt(Math.Ceiling(CDbl(.FrefMHz) / FpfdMaxMHz))
                    'First select based on Nmin
                    N = Int(CDbl(.FrfMHz) * (O * R) / CDbl(.FrefMHz))
                    ' R was first set to the smallest value keeping Fpfd under the ceiling, e.g.
                    ' Fref 100 with a ceiling of 40 gives ceil(2.5) = 3. N is Int(Frf*O*R/Fref),
                    ' 30 for Frf 1000 and O 1. If N is below NminFrac, R is raised to
                    ' ceil(Fref*NminFrac/(Frf*O)).
                    If N < CInt(My.Resources.NminFrac) Then 'Try smallest R consistent with Nmin
                        R = CInt(Math.Ceiling(CDbl(.FrefMHz) * My.Resources.NminFrac / (CDbl(.FrfMHz) * O)))
                    End If
                    'Now select R based on fractional value  ... not going to worry about integer value :-(
                    If oobTest(R, Val(My.Resources.Rmin), Val(My.Resources.Rmax)) Then
                        ' An R outside the Rmin to Rmax resources marks an error and reverts to
                        ' the stored R.
                        gotError = True
                        R = .R
                    End If
                End If
                Rtemp = CDbl(.FrefMHz) / R

                If Not .N_Lock Then 'Calculate N
                    N = findN(.FrfMHz, Rtemp, O, False) 'O and Rtemp have accurate values
                    ' findN returns -1 when it finds no N, and the stored N is then kept.
                    If N = -1 Then
                        gotError = True
                        N = .N
                    End If
                Else
                    N = .N
                End If
            End If
            If Not .NUM_Lock Then 'Calculate NUM
                ' NUM comes from the fractional part of O*Frf/Fpfd. E.g. Frf 1010, O 1 and Fpfd
                ' 33.333 give 30.3 − 30 = 0.3, which CalcNumFromFrac converts.
                NUM = .CalcNumFromFrac(O * CDbl(.FrfMHz) / Rtemp - N)
            Else
                NUM = .NUM
            End If
            ' All four results are written unsigned, so callers read them back from settings
            ' rather than from the return value.
            .O = O
            .R = CUInt(R)
            .N = CUInt(N)
            .NUM = CUInt(NUM)
        End With
        findFracSettings = gotError
    End Function
End Class
