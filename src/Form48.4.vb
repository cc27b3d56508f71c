' Shows the device registers as editable text boxes and per-bit colour boxes, and turns reference,
' VCO and R entries into divider and frequency settings. initVars runs at load: it fills the combo
' boxes from the lists in dC, loads limits from resources, and builds the regBoxes and bitBoxes
' lists, which are indexed by register number and by 8*register+bit. Regs6948.regs is the register
' cache that all the register code shares. Read paths fill the cache from the part and then draw
' it with updateRegBox; write paths parse the boxes into the cache and call writeRegs; bit clicks
' toggle single bits in the cache. The frequency boxes commit on Enter, or on leaving the box
' after an edit, then clamp the value and pass it on to updateFreqsVal.
Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before any register or frequency handler, because it builds the control lists those
    ''' handlers index into and sets the flags that decide hex display and reserved-bit masking.
    ''' </summary>
    Private Sub initVars() 'Call on Load
        is48 = True
        isPic48 = True
        hexView = True
        hiddenHexView = True
        isBode = False
        NBoxPress = False
        NUMBoxPress = False
        RBoxPress = False
        VCOBoxPress = False
        ' Both arrays get indices 0 to MaxFilt. The later writes to minOSR(1) through minOSR(4)
        ' need MaxFilt to be at least 4, or they throw IndexOutOfRange.
        ReDim optLBWkHz(CInt(Val(My.Resources.MaxFilt)))
        ReDim minOSR(CInt(Val(My.Resources.MaxFilt)))

        Dim kk As Integer
        Dim tString As String

        'Enter Values to Lists
        tString = ToolTip1.GetToolTip(LDOVTextBox)
        With dC
            ' Assigning Items(kk) replaces an item that is already there, so every combo box
            ' filled here must already hold at least as many items as the source list has entries.
            For kk = 0 To .LDOVList.Length - 1
                LDOVTextBox.Items(kk) = .LDOVList(kk)
                LDOVDsgnBox.Items(kk) = .LDOVList(kk)
                ' Adds one line to the existing tooltip text for each LDOV entry, pairing the
                ' entry with its Fpfd ceiling in MHz. Format with an empty pattern gives the plain
                ' general form.
                tString &= vbCr & vbLf & dC.LDOVList(kk) & " Fpfd <= " & Format(.LDOVFreqList(kk), "") & "MHz"
            Next
            ToolTip1.SetToolTip(LDOVTextBox, tString)

            ' Uses entries 3 and 4 of LDOVFreqList as the Fpfd band in the LDOEN tooltip, so that
            ' list needs at least five entries.
            tString = ToolTip1.GetToolTip(LDOENBox) & ". Disable for" & vbCr & vbLf & Format(.LDOVFreqList(3), "") & "MHz <= Fpfd <= " & Format(.LDOVFreqList(4), "") & "MHz"
            ToolTip1.SetToolTip(LDOENBox, tString)

            For kk = 0 To .LKWINList.Length - 1
                LKWINBox.Items(kk) = .LKWINList(kk)
                LKWINDsgnBox.Items(kk) = .LKWINList(kk)
            Next

            For kk = 0 To .LKCTList.Length - 1
                LKCTBox.Items(kk) = .LKCTList(kk)
            Next

            For kk = 0 To .CPList.Length - 1
                CPBox.Items(kk) = .CPList(kk)
                IcpDsgnBox.Items(kk) = .CPList(kk)
            Next

            ' Stops at Length - 2, so the last BDList entry is not placed in either box.
            For kk = 0 To .BDList.Length - 2
                BDBox.Items(kk) = .BDList(kk)
                BDsgnBox.Items(kk) = .BDList(kk)
            Next

            For kk = 0 To .ODList.Length - 1
                ' OTextBox only takes entries whose numeric value is non-zero; at a zero entry it
                ' keeps whatever item it already had. ODsgnBox takes every entry.
                If Val(.ODList(kk)) <> 0 Then
                    OTextBox.Items(kk) = .ODList(kk)
                End If
                ODsgnBox.Items(kk) = .ODList(kk)
            Next

        End With

        LmOD(1) = Val(My.Resources.LmFloorOD1)
        LmOD(2) = Val(My.Resources.LmFloorOD2)
        LmOD(3) = Val(My.Resources.LmFloorOD3)
        LmOD(4) = Val(My.Resources.LmFloorOD4)
        LmOD(5) = Val(My.Resources.LmFloorOD5)
        LmOD(6) = Val(My.Resources.LmFloorOD6)

        minOSR(1) = Val(My.Resources.MinOSRfilt1)
        minOSR(2) = Val(My.Resources.MinOSRfilt2)
        minOSR(3) = Val(My.Resources.MinOSRfilt34)
        minOSR(4) = Val(My.Resources.MinOSRfilt34)

        initConstSettings(settings)
        initVarSettings(settings, dC)

        ' The insertion order is the index: regBoxes(n) must be the box for register n (0 to
        ' 0x0E), because updateRegBox and writeFromRegBox index the list directly by register
        ' number.
        With regBoxes
            .Add(TBR0)
            .Add(TBR1)
            .Add(TBR2)
            .Add(TBR3)
            .Add(TBR4)
            .Add(TBR5)
            .Add(TBR6)
            .Add(TBR7)
            .Add(TBR8)
            .Add(TBR9)
            .Add(TBRA)
            .Add(TBRB)
            .Add(TBRC)
            .Add(TBRD)
            .Add(TBRE)
        End With

        ' Eight boxes per register, bit 0 first, so bitBoxes(8*reg + bit) is the box for that bit.
        ' For example, register 0x0A bit 3 is index 83 (BB0A3). Registers 0x00 to 0x0E give 120
        ' entries.
        With bitBoxes
            .Add(BB000)
            .Add(BB001)
            .Add(BB002)
            .Add(BB003)
            .Add(BB004)
            .Add(BB005)
            .Add(BB006)
            .Add(BB007)

            .Add(BB010)
            .Add(BB011)
            .Add(BB012)
            .Add(BB013)
            .Add(BB014)
            .Add(BB015)
            .Add(BB016)
            .Add(BB017)

            .Add(BB020)
            .Add(BB021)
            .Add(BB022)
            .Add(BB023)
            .Add(BB024)
            .Add(BB025)
            .Add(BB026)
            .Add(BB027)

            .Add(BB030)
            .Add(BB031)
            .Add(BB032)
            .Add(BB033)
            .Add(BB034)
            .Add(BB035)
            .Add(BB036)
            .Add(BB037)

            .Add(BB040)
            .Add(BB041)
            .Add(BB042)
            .Add(BB043)
            .Add(BB044)
            .Add(BB045)
            .Add(BB046)
            .Add(BB047)

            .Add(BB050)
            .Add(BB051)
            .Add(BB052)
            .Add(BB053)
            .Add(BB054)
            .Add(BB055)
            .Add(BB056)
            .Add(BB057)

            .Add(BB060)
            .Add(BB061)
            .Add(BB062)
            .Add(BB063)
            .Add(BB064)
            .Add(BB065)
            .Add(BB066)
            .Add(BB067)

            .Add(BB070)
            .Add(BB071)
            .Add(BB072)
            .Add(BB073)
            .Add(BB074)
            .Add(BB075)
            .Add(BB076)
            .Add(BB077)

            .Add(BB080)
            .Add(BB081)
            .Add(BB082)
            .Add(BB083)
            .Add(BB084)
            .Add(BB085)
            .Add(BB086)
            .Add(BB087)

            .Add(BB090)
            .Add(BB091)
            .Add(BB092)
            .Add(BB093)
            .Add(BB094)
            .Add(BB095)
            .Add(BB096)
            .Add(BB097)

            .Add(BB0A0)
            .Add(BB0A1)
            .Add(BB0A2)
            .Add(BB0A3)
            .Add(BB0A4)
            .Add(BB0A5)
            .Add(BB0A6)
            .Add(BB0A7)

            .Add(BB0B0)
            .Add(BB0B1)
            .Add(BB0B2)
            .Add(BB0B3)
            .Add(BB0B4)
            .Add(BB0B5)
            .Add(BB0B6)
            .Add(BB0B7)

            .Add(BB0C0)
            .Add(BB0C1)
            .Add(BB0C2)
            .Add(BB0C3)
            .Add(BB0C4)
            .Add(BB0C5)
            .Add(BB0C6)
            .Add(BB0C7)

            .Add(BB0D0)
            .Add(BB0D1)
            .Add(BB0D2)
            .Add(BB0D3)
            .Add(BB0D4)
            .Add(BB0D5)
            .Add(BB0D6)
            .Add(BB0D7)

            .Add(BB0E0)
            .Add(BB0E1)
            .Add(BB0E2)
            .Add(BB0E3)
            .Add(BB0E4)
            .Add(BB0E5)
            .Add(BB0E6)
            .Add(BB0E7)
        End With
        ' Takes the page out of the tab strip only; the HiddenTabPage object and its controls
        ' still exist.
        MainTabControl.TabPages.Remove(HiddenTabPage)

        With partMenuBoxes
            .Add(ToolStripPart47)
            .Add(ToolStripPart481)
            .Add(ToolStripPart482)
            .Add(ToolStripPart483)
            .Add(ToolStripPart484)
        End With

        With DC590MenuBoxes
            .Add(DC590MenuItem0)
            .Add(DC590MenuItem1)
            .Add(DC590MenuItem2)
            .Add(DC590MenuItem3)
        End With

        With filterTypeButtons
            .Add(FilterType1Button)
            .Add(FilterType2Button)
            .Add(FilterType3Button)
            .Add(FilterType4Button)
        End With

        ' Runs after the control lists are built, in case these menu updates use them.
        updateRecBWMenu()
        updateEnAlertsMenu()

        'Setup Printer Properties
        ' Margins (Left, Right, Top, Bottom)
        PrintDocument1.DefaultPageSettings.Margins.Left = 50
        ' Margins are in hundredths of an inch.
        PrintDocument1.DefaultPageSettings.Margins.Right = 25
        PrintDocument1.DefaultPageSettings.Margins.Top = 25
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 25

        'Landscape, Portrait
        PrintDocument1.DefaultPageSettings.Landscape = True

        'Set Printer Form Proeprties to Printer Document Properties
        PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape

        ' Both dialogs start in a Set Files folder beside the executable.
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"
    End Sub


    ''' <summary>
    ''' Pulls registers startReg to stopReg from the part into the cache when readPart is set, then
    ''' redraws each register's text box and bit row from the cache. Hex display has no prefix or
    ''' padding: the value 10 shows as "A" in hex and "10" in decimal.
    ''' </summary>
    Private Sub updateRegBox(ByVal startReg As Byte, ByVal stopReg As Byte, ByVal readPart As Boolean)
        Dim kk As Byte, regVal As Integer

        With Regs6948
            If readPart Then status = .readRegs(startReg, stopReg, False, True) 'Update Register Values 
            updateCommBox()

            For kk = startReg To stopReg
                ' Cleared on every pass, before the cached value is read through .regs.
                .AutoRead = False
                regVal = .regs(kk)
                If HexButton.Checked Then
                    regBoxes(kk).Text = Hex(regVal)
                Else
                    regBoxes(kk).Text = Format(regVal, "")
                End If
                updateBitBox(kk, CByte(regVal))
            Next
        End With
    End Sub


    ''' <summary>
    ''' Parses each box in the range into the cache, sends the whole range in a single writeRegs
    ''' call, then redraws from the cache without reading. The boxes then show the value that was
    ''' actually stored: "1FF" typed in hex mode gives 511, which is clamped to 255 and redrawn as
    ''' "FF".
    ''' </summary>
    Private Sub writeFromRegBox(ByVal startReg As Byte, ByVal stopReg As Byte)
        Dim kk As Byte, regVal As Integer

        With Regs6948
            For kk = startReg To stopReg
                .AutoWrite = False
                If HexButton.Checked Then
                    ' The box's Text is passed ByRef, so VB copies the trimmed, prefix-stripped
                    ' string back into the box. The redraw at the end then replaces it.
                    regVal = toDec(regBoxes(kk).Text, True)
                Else
                    regVal = toDec(regBoxes(kk).Text, False)
                End If
                If regVal > 255 Then regVal = 255
                If regVal < 0 Then regVal = 0
                .regs(kk) = CByte(regVal)
            Next
            status = .writeRegs(startReg, stopReg, False, True)
            updateCommBox()
            updateRegBox(startReg, stopReg, False)
        End With
    End Sub

    ''' <summary>
    ''' Colours the eight boxes of one register from byteVal, least significant bit first: Ivory for
    ''' 1 and BurlyWood for 0. For example, 0x05 lights bits 0 and 2.
    ''' </summary>
    Private Sub updateBitBox(ByVal reg As Byte, ByVal byteVal As Byte)
        Dim kk, ll As Byte
        Dim uu As Integer
        Dim RsvBits(8) As Boolean
        Dim hiColor As System.Drawing.Color = Color.Ivory
        Dim loColor As System.Drawing.Color = Color.BurlyWood
        Dim txtColor As System.Drawing.Color = Color.Black

        ' Reserved-bit masking only applies when is48 is False; initVars sets it True.
        If Not is48 Then
            For kk = 0 To 7
                RsvBits(kk) = False
            Next

            Select Case reg
                Case 0, 1 'Reserved
                    RsvBits(4) = True
                    RsvBits(3) = True
                Case 2 'Reserved
                    RsvBits(2) = True
                    RsvBits(5) = True
                Case 3 'Reserved
                    For kk = 3 To 7
                        RsvBits(kk) = True
                    Next
                Case 4 'Reserved
                    For kk = 4 To 7
                        RsvBits(kk) = True
                    Next
                Case 10 'Reserved
                    RsvBits(0) = True
            End Select
        End If

        For kk = 0 To 7
            uu = 8 * reg + kk
            With bitBoxes(uu)
                ll = byteVal And 1
                If ll = 1 Then
                    .BackColor = hiColor
                Else
                    .BackColor = loColor
                End If
                ' A reserved bit is hidden by giving its text the same colour as its background.
                If Not is48 And RsvBits(kk) Then
                    .ForeColor = .BackColor
                Else
                    .ForeColor = txtColor
                End If
            End With
            byteVal = byteVal >> 1
        Next
    End Sub

    Private Sub RdAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAllButton.Click
        updateAllRegBoxes(True) 'read all regs from part and update form boxes
        RdButtonStatusText()
    End Sub
    ''' <summary>
    ''' Reads registers 0x00 to 0x0E once if asked, refreshes the part box, then redraws with
    ''' readPart False so the part is not read a second time.
    ''' </summary>
    Public Sub updateAllRegBoxes(ByVal readPart As Boolean)
        If readPart Then
            Regs6948.readRegs(0, 14, False, True) 'Update Register Values 
            updateCommBox()
        End If
        updatePartBox(False)
        updateRegBox(0, 14, False)   'update regBoxes
    End Sub
    Private Sub WrAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrAllButton.Click
        ' Only registers 0x01 to 0x0D are sent, the same range covered by the single-register
        ' write buttons. Registers 0x00 and 0x0E are never written from this form.
        writeFromRegBox(1, 13)   'Write to Part from regBoxes
        WrButtonStatusText()
    End Sub


    Private Sub HexButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HexButton.CheckedChanged
        If SuspendEvents Then Exit Sub
        If HexButton.Checked And HexButton.Checked <> hexView Then 'If statement needed because CheckedChanged is called twice when SharedView is changed
            hexView = HexButton.Checked
            updateRegBox(0, 14, False)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the hex handler. DecButton.Checked equal to hexView means the display is switching
    ''' from hex to decimal, so the redraw runs once, in the handler of the button that became
    ''' checked.
    ''' </summary>
    Private Sub DecButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DecButton.CheckedChanged
        If SuspendEvents Then Exit Sub
        If DecButton.Checked And DecButton.Checked = hexView Then 'If statement needed because CheckedChanged is called twice when SharedView is changed
            hexView = Not DecButton.Checked
            updateRegBox(0, 14, False)
        End If
    End Sub


    ''' <summary>
    ''' Wired only to rows 0x01 to 0x0D. Bits of registers 0x00 and 0x0E cannot be toggled by
    ''' clicking.
    ''' </summary>
    Private Sub BBBoxClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    BB010.Click, BB011.Click, BB012.Click, BB013.Click, BB014.Click, BB015.Click, BB016.Click, BB017.Click, _
    BB020.Click, BB021.Click, BB022.Click, BB023.Click, BB024.Click, BB025.Click, BB026.Click, BB027.Click, _
    BB030.Click, BB031.Click, BB032.Click, BB033.Click, BB034.Click, BB035.Click, BB036.Click, BB037.Click, _
    BB040.Click, BB041.Click, BB042.Click, BB043.Click, BB044.Click, BB045.Click, BB046.Click, BB047.Click, _
    BB050.Click, BB051.Click, BB052.Click, BB053.Click, BB054.Click, BB055.Click, BB056.Click, BB057.Click, _
    BB060.Click, BB061.Click, BB062.Click, BB063.Click, BB064.Click, BB065.Click, BB066.Click, BB067.Click, _
    BB070.Click, BB071.Click, BB072.Click, BB073.Click, BB074.Click, BB075.Click, BB076.Click, BB077.Click, _
    BB080.Click, BB081.Click, BB082.Click, BB083.Click, BB084.Click, BB085.Click, BB086.Click, BB087.Click, _
    BB090.Click, BB091.Click, BB092.Click, BB093.Click, BB094.Click, BB095.Click, BB096.Click, BB097.Click, _
    BB0A0.Click, BB0A1.Click, BB0A2.Click, BB0A3.Click, BB0A4.Click, BB0A5.Click, BB0A6.Click, BB0A7.Click, _
    BB0B0.Click, BB0B1.Click, BB0B2.Click, BB0B3.Click, BB0B4.Click, BB0B5.Click, BB0B6.Click, BB0B7.Click, _
    BB0C0.Click, BB0C1.Click, BB0C2.Click, BB0C3.Click, BB0C4.Click, BB0C5.Click, BB0C6.Click, BB0C7.Click, _
    BB0D0.Click, BB0D1.Click, BB0D2.Click, BB0D3.Click, BB0D4.Click, BB0D5.Click, BB0D6.Click, BB0D7.Click

        Dim sndr As TextBox = CType(sender, TextBox)
        Dim sndrName As String = sndr.Name
        ' Register and bit come from the control's name: "BB0A3" gives Mid(…,3,2) = "0A", which is
        ' 10 in hex, and Mid(…,5,1) = "3", so bit 3 and bitLoc = 8.
        Dim regNum As Int16 = toDec(Mid(sndrName, 3, 2))
        Dim bitNum As Int16 = CShort(Val(Mid(sndrName, 5, 1)))

        Dim bitLoc As Byte = CByte(1 << bitNum)
        Dim regVal As Byte
        Dim origbitVal As Byte


        With Regs6948
            .AutoRead = False
            .AutoWrite = True

            regVal = .regs(CByte(regNum))

            ' Masking with 7 keeps the shift count within a byte.
            origbitVal = CByte((regVal >> (bitNum And 7)) And 1)
            ' Flips the bit in the cache only. The redraw below uses readPart False, so the part
            ' is not re-read here.
            If origbitVal = 0 Then
                .regs(CByte(regNum)) = CByte(regVal Or bitLoc)
            Else
                .regs(CByte(regNum)) = CByte(regVal And (Not bitLoc))
            End If

            updateRegBox(CByte(regNum), CByte(regNum), False)
        End With
    End Sub

    Private Sub RdButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                Rd00Button.Click, Rd01Button.Click, Rd02Button.Click, Rd03Button.Click, _
                                Rd04Button.Click, Rd05Button.Click, Rd06Button.Click, Rd07Button.Click, _
                                Rd08Button.Click, Rd09Button.Click, Rd0AButton.Click, Rd0BButton.Click, _
                                Rd0CButton.Click, Rd0DButton.Click
        'Read Part
        Dim dsndr As Button = CType(sender, Button)
        Dim dsndrName As String = dsndr.Name
        ' The register number is the two hex digits after "Rd" in the button name; "Rd0BButton"
        ' gives 11.
        Dim dRegNom As Int16 = Convert.ToByte(Mid(dsndrName, 3, 2), 16)


        'Read Specific Register Number into RegBox
        updateRegBox(CByte(dRegNom), CByte(dRegNom), True)
        RdButtonStatusText()
    End Sub


    Private Sub WrButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                 Wr01Button.Click, Wr02Button.Click, Wr03Button.Click, _
                                 Wr04Button.Click, Wr05Button.Click, Wr06Button.Click, Wr07Button.Click, _
                                 Wr08Button.Click, Wr09Button.Click, Wr0AButton.Click, Wr0BButton.Click, _
                                 Wr0CButton.Click, Wr0DButton.Click
        'Write to Part
        Dim dsndr As Button = CType(sender, Button)
        Dim dsndrName As String = dsndr.Name
        ' Same name parse as the read buttons; "Wr0CButton" writes register 12 only.
        Dim dRegNom As Int16 = Convert.ToByte(Mid(dsndrName, 3, 2), 16)

        writeFromRegBox(CByte(dRegNom), CByte(dRegNom))
        WrButtonStatusText()
    End Sub

    ''' <summary>
    ''' Register 0x0E is read on its own because reading it can change PART. When PART differs
    ''' afterwards, registers 0x00 to 0x0D are redrawn from the cache without a new read.
    ''' </summary>
    Private Sub Rd0EButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd0EButton.Click
        'Read Part
        Dim tmpPart As Byte
        With Regs6948
            .AutoRead = False
            tmpPart = .PART
            updateRegBox(CByte(&HE), CByte(&HE), True)
            RdButtonStatusText()
            updatePartBox(False)
            .AutoRead = False
            If .PART <> tmpPart Then updateRegBox(CByte(0), CByte(&HD), False) 'Update Register Values 
        End With
    End Sub

    ''' <summary>
    ''' The message depends only on EnComm, not on whether the write succeeded.
    ''' </summary>
    Private Sub WrButtonStatusText()
        Dim tstring As String
        If Regs6948.EnComm Then
            tstring = "Values Written to Part..."
        Else
            tstring = "Values not written to Part.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = tstring
    End Sub

    Private Sub RdButtonStatusText()
        Dim tstring As String
        If Regs6948.EnComm Then
            tstring = "Part Read.  Values Updated..."
        Else
            tstring = "Part not Read.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = tstring
    End Sub


    ''' <summary>
    ''' Turns register text into an Integer. When the text is longer than one character, a leading
    ''' "h", "x" or "X" (or "&amp;h", "&amp;x", "&amp;X") is stripped and forces hex even if the
    ''' caller asked for decimal, so "x10" gives 16 in decimal mode. Both arguments are ByRef, so a
    ''' variable or property passed in receives the stripped text and the final mode.
    ''' </summary>
    Private Function toDec(ByRef hexval As String, Optional ByRef isHex As Boolean = True) As Integer
        hexval = Trim(hexval)
        Dim leftStr As String
        Dim hexLen As Int16 = CShort(Len(hexval))

        If hexLen > 1 Then
            leftStr = Microsoft.VisualBasic.Left$(hexval, 1)
            If leftStr = "h" Or leftStr = "x" Or leftStr = "X" Then
                hexLen -= CShort(1)
                hexval = Microsoft.VisualBasic.Right(hexval, hexLen)
                isHex = True
            Else
                leftStr = Microsoft.VisualBasic.Left$(hexval, 2)
                If leftStr = "&h" Or leftStr = "&x" Or leftStr = "&X" Then
                    hexLen -= CShort(2)
                    hexval = Microsoft.VisualBasic.Right(hexval, hexLen)
                    isHex = True
                End If
            End If
        End If

        Dim tval As Double = 0

        Try
            If isHex Then
                ' Only the last 8 hex digits are kept. "FFFFFFFF" parses to -1, which the final
                ' check turns into Integer.MaxValue.
                If (hexLen > 8) Then
                    hexval = Microsoft.VisualBasic.Right(hexval, 8)
                End If
                toDec = Convert.ToInt32(hexval, 16)
            Else
                ' Val reads the leading number and Floor drops the fraction, so "12.7" gives 12
                ' and "abc" gives 0. "-5" floors to -5 and then becomes Integer.MaxValue, which
                ' writeFromRegBox clamps to 255.
                tval = Val(hexval)
                toDec = CInt(Math.Floor(tval))
            End If
        Catch ex As Exception
            ' Text that is not valid hex gives 0 instead of an error.
            toDec = 0
        End Try
        If toDec > Integer.MaxValue Or toDec < 0 Then toDec = Integer.MaxValue
        Return toDec
    End Function

    ''' <summary>
    ''' CInt rounds half to even ("2.5" gives 2). Text that cannot be converted, including an empty
    ''' string, gives 0.
    ''' </summary>
    Public Function parseInt(ByRef instr As String) As Integer
        Try
            Return CInt(instr)
        Catch ex As Exception
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Any text that CDbl rejects gives 0, so callers cannot tell bad input from a real zero.
    ''' </summary>
    Public Function parseDbl(ByRef instr As String) As Double
        Try
            Return CDbl(instr)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function parseDec(ByRef instr As String) As Decimal
        Try
            Return CDec(instr)
        Catch ex As Exception
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' The arguments are Objects, so the comparisons bind late at run time; the bounds are
    ''' inclusive. For example, limit(0.5, 1.0, max) returns 1.
    ''' </summary>
    Public Function limit(ByVal number As Object, ByVal lowVal As Object, ByVal highVal As Object, Optional ByVal sigDigits As Short = 0) As Decimal
        If number < lowVal Then
            limit = CDec(lowVal)
        ElseIf number > highVal Then
            limit = CDec(highVal)
        Else
            limit = CDec(number)
        End If
    End Function

    ''' <summary>
    ''' With fracRound set, displayDigits is the number of decimal places. Otherwise it is a total
    ''' digit budget: 123.456 with 4 digits has 3 integer digits, leaves 1 decimal and gives
    ''' "123.5". Values below 10 keep displayDigits - 1 decimals, and large values get none. When
    ''' returnNum is set, number is overwritten ByRef with the rounded value.
    ''' </summary>
    Public Function stringRound(ByRef number As Decimal, ByVal displayDigits As Short, Optional ByVal fracRound As Boolean = True, Optional ByVal returnNum As Boolean = True, Optional ByVal commas As Boolean = False) As String
        Dim numblDigits, roundDigits, maxDisplayDigits, fixedDigits, fixedFrac As Short
        Dim tnumb As Double
        Dim str As String
        Dim rnum As Decimal

        'Recalculate roundDigits for Scientific Notation cases
        If fracRound Then
            maxDisplayDigits = displayDigits
        Else
            tnumb = CDbl(Math.Abs(number))
            If tnumb < 10 Then
                numblDigits = 0
                maxDisplayDigits = CShort(displayDigits - 1)
            Else
                numblDigits = CShort(Math.Floor(Math.Log10(tnumb) + 1))
                If numblDigits >= displayDigits Then
                    maxDisplayDigits = 0
                Else
                    maxDisplayDigits = CShort(displayDigits - numblDigits)
                End If
            End If
        End If

        ' Rounds halves away from zero, so 2.5 with 0 digits gives 3, not the banker's 2.
        rnum = Math.Round(number, maxDisplayDigits, MidpointRounding.AwayFromZero)
        If returnNum Then number = rnum

        If commas Then
            str = "#,0"
        Else
            str = "#0"
        End If
        ' Pads with zeros to the full decimal count: 123.456 with fracRound and 4 digits formats
        ' as "123.4560".
        If (maxDisplayDigits > 0) Then str = str & "." & StrDup(maxDisplayDigits, "0")

        Return Format(rnum, str)
    End Function

    ''' <summary>
    ''' The bounds count as in range; only values strictly outside them return True.
    ''' </summary>
    Public Function oobTest(ByVal number As Double, ByVal lowVal As Double, ByVal highVal As Double) As Boolean
        Return (number < lowVal Or number > highVal)
    End Function

    ''' <summary>
    ''' Unlike the VCO and R boxes, this commits on every leave, whether or not the text was edited.
    ''' </summary>
    Private Sub RefTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefTextBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefTextBox()
        updateFreqsVal()
    End Sub

    Private Sub RefTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefTextBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRefTextBox()
            updateFreqsVal()
        End If
    End Sub


    ''' <summary>
    ''' When readBox is False, the stored FrefSysMHz is redrawn. Otherwise the box is parsed and
    ''' clamped to 1.0 through FrefMax; text that cannot be parsed gives 0, which is raised to 1.0.
    ''' </summary>
    Private Sub updateRefTextBox(Optional ByVal readBox As Boolean = True)
        Dim Frfs As Double

        With RefTextBox
            If Not readBox Then
                Frfs = settings.FrefSysMHz
            Else
                Frfs = CDbl(limit(parseDbl(Trim(RefTextBox.Text)), 1.0, Val(My.Resources.FrefMax), 0))
            End If
            ' The ByRef write-back from stringRound rounds Frfs to 4 decimals before it is stored,
            ' so 10.123456 is both shown and saved as 10.1235.
            .Text = stringRound(Frfs, 4, True, True, False)
            settings.FrefSysMHz = Frfs

            ' Values below FrefMin are still accepted and saved; they are only marked red and
            ' bold.
            If Frfs < Val(My.Resources.FrefMin) Then
                .ForeColor = Color.Red
                .Font = New Font(.Font, FontStyle.Bold)
            Else
                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)
            End If
        End With
    End Sub

    Private Sub VCOTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOTextBox.Leave
        If SuspendEvents Then Exit Sub
        ' VCOBoxPress is set by typing, so tabbing through the box without editing does not
        ' recompute N and NUM.
        If VCOBoxPress Then
            VCOBoxPress = False
            updateVCOTextBox()
            updateFreqsVal()
        End If
    End Sub

    Private Sub VCOTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOTextBox.KeyDown
        If SuspendEvents Then Exit Sub
        ' Arrow, Shift and Ctrl keys neither commit nor mark the box as edited.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.ShiftKey Or e.KeyCode = Keys.ControlKey Then
        ElseIf e.KeyCode = Keys.Enter Then
            VCOBoxPress = False
            updateVCOTextBox()
            updateFreqsVal()
        Else
            VCOBoxPress = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the VCO frequency into divider values: Fpfd = reference / RD, and VCO / Fpfd splits
    ''' into an integer N and a fraction that CalcNumFromFrac turns into NUM. It returns without
    ''' changing anything if the reference, RD or VCO entry is not positive.
    ''' </summary>
    Private Sub updateVCOTextBox() 'Call on Enter or Leave
        Regs6948.AutoRead = False

        Dim tpart As Short = Regs6948.PART
        Dim Fpfd, VCOinpt, FDA, FDAInt As Decimal
        Dim recN, recNUM As Integer
        Dim refDiv As Integer

        VCOinpt = parseDec(Trim(RefTextBox.Text))
        If VCOinpt <= 0 Then Exit Sub

        refDiv = Regs6948.RD
        If refDiv <= 0 Then Exit Sub
        Fpfd = CDec(CDbl(VCOinpt) / refDiv)

        With VCOTextBox

            FDA = CDec(parseDbl(Trim(VCOTextBox.Text)))

            If FDA <= 0.0 Then Exit Sub

            ' Clamps to the VCO range for the current PART. PART must be a valid index into
            ' VCOparams.
            FDA = limit(FDA, settings.VCOparams(tpart).FreqMinMHz, settings.VCOparams(tpart).FreqMaxMHz, 0)

            ' Example: reference 100 MHz with RD 1 gives Fpfd 100, and a VCO of 2550.5 gives
            ' 25.505, so N = 25 and 0.505 goes to CalcNumFromFrac.
            FDAInt = (FDA / Fpfd)

            recN = CInt(Math.Floor(FDAInt))
            recNUM = CInt(settings.CalcNumFromFrac(CDbl(FDAInt) - recN))

            NTextBox.Text = Format(recN, "") 'Update Text Boxes withs settings from Dividers
            NUMTextBox.Text = Format(recNUM, "")

            updateNTextBox(True, True, 0)
            updateNUMTextBox(True, True, 0)
            ' Set only when the ratio is a whole number; it is never cleared here.
            If FDAInt = recN Then INTNBox.Checked = True
        End With
    End Sub

    Private Sub RTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTextBox.KeyDown
        If SuspendEvents Then Exit Sub
        ' Enter passes a step of 0, Up passes 1 and Down passes -1 as the third argument. Any
        ' other key, including Shift and Ctrl, marks the box as edited.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            RBoxPress = False
            Select Case e.KeyCode
                Case Keys.Enter
                    updateRTextBox(True, True, 0)
                Case Keys.Up
                    updateRTextBox(True, True, 1)
                Case Keys.Down
                    updateRTextBox(True, True, -1)
            End Select
            updateFreqsVal() 'Update Charge Pump and VCO Values
            ' Runs after updateFreqsVal, with its third argument set to True.
            RefreshStatButton_Click(Nothing, Nothing, True)
        Else
            RBoxPress = True
        End If
    End Sub


    Private Sub RTextBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RTextBox.Leave
        If SuspendEvents Then Exit Sub
        ' Commits only when a key was typed since the last commit, so leaving an unedited box does
        ' nothing.
        If RBoxPress Then
            RBoxPress = False
            updateRTextBox(True, True, 0)
            updateFreqsVal() 'Update Charge Pump and VCO Values
            RefreshStatButton_Click(Nothing, Nothing, True)
        End If
    End Sub

End Class
