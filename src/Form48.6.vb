' Keeps the form's check boxes, combo boxes and status labels in step with the fields of Regs6948,
' in both directions. Each ...Changed handler copies one control into a field, with AutoWrite
' taken from its writePart argument, and then refreshes related display; each update...Box method
' copies a field back into its control, with AutoRead taken from readPart. updateAllSysBoxes ties
' these together: it sets SuspendEvents, optionally reads registers 0 to 14 in one call, then runs
' the update methods with readPart False so the handlers stay silent while their controls are set.
' updatePartBox runs first because it sets is48, which decides which further controls are
' refreshed and whether PDVCO counts in the alert balloons built by showCPToolTip.
Option Explicit On
Imports System
Imports System.Math
Imports System.Threading
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.IO.Ports
Imports DRARETRA.dC

Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on CPMIDBox changes and can also be called directly: the optional sender and e let code
    ''' pass only writePart, and writePart False stores the value with AutoWrite off and skips the
    ''' refresh. The same signature and pattern are shared by every handler below.
    ''' </summary>
    Private Sub CPMIDBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPMIDBox.CheckedChanged

        ' While SuspendEvents is set the handler does nothing, so an update method setting the box
        ' during a refresh does not turn into a write.
        If SuspendEvents Then Exit Sub
        With Regs6948
            ' Unchecking clears the alert balloon text that showCPToolTip may have attached to
            ' this box.
            If CPMIDBox.Checked = False Then ToolTipCPActive.SetToolTip(CPMIDBox, "")
            ' AutoWrite is set before the field so the flag is already in place when CPmid is
            ' assigned.
            .AutoWrite = writePart
            ' Boolean to bit: CShort(True) is -1, so -(-1) gives 1; CShort(False) is 0, giving 0.
            .CPmid = CByte(-CShort(CPMIDBox.Checked))
            ' Only a real write is followed by RefreshStatButton_Click, called with True as its
            ' third argument.
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reverse of the handler: copies CPmid into the box, with readPart as AutoRead;
    ''' updateAllSysBoxes passes False after its own bulk read. CBool turns any nonzero value into
    ''' checked.
    ''' </summary>
    Private Sub updateCPMIDBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' Assigning Checked fires CPMIDBox_CheckedChanged, which only returns early if the
            ' caller has set SuspendEvents; otherwise the value is written back.
            CPMIDBox.Checked = CBool(.CPmid)
            If CPMIDBox.Checked = False Then ToolTipCPActive.SetToolTip(CPMIDBox, "")
        End With
    End Sub

    Private Sub CPLEBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPLEBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            ' Same 1/0 mapping as CPmid; unlike CPMIDBox, unchecking leaves the alert tooltip
            ' alone, although showCPToolTip treats CPLE = 0 as an active alert.
            .CPLE = CByte(-CShort(CPLEBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateCPLEBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CPLEBox.Checked = CBool(.CPLE)
        End With
    End Sub

    ''' <summary>
    ''' The combo's SelectedIndex becomes the LKWIN value, so the items must be in field order.
    ''' </summary>
    Private Sub LKWINBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKWINBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            ' With no selection SelectedIndex is -1, and CByte raises OverflowException for it, so
            ' a selection is expected here.
            .LKWIN = CByte(CType(LKWINBox.SelectedIndex, Integer))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateLKWINBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' The box text is looked up in dC.LKWINList at the field's value, so that list needs
            ' an entry for every value LKWIN can hold.
            LKWINBox.Text = dC.LKWINList(.LKWIN)
        End With
    End Sub

    Private Sub LKCTBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKCTBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            ' LKCT follows the same index-as-value rule as LKWIN.
            .LKCT = CByte(CType(LKCTBox.SelectedIndex, Integer))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateLKCTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' Same lookup as LKWIN, using dC.LKCTList.
            LKCTBox.Text = dC.LKCTList(.LKCT)
        End With
    End Sub

    Private Sub updateUNLOCKBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' UNLOK, LOK, THI and TLO are shown by these update methods only; any nonzero value
            ' checks the box.
            UNLOCKBox.Checked = CBool(.UNLOK)
        End With
    End Sub

    Private Sub updateLOCKBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            LOCKBox.Checked = CBool(.LOK)
        End With
    End Sub

    Private Sub updateTHIBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            THIBox.Checked = CBool(.THI)
        End With
    End Sub

    Private Sub updateTLOBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            TLOBox.Checked = CBool(.TLO)
        End With
    End Sub

    ''' <summary>
    ''' Stores the box into element 5 of x with the same 1/0 mapping. A write then updates the comm
    ''' label and re-shows STAT without a new read, instead of calling RefreshStatButton_Click.
    ''' </summary>
    Private Sub x5Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x5Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .x(5) = CByte(-CShort(x5Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex5Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x5Box.Checked = CBool(.x(5))
        End With
    End Sub

    Private Sub x2Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x2Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            ' Same as x5Box, for element 2; elements 1, 0, 4 and 3 follow the same pattern.
            .x(2) = CByte(-CShort(x2Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex2Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x2Box.Checked = CBool(.x(2))
        End With
    End Sub

    Private Sub x1Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x1Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .x(1) = CByte(-CShort(x1Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex1Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x1Box.Checked = CBool(.x(1))
        End With
    End Sub

    Private Sub x0Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x0Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .x(0) = CByte(-CShort(x0Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex0Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x0Box.Checked = CBool(.x(0))
        End With
    End Sub

    ''' <summary>
    ''' Format with an empty format string gives the value's general text, so a STAT of 5 shows as
    ''' 5.
    ''' </summary>
    Private Sub updateStatBox(ByVal readPart As Boolean)

        With Regs6948
            .AutoRead = readPart
            StatBox.Text = Format(.STAT, "")
        End With
    End Sub


    ''' <summary>
    ''' The power-down handlers clear the tooltip on PowerGroupBox rather than on their own box,
    ''' because showCPToolTip anchors one shared alert there for PDALL, PDPLL and PDVCO.
    ''' </summary>
    Private Sub PDALLBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDALLBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            If PDALLBox.Checked = False Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
            .AutoWrite = writePart
            .PDALL = CByte(-CShort(PDALLBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updatePDALLBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PDALLBox.Checked = CBool(.PDALL)
        End With
    End Sub


    Private Sub PDPLLBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDPLLBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            If PDPLLBox.Checked = False Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
            .AutoWrite = writePart
            .PDPLL = CByte(-CShort(PDPLLBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updatePDPLLBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PDPLLBox.Checked = CBool(.PDPLL)
        End With
    End Sub

    Private Sub PDVCOBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDVCOBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            If PDVCOBox.Checked = False Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
            .AutoWrite = writePart
            .PDVCO = CByte(-CShort(PDVCOBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updatePDVCOBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PDVCOBox.Checked = CBool(.PDVCO)
        End With
    End Sub

    Private Sub PDOUTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDOUTBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            ' PDOUT has its own balloon in showCPToolTip, so its own tooltip is the one cleared.
            If PDOUTBox.Checked = False Then ToolTipCPActive.SetToolTip(PDOUTBox, "")
            .AutoWrite = writePart
            .PDOUT = CByte(-CShort(PDOUTBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updatePDOUTBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PDOUTBox.Checked = CBool(.PDOUT)
        End With
    End Sub

    ''' <summary>
    ''' A write here refreshes the comm label and the frequency values through updateFreqsVal
    ''' instead of the status.
    ''' </summary>
    Private Sub PDFNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDFNBox.CheckedChanged

        With Regs6948
            If SuspendEvents Then Exit Sub
            .AutoWrite = writePart
            .PDFN = CByte(-CShort(PDFNBox.Checked))
            If writePart Then
                updateCommBox()
                updateFreqsVal()
            End If
        End With
    End Sub

    Private Sub updatePDFNBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PDFNBox.Checked = CBool(.PDFN)
        End With
    End Sub

    ''' <summary>
    ''' After POR is written, every register 0 to 14 is read again and all controls are refreshed
    ''' through updateAllSysBoxes(True), which leaves SuspendEvents False when it returns.
    ''' </summary>
    Private Sub PORBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PORBox.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .POR = CByte(-CShort(PORBox.Checked))
            If writePart Then
                updateAllSysBoxes(True)
                ToolStripStatusText.Text = "POR Written... Values Updated..."
            End If
        End With
    End Sub

    Private Sub updatePORBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            PORBox.Checked = CBool(.POR)
        End With
    End Sub

    Private Sub OMUTEBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles OMUTEBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            ' OMUTE has its own balloon in showCPToolTip, used when no other power-down flag is
            ' set.
            If OMUTEBox.Checked = False Then ToolTipCPActive.SetToolTip(OMUTEBox, "")
            .AutoWrite = writePart
            .OMUTE = CByte(-CShort(OMUTEBox.Checked))
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateOMUTEBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            OMUTEBox.Checked = CBool(.OMUTE)
        End With
    End Sub

    ''' <summary>
    ''' The RFO value comes from the box text through parseInt rather than from SelectedIndex, so
    ''' the item texts must be the numbers themselves and CByte needs them within 0 to 255.
    ''' </summary>
    Private Sub RFOBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RFOBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            .RFO = CByte(parseInt(RFOBox.Text))
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateRFOBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' Writes the number back as text, so the combo shows the value even when no item
            ' matches it.
            RFOBox.Text = Format(.RFO, "")
        End With
    End Sub


    ''' <summary>
    ''' Maps the BD combo to the field. The last entry of dC.BDList is a fallback label kept in the
    ''' combo only while BD holds a value with no regular entry.
    ''' </summary>
    Private Sub BDBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles BDBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub

        Dim DRARETRAInvBDText As Byte = CByte(dC.BDList.Length - 1)

        With Regs6948
            .AutoWrite = writePart
            ' Example: with 5 list entries, index 4 is the fallback; picking it writes BD = 0,
            ' while picking 2 writes 2 and removes item 4 from the combo.
            If BDBox.SelectedIndex >= DRARETRAInvBDText Then
                .BD = 0
            Else
                .BD = CByte(BDBox.SelectedIndex)
                If BDBox.Items.Count = dC.BDList.Length Then BDBox.Items.RemoveAt(DRARETRAInvBDText)
            End If
            If writePart Then
                updateCommBox()
            End If
            ' updateFreqsVal runs even when writePart is False, so the frequencies always follow
            ' the stored BD.
            updateFreqsVal()
        End With
    End Sub

    ''' <summary>
    ''' In range, the fallback item is dropped if present, the regular label shown and the
    ''' frequencies recomputed; out of range, the fallback item is appended if missing and selected,
    ''' and the frequencies are left unchanged.
    ''' </summary>
    Private Sub updateBDBox(ByVal readPart As Boolean)

        Dim BD As Byte
        Dim DRARETRAInvBDText As Byte = CByte(dC.BDList.Length - 1)

        With Regs6948
            .AutoRead = readPart
            BD = .BD
            If BD < DRARETRAInvBDText Then
                If BDBox.Items.Count = dC.BDList.Length Then BDBox.Items.RemoveAt(DRARETRAInvBDText)
                BDBox.Text = dC.BDList(BD)
                updateFreqsVal()
            Else
                If BDBox.Items.Count < dC.BDList.Length Then BDBox.Items.Add(dC.BDList(DRARETRAInvBDText))
                ' Setting SelectedIndex raises BDBox_SelectedIndexChanged; unless SuspendEvents is
                ' set, that handler writes BD = 0 for the fallback entry.
                BDBox.SelectedIndex = DRARETRAInvBDText
            End If
        End With
    End Sub


    ''' <summary>
    ''' Treats CAL as a one-shot: checking writes 1, then the field is reset to 0 locally and the
    ''' box unticked, so the box never stays checked and unchecking writes nothing.
    ''' </summary>
    Private Sub CALBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CALBox.CheckedChanged

        If SuspendEvents Then Exit Sub

        Dim oldSuspendEvents As Boolean = SuspendEvents
        ' Events are held so that unticking the box inside updateCALBox does not re-enter this
        ' handler. oldSuspendEvents is always False here, since a True value already returned
        ' above.
        SuspendEvents = True

        With Regs6948
            If CALBox.Checked Then
                ' Alert balloons are shown from the current field values before the CAL write.
                showCPToolTip(False)
                .AutoWrite = writePart
                .CAL = CByte(1)
                'PLL would then be calibrating.
            End If
            ' With AutoWrite off, the 0 stays in the field only.
            .AutoWrite = False
            .CAL = CByte(0)
            updateCALBox(False) ' only update the box so it doesn't write the 0 bit.
            If writePart Then
                ' The status refresh runs while events are still held, so controls it sets do not
                ' fire their handlers.
                RefreshStatButton_Click(Nothing, Nothing, True)
                ToolStripStatusText.Text = "CAL Written... Status Updated..."
            End If
        End With

        SuspendEvents = oldSuspendEvents
    End Sub

    Private Sub updateCALBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            CALBox.Checked = CBool(.CAL)
        End With
    End Sub

    Private Sub AUTOCALBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles AUTOCALBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            .AUTOCAL = CByte(-CShort(AUTOCALBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateAUTOCALBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            AUTOCALBox.Checked = CBool(.AUTOCAL)
        End With
    End Sub

    ''' <summary>
    ''' Shows a sequence of alert balloons for charge-pump and power-down bits that are active, each
    ''' using the text ToolTipCP holds for the same control, and clears the text of inactive ones.
    ''' Does nothing when settings.EnAlerts is False.
    ''' </summary>
    Private Sub showCPToolTip(Optional ByVal readPart As Boolean = False)

        If settings.EnAlerts = False Then Exit Sub

        Dim CPACTVFlag, PDACTVFlag As Boolean
        Dim ToolStr As String
        Dim CPRSTFlag, CPMIDFlag, CPUPFlag, CPDNFlag, CPTRIFlag, PDALLFlag, PDPLLFlag, PDVCOFlag, PDOUTFlag, OMUTEFlag As Boolean

        With Regs6948
            .AutoRead = readPart
            CPRSTFlag = CBool(.CPrst)
            CPMIDFlag = CBool(.CPmid)
            CPUPFlag = CBool(.CPup)
            CPDNFlag = CBool(.CPdn)
            ' CPTRI counts as active when CPLE is 0, the inverse of every other flag here.
            CPTRIFlag = Not (CBool(.CPLE))
            PDALLFlag = CBool(.PDALL)
            PDPLLFlag = CBool(.PDPLL)
            ' PDVCO only counts when updatePartBox has set is48.
            If is48 Then
                PDVCOFlag = CBool(.PDVCO)
            Else
                PDVCOFlag = False
            End If
            PDOUTFlag = CBool(.PDOUT)
            OMUTEFlag = CBool(.OMUTE)
        End With

        CPACTVFlag = (CPMIDFlag Or CPRSTFlag Or CPUPFlag Or CPDNFlag Or CPTRIFlag)
        PDACTVFlag = (PDALLFlag Or PDPLLFlag Or PDVCOFlag Or PDOUTFlag Or OMUTEFlag)

        ' Example: CPmid and PDOUT set, all else clear: the CPMID balloon shows for 5000 ms at
        ' offset 20, -100, a 400 ms pause follows because PDACTVFlag is True, the other
        ' charge-pump tooltips are cleared, then the PDOUT balloon shows for 4000 ms.
        If (CPACTVFlag Or PDACTVFlag) Then
            ToolTipCPActive.Active = True

            If CPMIDFlag Then
                ToolStr = ToolTipCP.GetToolTip(CPMIDBox)
                ToolTipCPActive.Show(ToolStr, CPMIDBox, 20, -100, 5000)
                ' Each 400 ms Sleep blocks the calling thread and runs only when a later balloon
                ' will follow, so balloons appear one after another; the form does not respond
                ' during the pauses.
                If (CPRSTFlag Or CPUPFlag Or CPDNFlag Or CPTRIFlag Or PDACTVFlag) Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If

            If CPRSTFlag Then
                ToolStr = ToolTipCP.GetToolTip(CPRSTBox)
                ToolTipCPActive.Show(ToolStr, CPRSTBox, 20, -85, 4000)
                If (CPUPFlag Or CPDNFlag Or CPTRIFlag Or PDACTVFlag) Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPRSTBox, "")
            End If

            If CPUPFlag Then
                ToolStr = ToolTipCP.GetToolTip(CPUPBox)
                ToolTipCPActive.Show(ToolStr, CPUPBox, 20, -85, 4000)
                If (CPDNFlag Or CPTRIFlag Or PDACTVFlag) Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPUPBox, "")
            End If

            If CPDNFlag Then
                ToolStr = ToolTipCP.GetToolTip(CPDNBox)
                ToolTipCPActive.Show(ToolStr, CPDNBox, 20, -85, 4000)
                If (CPTRIFlag Or PDACTVFlag) Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPDNBox, "")
            End If

            If CPTRIFlag Then
                ToolStr = ToolTipCP.GetToolTip(CPLEBox)
                ToolTipCPActive.Show(ToolStr, CPLEBox, 20, -85, 4000)
                If PDACTVFlag Then Thread.Sleep(400)
            Else
                ToolTipCPActive.SetToolTip(CPLEBox, "")
            End If

            ' At most one power-down balloon is shown: on PowerGroupBox for PDALL, PDPLL or PDVCO,
            ' else on PDOUTBox, else on OMUTEBox.
            If (PDALLFlag Or PDPLLFlag Or PDVCOFlag) Then
                ToolStr = ToolTipCP.GetToolTip(PowerGroupBox)
                ToolTipCPActive.Show(ToolStr, PowerGroupBox, 20, -85, 5000)
            ElseIf PDOUTFlag Then
                ToolStr = ToolTipCP.GetToolTip(PDOUTBox)
                ToolTipCPActive.Show(ToolStr, PDOUTBox, 20, -85, 4000)
            ElseIf OMUTEFlag Then
                ToolStr = ToolTipCP.GetToolTip(OMUTEBox)
                ToolTipCPActive.Show(ToolStr, OMUTEBox, 20, -85, 4000)
            Else
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")
                ToolTipCPActive.SetToolTip(PDOUTBox, "")
                ToolTipCPActive.SetToolTip(OMUTEBox, "")
            End If
        Else
            ' With nothing active the whole ToolTipCPActive component is switched off, hiding
            ' every alert at once.
            ToolTipCPActive.Active = False
        End If

    End Sub

    Private Sub MABSBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles MABSBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            ' MTCAL takes -CShort(Checked) without CByte, giving 1 or 0; the read side negates
            ' back before CBool, and any nonzero value checks the box either way.
            .MTCAL = -CShort(MABSBox.Checked)
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateMABSBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            MABSBox.Checked = CBool(-.MTCAL)
        End With
    End Sub

    Private Sub ALCENBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCENBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            ' ALCEN, ALCULOK, ALCCAL and ALCMON use the same 1/0 mapping and full status refresh
            ' as CPMIDBox; note ALCABSBox maps to ALCCAL.
            .ALCEN = CByte(-CShort(ALCENBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateALCENBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ALCENBox.Checked = CBool(.ALCEN)
        End With
    End Sub

    Private Sub ALCULOKBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCULOKBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            .ALCULOK = CByte(-CShort(ALCULOKBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateALCULOKBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ALCULOKBox.Checked = CBool(.ALCULOK)
        End With
    End Sub

    Private Sub ALCABSBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCABSBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            .ALCCAL = CByte(-CShort(ALCABSBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateALCABSBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ALCABSBox.Checked = CBool(.ALCCAL)
        End With
    End Sub

    Private Sub ALCMONBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCMONBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6948
            .AutoWrite = writePart
            .ALCMON = CByte(-CShort(ALCMONBox.Checked))
            If writePart Then
                RefreshStatButton_Click(Nothing, Nothing, True)
            End If
        End With
    End Sub

    Private Sub updateALCMONBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ALCMONBox.Checked = CBool(.ALCMON)
        End With
    End Sub

    Private Sub updateALCLOBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ' ALCLO and ALCHI are only shown, not written from this form.
            ALCLOBox.Checked = CBool(.ALCLO)
        End With
    End Sub

    Private Sub updateALCHIBox(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            ALCHIBox.Checked = CBool(.ALCHI)
        End With
    End Sub

    Private Sub x4Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x4Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .x(4) = CByte(-CShort(x4Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex4Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x4Box.Checked = CBool(.x(4))
        End With
    End Sub

    Private Sub x3Box_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles x3Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6948
            .AutoWrite = writePart
            .x(3) = CByte(-CShort(x3Box.Checked))
            If writePart Then
                updateCommBox()
                updateStatBox(False)
            End If
        End With
    End Sub

    Private Sub updatex3Box(ByVal readPart As Boolean)
        With Regs6948
            .AutoRead = readPart
            x3Box.Checked = CBool(.x(3))
        End With
    End Sub

    ''' <summary>
    ''' Checks the part menu entry matching PART, sets is48, and shows the part name in the box and
    ''' the status strip.
    ''' </summary>
    Private Sub updatePartBox(ByVal readPart As Boolean)

        Dim Partcount As Short
        Dim DRARETRAPart As Short

        With Regs6948
            .AutoRead = readPart
            DRARETRAPart = .PART
            ' Val parses the MAXPART resource text and Int drops any fraction; partMenuBoxes must
            ' hold MAXPART + 1 items, one per index 0 to MAXPART, and only the one equal to PART
            ' is checked.
            For Partcount = 0 To CType(Int(Val(My.Resources.MAXPART)), Short)
                partMenuBoxes(Partcount).Checked = CBool(Partcount = DRARETRAPart)
            Next Partcount
            ' is48 is True for any PART above 0 and is taken from the raw PART before the error
            ' substitution below.
            is48 = CBool(DRARETRAPart > 0)
            ' On partErr the label uses index MAXPART + 1, one past the menu, so dC.PARTID needs
            ' MAXPART + 2 entries. Example: MAXPART 2 gives menu items 0 to 2 and error text from
            ' PARTID(3).
            If .partErr Then
                DRARETRAPart = CShort(CInt(Val(My.Resources.MAXPART)) + 1)
            End If
            PartBox.Text = dC.PARTID(DRARETRAPart)
            ToolStripPartLabel.Text = dC.PARTID(DRARETRAPart)
        End With

    End Sub

    ''' <summary>
    ''' Shows EnComm in the status strip: green Enabled or red Disabled; handlers call it after
    ''' writes.
    ''' </summary>
    Private Sub updateCommBox()

        With ToolStripCommLabel
            If Regs6948.EnComm Then
                .Text = " Comm Enabled  "
                .ForeColor = Color.Green
            Else
                .Text = " Comm Disabled "
                .ForeColor = Color.Red
            End If
        End With
    End Sub


    ''' <summary>
    ''' Each time the menu opens it rescans with Regs6948.find590 and rebuilds the entries, with
    ''' layout suspended around the changes; nothing happens while badDLL is set.
    ''' </summary>
    Private Sub ToolStrip590DropDown_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip590DropDown.DropDownOpening

        If Not badDLL Then
            Me.SuspendLayout()
            Regs6948.find590()
            updateDC590Box()
            Me.ResumeLayout()
        End If
    End Sub

    Private Sub DC590MenuItem0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DC590MenuItem0.Click
        ' Each of the four menu items stores its own index 0 to 3 as addr590 and refreshes the
        ' check marks.
        Regs6948.addr590 = 0
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DC590MenuItem1.Click
        Regs6948.addr590 = 1
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DC590MenuItem2.Click
        Regs6948.addr590 = 2
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DC590MenuItem3.Click
        Regs6948.addr590 = 3
        updateDC590Box()
    End Sub

    ''' <summary>
    ''' Keeps four fixed menu items: the one whose index equals addr590 is checked, items below
    ''' count590 are shown with a label, and the rest are hidden.
    ''' </summary>
    Private Sub updateDC590Box()
        Dim mCount As Short
        For mCount = 0 To 3
            With DC590MenuBoxes(mCount)
                .Checked = CBool(Regs6948.addr590 = mCount)
                If Regs6948.count590 > mCount Then
                    .Visible = True
                    ' Example: for mCount 0 the text starts with Str(1), which is " 1" with a
                    ' space for the sign, then ") ", Regs6948(0), and SN590(0) padded or cut by
                    ' LSet to exactly 8 characters in parentheses.
                    .Text = Str(mCount + 1) & ") " & Regs6948(mCount) & " (" & LSet(Regs6948.SN590(mCount), 8) & ")"
                Else
                    ' Item 0 is never hidden here; with count590 at 0 it reads (none found) and
                    ' keeps its earlier Visible state.
                    If mCount = 0 Then
                        .Text = "(none found)"
                    Else
                        .Visible = False
                    End If
                End If
            End With
        Next
    End Sub

    Private Sub RdAllSysButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdAllSysButton.Click

        ' The button path always reads from the registers before refreshing.
        updateAllSysBoxes(True)
        ToolStripStatusText.Text = "Values Updated..."
    End Sub

    ''' <summary>
    ''' Refreshes every control from Regs6948, reading first when readPart is True; handlers such as
    ''' PORBox_CheckedChanged also call it.
    ''' </summary>
    Public Sub updateAllSysBoxes(ByVal readPart As Boolean)

        ' Held for the whole refresh so that setting each control does not fire its write handler;
        ' it is set to False at the end whatever it was before.
        SuspendEvents = True

        ' One bulk read of registers 0 to 14; every update call below passes False for readPart so
        ' each uses the values just read.
        If readPart Then Regs6948.readRegs(0, 14, False, True)
        ' Must run first: it sets is48, which gates the block further down.
        updatePartBox(False)
        updateCommBox()
        updateTabPic(False)
        updateRefTextBox(False)
        updateRTextBox(False, False, 0)
        updateNTextBox(False, False, 0)
        updateNUMTextBox(False, False, 0)
        updateSEEDTextBox(False, False, 0)
        updateOTextBox(False, False)
        updateLDOENBox(False)
        updateLDOVBox(False)
        updateINTNBox(False)
        updateDITHENBox(False)
        updateAUTORSTBox(False)
        updateRSTFNBox(False)
        updateBSTBox(False)
        updateFILTBox(False)
        updateCPINVBox(False)
        updateCPWIDEBox(False)
        updateCPRSTBox(False)
        updateCPUPBox(False)
        updateCPDNBox(False)
        updateCPBox(False)
        updateCPCHIBox(False)
        updateCPCLOBox(False)
        updateCPMIDBox(False)
        updateCPLEBox(False)
        updateLKWINBox(False)
        updateLKCTBox(False)
        updateUNLOCKBox(False)
        updateLOCKBox(False)
        updateTHIBox(False)
        updateTLOBox(False)
        updatex5Box(False)
        updatex2Box(False)
        updatex1Box(False)
        updatex0Box(False)
        updateStatBox(False)
        updatePDALLBox(False)
        updatePDOUTBox(False)
        updatePDPLLBox(False)
        updatePDFNBox(False)
        updatePDVCOBox(False)
        updatePDFNBox(False)
        updatePORBox(False)
        updateOMUTEBox(False)
        updateRFOBox(False)

        ' These controls are refreshed only when is48 is set by updatePartBox above.
        If is48 Then
            updateBDBox(False)
            updateCALBox(False)
            updateAUTOCALBox(False)
            updateMABSBox(False)
            updateALCENBox(False)
            updateALCULOKBox(False)
            updateALCABSBox(False)
            updateALCMONBox(False)
            updateALCLOBox(False)
            updateALCHIBox(False)
            updatex4Box(False)
            updatex3Box(False)
        End If

        ' Frequencies are recomputed once after every field is shown, while events are still held.
        updateFreqsVal()
        SuspendEvents = False
    End Sub


End Class
