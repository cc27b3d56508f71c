' Pushes the form's register boxes to the part and reads status back through Regs6948. It also
' switches communication and the part number, loads and saves settings and noise files, prints the
' form, plots noise and loop responses, and takes loop-design inputs. Most handlers read or write
' the shared settings structure and Regs6948. The SuspendEvents flag keeps box update routines
' from re-triggering each other while values are pushed in bulk. Part changes and settings-file
' loads both end in updatePartChange, which refreshes only the boxes of the tab now shown, and
' design-tab edits are stored in settings before dependent boxes are recomputed.
Imports System.Math
Imports System.ComponentModel

Imports Microsoft.VisualBasic.PowerPacks
Imports System.Windows.Forms.DataVisualization.Charting
Imports DRARETRA.Wiggler6948

Partial Public Class Form48
    Inherits System.Windows.Forms.Form

#Region "Register Box Control"
    ''' <summary>
    ''' Rebuilds every register field from the current box contents by calling each box handler
    ''' directly, with Nothing for sender and event args and False as the last argument, and then
    ''' sends everything in one writeRegs(1, 13, False, True) call. This way one write covers all
    ''' changes, instead of one write per box.
    ''' </summary>
    Private Sub WrAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrAllSysButton.Click
        ' Paired with ResumeLayout further down, so the many box changes below do not each trigger
        ' a new layout pass of the form.
        Me.SuspendLayout()
        'Make registers and make sure they agree
        'call all update routines
        updateRTextBox(True, False, 0)
        updateNTextBox(True, False, 0)
        updateNUMTextBox(True, False, 0)
        updateSEEDTextBox(True, False, 0)
        updateOTextBox(True, False)

        LDOENBox_CheckedChanged(Nothing, Nothing, False)
        LDOVTextBox_SelectedIndexChanged(Nothing, Nothing, False)

        INTNBox_CheckedChanged(Nothing, Nothing, False)
        DITHENBox_CheckedChanged(Nothing, Nothing, False)
        AUTORSTBox_CheckedChanged(Nothing, Nothing, False)
        RSTFNBox_CheckedChanged(Nothing, Nothing, False)

        BSTBox_CheckedChanged(Nothing, Nothing, False)
        FILTBox_SelectedIndexChanged(Nothing, Nothing, False)
        CPINVBox_CheckedChanged(Nothing, Nothing, False)
        CPWIDEBox_CheckedChanged(Nothing, Nothing, False)
        CPRSTBox_CheckedChanged(Nothing, Nothing, False)
        CPUPBox_CheckedChanged(Nothing, Nothing, False)
        CPDNBox_CheckedChanged(Nothing, Nothing, False)
        CPBox_SelectedIndexChanged(Nothing, Nothing, False)

        CPCHIBox_CheckedChanged(Nothing, Nothing, False)
        CPCLOBox_CheckedChanged(Nothing, Nothing, False)
        CPMIDBox_CheckedChanged(Nothing, Nothing, False)
        CPLEBox_CheckedChanged(Nothing, Nothing, False)
        LKWINBox_SelectedIndexChanged(Nothing, Nothing, False)
        LKCTBox_SelectedIndexChanged(Nothing, Nothing, False)

        x5Box_CheckedChanged(Nothing, Nothing, False)
        x2Box_CheckedChanged(Nothing, Nothing, False)
        x1Box_CheckedChanged(Nothing, Nothing, False)
        x0Box_CheckedChanged(Nothing, Nothing, False)

        PDALLBox_CheckedChanged(Nothing, Nothing, False)
        PDOUTBox_CheckedChanged(Nothing, Nothing, False)
        PDPLLBox_CheckedChanged(Nothing, Nothing, False)
        PDFNBox_CheckedChanged(Nothing, Nothing, False)
        PDVCOBox_CheckedChanged(Nothing, Nothing, False)
        PDFNBox_CheckedChanged(Nothing, Nothing, False)

        PORBox_CheckedChanged(Nothing, Nothing, False)
        OMUTEBox_CheckedChanged(Nothing, Nothing, False)
        RFOBox_SelectedIndexChanged(Nothing, Nothing, False)

        With Regs6948
            ' The handlers for the ALC, ABS, calibration and x3/x4 boxes run only when is48 is
            ' set, matching the boxes that show48SystemTab makes visible, so those fields are not
            ' rebuilt from hidden boxes on other parts.
            If is48 Then
                BDBox_SelectedIndexChanged(Nothing, Nothing, False)
                MABSBox_CheckedChanged(Nothing, Nothing, False)
                ALCENBox_CheckedChanged(Nothing, Nothing, False)
                ALCULOKBox_CheckedChanged(Nothing, Nothing, False)
                ALCABSBox_CheckedChanged(Nothing, Nothing, False)
                ALCMONBox_CheckedChanged(Nothing, Nothing, False)
                x4Box_CheckedChanged(Nothing, Nothing, False)
                x3Box_CheckedChanged(Nothing, Nothing, False)
                AUTOCALBox_CheckedChanged(Nothing, Nothing, False)
                CALBox_CheckedChanged(Nothing, Nothing, False)

            End If

            'Write Registers
            .writeRegs(1, 13, False, True)
            ' Runs after the write so the communication status shown reflects the outcome of this
            ' transfer.
            updateCommBox()


        End With
        Me.ResumeLayout()
        'update cp tooltip
        showCPToolTip(False)
        ' This routine never sets SuspendEvents itself, so clearing it here also releases any
        ' suspension left in place by a caller or an earlier refresh.
        SuspendEvents = False
        ToolStripStatusText.Text = "Values Written..."
    End Sub
    ''' <summary>
    ''' Swaps the system tab picture only when the picture now shown (isPic48) disagrees with the
    ''' part kind (is48), so the background image is not reloaded on every call. With readPart True,
    ''' the part box is refreshed first, before is48 is tested.
    ''' </summary>
    Private Sub updateTabPic(ByVal readPart As Boolean)
        If readPart Then updatePartBox(True)

        If is48 Then
            'If not already 48
            If Not isPic48 Then
                'change picture
                show48SystemTab(True)
            End If

        Else
            'if 48 picture shown
            If isPic48 Then
                'change picture
                show48SystemTab(False)
            End If

        End If
    End Sub
    ''' <summary>
    ''' isPic48 records which image is shown, and updateTabPic depends on it staying in step. The
    ''' ALC, ABS and other 48-only controls are made visible or hidden together with the image, so
    ''' the visible boxes always match the picture.
    ''' </summary>
    Private Sub show48SystemTab(ByVal showBoxes As Boolean)
        Me.SuspendLayout()
        If showBoxes Then
            SystemTabPage.BackgroundImage = My.Resources.DRARETRA_diag_wizard
            isPic48 = True
        Else
            SystemTabPage.BackgroundImage = My.Resources.OBDEREN6947_diag_wizard
            isPic48 = False
        End If
        'set boxes
        ALCGroupBox.Visible = showBoxes
        ABSGroupBox.Visible = showBoxes
        MABSBox.Visible = showBoxes
        ALCHIBox.Visible = showBoxes
        ALCLOBox.Visible = showBoxes
        x3Box.Visible = showBoxes
        x4Box.Visible = showBoxes
        PDVCOBox.Visible = showBoxes

        Me.ResumeLayout()

    End Sub
    ''' <summary>
    ''' Each tab refreshes its own boxes when it is entered, so values changed elsewhere, such as by
    ''' a part change or file load, appear as soon as the tab is shown.
    ''' </summary>
    Private Sub RegisterTabPag_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegisterTabPage.Enter
        updateAllRegBoxes(True)


    End Sub
    Private Sub SystemTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SystemTabPage.Enter
        updateAllSysBoxes(True)
        ' ActiveForm is Nothing when none of the application's forms has focus, so in that case
        ' this form is activated to take keyboard input for the newly shown tab.
        If ActiveForm Is Nothing Then
            Activate()
        End If
    End Sub
    Private Sub LoopTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoopTabPage.Enter
        updateAllLoopBoxes(True)
    End Sub
    ''' <summary>
    ''' The optional parameters let other code call this directly. With readPart False, the hardware
    ''' read is skipped and the status boxes are only redrawn from the register values already held
    ''' in Regs6948. SuspendEvents is held True during the redraw so the box setters do not start
    ''' writes of their own.
    ''' </summary>
    Private Sub RefreshStatButton_Click(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, Optional ByVal readPart As Boolean = True) Handles RefreshStatButton.Click
        'read part
        SuspendEvents = True
        If readPart Then
            Regs6948.readRegs(0, 1, False, True)
            updateCommBox()
        End If
        'Update all reg boxes
        updateStatBox(False)
        updateUNLOCKBox(False)
        updateLOCKBox(False)
        updateTHIBox(False)
        updateTLOBox(False)

        ' The ALC status boxes exist only on 48 parts, so they are refreshed only then.
        If is48 Then
            updateALCLOBox(False)
            updateALCHIBox(False)
        End If
        SuspendEvents = False
        ToolStripStatusText.Text = "Status Updated..."
    End Sub
    ''' <summary>
    ''' Shifts the wanted bit up into bit 7; bits pushed past bit 7 are dropped because the result
    ''' stays a Byte. Shifting back down by 7 then leaves just that bit. Example: srcByte &amp;H14
    ''' (00010100) and bit 2 give a left shift of 5, leaving &amp;H80, and a right shift of 7 gives
    ''' 1, so the result is True. Valid bit numbers are 0 to 7.
    ''' </summary>
    Private Function getBit(ByVal srcByte As Byte, ByVal bit As Byte) As Boolean
        srcByte = srcByte << (7 - bit)
        srcByte = srcByte >> 7
        getBit = (srcByte = 1)
    End Function
#End Region

#Region "Toolstrip Control"

    ''' <summary>
    ''' Toggling is ignored when badDLL is set, so communication cannot be switched on without the
    ''' library. The menu checks and the status box are refreshed so all three views agree.
    ''' </summary>
    Private Sub ToolStripCommLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripCommLabel.Click
        'toggle comm condition
        With Regs6948
            If Not badDLL Then
                .EnComm = Not .EnComm
                updateEnCommMenu()
                updateCommBox()
            End If
        End With
    End Sub
    Private Sub EnableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        If Not badDLL Then
            Regs6948.EnComm = True
            updateEnCommMenu()
            updateCommBox()
        End If
    End Sub
    ''' <summary>
    ''' Disabling needs no badDLL test, since turning communication off is always allowed.
    ''' </summary>
    Private Sub DisableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click
        Regs6948.EnComm = False
        updateEnCommMenu()
        updateCommBox()
    End Sub
    ''' <summary>
    ''' Keeps the Enable and Disable items mutually exclusive, with exactly one checked.
    ''' </summary>
    Private Sub updateEnCommMenu()
        'Update the Communication checked Status
        With Regs6948
            EnableToolStripMenuItem.Checked = .EnComm
            DisableToolStripMenuItem.Checked = Not .EnComm
        End With

    End Sub
    ''' <summary>
    ''' Refreshes the check marks when the menu opens, because the status label can toggle EnComm
    ''' without touching the menu.
    ''' </summary>
    Private Sub CommunicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommunicationToolStripMenuItem.Click
        'update checkstates
        updateEnCommMenu()
    End Sub


    ''' <summary>
    ''' The part number can change only while communication is off. Each of the five menu items sets
    ''' its own PART value (0 to 4) and then refreshes the visible tab.
    ''' </summary>
    Private Sub ToolStripPart47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart47.Click
        'Change Part Number
        With Regs6948
            If Not (.EnComm) Then
                .PART = 0
                updatePartChange()
            End If
        End With
    End Sub
    Private Sub ToolStripPart481_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart481.Click
        'Change Part Number
        With Regs6948
            If Not (.EnComm) Then
                .PART = 1
                updatePartChange()
            End If
        End With
    End Sub
    Private Sub ToolStripPart482_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart482.Click
        'Change Part Number
        With Regs6948
            If Not (.EnComm) Then
                .PART = 2
                updatePartChange()
            End If
        End With
    End Sub
    Private Sub ToolStripPart483_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart483.Click
        'Change Part Number
        With Regs6948
            If Not (.EnComm) Then
                .PART = 3
                updatePartChange()
            End If
        End With
    End Sub
    Private Sub ToolStripPart484_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPart484.Click
        'Change Part Number
        With Regs6948
            If Not (.EnComm) Then
                .PART = 4
                updatePartChange()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Tab index 0 is the system tab, 1 the loop tab and 2 the register tab. Any other tab gets no
    ''' refresh here and is brought up to date by its own Enter handler when shown.
    ''' </summary>
    Private Sub updatePartChange()
        Select Case MainTabControl.SelectedIndex
            Case 0
                updateAllSysBoxes(False)
            Case 1
                updateAllLoopBoxes(False)
            Case 2
                updateAllRegBoxes(False)

        End Select
    End Sub
#End Region

#Region "RegFileIO"
    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        'Save Settings File
        saveSettingsToFile(SaveFileDialog1, settings, Regs6948)

    End Sub
    ''' <summary>
    ''' The optional fileNameStr lets code load a given file without showing the dialog. The name is
    ''' written into the dialog because loadSettingsFromFile is handed the dialog rather than a
    ''' path.
    ''' </summary>
    Public Sub OpenFileDialog1_FileOk(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.ComponentModel.CancelEventArgs = Nothing, Optional ByVal fileNameStr As String = "") Handles OpenFileDialog1.FileOk
        'Load Settings File
        'Added the capability to indicate file location in programatically
        If fileNameStr <> "" Then
            OpenFileDialog1.FileName = fileNameStr
        End If

        loadSettingsFromFile(OpenFileDialog1, settings, Regs6948)
        ' A settings file may turn communication on, but that is overridden when the library
        ' failed to load.
        If badDLL Then Regs6948.EnComm = False

        'update checkboxes and menu options 
        updateRecBWMenu()
        updateEnAlertsMenu()

        'write and read Registers
        With Regs6948
            ' With communication on, AutoWrite is cleared and the loaded values are written and
            ' then read back in bulk, so the register cache and the part agree before the boxes
            ' are refreshed.
            If .EnComm Then
                .AutoWrite = False
                .writeRegs(1, 13, False, True)
                .readRegs(1, 13, False, True)
            End If
            'update all reg Boxes

            updatePartChange()
            'update communication status
            updateCommBox()
        End With
    End Sub
#End Region

#Region "Save/Load Settings Menu"
    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub
    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' loadNoiseData's result is negated, so a False return counts as a successful import. The
    ''' stored noise is put to use only on success, and the check box and reference parameters are
    ''' then refreshed from the lists.
    ''' </summary>
    Private Sub ImportRefNoiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportRefNoiseToolStripMenuItem.Click
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                .RefNoiseImported = Not loadNoiseData(OpenFileDialog2, settings, 0)
                If .RefNoiseImported Then
                    .UseRefNoise = True
                End If
            End With
            updateRefNoiseCheckBox(True)

            'stuff params from noise lists
            stuffRefParams()
        End If
    End Sub
    Private Sub ImportVCONoiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportVCONoiseToolStripMenuItem.Click
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                ' Same flow as the reference import, with list selector 1 for VCO noise instead of
                ' 0.
                .VCONoiseImported = Not loadNoiseData(OpenFileDialog2, settings, 1)
                If .VCONoiseImported Then
                    .UseVCONoise = True
                End If
            End With
            updateVCONoiseCheckBox(True)

            'stuff params from noise lists
            stuffVCOParams()
        End If
    End Sub
    ''' <summary>
    ''' The last argument picks which noise list is exported: 0 for reference, 1 for VCO and 2 for
    ''' total noise, as in the three export handlers.
    ''' </summary>
    Private Sub ExportRefNoiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportRefNoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 0)
            End With
        End If
    End Sub
    Private Sub ExportVCONoiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportVCONoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 1)
            End With
        End If
    End Sub
    Private Sub ExportTotalNoiseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportTotalNoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 2)
            End With
        End If
    End Sub
    Private Sub ExportRegsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportRegsMenuItem.Click
        If SaveFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
            With settings
                saveRegVals(SaveFileDialog3, Regs6948)
            End With
        End If
    End Sub
#End Region

#Region "Printing Routines"
    ''' <summary>
    ''' Only when the dialog is accepted are the printer, margin and orientation settings copied
    ''' from PrintDocument1 onto PrintForm1, so a cancel leaves earlier print settings unchanged.
    ''' </summary>
    Private Sub PrintOptionsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOptionsMenuItem.Click
        Dim pdResult As DialogResult = PageSetupDialog1.ShowDialog()
        If pdResult = Windows.Forms.DialogResult.OK Then
            'update PrintForm Settings
            PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape
        End If
    End Sub
    ''' <summary>
    ''' Refresh repaints the form first so the captured image shows current values. ClientAreaOnly
    ''' leaves out the title bar and borders.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        'refresh form then print
        Me.Refresh()
        PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPreview
        PrintForm1.Print(Me, Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormToolStripMenuItem.Click
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            'refresh form then print
            Me.Refresh()
            PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToPrinter
            PrintForm1.Print(Me, Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
    End Sub
#End Region

#Region "About Box Control"
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
#End Region

#Region "Plotting"
    ''' <summary>
    ''' AutoRead is turned off before plotting, and a part number above the MAXPART resource falls
    ''' back to 0 so the plot routines get a part they handle. The checked radio button picks the
    ''' plot. isBode is True only for the open-loop plot, marking the chart as a Bode plot. If no
    ''' button is checked, nothing is drawn, although the status text still says Plotting.
    ''' </summary>
    Private Sub PlotButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotButton.Click
        Dim pNum As Byte
        Regs6948.AutoRead = False

        'get part number
        pNum = Regs6948.PART
        If pNum > My.Resources.MAXPART Then pNum = 0

        ToolStripStatusText.Text = "Plotting..."

        If RefNoiseButton.Checked Then
            isBode = False
            plotRefNoise(plotChart1, settings, True)
        ElseIf VCONoiseButton.Checked Then
            isBode = False
            plotVCONoise(plotChart1, settings, pNum, True)
        ElseIf FracNNoiseButton.Checked Then
            isBode = False
            plotFracNNoise(plotChart1, settings, pNum, True)
        ElseIf OpenLoopButton.Checked Then
            isBode = True
            plotOpenLoop(plotChart1, settings, pNum)
        ElseIf ClosedLoopButton.Checked Then
            isBode = False
            plotClosedLoop(plotChart1, settings, pNum)
        ElseIf TotalNoiseButton.Checked Then
            isBode = False
            plotTotalNoise(plotChart1, settings, pNum, True)
        End If

    End Sub
    ''' <summary>
    ''' Reads the four reference-noise values from their boxes. The offset and 1/f values are
    ''' multiplied by 1000, so a box entry of 10 becomes 10000, while the noise and floor levels are
    ''' used as typed.
    ''' </summary>
    Private Sub getRefNoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef P1f As Double, ByRef Pfloor As Double)
        'grab single side band noise values
        'update noise box
        Pn = parseDbl(Trim(RefPnBox.Text))
        Foff = parseDbl(Trim(RefFoffsetBox.Text)) * 1000
        P1f = parseDbl(Trim(Ref1fBox.Text)) * 1000
        Pfloor = parseDbl(Trim(RefNoiseFloorBox.Text))

    End Sub
    ''' <summary>
    ''' Same scaling as the reference version, applied to the VCO noise boxes.
    ''' </summary>
    Private Sub getVCONoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef F1f As Double, ByRef Pfloor As Double)
        'grab single side band noise values
        'update noise box
        Pn = parseDbl(Trim(VCOPnBox.Text))
        Foff = parseDbl(Trim(VCOFoffsetBox.Text)) * 1000
        F1f = parseDbl(Trim(VCO1fBox.Text)) * 1000
        Pfloor = parseDbl(Trim(VCONoiseFloorBox.Text))

    End Sub

    ''' <summary>
    ''' A click on a data point moves both chart cursors onto it and shows its coordinates in the
    ''' "pointText" annotation. A click anywhere else hides the annotation and clears the cursors by
    ''' setting them to NaN.
    ''' </summary>
    Private Sub plotChart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles plotChart1.MouseClick
        Dim result As HitTestResult = New HitTestResult()
        Dim ct1 As TextAnnotation = New TextAnnotation()
        With plotChart1
            result = .HitTest(e.X, e.Y)
            With .ChartAreas(0)
                If result.ChartElementType = ChartElementType.DataPoint Then
                    ' Retrieve data point
                    Dim dataPoint As DataPoint = DirectCast(result.Object, DataPoint)

                    ' Set cursor position
                    Dim XPos As Double = dataPoint.XValue
                    Dim YPos As Double = dataPoint.YValues(0)
                    Dim strPos As String = "(" & stringRound(XPos, 4, False, False, True) & ", " & stringRound(YPos, 4, False, False, False) & ")"
                    ' On a logarithmic X axis the cursor position is given as an exponent, so the
                    ' X value is converted first. For example, 1000 becomes 3. The label above
                    ' keeps the raw value.
                    If .AxisX.IsLogarithmic Then XPos = Math.Log10(XPos)
                    .CursorX.SetCursorPosition(XPos)
                    .CursorY.SetCursorPosition(YPos)
                    ct1 = CType(plotChart1.Annotations.Item("pointText"), TextAnnotation)
                    ct1.Text = strPos
                    ct1.Visible = True
                Else
                    ct1 = CType(plotChart1.Annotations.Item("pointText"), TextAnnotation)
                    ct1.Visible = False
                    .CursorY.SetCursorPosition(Double.NaN)
                    .CursorX.SetCursorPosition(Double.NaN)
                End If

            End With
            ' Invalidate followed by Update forces an immediate repaint, so the cursor and label
            ' appear without waiting for the next paint cycle.
            .UpdateCursor()
            .Invalidate()
            .Update()
        End With
    End Sub
#End Region

#Region "Design Tab"

    ''' <summary>
    ''' Enter applies the reference frequency, then recomputes the values that depend on it in
    ''' order. The step comes after the reference because it is capped at FrefMHz. checkBWFreq runs
    ''' only on Enter, not when focus leaves the box.
    ''' </summary>
    Private Sub FrefDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FrefDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFrefDsgnBox()
            updateReff0Box()
            updateFstepDsgnBox()
            updateCalcFreqs()
            updateOSRDsgnBox()

            checkBWFreq(0, 0)
        End If
    End Sub
    Private Sub FrefDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrefDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFrefDsgnBox()
        updateReff0Box()
        updateFstepDsgnBox()
        updateCalcFreqs()
        updateOSRDsgnBox()

    End Sub

    ''' <summary>
    ''' With getSettings True, the stored value is redisplayed. Otherwise the typed value is parsed
    ''' and bounded between 1.0 and the FrefMax resource. Bandwidth suggestions are rebuilt, and
    ''' cleared to NA, only when the value really changed and events are not suspended.
    ''' </summary>
    Private Sub updateFrefDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim Fref As Decimal
        'localize Settings structure for readability
        With settings
            If getSettings Then
                Fref = .FrefMHz
            Else
                Fref = limit(parseDec(Trim(FrefDsgnBox.Text)), 1.0, Val(My.Resources.FrefMax), 0)
            End If
        End With

        'update box and color
        With FrefDsgnBox
            .Text = stringRound(Fref, 4, True, True, False)
            If settings.FrefMHz <> Fref Then
                settings.FrefMHz = Fref
                If Not SuspendEvents Then
                    updateBWSuggestionDsgnBoxes(False)
                End If
            End If

            ' Values under the FrefMin resource are accepted but shown in bold red as a warning.
            If Fref < Val(My.Resources.FrefMin) Then
                .ForeColor = Color.Red
                .Font = New Font(.Font, FontStyle.Bold)
            Else
                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)
            End If
        End With

    End Sub

    Private Sub FstepDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FstepDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFstepDsgnBox()
            updateCalcFreqs()
        End If
    End Sub
    Private Sub FstepDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FstepDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFstepDsgnBox()
        updateCalcFreqs()
    End Sub
    ''' <summary>
    ''' The step is bounded by the limit call and then capped at the current reference. For example,
    ''' with FrefMHz 10, an entry of 25 is stored as 10, provided FpfdMax allows it. So
    ''' updateFrefDsgnBox must run first for the cap to use the new reference.
    ''' </summary>
    Private Sub updateFstepDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim Fstep As Decimal
        With FstepDsgnBox
            If getSettings Then
                Fstep = settings.FstepMHz
            Else
                Fstep = parseDec(Trim(.Text))
                Fstep = limit(Fstep, 0.0001, Val(My.Resources.FpfdMax), 0)
                If Fstep > settings.FrefMHz Then Fstep = settings.FrefMHz
            End If
            .Text = stringRound(Fstep, 4, True, True, False)
            'update settings Structure
            settings.FstepMHz = Fstep
        End With
    End Sub

    Private Sub FrfDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FrfDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFrfDsgnBox()
        End If
    End Sub
    Private Sub FrfDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrfDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFrfDsgnBox()
    End Sub
    ''' <summary>
    ''' With getSettings True, the stored value is redisplayed; otherwise the typed value is bounded
    ''' by the FrfMin and FrfMax resources before being stored in settings.FrfMHz.
    ''' </summary>
    Private Sub updateFrfDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim Frf As Decimal
        With FrfDsgnBox
            If getSettings Then
                Frf = settings.FrfMHz
            Else
                Frf = parseDec(Trim(.Text))
                Frf = limit(Frf, Val(My.Resources.FrfMin), Val(My.Resources.FrfMax), 0)
            End If
            .Text = stringRound(Frf, 4, True, True, False)
            'update settings Structure
            settings.FrfMHz = Frf
        End With

    End Sub
    Private Sub BWDsgnBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BWDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateBWDsgnBox()
            updateOSRDsgnBox()

        End If
    End Sub
    Private Sub BWDsgnBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles BWDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateBWDsgnBox()
        updateOSRDsgnBox()

    End Sub
    ''' <summary>
    ''' The goal bandwidth is bounded between 0.01 and 100 times the FpfdMax resource, shown with
    ''' three places, and stored in settings.BWgoalKHz.
    ''' </summary>
    Private Sub updateBWDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim BW As Double
        With BWDsgnBox
            If getSettings Then
                BW = settings.BWgoalKHz
            Else
                BW = parseDbl(Trim(.Text))
                BW = limit(BW, 0.01, Val(My.Resources.FpfdMax) * 100, 0)
            End If
            .Text = stringRound(BW, 3, False, True, False)
            'update settings Structure
            settings.BWgoalKHz = BW
        End With
    End Sub
    ''' <summary>
    ''' Displays settings.CalcMaxOSR, which is derived from the other design values, so callers run
    ''' this after changing the reference or the bandwidth.
    ''' </summary>
    Private Sub updateOSRDsgnBox()
        With settings
            OSRDsgnBox.Text = Format(.CalcMaxOSR, "####0.0")
        End With
    End Sub
    ''' <summary>
    ''' optLBWkHz(0) is the noise-optimal bandwidth, and optLBWkHz(i) is the suggestion for filter
    ''' type i, shown in list row i-1. The first type whose suggestion exceeds 80% of the
    ''' noise-optimal value is marked "J". For example, with optLBWkHz(0) = 100 the target is 80,
    ''' and suggestions of 60, 90 and 120 mark row 1. With recBW False, every entry is reset to NA
    ''' and zero, and nothing is selected.
    ''' </summary>
    Private Sub updateBWSuggestionDsgnBoxes(ByVal recBW As Boolean)
        Dim i, maxF, minLoc As Int16
        Dim locMax, Target As Double
        With BWfracnListView
            'fractional N
            maxF = Val(My.Resources.MaxFilt)
            minLoc = 0

            With BWNoiseDsgnBox
                If recBW Then
                    .Text = Format(optLBWkHz(0), "")
                Else
                    .Text = "NA"
                    optLBWkHz(0) = 0
                End If
            End With

            Target = 0.8 * optLBWkHz(0)

            For i = 1 To maxF
                With .Items(i - 1)
                    ' On 48 parts the last filter type is shown as NA and never marked.
                    If recBW And Not (is48 And i = maxF) Then
                        .SubItems(2).Text = Format(optLBWkHz(i), "")
                        .Text = ""
                        If minLoc = 0 Then
                            If Target < optLBWkHz(i) Then
                                minLoc = i
                                .Text = "J"
                            End If
                        End If


                    Else
                        .SubItems(2).Text = "NA"
                        .Text = ""
                        optLBWkHz(i) = 0
                    End If
                End With
            Next
            ' On parts other than 48, picking type 3 also marks row 3 (the fourth type), so those
            ' two rows are marked together.
            If (minLoc = 3) And Not is48 Then
                .Items(minLoc).Text = "J"
            End If
            'if no minloc locate max
            If recBW And (minLoc = 0) Then
                locMax = 0
                For i = 1 To 3
                    If optLBWkHz(i) > locMax Then
                        minLoc = i
                        locMax = optLBWkHz(i)
                    End If
                Next

                .Items(minLoc - 1).Text = "J"
                If (minLoc = 3) And Not is48 Then
                    .Items(minLoc).Text = "J"
                End If
            End If

            ' Selecting the marked row and running the click logic copies its bandwidth into the
            ' goal box and sets the filter type, just as a user click would.
            If minLoc <> 0 Then
                .Items(minLoc - 1).Selected = True
                .Select()
                BWfracnListViewHandleClick()
            End If

        End With

    End Sub

    ''' <summary>
    ''' A double-click copies the noise-optimal bandwidth into the goal box, but only when
    ''' recommendations are on and a value exists.
    ''' </summary>
    Private Sub BWNoiseDsgnBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BWNoiseDsgnBox.DoubleClick
        'set frac noise as BW if chosen and not zero
        If Not settings.RecBW Or (optLBWkHz(0) = 0) Then Exit Sub
        With BWNoiseDsgnBox
            BWDsgnBox.Text = Trim(.Text)
            updateBWDsgnBox()
            updateOSRDsgnBox()
        End With
    End Sub
    Private Sub BWfracnListView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BWfracnListView.Click
        BWfracnListViewHandleClick()
    End Sub
    ''' <summary>
    ''' Uses the first selected row. It exits when recommendations are off or either bandwidth is
    ''' zero. The smaller of the noise-optimal and filter bandwidths becomes the goal: for example,
    ''' 80 against 120 gives 80. FiltType is 1-based, hence fType + 1.
    ''' </summary>
    Private Sub BWfracnListViewHandleClick()
        Dim fType As Byte
        With BWfracnListView
            'make sure that you grab the selected index only 
            fType = .SelectedIndices(0)
            If Not settings.RecBW Or (optLBWkHz(0) = 0) Or (optLBWkHz(fType + 1) = 0) Then Exit Sub

            'update bandwidth with BW for selected fType
            If optLBWkHz(0) < optLBWkHz(fType + 1) Then
                BWDsgnBox.Text = BWNoiseDsgnBox.Text
            Else
                BWDsgnBox.Text = Trim(.Items(fType).SubItems(2).Text)
            End If

            updateBWDsgnBox()
            updateOSRDsgnBox()
            settings.FiltType = fType + 1
            updateFilterTypeButton(True)

        End With
    End Sub

    ''' <summary>
    ''' For each filter type, this sets the goal bandwidth by the same smaller-value rule as a list
    ''' click, stores the type, loads loop-filter parameters and runs the loop design through
    ''' PerformClick. It then restores the original filter type and leaves that type's listed
    ''' bandwidth in the goal box.
    ''' </summary>
    Private Sub DesignAllFiltsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignAllFiltsButton.Click
        'designs the loop for each filter type, then restores the selected filter type
        Dim i As Int16
        If Not settings.RecBW Or (optLBWkHz(0) = 0) Then Exit Sub
        Me.SuspendLayout()

        Dim oldType As Int16 = settings.FiltType

        For i = 1 To Val(My.Resources.MaxFilt)
            With BWfracnListView.Items(i - 1)

                'use the selected BW value
                If optLBWkHz(0) < optLBWkHz(i) Then
                    BWDsgnBox.Text = BWNoiseDsgnBox.Text
                Else
                    BWDsgnBox.Text = Trim(.SubItems(2).Text)
                End If
                updateBWDsgnBox()
                settings.FiltType = i
                stuffLFParams()
                ' PerformClick runs the design handler synchronously, so each type is designed
                ' before the loop moves to the next one.
                LoopDesignButton.PerformClick()
            End With

        Next
        settings.FiltType = oldType
        updateFilterTypeButton(True)
        'update settings in loop tab to these settings
        BWDsgnBox.Text = Trim(BWfracnListView.Items(oldType - 1).SubItems(2).Text)
        updateBWDsgnBox()
        Me.ResumeLayout()

    End Sub


#End Region

End Class
