Imports Cx = System.Numerics.Complex
Imports DRARETRA.settings
Imports DRARETRA.plotting

''' <summary>The rules the jobs rest on: divider choices, the frequency plan, register packing and
''' the plot arithmetic.</summary>
Public Class RuleTests

    <Fact>
    Public Sub BestChoicesPickTheFirstFittingEntryAndClampAtTheEnds()
        Dim dC As New devConst
        Assert.Equal(CByte(5), dC.bestBindex(40, 1))
        Assert.Equal(CByte(12), dC.bestBindex(40, 0))
        Assert.Equal(CByte(10), dC.bestBindex(250, 1))
        Assert.Equal(CByte(0), dC.bestFILTindex(60))
        Assert.Equal(CByte(1), dC.bestFILTindex(50))
        Assert.Equal(CByte(1), dC.bestFILTindex(20))
        Assert.Equal(CByte(3), dC.bestFILTindex(19.9))
        Assert.Equal(CByte(4), dC.bestLKWINintIndex(2))
        Assert.Equal(CByte(0), dC.bestLKWINintIndex(1000))
        Assert.Equal(CByte(1), dC.bestLKWINfracIndex(1000, 0))
        Assert.Equal(CByte(3), dC.bestLKWINfracIndex(1000, 1))
        Assert.Equal(CByte(7), dC.bestLKWINfracIndex(10, 1))
        Assert.Equal(CByte(0), dC.bestLDOVindex(34.3))
        Assert.Equal(CByte(2), dC.bestLDOVindex(50))
        Assert.Equal(CByte(4), dC.bestLDOVindex(100))
    End Sub

    ''' <summary>
    ''' A plan with Fref 100 MHz, R 2, N 49, NUM 65536 and O 2; with a denominator of 262144 the
    ''' fraction is 0.25.
    ''' </summary>
    Private Shared Function Plan(intn As Byte) As settingsClass
        Dim s As New settingsClass
        s.FrefMHz = 100
        s.R = 2
        s.N = 49
        s.NUM = 65536
        s.O = 2
        s.Bcount = 64
        s.FstepMHz = 0.001
        s.INTN = intn
        Return s
    End Function

    <Fact>
    Public Sub FractionalPlanAddsTheFractionAndStepsByFpfdOverDen()
        Dim s As settingsClass = Plan(0)
        ' Fpfd = 100 / 2 = 50, Fvco = 50 × 49.25 = 2462.5, Frf = 2462.5 / 2 = 1231.25, and the
        ' step is 50 / 262144 / 2.
        Assert.Equal(50D, s.CalcFpfdMHz)
        Assert.Equal(2462.5D, s.CalcFvcoMHz)
        Assert.Equal(1231.25D, s.CalcFrfMHz)
        Assert.Equal(25D / 262144D, s.CalcFstepMHz)
        Assert.Equal(50 / 64, s.CalcFcalMHz, 9)
        ' The requested 0.001 MHz is not a whole number of native steps, and the error is expected
        ' to be half a native step.
        Assert.Equal(0.5 * 25 / 262144, s.CalcFstepErrMHz, 12)
        Dim Nx As New complex, PFDx As New complex
        Call New plotFuncs().genPLLFuncs(Nx, PFDx, s)
        ' Nx holds the reciprocal of the full divide ratio, 49 + 0.25.
        Assert.Equal(1 / 49.25, Nx.Re, 12)
        s.FstepMHz = 25D / 262144D * 3
        Assert.Equal(0.0, s.CalcFstepErrMHz)
        Assert.Equal(3.0, CDbl(s.CalcNUMStep), 9)
        s.R = 4
        Assert.Equal(25D, s.CalcFpfdMHz)
        s.R = 0
        Assert.Equal(0D, s.CalcFpfdMHz)
    End Sub

    <Fact>
    Public Sub IntegerPlanIgnoresTheFraction()
        Dim s As settingsClass = Plan(1)
        ' In integer mode the fraction is dropped, so Fvco = 50 × 49 = 2450 and the step becomes
        ' Fpfd / O = 25.
        Assert.Equal(2450D, s.CalcFvcoMHz)
        Assert.Equal(25D, s.CalcFstepMHz)
        Assert.Equal(0D, s.CalcNUMStep)
    End Sub

    <Fact>
    Public Sub FractionToNumRoundsAndStaysInsideTheDenominator()
        Dim s As New settingsClass
        ' NUM is the fraction times 262144, so 0.5 gives 131072; 0 is raised to 1, 1.2 is held at
        ' 262143, and 1.6 / 262144 rounds to 2.
        Assert.Equal(131072UI, s(0.5D))
        Assert.Equal(1UI, s(0D))
        Assert.Equal(262143UI, s(1.2D))
        Assert.Equal(2UI, s(1.6D / 262144D))
        Assert.Equal(0.25D, s.CalcFracFromNUM(65536))
        Assert.Equal(0D, s.CalcFracFromNUM(262145))
    End Sub

    <Fact>
    Public Sub FieldSettersPackTheirBitsAndKeepTheRest()
        Dim chip As New Global.DRARETRA.DRARETRA
        chip.regs(10) = &H3
        ' NUM &H12345 spreads over registers 8 and 9 and the high nibble of 10: &H12, &H34, then 5
        ' beside the 3 already there, giving &H53.
        chip.NUM = &H12345
        Assert.Equal(CByte(&H12), chip.regs(8))
        Assert.Equal(CByte(&H34), chip.regs(9))
        Assert.Equal(CByte(&H53), chip.regs(10))
        Assert.Equal(&H12345UI, chip.NUM)
        chip.RD = 21
        chip.ND = &H2A5
        ' RD fills the top five bits of register 6 and ND's bits 9 and 8 fill the low bits, so 21
        ' << 3 Or (&H2A5 >> 8) = &HAA; ND's low byte goes in register 7.
        Assert.Equal(CByte(21 << 3 Or 2), chip.regs(6))
        Assert.Equal(CByte(&HA5), chip.regs(7))
        ' OD 8 and ABS43 4 are not taken and read 0, and NUM keeps &H12345.
        chip.OD = 8
        chip.ABS43 = 4
        chip.NUM = 262144
        Assert.Equal(CByte(0), chip.OD)
        Assert.Equal(CByte(0), chip.ABS43)
        Assert.Equal(&H12345UI, chip.NUM)
        chip.x(6) = 1
        Assert.Equal(CByte(&H40), chip.regs(1))
        ' STAT follows bit 6 of register 0: &H44 reads 1, while &H04 alone reads 0.
        chip.regs(0) = &H44
        Assert.Equal(CByte(1), chip.STAT)
        chip.regs(0) = &H4
        Assert.Equal(CByte(0), chip.STAT)
    End Sub

    <Fact>
    Public Sub PartIsSetOnlyWithoutCommunicationAndUnknownPartsReadAsError()
        Dim chip As New Global.DRARETRA.DRARETRA
        chip.PART = 3
        ' While communication is enabled, as on a new object, setting PART has no effect.
        Assert.Equal(CByte(0), chip.PART)
        chip.EnComm = False
        chip.PART = 3
        Assert.Equal(CByte(3), chip.PART)
        Assert.False(chip.partErr)
        chip.PART = 9
        Assert.Equal(CByte(0), chip.PART)
        Assert.True(chip.partErr)
    End Sub

    <Fact>
    Public Sub CalibrationFollowsCalWritesAndDividerChanges()
        Dim chip As New Global.DRARETRA.DRARETRA
        chip.CAL = 1
        ' Writing register 10 with CAL set marks the chip calibrated, and a later divider change
        ' clears that.
        Assert.Equal(0, chip.writeRegs(10, 10, False, False))
        Assert.True(chip.Calibrated)
        chip.ND = 100
        Assert.False(chip.Calibrated)
    End Sub

    <Fact>
    Public Sub TransfersOutsideTheRegisterRangesSendNothing()
        Dim chip As New Global.DRARETRA.DRARETRA
        chip.regs(34) = &H77
        chip.regs(20) = &H77
        Assert.Equal(0, chip.writeRegs(36, 34, False, False))
        Assert.Equal(0, chip.writeRegs(20, 25, False, False))
        Assert.Equal(0, chip.writeRegs(33, 31, False, False))
        Assert.Equal(0, chip.readRegs(20, 20, False, False))
        Assert.Equal(CByte(&H77), chip.regs(20))
        ' Register 34 reads 0 from the board, so none of the writes above, including 33 to 31,
        ' sent its &H77.
        Assert.Equal(0, chip.readRegs(34, 34, False, False))
        Assert.Equal(CByte(0), chip.regs(34))
        chip.EnComm = False
        chip.regs(34) = &H66
        Assert.Equal(0, chip.readRegs(34, 34, False, False))
        Assert.Equal(CByte(&H66), chip.regs(34))
    End Sub

    <Fact>
    Public Sub ComplexArithmeticKeepsRealAndImaginaryParts()
        Dim a As New complex, b As New complex
        a.put(1, 2)
        b.put(3, 4)
        ' (1 + 2i)(3 + 4i) = 3 + 4i + 6i − 8 = −5 + 10i, and dividing by 3 + 4i returns 1 + 2i.
        a.multiply(b)
        Assert.Equal(-5.0, a.Re)
        Assert.Equal(10.0, a.Im)
        a.divide(b)
        Assert.Equal(1.0, a.Re, 12)
        Assert.Equal(2.0, a.Im, 12)
        Dim r1 As New complex, r2 As New complex
        r1.put(100, 0)
        r2.put(100, 0)
        r1.parallel(r2)
        Assert.Equal(50.0, r1.Re, 12)
        Assert.Equal(100.0, r2.Re, 12)
        Dim zero As New complex
        a.divide(zero)
        Assert.Equal(1.0E+28, a.Re)
        zero.invert()
        Assert.Equal(0.0, zero.Mag)
        b.put(3, -4)
        Assert.Equal(5.0, b.Mag)
        ' Adding two equal powers of −100 dB gives −100 + 10·log10(2) ≈ −96.9897, and dB20 of 0 is
        ' held at −200.
        Assert.Equal(-96.9897, sumPowDB(-100, -100), 4)
        Assert.Equal(-200.0, dB20(0))
        Assert.Equal(-30.0, dB10(aLog10(-30)), 12)
    End Sub

    <Fact>
    Public Sub LoopFilterResponseMatchesItsNetwork()
        Dim funcs As New plotFuncs, f As New filtFunc
        Dim fp As filtSettings
        fp.FiltType = 1
        fp.RzOhms = 1000
        fp.CiNF = 10
        fp.CpNF = 1
        funcs.genLF2VCO_Func(f, fp, 50)
        Dim freq As Double = 20000
        Dim s As New Cx(0, 2 * Math.PI * freq)
        ' Type 1 network: Rz in series with Ci, all in parallel with Cp, with nF converted to
        ' farads.
        Dim z As Cx = 1 / (1 / (1000 + 1 / (s * 0.00000001)) + s * 0.000000001)
        ' The 50 passed in appears as 50·10^6 · 2π divided by s.
        Dim expected As Cx = z * 50000000.0 * 2 * Math.PI / s
        Dim got As complex = f.eval(freq)
        Assert.Equal(expected.Real, got.Re, 3)
        Assert.Equal(expected.Imaginary, got.Im, 3)
        fp.FiltType = 2
        fp.R1Ohms = 1000
        fp.C2NF = 1
        funcs.genLF2VCO_Func(f, fp, 50)
        ' Type 2 adds R1 in series and C2 across the output, which multiplies the type 1 impedance
        ' by z1 / (z1 + z2 + z34).
        Dim z1 As Cx = 1 / (s * 0.000000001), z2 As Cx = 1000, z34 As Cx = z
        expected = z1 * z34 / (z1 + z2 + z34) * 50000000.0 * 2 * Math.PI / s
        got = f.eval(freq)
        Assert.Equal(expected.Real, got.Re, 3)
        Assert.Equal(expected.Imaginary, got.Im, 3)
    End Sub

End Class
