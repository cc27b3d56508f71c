''' <summary>
''' Runs a fixed sequence of hardware checks on the synthesizer board and shows one colour-coded
''' verdict per text box, grouped into eight sections (communications, frequency plan, power-down,
''' charge pump, RF output, lock, VCO and fractional-N). StartButton_Click drives the sequence: it
''' clears all boxes, checks the communication chain, reads registers 0 to 14 into the shared
''' Form48.Regs6948 object, builds a settingsClass from those divider values and hands it to the
''' checks that need derived frequencies. The communication, frequency-plan and power-down checks
''' can stop the sequence early, while the later checks always run and their results are ignored.
''' Every verdict goes through fillText, which picks a message row and column from a per-check
''' two-dimensional string table. Main-form boxes are refreshed at the end.
''' </summary>
Public Class TroubleshootDialog
    ''' <summary>
    ''' Each list holds one section's result boxes in display order, so a box's position in its list
    ''' is the row index that fillText uses to pick both the box and its message row.
    ''' </summary>
    Private commBoxes As New List(Of TextBox)
    Private freqBoxes As New List(Of TextBox)
    Private pdBoxes As New List(Of TextBox)
    Private pllBoxes As New List(Of TextBox)
    Private rfBoxes As New List(Of TextBox)
    Private lockBoxes As New List(Of TextBox)
    Private vcoBoxes As New List(Of TextBox)
    Private fracnBoxes As New List(Of TextBox)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call initBoxes()

    End Sub
    ''' <summary>
    ''' Must run after InitializeComponent, since it stores the designer-created boxes; the counts
    ''' added here (5, 2, 1, 4, 2, 3, 4, 5) must match the first dimension of each check's message
    ''' table, or fillText indexes past the end.
    ''' </summary>
    Private Sub initBoxes()
        With commBoxes
            .Add(commBox1)
            .Add(commBox2)
            .Add(commBox3)
            .Add(commBox4)
            .Add(commBox5)
        End With

        With freqBoxes
            .Add(freqBox1)
            .Add(freqBox2)
        End With

        pdBoxes.Add(pdBox1)

        With pllBoxes
            .Add(pllBox1)
            .Add(pllBox2)
            .Add(pllBox3)
            .Add(pllBox4)
        End With

        With rfBoxes
            .Add(rfBox1)
            .Add(rfBox2)
        End With

        With lockBoxes
            .Add(lockBox1)
            .Add(lockBox2)
            .Add(lockBox3)
        End With

        With vcoBoxes
            .Add(vcoBox1)
            .Add(vcoBox2)
            .Add(vcoBox3)
            .Add(vcoBox4)
        End With

        With fracnBoxes
            .Add(fracnBox1)
            .Add(fracnBox2)
            .Add(fracnBox3)
            .Add(fracnBox4)
            .Add(fracnBox5)
        End With
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the OK result before closing so a caller using ShowDialog receives it.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub StartButton_Click(sender As System.Object, e As System.EventArgs) Handles StartButton.Click
        ' A fresh settings object per run, so values from an earlier run never carry over.
        Dim dS As New settings.settingsClass
        Call clearBoxes()
        ' Repaints the emptied boxes and pauses briefly so the user sees the old results vanish
        ' before the slower hardware access starts.
        Refresh()
        System.Threading.Thread.Sleep(100)

        ' Later checks read registers, so nothing else runs unless every communication stage
        ' passed.
        If commCheck() = False Then
            Return
        End If

        ' Constant and variable settings are loaded first, then the reference frequency and the
        ' divider values read from the chip overwrite the matching fields before CalcAll derives
        ' the frequencies.
        Call initConstSettings(dS)
        Call initVarSettings(dS, Form48.dC)
        dS.FrefMHz = Form48.settings.FrefSysMHz

        Dim Regs As DRARETRA = Form48.Regs6948
        ' One full read of registers 0 to 14, after which AutoRead is switched off; every check
        ' below reads register fields with AutoRead off.
        Call Regs.readRegs(0, 14, False, True)
        Regs.AutoRead = False

        dS.R = Regs.RD
        dS.NUM = Regs.NUM
        dS.N = Regs.ND
        dS.O = Regs.OD
        dS.INTN = Regs.INTN

        Call dS.CalcAll()
        Regs = Nothing

        ' Only a bad frequency plan or a power-down state stops the run; the five checks after
        ' this always run and their return values are discarded.
        If freqPlanCheck(dS) = False Then
            Return
        End If

        If pdCheck() = False Then
            Return
        End If

        Call pllCheck()
        Call rfCheck()
        Call lockCheck(dS)
        Call vcoCheck(dS)
        Call fracnCheck(dS)

        ' Updates the main form's system and register boxes so they agree with the registers just
        ' read.
        Call Form48.updateAllSysBoxes(False)
        Call Form48.updateAllRegBoxes(False)
    End Sub

    ''' <summary>
    ''' Clears text only; the colour and bold style left by fillText remain until the next verdict
    ''' overwrites them.
    ''' </summary>
    Private Sub clearBoxes()
        Dim i As Int16
        For i = 0 To commBoxes.Count - 1
            commBoxes(i).Text = ""
        Next

        For i = 0 To freqBoxes.Count - 1
            freqBoxes(i).Text = ""
        Next

        For i = 0 To pdBoxes.Count - 1
            pdBoxes(i).Text = ""
        Next

        For i = 0 To pllBoxes.Count - 1
            pllBoxes(i).Text = ""
        Next

        For i = 0 To rfBoxes.Count - 1
            rfBoxes(i).Text = ""
        Next

        For i = 0 To lockBoxes.Count - 1
            lockBoxes(i).Text = ""
        Next

        For i = 0 To vcoBoxes.Count - 1
            vcoBoxes(i).Text = ""
        Next

        For i = 0 To fracnBoxes.Count - 1
            fracnBoxes(i).Text = ""
        Next
    End Sub
    ''' <summary>
    ''' Shared painter for every verdict: a pass shows msgStr(index, 0) in regular green, a failure
    ''' shows msgStr(index, falseIndex) in bold red, and TF is returned unchanged so callers can
    ''' branch on the same test inline. For example, fillText(msgStr, pdBoxes, 0, False, 3) writes
    ''' the "Output powered down" text in red into pdBox1.
    ''' </summary>
    Private Function fillText(ByRef msgStr As String(,), ByRef txtBoxes As List(Of TextBox), ByVal index As Int16, ByVal TF As Boolean, Optional ByVal falseIndex As Int16 = 1) As Boolean
        If TF Then
            txtBoxes(index).ForeColor = Color.Green
            txtBoxes(index).Font = New Font(txtBoxes(index).Font, FontStyle.Regular)
            txtBoxes(index).Text = msgStr(index, 0)
        Else
            txtBoxes(index).ForeColor = Color.Red
            txtBoxes(index).Font = New Font(txtBoxes(index).Font, FontStyle.Bold)
            txtBoxes(index).Text = msgStr(index, falseIndex)
        End If
        Return TF
    End Function

    ''' <summary>
    ''' Checks the communication chain in order (driver present, comm enabled, controller found,
    ''' board found, board powered) and returns False at the first failing stage, so later boxes
    ''' stay blank when an earlier link is missing.
    ''' </summary>
    Private Function commCheck() As Boolean
        Dim retVal As Boolean = False
        Dim msgStr(4, 1) As String
        msgStr(0, 0) = "OK. DC590 drivers found."
        msgStr(0, 1) = "DC590 drivers not found. Install QuickEval and connect DC590."
        msgStr(1, 0) = "OK. Comm enabled."
        msgStr(1, 1) = "Comm not enabled. Enable Comm and Write All."
        msgStr(2, 0) = "OK. DC590 found."
        msgStr(2, 1) = "DC590 not found. Check USB cable. Close QuikEval."
        msgStr(3, 0) = "OK. OBDEREN694x board found."
        msgStr(3, 1) = "OBDEREN694x board not found. Check ribbon cable."
        msgStr(4, 0) = "OK. OBDEREN694x board has power."
        msgStr(4, 1) = "OBDEREN694x not powered. Check power."

        Dim Regs As DRARETRA = Form48.Regs6948
        With Regs
            If fillText(msgStr, commBoxes, 0, .detectDLL) = False Then Return False
            If fillText(msgStr, commBoxes, 1, .EnComm) = False Then Return False

            ' A return of 0 means the read worked; -1 or -2 fail the controller stage, and -3 is
            ' set below when the controller is linked to an unexpected part.
            Dim commTest As Int32 = Form48.Regs6948.readRegs(0, 14, False, False)
            If commTest = 0 Then
                Call .find590()
                ' Asks the controller which part it is connected to, using the address found by
                ' find590.
                Dim DC590Part As String = Regs(.addr590)
                ' Left returns the whole string when it is shorter than the length asked for, so
                ' "DRARETRA" matches only when the reply is exactly that text.
                Dim s As String = Strings.Left(DC590Part, Len("OBDEREN6947"))
                If s <> "OBDEREN6947" And s <> "DRARETRA" Then
                    commTest = -3 'part dc590 is linked to not expected
                End If
            End If
            ' The two tests are disjoint, so a -3 passes the controller row and fails only the
            ' board row.
            If fillText(msgStr, commBoxes, 2, Not (commTest = -1 Or commTest = -2)) = False Then Return False
            If fillText(msgStr, commBoxes, 3, Not (commTest = -3)) = False Then Return False
            Dim powerTest As Boolean = False
            .AutoRead = False
            ' A board without power reads as all zeros or all ones; a first register with any
            ' other value is treated as powered immediately.
            Dim f As Byte = .regs(0)
            If f = 255 Or f = 0 Then
                Dim i As Byte
                ' When register 0 is 0 or 255, any of registers 1 to 14 that differs proves power;
                ' only 15 identical readings, such as all 255, fail the check.
                For i = 1 To 14
                    If .regs(i) <> f Then
                        powerTest = True
                        Exit For
                    End If
                Next
            Else
                powerTest = True
            End If
            If fillText(msgStr, commBoxes, 4, powerTest) = False Then Return False
        End With

        'Done
        Regs = Nothing
        Return True
    End Function
    ''' <summary>
    ''' Row 0 judges Fref and the phase-detector frequency, row 1 judges Fvco and Frf. Only a pass
    ''' of row 1 returns True, and row 1 is tested only when Fpfd itself is in range.
    ''' </summary>
    Private Function freqPlanCheck(ByVal dS As settings.settingsClass) As Boolean
        Dim retVal As Boolean = False
        Dim msgStr(1, 3) As String
        msgStr(0, 0) = "OK. Fref and Fpfd in range (Fref given in System Tab)."
        msgStr(0, 1) = "Fref out of range."
        msgStr(0, 2) = "Fpfd out of range. Change Fref or R divider."
        msgStr(0, 3) = "Fpfd too high for FracN ΔΣ. Set Fpfd <= " & Format(Form48.dC.LDOVFreqList(4), Fmat) & "MHz)."
        msgStr(1, 0) = "OK. Fvco and Frf in range (Fref given in System Tab)."
        msgStr(1, 1) = "Fvco out of range. Change N divider."
        msgStr(1, 2) = "Frf out of range. Change N or O divider."

        With Form48
            ' The part number selects the VCO limits used for the Fvco test below.
            Dim part As Int16 = .Regs6948.PART
            ' oobTest returns True when the value lies outside the given bounds, which are read
            ' from resource strings through Val.
            If .oobTest(dS.FrefMHz, Val(My.Resources.FrefMin), Val(My.Resources.FrefMax)) Then
                'invalid input frequency
                Call fillText(msgStr, freqBoxes, 0, False, 1)
            ElseIf dS.R = 0 Then
                ' An R divider of 0 is reported as an Fpfd fault instead of calculating Fpfd with
                ' a zero divisor.
                Call fillText(msgStr, freqBoxes, 0, False, 2)
            Else
                'valid input frequency
                Dim Fpfd As Double = dS.CalcFpfdMHz
                If .oobTest(Fpfd, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) Then
                    'invalid Fpfd
                    Call fillText(msgStr, freqBoxes, 0, False, 2)
                Else
                    ' Exceeding the fractional-N limit only marks row 0 red; it does not stop the
                    ' Fvco and Frf tests or change the return value.
                    If Fpfd > .dC.LDOVFreqList(4) Then
                        'invalid Fpfd for FracN
                        Call fillText(msgStr, freqBoxes, 0, False, 3)
                    Else
                        'valid Fpfd
                        Call fillText(msgStr, freqBoxes, 0, True, 1)
                    End If
                    If .oobTest(dS.CalcFvcoMHz, .settings.VCOparams(part).FreqMinMHz, .settings.VCOparams(part).FreqMaxMHz) Then
                        'Invalid Fvco 
                        Call fillText(msgStr, freqBoxes, 1, False, 1)
                    ElseIf dS.O = 0 Then
                        'Invalid O Divider
                        Call fillText(msgStr, freqBoxes, 1, False, 2)
                    ElseIf .oobTest(dS.CalcFrfMHz, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax)) Then
                        'invalid Frf
                        Call fillText(msgStr, freqBoxes, 1, False, 2)
                    Else
                        'valid Frf
                        Call fillText(msgStr, freqBoxes, 1, True, 1)
                        retVal = True
                    End If
                End If
            End If
        End With

        Return retVal
    End Function
    ''' <summary>
    ''' Reports only the highest-priority power-down bit, in the order PDALL, PDPLL, PDOUT, PDVCO,
    ''' PDFN. A set PDFN is shown in red but still returns True, so the run continues, and
    ''' fracnCheck then reports fractional-N as disabled.
    ''' </summary>
    Private Function pdCheck() As Boolean
        Dim retVal As Boolean = False
        Dim msgStr(1, 5) As String
        msgStr(0, 0) = "OK. All chip sections powered up."
        msgStr(0, 1) = "Chip powered down. Clear PDALL bit."
        msgStr(0, 2) = "PLL powered down. Clear PDPLL bit."
        msgStr(0, 3) = "Output powered down. Clear PDOUT bit."
        msgStr(0, 4) = "VCO powered down. Clear PDVCO bit."
        msgStr(0, 5) = "FracN powered down. Clear PDFN bit."
        ' -1 means no power-down bit is set; any other value is the message column to show.
        Dim thingsDown As Int16 = -1
        With Form48.Regs6948
            .AutoRead = False
            If .PDALL = 1 Then
                thingsDown = 1
            ElseIf .PDPLL = 1 Then
                thingsDown = 2
            ElseIf .PDOUT = 1 Then
                thingsDown = 3
            ElseIf .PDVCO = 1 Then
                thingsDown = 4
            ElseIf .PDFN = 1 Then
                thingsDown = 5
                retVal = True
            End If
        End With
        If thingsDown = -1 Then
            Call fillText(msgStr, pdBoxes, 0, True, 1)
            retVal = True
        Else
            Call fillText(msgStr, pdBoxes, 0, False, thingsDown)
        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Fills four charge-pump rows. Only the reset, Vmid and forced-current tests clear the return
    ''' value; the inversion and linearization rows are advisory and never change it.
    ''' </summary>
    Private Function pllCheck() As Boolean
        Dim retVal As Boolean = True
        Dim msgStr(3, 5) As String
        msgStr(0, 0) = "OK. Charge pump currents are enabled."
        msgStr(0, 1) = "Charge pump reset. Clear CPRST bit."
        msgStr(0, 2) = "Charge pump Vmid forced. Clear CPMID bit."
        msgStr(1, 0) = "OK. Charge pump currents controlled."
        msgStr(1, 1) = "Charge pump UP current forced. Clear CPUP bit."
        msgStr(1, 2) = "Charge pump DOWN current forced. Clear CPDN bit."
        msgStr(2, 0) = "OK. Charge pump inversion not needed for DRARETRA."
        msgStr(2, 1) = "INFO: Set CPINV bit if using inverting OPAMP loop filter."
        msgStr(2, 2) = "INFO: Clear CPINV bit if not using inverting OPAMP loop filter."
        msgStr(3, 0) = "OK. Charge pump Linearization enabled."
        msgStr(3, 1) = "Set CPLE bit for reduced FracN spurs and in-band noise."
        msgStr(3, 2) = "INFO: Set CPLE bit for INTN = 0."

        Dim thingsDown As Int16 = -1
        With Form48.Regs6948
            .AutoRead = False
            If .CPrst = 1 Then
                Call fillText(msgStr, pllBoxes, 0, False, 1)
                retVal = False
            ElseIf .CPmid = 1 Then
                Call fillText(msgStr, pllBoxes, 0, False, 2)
                retVal = False
            Else
                Call fillText(msgStr, pllBoxes, 0, True, 1)
            End If

            If .CPup = 1 Then
                Call fillText(msgStr, pllBoxes, 1, False, 1)
                retVal = False
            ElseIf .CPdn = 1 Then
                Call fillText(msgStr, pllBoxes, 1, False, 2)
                retVal = False
            Else
                Call fillText(msgStr, pllBoxes, 1, True, 1)
            End If

            ' For parts above 0 a clear CPINV is a pass and a set CPINV shows the advice to clear
            ' it; for part 0 both states show red advice depending on the loop-filter type.
            If .PART > 0 Then
                If .CPinv = False Then
                    Call fillText(msgStr, pllBoxes, 2, True, 1)
                Else
                    Call fillText(msgStr, pllBoxes, 2, False, 2)
                End If
            Else
                If .CPinv = False Then
                    Call fillText(msgStr, pllBoxes, 2, False, 1)
                Else
                    Call fillText(msgStr, pllBoxes, 2, False, 2)
                End If
            End If

            ' With CPLE off, the INTN value chooses which of the two advice texts is shown.
            If .CPLE = False Then
                If .INTN = 0 Then
                    Call fillText(msgStr, pllBoxes, 3, False, 1)
                Else
                    Call fillText(msgStr, pllBoxes, 3, False, 2)
                End If
            Else
                Call fillText(msgStr, pllBoxes, 3, True, 1)
            End If
        End With

        Return retVal
    End Function

    ''' <summary>
    ''' Two independent tests, both always painted: the output must not be muted and RFO must equal
    ''' 3, its maximum power setting.
    ''' </summary>
    Private Function rfCheck() As Boolean
        Dim msgStr(1, 1) As String
        msgStr(0, 0) = "OK. OBDEREN694x not muted (Check MUTE\ input)."
        msgStr(0, 1) = "OBDEREN694x muted. Clear OMUTE bit."
        msgStr(1, 0) = "OK. RF output at maximum power."
        msgStr(1, 1) = "Set RFO to 3 for maximum output power."
        Dim retVal As Boolean = True

        With Form48.Regs6948
            .AutoRead = False
            If fillText(msgStr, rfBoxes, 0, .OMUTE = False) = False Then retVal = False
            If fillText(msgStr, rfBoxes, 1, .RFO = 3) = False Then retVal = False
        End With

        Return retVal
    End Function
    ''' <summary>
    ''' A lock counter of 0 disables the detector, so the lock-status row then shows "Unknown"
    ''' rather than judging the LOK bit.
    ''' </summary>
    Private Function lockCheck(ByVal dS As settings.settingsClass) As Boolean
        Dim retVal As Boolean = True
        Dim msgStr(2, 2) As String
        msgStr(0, 0) = "OK. Lock detector enabled."
        msgStr(0, 1) = "Lock detector disabled. Set LKCT > 0."
        msgStr(1, 0) = "OK. LKWIN set correctly."
        msgStr(1, 1) = "Set LKWIN to "
        msgStr(1, 2) = ""
        msgStr(2, 0) = "OK. Loop is locked."
        msgStr(2, 1) = "Loop not locked. Check Fref power and TUNE voltage."
        msgStr(2, 2) = "Unknown. Set LKCT > 0."

        With Form48.Regs6948
            If fillText(msgStr, lockBoxes, 0, .LKCT > 0) = False Then
                retVal = False
                Call fillText(msgStr, lockBoxes, 2, False, 2)
            ElseIf fillText(msgStr, lockBoxes, 2, .LOK = 1) = False Then
                retVal = False
            End If

            Dim bOOL As Boolean

            ' In integer mode the LKWIN setting is not judged; in fractional mode it must equal
            ' the index that bestLKWINfracIndex chooses from Fvco and CPLE.
            If .INTN = 1 Then
                bOOL = True
            Else
                Dim lkb As Byte = Form48.dC.bestLKWINfracIndex(dS.CalcFvcoMHz, .CPLE)
                bOOL = (.LKWIN = lkb)
                If bOOL = False Then
                    ' The recommended index is appended to the failure text, for example "Set
                    ' LKWIN to 2 for best results." when bestLKWINfracIndex returns 2.
                    msgStr(1, 1) = msgStr(1, 1) & Format(lkb, Fmat) & " for best results."
                End If
            End If
            If fillText(msgStr, lockBoxes, 1, bOOL) = False Then retVal = False
        End With

        Return retVal
    End Function
    Private Function vcoCheck(ByVal dS As settings.settingsClass) As Boolean
        Dim msgStr(3, 2) As String
        Dim i As Int16
        Dim part As Int16
        With Form48.Regs6948
            .AutoRead = False
            part = .PART
        End With
        ' Part 0 has no internal VCO, so all four rows show the "NA" text in green and the check
        ' passes.
        If part = 0 Then
            For i = 0 To 3
                msgStr(i, 0) = "NA. OBDEREN6947 has no internal VCO."
                Call fillText(msgStr, vcoBoxes, i, True, 1)
            Next
            Return True
        End If
        msgStr(0, 0) = "OK. AUTOCAL bit enabled."
        msgStr(0, 1) = "Set AUTOCAL bit to ensure VCO is calibrated."
        msgStr(1, 0) = "OK. VCO was calibrated after frequency change."
        msgStr(1, 1) = "VCO not calibrated. Set CAL bit."
        msgStr(2, 0) = "OK. B Divider in proper range."
        msgStr(2, 1) = "Set B Count to ensure Count >= (Fpfd / 0.3MHz)."
        msgStr(3, 0) = "OK. ALCEN, ALCCAL, or ALCULOK bit set."
        msgStr(3, 1) = "Set at least one of ALCEN, ALCCAL, or ALCULOK bits."
        Dim retVal As Boolean = True
        Dim Regs As DRARETRA = Form48.Regs6948

        With Regs
            If fillText(msgStr, vcoBoxes, 0, .AUTOCAL = 1) = False Then
                retVal = False
            End If
            ' Calibration counts as done either when Calibrated is set or when AUTOCAL is on.
            If fillText(msgStr, vcoBoxes, 1, .Calibrated = True Or .AUTOCAL = 1) = False Then
                retVal = False
            End If

            ' The B divider register value is truncated to an index into BDList; an index outside
            ' the list fails the row.
            Dim bdInt As Byte = Int(Regs.BD)
            Dim TF As Boolean
            If Form48.oobTest(bdInt, 0, Form48.dC.BDList.Length - 1) Then
                TF = False
            Else
                'valid bd register value
                TF = dS.CalcFpfdMHz / Form48.dC.FBTARGETMHZ(part) <= Val(Form48.dC.BDList(bdInt))
            End If
            If fillText(msgStr, vcoBoxes, 2, TF) = False Then
                retVal = False
            End If

            ' Any one of the three ALC enables is enough to pass.
            TF = (.ALCEN = 1 Or .ALCULOK = 1 Or .ALCCAL = 1)
            If fillText(msgStr, vcoBoxes, 3, TF) = False Then
                retVal = False
            End If
        End With


        Return retVal
    End Function
    ''' <summary>
    ''' Five rows judge the fractional-N setup. If fractional-N is off (INTN set or PDFN set), rows
    ''' 1 to 4 all show the red "NA" text from column 1. Otherwise each row is tested and painted,
    ''' and any failure clears the return value.
    ''' </summary>
    Private Function fracnCheck(ByVal dS As settings.settingsClass) As Boolean
        Dim msgStr(4, 4) As String
        Dim retVal As Boolean = True
        Dim thingsDown As Int16 = -1
        With Form48.dC
            msgStr(0, 0) = "OK. Fractional-N enabled."
            msgStr(0, 1) = "Clear INTN and/or PDFN bit to enable FracN ΔΣ."
            msgStr(1, 0) = "OK. FracN automatically reset."
            msgStr(1, 1) = "NA. FracN ΔΣ disabled."
            msgStr(1, 2) = "Set AUTORST bit to automatically reset FracN ΔΣ."
            msgStr(2, 0) = "OK. LDO enabled."
            msgStr(2, 1) = "NA. FracN ΔΣ disabled."
            ' The LDO should be off when Fpfd is at or above LDOVFreqList(3); this text names the
            ' band up to LDOVFreqList(4).
            msgStr(2, 2) = "Disable LDO for " & Format(.LDOVFreqList(3), Fmat) & _
                "MHz <= Fpfd <= " & Format(.LDOVFreqList(4), Fmat) & "MHz."
            msgStr(2, 3) = "Set LDOEN bit to enable LDO for lowest spurious."
            msgStr(2, 4) = "Fpfd too high for FracN ΔΣ. Set Fpfd <= " & Format(Form48.dC.LDOVFreqList(4), Fmat) & "MHz)."
            msgStr(3, 0) = "OK. LDO voltage in range."
            msgStr(3, 1) = "NA. FracN ΔΣ disabled."
            msgStr(3, 2) = "LDO voltage too low."
            msgStr(3, 3) = "LDO voltage too high for best spurious."
            msgStr(4, 0) = "OK. " & My.Resources.NminFrac & " <= N <= " & My.Resources.NmaxFrac & "."
            msgStr(4, 1) = "NA. FracN ΔΣ disabled."
            msgStr(4, 2) = "Set " & My.Resources.NminFrac & " <= N <= " & My.Resources.NmaxFrac & "."
        End With

        With Form48.Regs6948
            .AutoRead = False
            'test 1
            Dim TF As Boolean = (.INTN = 0 And .PDFN = 0)
            If fillText(msgStr, fracnBoxes, 0, TF) = False Then
                retVal = False
                Call fillText(msgStr, fracnBoxes, 1, False)
                Call fillText(msgStr, fracnBoxes, 2, False)
                Call fillText(msgStr, fracnBoxes, 3, False)
                Call fillText(msgStr, fracnBoxes, 4, False)
            Else
                'test 2
                If fillText(msgStr, fracnBoxes, 1, .AUTORST = 1, 2) = False Then retVal = False

                'test 3
                Dim Fpfd As Double = dS.CalcFpfdMHz
                ' Stores the best LDO voltage index for this Fpfd in the settings object so test 4
                ' can compare it with the register value.
                dS.LDOV = Form48.dC.bestLDOVindex(Fpfd)
                ' thingsDown serves as the message column: 0 means the LDO is correctly on, 1
                ' correctly off, 2 wrongly on and 3 wrongly off.
                If Fpfd >= Form48.dC.LDOVFreqList(3) Then
                    TF = (.LDOEN = 0)
                    If TF Then
                        thingsDown = 1
                        ' When the LDO is correctly off at high Fpfd, the pass text reuses the
                        ' advice text with an "OK." prefix.
                        msgStr(2, 0) = "OK. " & msgStr(2, 2)
                    Else
                        thingsDown = 2
                    End If
                Else
                    TF = (.LDOEN = 1)
                    If TF Then
                        thingsDown = 0
                    Else
                        thingsDown = 3
                    End If
                End If
                If fillText(msgStr, fracnBoxes, 2, TF, thingsDown) = False Then retVal = False

                'test 4
                If TF And thingsDown = 1 Then
                    TF = True
                ElseIf Not TF And thingsDown = 3 Then
                    TF = False
                    thingsDown = 3
                ElseIf TF And thingsDown = 0 Then
                    If dS.LDOV = .LDOV Then
                        TF = True
                    ElseIf dS.LDOV > .LDOV Then
                        TF = False
                        thingsDown = 2
                    ElseIf dS.LDOV < .LDOV Then
                        TF = False
                        thingsDown = 3
                    End If
                    ' The suggested voltage is appended to whichever column thingsDown now names,
                    ' including column 0 when the voltage already matches.
                    msgStr(3, thingsDown) = msgStr(3, thingsDown) & " Set to " & Form48.dC.LDOVList(dS.LDOV) & "."
                End If
                If fillText(msgStr, fracnBoxes, 3, TF, thingsDown) = False Then retVal = False

                'test 5
                If fillText(msgStr, fracnBoxes, 4, Not Form48.oobTest(.ND, Val(My.Resources.NminFrac), Val(My.Resources.NmaxFrac)), 2) = False Then retVal = False
            End If
        End With

        Return retVal
    End Function
End Class
