' Keeps the design controls of Form48 in step with the shared settings object. Each control has an
' update routine with an optional getSetting flag. When the flag is True, the routine copies the
' stored value into the control. When it is False, the routine reads the control, bounds numeric
' input, stores the result in settings and writes the normalized text back. Event handlers call
' these routines and then recompute dependent values through updateCalcFreqs, updateBWFreq and
' checkBWFreq. The key, Leave and Icp handlers return at once while SuspendEvents is set.
' stuffPartParams and stuffLFParams refill whole groups of controls from settings.
Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With getSetting False, the text is parsed by toDec, passed through limit with the Nmin and
    ''' Nmax resource bounds, truncated by Int and stored in settings.N. Both paths end by rewriting
    ''' the box, so a value that was adjusted by the bounds becomes visible to the user. The "###0"
    ''' format shows zero as "0" rather than as an empty string.
    ''' </summary>
    Private Sub updateNDsgnBox(Optional getSetting As Boolean = False)
        Dim value As Integer
        With settings
            If getSetting Then
                value = .N
            Else
                value = toDec(NDsgnBox.Text, False)
                value = Int(limit(value, Val(My.Resources.Nmin), Val(My.Resources.Nmax), 0))
                .N = value
            End If
        End With

        NDsgnBox.Text = Format(value, "###0")

    End Sub
    ''' <summary>
    ''' Return applies the entry and also runs checkBWFreq. The Leave handler below skips
    ''' checkBWFreq, so only an explicit Return triggers that check.
    ''' </summary>
    Private Sub NUMDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles NUMDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateNUMDsgnBox()
            updateCalcFreqs()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub
    ''' <summary>
    ''' sender and e are Optional so that code can call this handler directly with no arguments, as
    ''' well as through the Leave event.
    ''' </summary>
    Private Sub NUMDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles NUMDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateNUMDsgnBox()
        updateCalcFreqs()
        updateBWFreq(0, 0)

    End Sub
    ''' <summary>
    ''' Entries below 1, including zero and negatives, are handed to settings.CalcNumFromFrac rather
    ''' than used directly. Entries of 1 or more go through CInt, which rounds halves to even: 2.5
    ''' gives 2 and 3.5 gives 4. The result is then bounded with the NUMmin and NUMmax resources and
    ''' stored as an unsigned value.
    ''' </summary>
    Private Sub updateNUMDsgnBox(Optional getSetting As Boolean = False)
        Dim valueD As Decimal
        Dim valueU As UInteger
        With settings
            If getSetting Then
                valueU = .NUM
            Else
                valueD = toDec(NUMDsgnBox.Text, False)
                ' toDec yields a Decimal, so the value is converted to Double only for this
                ' comparison against 1.
                If CDbl(valueD) < 1 Then
                    valueU = .CalcNumFromFrac(valueD)
                Else
                    valueU = CInt(valueD)
                End If
                valueU = Int(limit(valueU, Val(My.Resources.NUMmin), Val(My.Resources.NUMmax), 0))
                .NUM = valueU
            End If
        End With
        NUMDsgnBox.Text = Format(valueU, "#####0")

    End Sub
    ''' <summary>
    ''' Two list positions are special. Index 6 sends an empty string and -1 to displayRFvsO, then
    ''' reloads the box from settings without recomputing frequencies. Index 7 sets excludeO, forces
    ''' O to 1, reloads from settings and recomputes. Every other index clears excludeO and takes
    ''' the typed or selected value.
    ''' </summary>
    Private Sub ODsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ODsgnBox.SelectedIndexChanged
        With settings
            Select Case ODsgnBox.SelectedIndex
                Case 6
                    displayRFvsO("", -1)
                    updateODsngBox(True)
                Case 7
                    .excludeO = True
                    .O = 1
                    updateODsngBox(True)
                    updateCalcFreqs()
                Case Else
                    .excludeO = False
                    updateODsngBox()
                    updateCalcFreqs()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' The last ODList entry is kept in the drop-down only when is48 is False. It is removed when
    ''' is48 is set and the list is full, and added back when is48 is clear and the list is one
    ''' short. Those count checks make repeated calls harmless.
    ''' </summary>
    Private Sub updateODsngBox(Optional getSetting As Boolean = False)

        Dim index As Short = dC.ODList.Length - 1
        Dim value As Short
        With ODsgnBox
            If is48 And .Items.Count = dC.ODList.Length Then
                .Items.RemoveAt(index)
            ElseIf Not is48 And .Items.Count = index Then
                .Items.Add(dC.ODList(index))
            End If
        End With
        With settings
            If getSetting Then
                value = .O
            Else
                ' The text is trimmed and passed to Int before CShort. A decimal such as "3.7"
                ' therefore becomes 3, while non-numeric text raises a conversion exception.
                value = CShort(Int(Trim(ODsgnBox.Text)))
                value = Int(limit(value, Val(My.Resources.Omin), Val(My.Resources.Omax), 0))
                .O = value
            End If

            ' Selecting index 7 keeps the extra entry shown instead of the numeric O. This
            ' assignment raises SelectedIndexChanged again only if the index actually changes.
            If .excludeO And Not is48 Then
                ODsgnBox.SelectedIndex = 7  'Maintain the fictitious entry in the list.
            Else
                ODsgnBox.Text = Format(value, "0")
            End If
        End With

    End Sub

    Private Sub INTNDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles INTNDsgnBox.SelectedIndexChanged
        updateINTNDsngBox()
        updateCalcFreqs()
    End Sub
    ''' <summary>
    ''' The list order is the reverse of the stored byte: index 0 stores INTN = 1 and index 1 stores
    ''' INTN = 0. The same 1 - x mapping converts in both directions.
    ''' </summary>
    Private Sub updateINTNDsngBox(Optional getSetting As Boolean = False)
        With settings
            If getSetting Then
                INTNDsgnBox.SelectedIndex = 1 - .INTN
            Else
                .INTN = CByte(1 - INTNDsgnBox.SelectedIndex)
            End If
        End With
    End Sub
    Private Sub DITHENDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DITHENDsgnBox.SelectedIndexChanged
        updateDITHENDsngBox()

    End Sub
    ''' <summary>
    ''' Uses the same inverted mapping as INTN: SelectedIndex = 1 - DITHEN in one direction, and
    ''' DITHEN = 1 - SelectedIndex in the other.
    ''' </summary>
    Private Sub updateDITHENDsngBox(Optional getSetting As Boolean = False)
        With settings
            If getSetting Then
                DITHENDsgnBox.SelectedIndex = 1 - .DITHEN
            Else
                .DITHEN = CByte(1 - DITHENDsgnBox.SelectedIndex)
            End If
        End With
    End Sub

    Private Sub SEEDDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles SeedDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateSEEDDsgnBox()
        End If
    End Sub
    Private Sub SEEDDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles SeedDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateSEEDDsgnBox()

    End Sub
    ''' <summary>
    ''' The value is bounded by the SEEDmin and SEEDmax resources and stored as a Byte through
    ''' CByte. The text box is then reformatted with "##0".
    ''' </summary>
    Private Sub updateSEEDDsgnBox(Optional getSetting As Boolean = False)
        Dim value As Integer
        With settings
            If getSetting Then
                value = .SEED
            Else
                value = toDec(SeedDsgnBox.Text, False)
                value = Int(limit(value, Val(My.Resources.SEEDmin), Val(My.Resources.SEEDmax), 0))
                .SEED = CByte(value)
            End If
        End With
        SeedDsgnBox.Text = Format(value, "##0")

    End Sub
    Private Sub LDOVDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LDOVDsgnBox.SelectedIndexChanged
        updateLDOVDsngBox()

    End Sub
    ''' <summary>
    ''' Unlike its neighbours, this routine calls updateCalcFreqs on both paths. Reloading from
    ''' settings, as stuffPartParams does, therefore also refreshes the calculated frequencies.
    ''' </summary>
    Private Sub updateLDOVDsngBox(Optional getSetting As Boolean = False)
        With settings
            If getSetting Then
                LDOVDsgnBox.SelectedIndex = .LDOV
            Else
                .LDOV = CByte(LDOVDsgnBox.SelectedIndex)
            End If
            updateCalcFreqs()
        End With

    End Sub
    Private Sub CPLEDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CPLEDsgnBox.SelectedIndexChanged
        updateCPLEDsngBox()

    End Sub
    ''' <summary>
    ''' Same inverted index-to-byte mapping as INTN and DITHEN: index 0 stores 1 and index 1 stores
    ''' 0.
    ''' </summary>
    Private Sub updateCPLEDsngBox(Optional getSetting As Boolean = False)
        With settings
            If getSetting Then
                CPLEDsgnBox.SelectedIndex = 1 - .CPLE
            Else
                .CPLE = CByte(1 - CPLEDsgnBox.SelectedIndex)
            End If
        End With
    End Sub
    Private Sub BDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BDsgnBox.SelectedIndexChanged
        updateBDsngBox()
        updateCalcFreqs()
    End Sub
    ''' <summary>
    ''' The box and its label are hidden when Regs6948.PART is 0 and shown otherwise. Visibility is
    ''' only toggled when it differs from the wanted state. SuspendLayout and ResumeLayout batch
    ''' those changes into a single layout pass.
    ''' </summary>
    Private Sub updateBDsngBox(Optional getSetting As Boolean = False)
        ' AutoRead is cleared before PART is read here; updateKvcoCalcBox follows the same order.
        Regs6948.AutoRead = False
        SuspendLayout()
        If Regs6948.PART = 0 Then   'no B reg in DRARETRA
            If BDsgnBox.Visible Then
                BDsgnBox.Visible = False
                BDsgnLabel.Visible = False
            End If
        Else
            If Not BDsgnBox.Visible Then
                BDsgnBox.Visible = True
                BDsgnLabel.Visible = True
            End If
            With settings
                If getSetting Then
                    BDsgnBox.SelectedIndex = .B
                Else
                    ' Bcount is looked up from dC.BDList at the new index. B and Bcount are always
                    ' updated together when the user changes the box.
                    .B = CByte(BDsgnBox.SelectedIndex)
                    .Bcount = CUShort(dC.BDList(.B))
                End If
            End With
        End If
        ResumeLayout()
    End Sub
    Private Sub FILTDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FILTDsgnBox.SelectedIndexChanged
        updateFILTDsngBox()

    End Sub
    Private Sub updateFILTDsngBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                FILTDsgnBox.SelectedIndex = .FILT
            Else
                .FILT = CByte(FILTDsgnBox.SelectedIndex)
            End If
        End With
    End Sub
    Private Sub LKWINDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LKWINDsgnBox.SelectedIndexChanged
        updateLKWINDsngBox()
    End Sub
    Private Sub updateLKWINDsngBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                LKWINDsgnBox.SelectedIndex = .LKWIN
            Else
                .LKWIN = CByte(LKWINDsgnBox.SelectedIndex)
            End If
        End With

    End Sub

    Private Sub RDsgnLockBox_Click(sender As Object, e As EventArgs) Handles RDsgnLockBox.Click
        updateRDsgnLockBox()
    End Sub
    ''' <summary>
    ''' Every lock routine that follows has the same shape: with getSetting True, the stored flag
    ''' sets the check box; otherwise the check box state is saved into the matching _Lock field.
    ''' </summary>
    Private Sub updateRDsgnLockBox(Optional getSetting As Boolean = False)
        With settings
            If getSetting Then
                RDsgnLockBox.Checked = .R_Lock
            Else
                .R_Lock = RDsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub NDsgnLockBox_Click(sender As Object, e As EventArgs) Handles NDsgnLockBox.Click
        updateNDsgnLockBox()
    End Sub
    Private Sub updateNDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                NDsgnLockBox.Checked = .N_Lock
            Else
                .N_Lock = NDsgnLockBox.Checked
            End If
        End With


    End Sub

    Private Sub NUMDsgnLockBox_Click(sender As Object, e As EventArgs) Handles NUMDsgnLockBox.Click
        updateNUMDsgnLockBox()
    End Sub
    Private Sub updateNUMDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                NUMDsgnLockBox.Checked = .NUM_Lock
            Else
                .NUM_Lock = NUMDsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub ODsgnLockBox_Click(sender As Object, e As EventArgs) Handles ODsgnLockBox.Click
        updateODsgnLockBox()
    End Sub
    Private Sub updateODsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                ODsgnLockBox.Checked = .O_Lock
            Else
                .O_Lock = ODsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub INTNDsgnLockBox_Click(sender As Object, e As EventArgs) Handles INTNDsgnLockBox.Click
        updateINTNDsgnLockBox()
    End Sub
    Private Sub updateINTNDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                INTNDsgnLockBox.Checked = .INTN_Lock
            Else
                .INTN_Lock = INTNDsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub DITHENDsgnLockBox_Click(sender As Object, e As EventArgs) Handles DITHENDsgnLockBox.Click
        updateDITHENDsgnLockBox()
    End Sub
    Private Sub updateDITHENDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                DITHENDsgnLockBox.Checked = .DITHEN_Lock
            Else
                .DITHEN_Lock = DITHENDsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub SEEDDsgnLockBox_Click(sender As Object, e As EventArgs) Handles SeedDsgnLockBox.Click
        updateSEEDDsgnLockBox()
    End Sub
    Private Sub updateSEEDDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                SeedDsgnLockBox.Checked = .SEED_Lock
            Else
                .SEED_Lock = SeedDsgnLockBox.Checked
            End If
        End With


    End Sub
    Private Sub LDOVDsgnLockBox_Click(sender As Object, e As EventArgs) Handles LDOVDsgnLockBox.Click
        updateLDOVDsgnLockBox()
    End Sub
    Private Sub updateLDOVDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                LDOVDsgnLockBox.Checked = .LDOV_Lock
            Else
                .LDOV_Lock = LDOVDsgnLockBox.Checked
            End If
        End With


    End Sub

    Private Sub CPLEDsgnLockBox_Click(sender As Object, e As EventArgs) Handles CPLEDsgnLockBox.Click
        updateCPLEDsgnLockBox()
    End Sub
    Private Sub updateCPLEDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                CPLEDsgnLockBox.Checked = .CPLE_Lock
            Else
                .CPLE_Lock = CPLEDsgnLockBox.Checked
            End If
        End With
    End Sub
    Private Sub FILTDsgnLockBox_Click(sender As Object, e As EventArgs) Handles FILTDsgnLockBox.Click
        updateFILTDsgnLockBox()

    End Sub
    Private Sub updateFILTDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                FILTDsgnLockBox.Checked = .FILT_Lock
            Else
                .FILT_Lock = FILTDsgnLockBox.Checked
            End If
        End With

    End Sub
    Private Sub LKWINDsgnLockBox_Click(sender As Object, e As EventArgs) Handles LKWINDsgnLockBox.Click
        updateLKWINDsgnLockBox()
    End Sub
    Private Sub updateLKWINDsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                LKWINDsgnLockBox.Checked = .LKWIN_Lock
            Else
                .LKWIN_Lock = LKWINDsgnLockBox.Checked
            End If
        End With

    End Sub
    Private Sub BDsgnLockBox_Click(sender As Object, e As EventArgs) Handles BDsgnLockBox.Click
        updateBDsgnLockBox()
    End Sub
    ''' <summary>
    ''' Mirrors the visibility rule of updateBDsngBox, so the lock box is hidden together with the B
    ''' box when Regs6948.PART is 0. The Checked state is synchronized only when the box is visible.
    ''' </summary>
    Private Sub updateBDsgnLockBox(Optional getSetting As Boolean = False)

        Regs6948.AutoRead = False
        SuspendLayout()
        If Regs6948.PART = 0 Then   'no B reg in DRARETRA
            If BDsgnLockBox.Visible Then
                BDsgnLockBox.Visible = False
            End If
        Else
            If Not BDsgnLockBox.Visible Then
                BDsgnLockBox.Visible = True
                BDsgnLockBox.Visible = True
            End If
            With settings
                If getSetting Then
                    BDsgnLockBox.Checked = .B_Lock
                Else
                    .B_Lock = BDsgnLockBox.Checked
                End If
            End With
        End If
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Reloads every part-parameter control and then every lock box from settings. The value boxes
    ''' come first, so the O list is adjusted for is48 before its lock state is set.
    ''' updateLDOVDsngBox also triggers updateCalcFreqs during this pass.
    ''' </summary>
    Private Sub stuffPartParams()

        updateRDsgnBox(True)
        updateNDsgnBox(True)
        updateNUMDsgnBox(True)
        updateODsngBox(True)
        updateINTNDsngBox(True)
        updateDITHENDsngBox(True)
        updateSEEDDsgnBox(True)
        updateLDOVDsngBox(True)
        updateCPLEDsngBox(True)
        updateFILTDsngBox(True)
        updateLKWINDsngBox(True)
        updateBDsngBox(True)

        updateRDsgnLockBox(True)
        updateNDsgnLockBox(True)
        updateNUMDsgnLockBox(True)
        updateODsgnLockBox(True)
        updateINTNDsgnLockBox(True)
        updateDITHENDsgnLockBox(True)
        updateSEEDDsgnLockBox(True)
        updateLDOVDsgnLockBox(True)
        updateCPLEDsgnLockBox(True)
        updateFILTDsgnLockBox(True)
        updateLKWINDsgnLockBox(True)
        updateBDsgnLockBox(True)

    End Sub

    ''' <summary>
    ''' The Kvco value from settings.CalcKvcoMHzV for the current PART is converted to Decimal and
    ''' handed to stringRound with 4 before display.
    ''' </summary>
    Private Sub updateKvcoCalcBox()
        With Regs6948
            .AutoRead = False
            KvcoCalcBox.Text = stringRound(CDec(settings.CalcKvcoMHzV(.PART)), 4, False, False, False)
        End With

    End Sub
    ''' <summary>
    ''' A new current selection is followed by a bandwidth update and check, the same as pressing
    ''' Return in the NUM box.
    ''' </summary>
    Private Sub IcpDsgnBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles IcpDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateIcpDsngBox()
        updateBWFreq(0, 0)
        checkBWFreq(0, 0)
    End Sub
    ''' <summary>
    ''' CP stores the list index, and ICPmA is looked up from dC.CPList at that same index. The two
    ''' values therefore stay paired only when they are changed through this path.
    ''' </summary>
    Private Sub updateIcpDsngBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                IcpDsgnBox.SelectedIndex = .CP
            Else
                .CP = CByte(IcpDsgnBox.SelectedIndex)
                .ICPmA = CDbl(dC.CPList(.CP))
            End If
        End With

    End Sub
    ''' <summary>
    ''' Rz is the only loop-filter box whose Return also updates and checks the bandwidth frequency.
    ''' The other boxes only refresh the filter display through stuffLFParams.
    ''' </summary>
    Private Sub RzDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RzDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateRzDsgnBox()
            stuffLFParams()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub
    Private Sub RzDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles RzDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRzDsgnBox()
        stuffLFParams()
        updateBWFreq(0, 0)
    End Sub
    ''' <summary>
    ''' Values live in settings.FiltParams indexed by the current FiltType, so each filter type
    ''' keeps its own Rz. Both paths write the value back and reformat the text. The input path
    ''' passes it through limit with bounds 1 and 10000.
    ''' </summary>
    Private Sub updateRzDsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .RzOhms
                Else
                    value = parseDbl(Trim(RzDsgnBox.Text))
                    value = limit(value, 1.0, 10000.0, 0)
                End If
                RzDsgnBox.Text = stringRound(value, 3, False, True, False)
                .RzOhms = value
            End With
        End With
    End Sub

    Private Sub R1DsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles R1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateR1DsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub R1DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles R1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateR1DsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' R1 is read-only when FiltType is 1 and editable for every other type. Input is passed
    ''' through limit with bounds 0 and 10000.
    ''' </summary>
    Private Sub updateR1DsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            If .FiltType = 1 Then
                R1DsgnBox.ReadOnly = True
            Else
                R1DsgnBox.ReadOnly = False
            End If

            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .R1Ohms
                Else
                    value = parseDbl(Trim(R1DsgnBox.Text))
                    value = limit(value, 0.0, 10000.0, 0)
                End If
                R1DsgnBox.Text = stringRound(value, 3, False, True, False)
                .R1Ohms = value
            End With
        End With
    End Sub

    Private Sub CiDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles CiDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateCiDsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub CiDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles CiDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCiDsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' Ci has the widest bounds in this group: input is passed through limit with 0.5 and 100000.
    ''' </summary>
    Private Sub updateCiDsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .CiNF
                Else
                    value = parseDbl(Trim(CiDsgnBox.Text))
                    value = limit(value, 0.5, 100000.0, 0)
                End If
                CiDsgnBox.Text = stringRound(value, 3, False, True, False)
                .CiNF = value
            End With
        End With

    End Sub
    Private Sub CpDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles CpDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateCpDsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub CpDsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles CpDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCpDsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' Cp is parsed with Val instead of parseDbl. Val stops at the first character it cannot read,
    ''' so "1,5" yields 1 and an empty box yields 0 before the bounds 0.05 and 10000 are applied.
    ''' </summary>
    Private Sub updateCpDsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .CpNF
                Else
                    value = Val(Trim(CpDsgnBox.Text))
                    value = limit(value, 0.05, 10000.0, 0)
                End If
                CpDsgnBox.Text = stringRound(value, 3, False, True, False)
                .CpNF = value
            End With
        End With

    End Sub
    Private Sub C2DsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles C2DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateC2DsgnBox()
            stuffLFParams()
        End If

    End Sub
    Private Sub C2DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles C2DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateC2DsgnBox()
        stuffLFParams()
    End Sub


    ''' <summary>
    ''' C2 follows the same read-only rule as R1, locked only when FiltType is 1. Its input is
    ''' bounded between 0 and 10000.
    ''' </summary>
    Private Sub updateC2DsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            If .FiltType = 1 Then
                C2DsgnBox.ReadOnly = True
            Else
                C2DsgnBox.ReadOnly = False
            End If

            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .C2NF
                Else
                    value = parseDbl(Trim(C2DsgnBox.Text))
                    value = limit(value, 0.0, 10000.0, 0)
                End If
                C2DsgnBox.Text = stringRound(value, 3, False, True, False)
                .C2NF = value
            End With
        End With
    End Sub
    Private Sub L1DsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles L1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateL1DsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub L1DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles L1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateL1DsgnBox()
        stuffLFParams()
    End Sub

    ''' <summary>
    ''' L1 is editable only when FiltType is 3 or higher. Like Cp it is parsed with Val, so input
    ''' such as "2,2" reads as 2 before limit with 0 and 1000.
    ''' </summary>
    Private Sub updateL1DsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            If .FiltType >= 3 Then
                L1DsgnBox.ReadOnly = False
            Else
                L1DsgnBox.ReadOnly = True
            End If

            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .L1UH
                Else
                    value = Val(Trim(L1DsgnBox.Text))
                    value = limit(value, 0.0, 1000.0, 0)
                End If
                L1DsgnBox.Text = stringRound(value, 3, False, True, False)
                .L1UH = value
            End With
        End With
    End Sub
    Private Sub L1DsgnLockBox_Click(sender As Object, e As EventArgs) Handles L1DsgnLockBox.Click
        updateL1DsgnLockBox()
    End Sub
    Private Sub updateL1DsgnLockBox(Optional getSetting As Boolean = False)

        With settings
            If getSetting Then
                L1DsgnLockBox.Checked = .L1_Lock
            Else
                .L1_Lock = L1DsgnLockBox.Checked
            End If
        End With
    End Sub
    Private Sub C3DsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles C3DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateC3DsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub C3DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles C3DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateC3DsgnBox()
        stuffLFParams()
    End Sub
    ''' <summary>
    ''' C3 and R2 are editable only when FiltType is exactly 4. For every other type they display
    ''' the stored value read-only.
    ''' </summary>
    Private Sub updateC3DsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            If .FiltType = 4 Then
                C3DsgnBox.ReadOnly = False
            Else
                C3DsgnBox.ReadOnly = True
            End If

            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .C3NF
                Else
                    value = parseDbl(Trim(C3DsgnBox.Text))
                    value = limit(value, 0.0, 10000.0, 0)
                End If
                C3DsgnBox.Text = stringRound(value, 3, False, True, False)
                .C3NF = value
            End With
        End With
    End Sub
    Private Sub R2DsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles R2DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Return Then
            updateR2DsgnBox()
            stuffLFParams()
        End If
    End Sub
    Private Sub R2DsgnBox_Leave(Optional sender As Object = Nothing, Optional e As EventArgs = Nothing) Handles R2DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateR2DsgnBox()
        stuffLFParams()
    End Sub

    Private Sub updateR2DsgnBox(Optional getSetting As Boolean = False)
        Dim value As Double
        With settings
            If .FiltType = 4 Then
                R2DsgnBox.ReadOnly = False
            Else
                R2DsgnBox.ReadOnly = True
            End If

            With .FiltParams(.FiltType)
                If getSetting Then
                    value = .R2Ohms
                Else
                    value = parseDbl(Trim(R2DsgnBox.Text))
                    value = limit(value, 0.0, 10000.0, 0)
                End If
                R2DsgnBox.Text = stringRound(value, 3, False, True, False)
                .R2Ohms = value
            End With
        End With
    End Sub
    ''' <summary>
    ''' Builds the summary from the current box texts, adding rows as FiltType grows. FiltType 0 or
    ''' 1 gives three rows (Rz, Ci, Cp), 2 adds R1 and C2, 3 adds L1, and 4 adds R2 and C3. For
    ''' example, FiltType 3 gives six rows. Capacitors get an "n" suffix and L1 a "u" suffix.
    ''' </summary>
    Private Sub updateLFTextBox()
        Dim text As String = ""
        text = text & " Rz:" & vbTab & RzDsgnBox.Text & vbNewLine
        text = text & " Ci:" & vbTab & CiDsgnBox.Text & "n" & vbNewLine
        text = text & " Cp:" & vbTab & CpDsgnBox.Text & "n"
        With settings
            If .FiltType > 1 Then
                text = text & vbNewLine & " R1:" & vbTab & R1DsgnBox.Text
                text = text & vbNewLine & " C2:" & vbTab & C2DsgnBox.Text & "n"
            End If
            If .FiltType > 2 Then
                text = text & vbNewLine & " L1: " & vbTab & L1DsgnBox.Text & "u"
            End If
            If .FiltType > 3 Then
                text = text & vbNewLine & " R2:" & vbTab & R2DsgnBox.Text
                text = text & vbNewLine & " C3:" & vbTab & C3DsgnBox.Text & "n"
            End If
        End With

        ' SelectAll comes before SelectionTabs so that the single tab stop at 30 applies to every
        ' line of the new text, lining up the values after the tabs.
        With FiltValsTextBox
            .AcceptsTab = True
            .Text = text
            .SelectAll()
            .SelectionTabs = {30}
        End With
    End Sub
    ''' <summary>
    ''' Reloads every loop-filter control from the FiltParams entry of the current FiltType. This
    ''' reapplies the read-only rules, the L1 lock and the summary text. Each edit handler calls it
    ''' after storing its value, so all boxes reflect the same filter type.
    ''' </summary>
    Private Sub stuffLFParams()

        updateIcpDsngBox(True)
        updateRzDsgnBox(True)
        updateCiDsgnBox(True)
        updateCpDsgnBox(True)
        updateC2DsgnBox(True)
        updateR1DsgnBox(True)
        updateL1DsgnBox(True)
        updateL1DsgnLockBox(True)
        updateC3DsgnBox(True)
        updateR2DsgnBox(True)
        updateLFTextBox()

    End Sub

    ''' <summary>
    ''' PerformClick runs the design handler before the tab switch and the plot, so the plot is
    ''' drawn from a freshly computed design.
    ''' </summary>
    Private Sub DesignPlotButton_Click(sender As Object, e As EventArgs) Handles DesignPlotButton.Click
        With settings

            LoopDesignButton.PerformClick()
            LoopDesignSimTab.SelectTab(SimTabPage)
            PlotButton.PerformClick()
        End With
    End Sub
    ''' <summary>
    ''' SuggestButton_Click is called directly with a False third argument and returns a Boolean.
    ''' The design-and-plot sequence runs only when that result is False.
    ''' </summary>
    Private Sub CalcFreqUpdateButton_Click(sender As Object, e As EventArgs) Handles CalcFreqUpdateButton.Click
        With settings
            Dim result As Boolean = SuggestButton_Click(Nothing, Nothing, False)
            If Not result Then
                LoopDesignButton.PerformClick()
                LoopDesignSimTab.SelectTab(SimTabPage)
                PlotButton.PerformClick()
            End If
        End With
    End Sub

End Class
