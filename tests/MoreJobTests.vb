Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The rest of the program's jobs, from its main window.</summary>
Public Class MoreJobTests

    <Fact>
    Public Sub RegistersWrittenOverTheWrapReadBack()
        Dim chip As New Global.DRARETRA.DRARETRA
        ' Registers 12 to 14, then 0 to 2, in the order that a wrapping transfer from 12 to 2
        ' visits them.
        Dim order As Byte() = {12, 13, 14, 0, 1, 2}
        For i As Integer = 0 To order.Length - 1
            chip.regs(order(i)) = CByte(&H30 + i)
        Next
        chip.regs(33) = &H5A
        chip.regs(34) = &H3C
        ' A start above the end wraps past 14 back to 0, and a result of 0 means success.
        Assert.Equal(0, chip.writeRegs(12, 2, False, False))
        Assert.Equal(0, chip.writeRegs(33, 34, False, False))
        ' The array is zeroed so that every value seen next must have come back from the board.
        For Each r As Byte In order.Concat(New Byte() {33, 34})
            chip.regs(r) = 0
        Next
        ' Reading the same registers in plain ascending ranges proves that the wrapped write
        ' reached each of them.
        Assert.Equal(0, chip.readRegs(0, 2, False, False))
        Assert.Equal(0, chip.readRegs(12, 14, False, False))
        Assert.Equal(0, chip.readRegs(33, 34, False, False))
        For i As Integer = 0 To order.Length - 1
            Assert.Equal(CByte(&H30 + i), chip.regs(order(i)))
            chip.regs(order(i)) = 0
        Next
        ' The wrapped read from 12 to 2 must bring back the same six values.
        Assert.Equal(0, chip.readRegs(12, 2, False, False))
        For i As Integer = 0 To order.Length - 1
            Assert.Equal(CByte(&H30 + i), chip.regs(order(i)))
        Next
        ' Registers 33 and 34 were not zeroed again, so these are the values brought back by the
        ' read of 33 to 34 above.
        Assert.Equal(CByte(&H5A), chip.regs(33))
        Assert.Equal(CByte(&H3C), chip.regs(34))
    End Sub

    <Fact>
    Public Sub ClickOnACurveShowsItsPoint()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
                   f.OpenLoopButton.Checked = True
                   UI.Press(f.PlotButton)
                   Dim chart As Chart = f.plotChart1
                   Assert.InRange(chart.Series(1).Points(0).YValues(0), -180.0, -170.0)
                   Dim hit As Point = Point.Empty
                   ' Scans one column, a third of the way across, from the top down for the first
                   ' pixel that HitTest reports as a data point; if none is found, the test fails
                   ' below.
                   For y As Integer = 0 To chart.Height - 1
                       If chart.HitTest(chart.Width \ 3, y).ChartElementType = ChartElementType.DataPoint Then hit = New Point(chart.Width \ 3, y) : Exit For
                   Next
                   Assert.NotEqual(Point.Empty, hit)
                   ' The click arrives through the chart's protected OnMouseClick at that pixel,
                   ' as a user click would.
                   UI.Raise(chart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, hit.X, hit.Y, 0))
                   Dim note = CType(chart.Annotations("pointText"), TextAnnotation)
                   Assert.True(note.Visible)
                   ' The chart's "pointText" annotation must be shown, with the point written as
                   ' "(x, y)".
                   Assert.Matches("^\(.+, .+\)$", note.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoopFilterDesignFillsTheComponents()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.DefaultDesign(f)
                   f.FilterType3Button.Checked = True
                   ' RzOhms is zeroed so that a positive value afterwards shows the design ran.
                   f.settings.FiltParams(3).RzOhms = 0
                   UI.Press(f.LoopDesignButton)
                   With f.settings.FiltParams(3)
                       Assert.True(.RzOhms > 0 And .CiNF > 0 And .CpNF > 0 And .R1Ohms > 0 And .C2NF > 0 And .L1UH > 0)
                       ' The two differ by a factor of 1000, because the goal is given in kHz.
                       Assert.Equal(f.settings.BWgoalKHz * 1000, .BW)
                   End With
                   Assert.NotEqual("", f.L1DsgnBox.Text)
                   For t As Integer = 1 To 4
                       ' All four filter types are cleared so that Design All must fill each one,
                       ' and each keeps its own type number.
                       f.settings.FiltParams(t).RzOhms = 0
                   Next
                   UI.Press(f.DesignAllFiltsButton)
                   For t As Integer = 1 To 4
                       Assert.Equal(CByte(t), f.settings.FiltParams(t).FiltType)
                       Assert.True(f.settings.FiltParams(t).RzOhms > 0)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportedReferenceNoiseIsPlottedAndABadFileIsRefused()
        Dim f As Form48 = UI.Main
        Dim good As String = Path.GetTempFileName(), bad As String = Path.GetTempFileName()
        ' The good file mixes a comment line with comma, space and tab separators, and all of them
        ' must parse.
        File.WriteAllText(good, "# offset (Hz), noise (dBc/Hz)" & vbLf & "100, -100" & vbLf & "1000 -110" & vbLf & "10000" & vbTab & "-120" & vbLf & "100000, -130" & vbLf)
        ' The offsets are 100, 1000, 500, so the third point, index 2, goes back down.
        File.WriteAllText(bad, "100, -90" & vbLf & "1000, -95" & vbLf & "500, -99" & vbLf)
        Dim early As String = Path.GetTempFileName(), broken As String = Path.GetTempFileName()
        ' Here the second point, index 1, is lower than the first.
        File.WriteAllText(early, "1000, -90" & vbLf & "100, -95" & vbLf)
        ' The unclosed quote before -95 makes that line unreadable.
        File.WriteAllText(broken, "100, -90" & vbLf & "1000, ""-95" & vbLf)
        UI.Run(Sub()
                   Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
                   f.OpenFileDialog2.FileName = good
                   ' loadNoiseData returns False on success and True when it refuses a file.
                   Assert.False(Global.DRARETRA.settings.loadNoiseData(f.OpenFileDialog2, f.settings, 0))
                   f.settings.UseRefNoise = True
                   ' Eleven log-spaced points; the first and last plotted values, -110 and -120,
                   ' are the file's values at 1000 and 10000 Hz.
                   f.settings.GraphStart = 1
                   f.settings.GraphStop = 0.01
                   f.settings.GraphPoints = 11
                   f.settings.GraphLogX = True
                   Dim plotted = Global.DRARETRA.plotting.plotRefNoise(Nothing, f.settings, False)
                   Assert.Equal(-110, plotted.yVals(0)(0), 6)
                   Assert.Equal(-120, plotted.yVals(0)(10), 6)
               End Sub)
        Dim said = UI.Said(Sub()
                               f.OpenFileDialog2.FileName = bad
                               Assert.True(Global.DRARETRA.settings.loadNoiseData(f.OpenFileDialog2, f.settings, 0))
                               ' The refused file leaves the earlier data in place: -100 is the
                               ' good file's first value, while the bad file starts at -90.
                               Assert.Equal(-100, f.settings.RefNoise.yVals(0)(0))
                               f.OpenFileDialog2.FileName = early
                               Assert.True(Global.DRARETRA.settings.loadNoiseData(f.OpenFileDialog2, f.settings, 0))
                               f.OpenFileDialog2.FileName = broken
                               Assert.True(Global.DRARETRA.settings.loadNoiseData(f.OpenFileDialog2, f.settings, 0))
                           End Sub)
        ' Each refusal shows a message box, which the UI timer answered and recorded.
        Assert.Contains("X-value not in increasing order at point 2" & vbCrLf & "Exiting ...", said)
        Assert.Contains("X-value not in increasing order at point 1" & vbCrLf & "Exiting ...", said)
        Assert.Contains(said, Function(m) m.StartsWith("Unable to read line"))
        File.Delete(good)
        File.Delete(bad)
        File.Delete(early)
        File.Delete(broken)
    End Sub

    <Fact>
    Public Sub TotalNoiseAndRegistersAreExported()
        Dim f As Form48 = UI.Main
        Dim noise As String = Path.GetTempFileName(), regs As String = Path.GetTempFileName()
        UI.Run(Sub()
                   Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
                   f.settings.GraphPoints = 25
                   f.SaveFileDialog2.FileName = noise
                   Global.DRARETRA.settings.saveNoiseData(f.SaveFileDialog2, f.settings, 2)
                   f.SaveFileDialog3.FileName = regs
                   f.Regs6948.AutoRead = False
                   f.Regs6948.regs(7) = &H31
                   Global.DRARETRA.settings.saveRegVals(f.SaveFileDialog3, f.Regs6948)
               End Sub)
        Dim lines = File.ReadAllLines(noise)
        ' Every non-comment line is one of the 25 graph points.
        Assert.Equal(25, lines.Count(Function(l) Not l.StartsWith("#")))
        ' Trim drops a byte order mark, U+FEFF, in case the file was written with one.
        Assert.Equal("#   Output Phase Noise Summary", lines.First().Trim(ChrW(&HFEFF), " "c))
        Assert.Contains("# Total", lines)
        ' Data lines hold an X value and a negative noise value separated by a tab.
        Assert.Matches("^-?[0-9.]+\t-[0-9.]+$", lines.Last())
        Dim regLines = File.ReadAllLines(regs)
        ' Register lines put a space before the tab, and 15 such lines are expected.
        Assert.Contains("0x07 " & vbTab & "0x31", regLines)
        Assert.Equal(15, regLines.Count(Function(l) l.StartsWith("0x") And l.Contains(vbTab)))
        File.Delete(noise)
        File.Delete(regs)
    End Sub

    <Fact>
    Public Sub LoopDesignCopiesToTheChipAndBack()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.DefaultDesign(f)
                   f.Regs6948.AutoWrite = True
                   f.Regs6948.RD = 9
                   f.Regs6948.ND = 200
                   f.Regs6948.NUM = 7
                   f.Regs6948.OD = 6
                   f.Regs6948.AutoWrite = False
                   ' Copying the loop design to the chip must overwrite the 9, 200, 7 and 6 just
                   ' placed there; the read of 0 to 14 then brings back what the board holds.
                   f.CopyLoopToSysMenuItem.PerformClick()
                   f.Regs6948.AutoRead = False
                   f.Regs6948.readRegs(0, 14, False, False)
                   With f.settings
                       Assert.Equal(.R, CUInt(f.Regs6948.RD))
                       Assert.Equal(.N, CUInt(f.Regs6948.ND))
                       Assert.Equal(.NUM, f.Regs6948.NUM)
                       Assert.Equal(.O, f.Regs6948.OD)
                   End With
                   f.Regs6948.AutoWrite = True
                   f.Regs6948.RD = 5
                   f.Regs6948.ND = 123
                   f.Regs6948.AutoWrite = False
                   ' The reverse copy pulls the chip's dividers into the design settings.
                   f.CopySysToLoopMenuItem.PerformClick()
                   Assert.Equal(5UI, f.settings.R)
                   Assert.Equal(123UI, f.settings.N)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsCopyThePlotAndSwitchRecommendationsAndAlerts()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.DefaultDesign(f)
                   UI.Press(f.PlotButton)
                   ' Cleared first so that only the copy can leave an image there.
                   Clipboard.Clear()
                   f.CopyPlotMenuItem.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   ' Each menu click toggles its option, so this first pair turns both off; with
                   ' recommendations off, the bandwidth box reads NA.
                   f.RecommendBWToolStripMenuItem.PerformClick()
                   f.EnableAlertsToolStripMenuItem.PerformClick()
                   Assert.False(f.settings.RecBW)
                   Assert.False(f.settings.EnAlerts)
                   Assert.Equal("NA", f.BWNoiseDsgnBox.Text)
                   f.RecommendBWToolStripMenuItem.PerformClick()
                   f.EnableAlertsToolStripMenuItem.PerformClick()
                   Assert.True(f.settings.RecBW And f.settings.EnAlerts)
               End Sub)
    End Sub

    <Fact>
    Public Sub PartChangesOnlyWithCommunicationDisabled()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.Reach(f.PartBox)
                   ' PART accepts changes only while communication is disabled, so the part menu
                   ' takes effect only after this.
                   f.DisableToolStripMenuItem.PerformClick()
                   f.ToolStripPart482.PerformClick()
                   f.Regs6948.AutoRead = False
                   Assert.Equal(CByte(2), f.Regs6948.PART)
                   Assert.Equal("DRARETRA-2", f.ToolStripPartLabel.Text)
                   ' With communication off, reading register 14 succeeds but leaves the chosen
                   ' part at 2.
                   Assert.Equal(0, f.Regs6948.readRegs(14, 14, False, False))
                   Assert.Equal(CByte(2), f.Regs6948.PART)
                   f.EnableToolStripMenuItem.PerformClick()
                   ' Back on, the board's register 14 holds part 1 in its low four bits, and
                   ' picking another part is then ignored.
                   Assert.Equal(CByte(1), CByte(UI.ChipReg(f, 14) And &HF))
                   f.ToolStripPart483.PerformClick()
                   Assert.Equal(CByte(1), f.Regs6948.PART)
                   f.DC590MenuItem0.PerformClick()
                   Assert.True(f.DC590MenuItem0.Checked)
                   Assert.Contains("OBDEREN6947", f.DC590MenuItem0.Text)
                   Assert.False(f.DC590MenuItem1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TroubleshootChecksEachRowAndStopsAtAPowerDown()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.DefaultDesign(f)
                   f.CopyLoopToSysMenuItem.PerformClick()
                   f.TroubleshootMenuItem.PerformClick()
                   Dim d = Global.DRARETRA.My.MyProject.Forms.TroubleshootDialog
                   d.StartButton.PerformClick()
                   For Each box In {d.commBox1, d.commBox2, d.commBox3, d.commBox4, d.commBox5, d.freqBox1, d.freqBox2, d.pdBox1}
                       Assert.StartsWith("OK.", box.Text)
                   Next
                   Assert.NotEqual("", d.fracnBox1.Text)
                   ' PDOUT is set with AutoWrite on for the second run and cleared again before
                   ' the asserts, so the shared form is left powered up.
                   f.Regs6948.AutoWrite = True
                   f.Regs6948.PDOUT = 1
                   d.StartButton.PerformClick()
                   f.Regs6948.PDOUT = 0
                   f.Regs6948.AutoWrite = False
                   Assert.Equal("Output powered down. Clear PDOUT bit.", d.pdBox1.Text)
                   ' The empty PLL row shows that the check stops at the power-down row.
                   Assert.Equal("", d.pllBox1.Text)
                   d.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuSaysWhatIsMissingAndShowsTheAboutBox()
        Dim f As Form48 = UI.Main
        Dim said = UI.Said(Sub()
                               f.DRARETRAQSGMenuItem.PerformClick()
                               f.AboutToolStripMenuItem.PerformClick()
                               Dim about = Global.DRARETRA.My.MyProject.Forms.AboutBox1
                               ' The About box is shown modelessly: it is still visible here, and
                               ' it adds no message.
                               Assert.True(about.Visible)
                               Assert.StartsWith("About ", about.Text)
                               about.Close()
                           End Sub)
        Assert.StartsWith("dc1959.pdf not found in", said.Single())
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsTheForm()
        Dim f As Form48 = UI.Main
        Dim said = UI.Said(Sub() f.PrintPreviewToolStripMenuItem.PerformClick())
        ' The preview window opens modally, and the UI timer records it by its text or type name
        ' and then closes it.
        Assert.Contains("PrintPreviewDialog", said)
    End Sub

End Class
