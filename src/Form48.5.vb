' Keeps the form's register controls and the Regs6948 register set in step, in both directions.
' Most values have a handler for a key, focus loss, check or selection change, plus an update
' routine. The update routine's readBox or readPart flag decides the direction: False fills the
' control from the register, True stores the control into the register. The commPart or writePart
' flag is copied into AutoRead or AutoWrite just before the register access. Every handler returns
' at once while SuspendEvents is True. After N, NUM, the O selection or INTN change,
' updateFreqsVal recomputes the displayed frequencies, and updateCommBox or
' RefreshStatButton_Click runs after it.
Imports System.Collections.Generic
Imports System.IO.Ports
Imports System.Math

Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ' All things text and numbers
    Private Sub updateRTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Int16 = 0S)
        Dim temp As Boolean = False                     'Catch temporarily passing ByRef to toDec
        Dim tempSpi As Boolean = False

        Dim newR As Integer
        With Regs6948
            ' With readBox False the box only shows .RD, and AutoRead takes commPart. Otherwise
            ' the typed value plus the arrow step is kept within the Rmin..Rmax resources and
            ' stored in .RD, with AutoWrite taking commPart first.
            If readBox = False Then
                .AutoRead = commPart
                newR = .RD
                RBoxPress = False   'changed to a textbox
            Else
                ' KeyUpDn is applied before the range limit, so pressing Down on 1 gives 0, which
                ' limit then moves back inside Rmin..Rmax.
                newR = toDec(RTextBox.Text, False) + KeyUpDn
                newR = Int(limit(newR, Val(My.Resources.Rmin), Val(My.Resources.Rmax), 0))
                .AutoWrite = commPart
                .RD = newR
                If commPart = True Then showCPToolTip(False)
            End If
            ' The "###0" pattern always shows at least one digit, so a zero still displays as "0".
            RTextBox.Text = Format(newR, "###0")
            If commPart = True Then updateCommBox()
        End With
    End Sub
    Private Sub NTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles NTextBox.KeyDown
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        ' Enter, Up, Down and Shift all commit the box. Up and Down also step N by one.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.ShiftKey Then  'Had to add shift as a type of enter key due to dual way of inc/decrementing
            NBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up
                    updateNTextBox(True, True, 1S)
                Case Keys.Down
                    updateNTextBox(True, True, -1S)
                Case Else
                    updateNTextBox(True, True, 0S)
            End Select

            ' updateFreqsVal runs first so the status refresh and the comm box both see the
            ' frequencies computed from the new N.
            updateFreqsVal()
            Me.RefreshStatButton_Click(Nothing, Nothing, True)        'notice no SPI deactivation pending
            updateCommBox()
        Else
            ' Any other key only marks the box as edited. NTextBox_Leave applies the edit when
            ' focus moves away.
            NBoxPress = True    'update when leaving textbox
        End If
    End Sub
    Private Sub NTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles NTextBox.Leave
        If SuspendEvents = True Then Exit Sub
        ' The flag is cleared before the update, and the commit keys clear it too, so a value
        ' already committed by Enter is not sent again when the box loses focus.
        If NBoxPress = True Then
            NBoxPress = False
            updateNTextBox(True, True, 0S)
            updateFreqsVal()
            Me.RefreshStatButton_Click(Nothing, Nothing, True)
            updateCommBox()
        End If
    End Sub

    Private Sub updateNTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Int16 = 0S)
        Dim temp As Boolean = False             'Catch temporarily passing ByRef to toDec
        Dim FracPart As Double = -1.0
        Dim NUMout As Integer = -1
        Dim newN As Integer

        With Regs6948
            If readBox = False Then
                .AutoRead = commPart
                newN = .ND
                NBoxPress = False
            Else
                ' A plain commit (no arrow key) accepts a fractional entry. toDec gives the whole
                ' part and fills temp, and the rest of the typed number becomes FracPart. For
                ' example, if toDec gives 100 for "100.25", FracPart is 0.25.
                If KeyUpDn = 0S Then
                    newN = toDec(NTextBox.Text, temp)
                    If temp = False Then
                        FracPart = parseDbl(NTextBox.Text) - newN
                    End If
                Else
                    ' With an arrow key any fraction is ignored, and only the whole part is
                    ' stepped.
                    newN = toDec(NTextBox.Text, False) + KeyUpDn
                End If

                ' The checked INTN box selects the Nmin..Nmax range. Otherwise the wider
                ' NminFrac..NmaxFrac range applies.
                If INTNBox.Checked = True Then  'make sure N is in right range
                    newN = Int(limit(newN, Val(My.Resources.Nmin), Val(My.Resources.Nmax), 0))
                Else
                    newN = Int(limit(newN, Val(My.Resources.NminFrac), Val(My.Resources.NmaxFrac), 0))
                End If

                .AutoWrite = commPart
                ' A typed fraction is turned into a NUM value by settings and stored before .ND.
                ' updateNUMTextBox(False, False) then only redisplays NUM, without communication.
                ' FracPart stays at -1 when toDec set temp, so that case skips this block.
                If FracPart > 0 Then
                    NUMout = settings(FracPart)
                    .NUM = NUMout
                    updateNUMTextBox(False, False)
                End If
                .ND = newN

                If commPart = True Then showCPToolTip(False)
            End If
            NTextBox.Text = Format(newN, "####0")
            If commPart = True Then updateCommBox()
        End With
    End Sub

    ''' <summary>
    ''' PageUp and PageDown move NUM by settings.CalcNUMStep instead of by one.
    ''' </summary>
    Private Sub NUMTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles NUMTextBox.KeyDown
        '(New Ncount - NT., MSB, LSB, @STEP, DEN)
        '(< 0, +1, DEN - 1, -(Nout - NT)
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            NUMBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up
                    updateNUMTextBox(True, True, 1S)
                Case Keys.Down
                    updateNUMTextBox(True, True, -1S)
                Case Keys.PageUp
                    ' CalcNUMStep is truncated with Int and passed as Int32. updateNUMTextBox
                    ' takes an Int32 step for this reason, since the other boxes take Int16.
                    updateNUMTextBox(True, True, CInt(Int(settings.CalcNUMStep)))
                Case Keys.PageDown
                    updateNUMTextBox(True, True, -CInt(Int(settings.CalcNUMStep)))
                Case Else
                    updateNUMTextBox(True, True, 0S)
            End Select
            updateFreqsVal()                    ' do this first
            Me.RefreshStatButton_Click(Nothing, Nothing, True)
            updateCommBox()
        Else
            ' Marks a pending edit, which NUMTextBox_Leave commits later.
            NUMBoxPress = True
        End If
    End Sub
    Private Sub NUMTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles NUMTextBox.Leave
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        If NUMBoxPress = True Then
            NUMBoxPress = False
            updateNUMTextBox(True, True, 0S)
            updateFreqsVal()                    ' do this first
            Me.RefreshStatButton_Click(Nothing, Nothing, True)
            updateCommBox()
        End If
    End Sub

    Private Sub updateNUMTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Int32 = 0S)
        Dim newND As Boolean = False
        Dim newNUM As Integer
        Dim OldND As Integer

        With Regs6948
            If readBox = False Then
                .AutoRead = commPart
                newNUM = .NUM
                NUMBoxPress = False    'done reading this box
            Else
                .AutoWrite = commPart
                ' AutoRead is turned off so the reads of .ND and .NUM below use the stored values
                ' and do not query the device in the middle of an update.
                .AutoRead = False
                'In order to compute KeyUpDn needs NUM value
                newNUM = toDec(NUMTextBox.Text, False)

                If KeyUpDn = 0 Then
                    ' When toDec gives 0, the text may hold only a fraction, such as "0.5".
                    ' parseDbl reads it, and settings turns it into a NUM value. A plain "0"
                    ' leaves NUM at 0.
                    If newNUM = 0 Then  'If only fract portion is given in a calc but not NUM
                        Dim fraq As Double = 0.0
                        fraq = parseDbl(NUMTextBox.Text)
                        If fraq > 0.0 Then
                            newNUM = settings(fraq)
                        End If
                    End If
                    ' A typed value is only kept within 0..NUMmax. The carry into .ND happens only
                    ' in the stepping branch below.
                    newNUM = Int(limit(newNUM, 0, Val(My.Resources.NUMmax), 0))
                Else    ' update Nout = Nfull x DEN + NUM
                    ' Stepping past the top of NUM carries into N. DivRem returns the quotient
                    ' added to N and leaves the remainder in newNUM. With a DEN of 16, a newNUM of
                    ' 17 adds 1 to N and leaves NUM at 1, provided 17 exceeds NUMmax.
                    OldND = .ND
                    newNUM += KeyUpDn
                    If newNUM > Val(My.Resources.NUMmax) Then    'update upper byte
                        OldND += Math.DivRem(newNUM, CInt(settings.DEN), newNUM)
                        ' If the carry would push N above Nmax, NUM goes back to the register's
                        ' current value. newND stays False, so N is left unchanged.
                        If OldND > Val(My.Resources.Nmax) Then
                            newNUM = .NUM   'reset 
                        Else
                            newND = True    'want to update upper byte
                        End If
                    ElseIf newNUM < 0 Then  'update upper byte
                        ' Stepping below zero borrows from N. DivRem truncates toward zero, so one
                        ' extra is subtracted and DEN is added back. With a DEN of 16, a newNUM of
                        ' -1 gives quotient 0 and remainder -1; N drops by 1 and NUM becomes 15.
                        OldND -= (Math.DivRem(newNUM, CInt(settings.DEN), newNUM) + 1)
                        newNUM = newNUM + settings.DEN
                        ' A borrow that would take N below Nmin restores the previous NUM and
                        ' leaves N alone.
                        If OldND < Val(My.Resources.Nmin) Then
                            newNUM = .NUM  'reset
                        Else
                            newND = True    'want to update upper byte
                        End If
                    End If
                End If

                If commPart = True Then     ' zero check only if it passes int32 range
                    ' When commPart is True, INTN follows NUM. A NUM of 0 sets INTN to 1, and any
                    ' other NUM clears it. updateFreqsVal reads INTN when it picks integer or
                    ' fractional mode, and the checkbox is redrawn to match.
                    If newNUM = 0 Then  'make sure you can reach frac
                        If .INTN = 0 Then
                            .INTN = 1
                            updateINTNBox(False)
                        End If
                    Else
                        If .INTN = 1 Then
                            .INTN = 0
                            updateINTNBox(False)
                        End If
                    End If
                End If

                ' AutoWrite is turned off before NUM and ND are stored, so the device is written
                ' once by the explicit writeRegs call below and not once per property.
                .AutoWrite = False
                .NUM = newNUM   'will write later
                ' When N changed through a carry or borrow, the write starts at 7 instead of 8, so
                ' the register holding the new N goes out in the same transfer as NUM.
                If newND = True Then
                    .ND = OldND
                    If commPart = True Then     'if write enabled
                        status = .writeRegs(7, 10, False, True)   'write only the 2 bytes
                        showCPToolTip(False)
                    End If
                Else
                    If commPart = True Then     'if write enabled
                        status = .writeRegs(8, 10, False, True)   'write only the last byte
                        showCPToolTip(False)
                    End If
                End If
                If commPart = True Then .AutoWrite = False
            End If
            With NUMTextBox
                .Text = Format(newNUM, "#####0")
                ' A NUM of zero shows in red bold. A single-line If with colons applies every
                ' statement before Else to the True case and every statement after it to the False
                ' case.
                If newNUM = 0 Then .ForeColor = Color.Red : .Font = New Font(.Font, FontStyle.Bold) Else .ForeColor = Color.Black : .Font = New Font(.Font, FontStyle.Regular)
            End With
            ' N is redrawn only when the carry or borrow changed it. Both flags are False here, so
            ' this step reads nothing back from the device.
            If newND = True Then updateNTextBox(False, False)     'update N only without commuincation
            If commPart = True Then updateCommBox()
        End With
    End Sub

    Private Sub SEEDTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles SeedTextBox.KeyDown
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        ' Only Enter, Up and Down commit the seed. Unlike the N and NUM boxes, the frequencies are
        ' not recomputed, because the seed is not part of that calculation.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SEEDBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up
                    updateSEEDTextBox(True, True, 1S)
                Case Keys.Down
                    updateSEEDTextBox(True, True, -1S)
                Case Else
                    updateSEEDTextBox(True, True, 0S)
            End Select
            updateCommBox()
        Else
            SEEDBoxPress = True
        End If
    End Sub
    Private Sub SEEDTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles SeedTextBox.Leave
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        If SEEDBoxPress = True Then
            SEEDBoxPress = False
            updateSEEDTextBox(True, True, 0S)
            updateCommBox()
        End If
    End Sub
    Private Sub updateSEEDTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Int16 = 0S)
        Dim temp As Boolean = False
        Dim newSEED As Integer

        With Regs6948
            If readBox = False Then
                .AutoRead = commPart
                newSEED = .SEED
                SEEDBoxPress = False
            Else
                newSEED = toDec(SeedTextBox.Text, False) + KeyUpDn
                newSEED = Int(limit(newSEED, Val(My.Resources.SEEDmin), Val(My.Resources.SEEDmax), 0))
                .AutoWrite = commPart
                ' A reset is wanted only when AutoRSTFN is enabled and the seed really changes.
                ' Re-entering the same seed leaves temp False.
                If settings.AutoRSTFN = True And .SEED <> newSEED Then temp = True  'need to reset the synthesizer
                .SEED = newSEED
                ' RSTFN is set to 1 with writing on, then back to 0 with writing off. The device
                ' receives the reset pulse, and the local RSTFN copy returns to 0 without a second
                ' write.
                If temp = True And commPart = True Then
                    .RSTFN = 1
                    .AutoWrite = False
                    .RSTFN = 0
                End If
            End If
            SeedTextBox.Text = Format(newSEED, "####0")
            If commPart = True Then updateCommBox()
        End With
    End Sub
    Private Sub OTextBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles OTextBox.SelectedIndexChanged
        If SuspendEvents = True Then Exit Sub
        updateOTextBox(True, True)
        updateFreqsVal()
    End Sub
    Private Sub updateOTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean)
        With Regs6948
            If readBox = False Then
                .AutoRead = commPart
                ' With readBox False the selection text is set from .OD. A value missing from the
                ' list still appears as text.
                OTextBox.Text = Format(.OD, "")
            Else
                .AutoWrite = commPart
                ' Val returns 0 for text that does not start with a number, so an empty selection
                ' stores 0 in .OD. updateFreqsVal then shows a zero output frequency instead of
                ' dividing by it.
                .OD = CByte(Val(OTextBox.Text))
            End If
            If commPart = True Then updateCommBox()
        End With
    End Sub

    Private Sub updateFreqsVal()
        '==All Frequency Calculations for Display Only

        Dim divisor As Integer
        Dim TABSMHz As Double
        Dim Tabs As Double
        Dim multiplier As Decimal = 0
        Dim units As String = ""
        Dim factor As Decimal
        ' Both fonts are built from the reference box's font so that every out-of-range field
        ' switches between the same two styles.
        Dim normalFont As New Font(RefTextBox.Font, FontStyle.Regular)
        Dim boldFont As New Font(RefTextBox.Font, FontStyle.Bold)

        ' The reference frequency is taken from the box as MHz. All derived values below stay in
        ' MHz until selectUnits formats them.
        Dim FrefMHz As Decimal = parseDec(Trim(RefTextBox.Text))
        Dim VCOMHz As Decimal
        Dim FreqMHz As Decimal

        Dim isINTM As Boolean
        Dim TMul As Short
        Dim R As UInteger
        Dim OD As UInteger
        Dim N As UInteger
        Dim NUM As UInteger

        ' AutoRead is turned off so the calculation uses the stored register values without device
        ' reads. Integer mode applies when either INTN or PDFN is 1.
        With Regs6948   'Read all regsm don't need to do autowrite
            .AutoRead = False
            R = .RD
            N = .ND
            NUM = .NUM
            OD = .OD
            isINTM = (.INTN = 1 Or .PDFN = 1)
            TMul = .PART
        End With

        ' factor is the reference divided by R. For example, a 50 MHz reference with an R of 2
        ' gives 25 MHz. An R of 0 gives 0 instead of an error.
        If R = 0 Then   'Divide by 0 protection
            factor = 0
        Else
            factor = FrefMHz / R
        End If
        If N = 0 Then
            VCOMHz = 0
        Else
            ' In integer mode the multiplier is N alone. Otherwise settings.CalcFracFromNUM adds
            ' the fraction for NUM. With a factor of 25, an N of 100 and no fraction, the VCO
            ' value is 2500 MHz; an OD of 2 then gives 1250 MHz.
            If isINTM = True Then    'if integer mode only
                multiplier = N
            Else
                multiplier = N + settings.CalcFracFromNUM(NUM)
            End If
            VCOMHz = factor * multiplier
        End If
        If OD = 0 Then   'divide by 0 protection
            FreqMHz = 0
        Else
            FreqMHz = VCOMHz / OD
        End If

        With NCalcTextBox
            .Text = stringRound(multiplier, 5, True, True, False)
        End With
        With VCOTextBox
            .Text = stringRound(VCOMHz, 4, True, True, False)
            ' The VCO limits come from the settings entry indexed by the register's PART value, so
            ' the red bold warning follows that selection.
            If oobTest(VCOMHz, settings.VCOparams(TMul).FreqMinMHz, settings.VCOparams(TMul).FreqMaxMHz) = True Then
                .ForeColor = Color.Red
                .Font = boldFont
            Else
                .ForeColor = Color.Black
                .Font = normalFont
            End If
        End With
        With RFTextBox
            .Text = stringRound(FreqMHz, 6, True, True, False)
            If oobTest(FreqMHz, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) = True Then
                .ForeColor = Color.Red
                .Font = boldFont
            Else
                .ForeColor = Color.Black
                .Font = normalFont
            End If
        End With
        ' The absolute-frequency fields are computed only when is48 is True. BDBox supplies the
        ' divisor.
        If is48 = True Then
            divisor = parseInt(Trim(BDBox.Text))       'overwrites division
            If divisor = 0 Or factor <= 0.0 Then     ' avoid divide by 0
                TABSMHz = 0.0
                Tabs = 0.0
                TabsTextBox.Text = "NA"
            Else
                ' With a factor of 25 MHz and a divisor of 4, TABSMHz is 6.25 and Tabs is 14 /
                ' 6.25 = 2.24. A zero divisor or a zero factor shows "NA" instead.
                TABSMHz = factor / divisor     'outputs in MHz
                Tabs = (14 / TABSMHz)           'no rounding
                TabsTextBox.Text = stringRound(Tabs, 4, False, True, False)
            End If
            ' selectUnits returns the value text and fills units, which the label beside the box
            ' then shows.
            FabsTextBox.Text = selectUnits(TABSMHz, 4, units)
            FabsLabel2.Text = units
            ' Both fields turn red bold together when TABSMHz is above the target that dC gives
            ' for this PART value.
            If TABSMHz <= dC.FBTARGETMHZ(TMul) Then
                FabsTextBox.ForeColor = Color.Black
                FabsTextBox.Font = normalFont

                TabsTextBox.ForeColor = Color.Black
                TabsTextBox.Font = normalFont
            Else
                FabsTextBox.ForeColor = Color.Red
                FabsTextBox.Font = boldFont

                TabsTextBox.ForeColor = Color.Red
                TabsTextBox.Font = boldFont
            End If
        End If

        ' units is filled again here, so the label shows the unit chosen for factor and not the
        ' earlier one.
        FpfdTextBox.Text = selectUnits(factor, 4, units)        'decide whether to show MHz or Hz
        FpfdLabel.Text = units

        If oobTest(factor, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) = True Then
            FpfdTextBox.ForeColor = Color.Red
            FpfdTextBox.Font = boldFont
        Else
            FpfdTextBox.ForeColor = Color.Black
            FpfdTextBox.Font = normalFont
        End If

    End Sub
    Private Sub LDOENBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LDOENBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' In VB a True Boolean converts to -1, so negating it stores 1 and an unchecked box
            ' stores 0. The same conversion is used by every checkbox handler in this file.
            .LDOEN = -CShort(LDOENBox.Checked)
            If writePart Then updateCommBox()
        End With
    End Sub
    Private Sub updateLDOENBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' The reverse conversion: a register value of 1 becomes -1, which is True, and 0
            ' becomes False.
            LDOENBox.Checked = -.LDOEN
        End With
    End Sub

    Private Sub LDOVTextBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LDOVTextBox.SelectedIndexChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' The list position itself is stored as the register value, so the list order must
            ' match the register encoding that updateLDOVBox looks up in dC.LDOVList.
            Dim selectedIndex As Byte = LDOVTextBox.SelectedIndex
            .LDOV = selectedIndex
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub
    Private Sub updateLDOVBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' The displayed text is looked up from the register value by position in dC.LDOVList,
            ' not by matching the text.
            LDOVTextBox.Text = dC.LDOVList(.LDOV)
        End With
    End Sub

    Private Sub RSTFNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RSTFNBox.CheckedChanged
        'Write changes
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        ' SuspendEvents is raised here because updateRSTFNBox below sets RSTFNBox.Checked. That
        ' raises this handler again, and the flag makes the nested call return at once. The saved
        ' value is restored at the end.
        Dim tempSpi As Boolean = SuspendEvents  'Are we already in a suspendMode (aka refresh)?
        SuspendEvents = True                    'Suspend all events now
        With Regs6948
            ' Checking the box sends RSTFN = 1 (when writePart is True). Unchecking only clears
            ' the local value.
            If RSTFNBox.Checked = True Then     'toggle bit on, then off
                .AutoWrite = writePart
                .RSTFN = 1
            End If
            ' The bit is always cleared locally with writing off, so the box unticks itself and
            ' the next check sends a fresh pulse.
            .AutoWrite = False
            .RSTFN = 0
            updateRSTFNBox(False)   'freest up for write            
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
                ToolStripStatusText.Text = "RSTFN Written... Status Updated..."
            End If
        End With
        ' Restores the value saved on entry, so RSTFNBox events are handled again.
        SuspendEvents = tempSpi     'turn back on spi checks
    End Sub

    Private Sub updateRSTFNBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            RSTFNBox.Checked = -.RSTFN
        End With
    End Sub

    Private Sub AUTORSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles AUTORSTBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' Same True-to-1 conversion as LDOEN. updateCommBox is refreshed only when a write was
            ' requested.
            .AUTORST = -CShort(AUTORSTBox.Checked)
            If writePart Then updateCommBox()
        End With
    End Sub
    Private Sub updateAUTORSTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            AUTORSTBox.Checked = -.AUTORST
        End With
    End Sub

    Private Sub DITHENBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles DITHENBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .DITHEN = -CShort(DITHENBox.Checked)
            If writePart Then updateCommBox()
        End With
    End Sub
    Private Sub updateDITHENBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            DITHENBox.Checked = -.DITHEN
        End With
    End Sub
    Private Sub INTNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles INTNBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .INTN = -CShort(INTNBox.Checked)
            ' Changing integer mode changes the multiplier in updateFreqsVal, so the frequencies
            ' are recomputed before the comm box is refreshed.
            If writePart Then
                updateFreqsVal()
                updateCommBox() 'and reset
            End If
        End With
    End Sub
    Private Sub updateINTNBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            INTNBox.Checked = -.INTN
        End With
    End Sub

    Private Sub BSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles BSTBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .BST = -CShort(BSTBox.Checked)
            If writePart Then updateCommBox()
        End With
    End Sub

    Private Sub updateBSTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            BSTBox.Checked = -.BST
        End With
    End Sub

    Private Sub FILTBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles FILTBox.SelectedIndexChanged

        'Written this way to allow adding more bytes later
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' The combo text is assigned to .FILT as it stands. updateFILTBox writes the register
            ' value back as text with an empty format.
            .FILT = FILTBox.Text
            If writePart Then updateCommBox()
        End With
    End Sub
    Private Sub updateFILTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            FILTBox.Text = Format(.FILT, "")
        End With
    End Sub
    Private Sub CPINVBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPINVBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .CPinv = -CShort(CPINVBox.Checked)
            ' The charge-pump settings refresh the full status through RefreshStatButton_Click
            ' instead of only updating the comm box.
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPINVBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPINVBox.Checked = -.CPinv
        End With
    End Sub

    Private Sub CPWIDEBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPWIDEBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .CPwide = -CShort(CPWIDEBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPWIDEBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPWIDEBox.Checked = -.CPwide

        End With
    End Sub

    Private Sub CPRSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPRSTBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            ' Unchecking clears this box's ToolTipCPActive text before the register is written.
            ' The same is done for CPUP and CPDN.
            If CPRSTBox.Checked = False Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
            .AutoWrite = writePart
            .CPrst = -CShort(CPRSTBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPRSTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPRSTBox.Checked = -.CPrst
            If CPRSTBox.Checked = False Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
        End With
    End Sub

    Private Sub CPUPBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPUPBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            If CPUPBox.Checked = False Then ToolTipCPActive.SetToolTip(CPUPBox, "")
            .AutoWrite = writePart
            .CPup = -CShort(CPUPBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPUPBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPUPBox.Checked = -.CPup
        End With
    End Sub

    Private Sub CPDNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPDNBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            If CPDNBox.Checked = False Then ToolTipCPActive.SetToolTip(CPDNBox, "")
            .AutoWrite = writePart
            .CPdn = -CShort(CPDNBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPDNBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPDNBox.Checked = -.CPdn
        End With
    End Sub

    Private Sub CPBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPBox.SelectedIndexChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' The combo position is stored as the CP value. updateCPBox shows dC.CPList at that
            ' position, so the two lists must keep the same order.
            .CP = CPBox.SelectedIndex
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub
    Private Function getCPIndex(ByRef text As String) As Byte
        Dim index As Integer = 0
        Dim i As Byte
        ' A linear search of dC.CPList for an exact text match. The first matching position is
        ' returned.
        For i = index To dC.CPList.Length - 1
            If dC.CPList(i) = text Then Exit For
        Next
        ' When no entry matches, the loop runs to completion and i equals CPList.Length, one past
        ' the last valid position.
        Return i
    End Function
    Private Sub updateCPBox(ByVal readPart As Boolean)
        Dim index As Byte
        With Regs6948
            .AutoRead = readPart
            index = .CP
            ' limit returns the index unchanged only when it already lies in 0..Length-1. Any
            ' other value differs from its limited copy, and "NA" is shown instead.
            If index = Int(limit(index, 0, dC.CPList.Length - 1, 0)) Then   'Makes sure index is within the list
                CPBox.Text = dC.CPList(index)
            Else
                CPBox.Text = "NA"
            End If
        End With
    End Sub

    Private Sub CPCHIBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCHIBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            ' Stores 1 for a checked box and 0 otherwise, then refreshes the status when writing
            ' was requested.
            .CPchi = -CShort(CPCHIBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPCHIBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPCHIBox.Checked = -.CPchi
        End With
    End Sub

    Private Sub CPCLOBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCLOBox.CheckedChanged
        If SuspendEvents = True Then Exit Sub 'needs to be first due to the global temp data settings
        With Regs6948
            .AutoWrite = writePart
            .CPclo = -CShort(CPCLOBox.Checked)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        End With
    End Sub

    Private Sub updateCPCLOBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPCLOBox.Checked = -.CPclo
        End With
    End Sub

End Class
