''' <summary>The jobs of the program, each run from its main window as the program makes it.</summary>
Public Class JobTests

    <Fact>
    Public Sub StartFindsTheBoardAndReadsTheRegisters()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   Assert.Equal(0L, f.status)
                   Assert.Equal("Initialized.  DC590 found.  OBDEREN694x found.", UI.StartStatus)
                   f.Regs6948.AutoRead = False
                   Assert.Equal(CByte(&H11), f.Regs6948.regs(14))
               End Sub)
        Assert.Contains("A DC590 and OBDEREN694x were found!", UI.Messages)
    End Sub

    <Fact>
    Public Sub SystemTabControlsWriteTheirFieldsToTheChip()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.Reach(f.PDOUTBox)
                   ' Setting False first makes the change to True a real change, so the handler
                   ' runs even if the box was already checked.
                   f.PDOUTBox.Checked = False
                   f.PDOUTBox.Checked = True
                   ' The mask &H10 keeps only bit 4 of register 2, so other bits of that register
                   ' cannot affect the check; the next step expects that bit to clear again.
                   Assert.Equal(&H10, UI.ChipReg(f, 2) And &H10)
                   f.PDOUTBox.Checked = False
                   Assert.Equal(0, UI.ChipReg(f, 2) And &H10)
                   f.CPBox.SelectedIndex = 3
                   ' Only the low three bits of register 12 are compared (And 7), and they are
                   ' expected to hold the selected index, 3.
                   Assert.Equal(3, UI.ChipReg(f, 12) And 7)
                   ' The box is emptied first so the "1" asserted below can only come from the
                   ' refresh press.
                   f.StatBox.Text = ""
                   UI.Press(f.RefreshStatButton)
                   Assert.Equal("Status Updated...", f.ToolStripStatusText.Text)
                   Assert.Equal("1", f.StatBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisterBoxValueIsWrittenAndReadBack()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   UI.Reach(f.TBR5)
                   ' Hex mode makes "A5" be taken as the hex byte &HA5, and the read back is
                   ' expected to show it in the same form.
                   f.HexButton.Checked = True
                   f.TBR5.Text = "A5"
                   UI.Press(f.Wr05Button)
                   ' Clearing the box means the read button has to refill it for the next
                   ' assertion to pass.
                   f.TBR5.Text = ""
                   UI.Press(f.Rd05Button)
                   Assert.Equal("A5", f.TBR5.Text)
                   Assert.Equal(&HA5, UI.ChipReg(f, 5))
                   ' OnClick is raised directly rather than clicked. Register 5 is expected to go
                   ' from &HA5 (1010 0101) to &HA1 (1010 0001), so bit 2 is cleared and the other
                   ' bits are kept.
                   UI.Raise(f.BB052, "OnClick", EventArgs.Empty)
                   Assert.Equal(&HA1, UI.ChipReg(f, 5))
                   f.PartBox.Text = ""
                   UI.Press(f.Rd0EButton)
                   Assert.Equal("DRARETRA-1", f.PartBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SuggestFindsDividersForTheDefaultDesign()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   ' Settings are reset to their defaults before the values are fixed, so the
                   ' press starts from a known design.
                   Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
                   UI.Reach(f.SuggestButton)
                   f.settings.R = 7
                   f.settings.N = 300
                   f.settings.NUM = 5
                   f.settings.O = 5
                   UI.Press(f.SuggestButton)
                   With f.settings
                       ' The value is recomputed from what the press left in settings. For
                       ' example, FrefMHz 100, R 2, N 30, NUM/DEN 0.5 and O 3 give 100 / 2 * 30.5
                       ' / 3 ≈ 508.33, and this must lie within one FstepMHz of FrfMHz.
                       Dim frf As Double = CDbl(.FrefMHz) / .R * (.N + .NUM / .DEN) / .O
                       Assert.InRange(frf, CDbl(.FrfMHz - .FstepMHz), CDbl(.FrfMHz + .FstepMHz))
                       Assert.Equal(.R, CUInt(Val(f.RDsgnBox.Text)))
                       Assert.Equal(.N, CUInt(Val(f.NDsgnBox.Text)))
                       Assert.Equal(.NUM, CUInt(Val(f.NUMDsgnBox.Text)))
                       Assert.Equal(.O, CByte(Val(f.ODsgnBox.Text)))
                       ' A second press runs with INTN locked at 1, a step of 0.1 and R preset to
                       ' 7; the assertion after it expects R still to be 7.
                       .INTN = 1
                       .INTN_Lock = True
                       .FstepMHz = 0.1
                       .R = 7
                   End With
                   UI.Press(f.SuggestButton)
                   Assert.Equal(7UI, f.settings.R)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadBackAndReachTheChip()
        Dim f As Form48 = UI.Main
        Dim saved As String = Path.GetTempFileName()
        UI.Run(Sub()
                   UI.DefaultDesign(f)
                   f.CopyLoopToSysMenuItem.PerformClick()
                   f.SaveFileDialog1.FileName = saved
                   Global.DRARETRA.settings.saveSettingsToFile(f.SaveFileDialog1, f.settings, f.Regs6948)
                   Dim savedR As UInteger = f.settings.R
                   Dim savedReg6 As Byte = f.Regs6948.regs(6)
                   ' Both the setting and register 6 (bit 3 flipped) are changed, and the register
                   ' is written out, so the load below has to restore both from the file.
                   f.settings.R = savedR + 1UI
                   f.Regs6948.regs(6) = CByte(savedReg6 Xor &H8)
                   f.Regs6948.writeRegs(6, 6, False, False)
                   f.OpenFileDialog1.FileName = saved
                   ' Raising OnFileOk acts as if the file had been chosen, without showing the
                   ' dialog.
                   UI.Raise(f.OpenFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
                   Assert.Equal(savedR, f.settings.R)
                   Assert.Equal(savedReg6, UI.ChipReg(f, 6))
                   ' The saved file is overwritten with a binary-formatted object of a type the
                   ' program does not save.
                   Using other As New FileStream(saved, FileMode.Create)
                       Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                       formatter.Serialize(other, New OtherProgramsRecord)
                   End Using
                   ' Made is Shared, so it is reset here to keep an earlier load from deciding the
                   ' result.
                   OtherProgramsRecord.Made = False
                   ' The count is taken now so that only messages shown by this load are searched.
                   Dim shown As Integer = UI.Messages.Count
                   UI.Raise(f.OpenFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
                   Assert.False(OtherProgramsRecord.Made)
                   Assert.Contains("Unable to open file for reading...", UI.Messages.Skip(shown))
                   Assert.Equal(savedR, f.settings.R)
               End Sub)
        File.Delete(saved)
    End Sub

    ''' <summary>A file of another program's own type, whose code must not run when it is loaded.</summary>
    <Serializable>
    Public Class OtherProgramsRecord
        Public Shared Made As Boolean
        ''' <summary>
        ''' The formatter calls this method after rebuilding an object of this type, so Made becomes
        ''' True if the loader deserializes it.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized>
        Private Sub Loaded(context As Runtime.Serialization.StreamingContext)
            Made = True
        End Sub
    End Class

    <Fact>
    Public Sub TotalNoisePlotFillsTheChartWithinItsAxis()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
                   f.settings.GraphPoints = 120
                   Global.DRARETRA.plotting.plotTotalNoise(f.plotChart1, f.settings, f.Regs6948.PART, True)
                   Dim y = f.plotChart1.ChartAreas(0).AxisY
                   ' Each of the first four series must have exactly GraphPoints points, and every
                   ' value must be finite.
                   For n As Integer = 0 To 3
                       Dim s = f.plotChart1.Series(n)
                       Assert.Equal(120, s.Points.Count)
                       For Each p In s.Points
                           Assert.False(Double.IsNaN(p.YValues(0)) Or Double.IsInfinity(p.YValues(0)))
                           ' Only series 0 is required to stay within the Y axis minimum and
                           ' maximum.
                           If n = 0 Then Assert.InRange(p.YValues(0), y.Minimum, y.Maximum)
                       Next
                   Next
               End Sub)
    End Sub

End Class
