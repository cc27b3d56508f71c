' Computes divider values O, R and N from the reference, step and RF frequency targets held in
' settings, designs loop filter component values, and handles the menu and button commands around
' them. findIntSettings chooses a solving path from the N_Lock, R_Lock and O_Lock flags, calls
' findR, findN and factors, reports problems through displayRError, and writes O, R and N back to
' settings. designLoopFilter fills one filtSettings record from the bandwidth, N, charge pump
' current and VCO gain. The Loop Design button sets SuspendEvents while controls are refreshed so
' change handlers do not react. The copy menu items move values in both directions between
' settings and the Regs6948 register object, then refresh the display.
#Region "Imports"

Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Ports
Imports System.IO.StringReader
Imports System.Math
Imports System.Convert
Imports System.Timers
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles
Imports DRARETRA.DRARETRA
Imports DRARETRA.LTCUSB

#End Region ' Imports

Partial Public Class Form48
    Inherits System.Windows.Forms.Form

#Region "PPL Parameters and Update"

    '-----------------------PPL Devices-----------------------

#Region "Calculations"

    ''' <summary>
    ''' Returns True when no usable R or N was found; in that case the stored settings value is kept
    ''' for the failed divider. O is ByRef and may be replaced by a better candidate, and an empty
    ''' Olist gets the current O added to it.
    ''' </summary>
    Private Function findIntSettings(ByRef O As Byte,
                                     ByRef Olist As List(Of Byte)) As Boolean
        'this function calculates Frf for currnet VCO Frequency (set)and Nlock status
        Regs6948.AutoRead = False 'turn auto read off to speedup device reading
        Dim Fsys As Double
        Dim FerrMin As Double
        Dim FstepErr As Double
        Dim FrfErr As Double
        Dim FrefMHz As Double
        Dim FpfdMHz As Double
        Dim FstepMHz As Double
        Dim R As Integer
        Dim N As Integer
        Dim Rold As Integer
        Dim temp As Double
        Dim Rfail As Boolean
        Dim part As Byte

        part = Me.Regs6948.PART

        Rfail = False

        With settings
            Fsys = 0
            'only solving for frf
            If .N_Lock = True And .R_Lock = False Then 'fix for autocalc with presets
                Fsys = CDbl(.FrfMHz) * O / .N
                R = findR(.FrefMHz, Fsys, .FstepMHz, FstepErr, O)
                displayRError(.FrefMHz, Fsys, .FstepMHz, FstepErr, O, R)
                If R <= 0 Then
                    Rfail = True
                    R = .R
                End If
                N = .N
                'solving for all
            ElseIf .N_Lock = True And .R_Lock = True Then
                N = .N
                FrefMHz = .FrefMHz
                FstepMHz = .FstepMHz
                Fsys = FrefMHz / .R
                If .O_Lock = False Then
                    FerrMin = 1000000000.0
                    For Each temp In Olist
                        FrfErr = Abs(Fsys * .N / temp - CDbl(.FrfMHz))
                        If FrfErr <= FerrMin Then
                            FerrMin = FrfErr
                            O = temp
                        End If
                    Next
                End If
                ' Since Fsys is Fref/.R, findR's rounding gives back .R, or its negation when out
                ' of range. The call mainly supplies FstepErr for the warning.
                R = findR(FrefMHz, Fsys, FstepMHz, FstepErr, O)
                displayRError(FrefMHz, Fsys, FstepMHz, FstepErr, O, R) 'warning message is invalid Fstep

            Else
                'solving for R
                If .R_Lock = True Then
                    ' findR is called only for the step error and message; R is then restored to
                    ' the locked value.
                    Fsys = CDbl(.FrefMHz) / .R
                    R = findR(.FrefMHz, Fsys, .FstepMHz, FstepErr, O)
                    displayRError(.FrefMHz, Fsys, .FstepMHz, FstepErr, O, R) 'warning message is invalid Fstep
                    R = .R

                Else 'solve for R and fix other settings
                    ' The loop below needs at least one candidate, so the current O becomes the
                    ' only one.
                    If Olist.Count = 0 Then
                        Olist.Add(O)
                    End If
                    ' A candidate is accepted if its step error is smaller than the previous pick,
                    ' or equal with a smaller R. If none qualifies, R stays 0 and is flagged as a
                    ' failure.
                    Rold = 0
                    FerrMin = 1000000000.0

                    For Each oTemp As Byte In Olist
                        ' Fpfd = 0 makes findR search the divisors of oTemp for the R whose step
                        ' lands closest to FstepMHz.
                        R = findR(.FrefMHz, 0, .FstepMHz, FstepErr, oTemp)
                        If R > 0 And (FstepErr < FerrMin Or (FstepErr = FerrMin And R < Rold)) Then
                            FerrMin = FstepErr
                            O = oTemp
                            Rold = R
                        End If
                    Next
                    ' If no candidate qualified, Rold is still 0 and FerrMin still holds the 1e9
                    ' start value, so displayRError reports that R was not found.
                    R = Rold
                    FstepErr = FerrMin
                    displayRError(.FrefMHz, Fsys, .FstepMHz, FstepErr, O, R) 'warning message is invalid Fstep
                    If R <= 0 Then
                        Rfail = True
                        R = .R
                    End If
                End If

                ' N is derived from the final R, so a failed R search falls back to settings.R
                ' here. For example Frf=1000, O=2, Fpfd=20 gives N=100; findN returns -1 when N is
                ' out of range, and the stored N is kept.
                FpfdMHz = CDbl(.FrefMHz) / R
                If Not .N_Lock Then
                    N = findN(.FrfMHz, FpfdMHz, O)
                    If N = -1 Then
                        Rfail = True
                        N = .N
                    End If
                Else
                    N = .N
                End If
            End If
            ' Every path reaches this write-back, with stored values already substituted wherever
            ' a search failed.
            .O = O
            .R = R
            .N = N
        End With
        Return Rfail
    End Function

    ''' <summary>
    ''' Lists, for each part index from op to o1, the VCO minimum and maximum divided by O=1 to 6. A
    ''' negative part covers every index from 0 to the MAXPART resource. For example a 3000–6000 MHz
    ''' range shows O = 2 as 1500.0 MHz to 3000.0 MHz.
    ''' </summary>
    Private Sub displayRFvsO(ByRef title As String, part As Short)
        Dim maxO As Short
        Dim maxF As Double
        Dim minF As Double
        Dim mf As String
        Dim o As Byte
        Dim op As Byte
        Dim dTitle As String
        Dim o1 As Byte
        If part < 0 Then
            op = 0
            o1 = Int(Val(My.Resources.MAXPART))
        Else
            op = part
            o1 = part
        End If
        If title <> "" Then
            ' A non-empty title is followed by a blank line before the list.
            dTitle = title & StrDup(2, ControlChars.NewLine)
        Else
            dTitle = ""
        End If
        mf = "Valid Frf values:" & StrDup(1, ControlChars.NewLine)
        For o = op To o1
            maxF = settings.VCOparams(o).FreqMaxMHz
            minF = settings.VCOparams(o).FreqMinMHz
            mf = mf & ControlChars.NewLine & dC.PARTID(o) & ""
            For maxO = 1 To 6
                mf = mf & ControlChars.NewLine & "O = " & Format(maxO, "#") & ":  " & Format(minF / maxO, "###0.0' MHz to '") & Format(maxF / maxO, "###0.0' MHz'")
            Next
            mf = mf & StrDup(1, ControlChars.NewLine)
        Next
        MsgBox(dTitle & mf)
    End Sub

    ''' <summary>
    ''' Returns R and sets FstepErr ByRef, using one of two modes. With Fpfd = 0 it tries each
    ''' divisor f of O from largest down, takes R = round(Fref/(Fstep*f)), and keeps the R whose
    ''' step Fref/(R*f) is closest to Fstep. With Fpfd given, R = round(Fref/Fpfd) and the step is
    ''' Fref/(R*O). An out-of-range R comes back negated.
    ''' </summary>
    Private Function findR(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef FstepErr As Double, ByRef O As Byte) As Integer
        Dim FstepErrTemp As Double
        Dim Rd As Integer
        Dim r As Integer
        Dim FstepFact As Integer
        Dim FstepCurrent As Double
        FstepErrTemp = 1000000000
        Rd = 0

        If Fpfd = 0 Then 'find R with minimum FstepErr
            ' The descending order lets the largest divisor win an exact match, which gives the
            ' smallest R. For example Fref=100, Fstep=1, O=4: f=4 gives R=25 with an exact step,
            ' so the loop stops before f=1 would give R=100.
            For Each FstepFact In factors(O, False)
                r = Int(Fref / Fstep / FstepFact + 0.5)
                FstepCurrent = Fref / (r * FstepFact)
                FstepErr = Abs(Fstep - FstepCurrent)
                If FstepErr < 0.000001 Then
                    Rd = r
                    FstepErrTemp = 0
                    Exit For
                Else
                    FstepErr = Abs(Fstep - FstepCurrent)
                    If FstepErr < FstepErrTemp Then
                        FstepErrTemp = FstepErr
                        Rd = r
                    End If
                End If
            Next
            r = Rd
            FstepErr = FstepErrTemp
        Else
            ' Adding 0.5 before Int rounds to the nearest whole R.
            r = Int(Fref / Fpfd + 0.5)
            FstepCurrent = Fref / (r * O)
            ' Mod on Doubles: the step counts as exact when Fstep is a whole multiple of the
            ' achieved step. For example Fstep=0.5 with an achieved 0.25 leaves remainder 0.
            If (Fstep Mod FstepCurrent) < 0.000001 Then
                FstepErr = 0
            Else
                FstepErr = Abs(Fstep - FstepCurrent)
            End If
        End If
        ' Negation keeps the rejected value recoverable: callers test R <= 0 for failure, and
        ' displayRError prints -R.
        If oobTest(r, (Val(My.Resources.Rmin)), (Val(My.Resources.Rmax))) Then
            r = -r 'flag R is oob negative rather than exceeding
        End If
        Return r

    End Function

    ''' <summary>
    ''' Returns every divisor of num, either ascending with 1 first or descending with 1 last. For
    ''' example factors(6, False) gives {6,3,2,1}. Any num of 1 or less, including 0 or a negative
    ''' value, yields just {1}.
    ''' </summary>
    Private Function factors(ByVal num As Integer, Optional ByVal ascending As Boolean = True) As List(Of Integer)
        Dim f As List(Of Integer)
        Dim i As Integer
        f = New List(Of Integer)

        If num > 1 Then
            If ascending Then
                f.Add(1)
                For i = 2 To num
                    If (num Mod i) = 0 Then f.Add(i)
                Next
            Else
                For i = num To 2 Step -1
                    If num Mod i = 0 Then f.Add(i)
                Next
                f.Add(1)
            End If
        Else
            f.Add(1)
        End If
        Return f

    End Function

    ''' <summary>
    ''' Shows at most one message box. When R &lt;= 0 it prints the rejected -R and the valid step
    ''' range, from Fref/(Rmax*O) in kHz to Fref/(Rmin*O) in MHz. Otherwise a nonzero FstepErr is
    ''' shown in kHz, and an exact solution shows nothing.
    ''' </summary>
    Private Sub displayRError(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef FstepErr As Double, ByRef O As Byte, ByRef R As Integer)
        Dim messtr0 As String
        Dim divider As Double
        divider = O
        If R <= 0 Then
            messtr0 = "Solution for R not found (R = " & Format(-R, "") & " not allowed)." & StrDup(2, ControlChars.NewLine) & "Try manually setting O or N." & StrDup(2, ControlChars.NewLine) & "Valid Fstep values with current O and N are from " & ControlChars.NewLine & Format(1000 * Fref / (My.Resources.Rmax * divider), "####0.0' kHz to '") & Format(Fref / (My.Resources.Rmin * divider), "##0.000' MHz'")
            MsgBox(messtr0)
        ElseIf FstepErr > 0 Then
            messtr0 = "Exact solution for Fstep not found." & StrDup(2, ControlChars.NewLine) & "Solution with smallest error used (Fstep Error = " & Format(FstepErr * 1000, "0.000 'kHz'") & ")."
            MsgBox(messtr0)
        End If
    End Sub

    ''' <summary>
    ''' N is Ftarg*O/Fpfd, rounded when IntN is True and truncated otherwise. For example 1006*1/10
    ''' = 100.6 gives 101 rounded and 100 truncated. An out-of-range N is reported and returned as
    ''' -1.
    ''' </summary>
    Private Function findN(ByRef Ftarg As Double, ByRef Fpfd As Double, ByRef O As Byte, Optional ByRef IntN As Boolean = True) As Integer
        Dim n As Integer
        Dim messtr0 As String

        If IntN Then
            n = Int(Ftarg * O / Fpfd + 0.5)
        Else
            n = Int(Ftarg * O / Fpfd)
        End If

        If oobTest(n, (Val(My.Resources.Nmin)), (Val(My.Resources.Nmax))) Then
            messtr0 = "Solution for N not found (N = " & Format(n, "") & " not allowed)." & StrDup(2, ControlChars.NewLine) & "Try manually setting O or R."
            MsgBox(messtr0)
            n = -1
        End If
        Return n

    End Function

    ''' <summary>
    ''' Scans O from Omax down to startO when IntN is 1, or upward otherwise. Each O whose Ftarg*O
    ''' passes oobTest against Flo..Fhi is collected into a new Olist, and the last hit is returned,
    ''' or 0 if there was none. For example Ftarg=1000 with a 2500–5500 range and Omax 6 collects
    ''' {5,4,3} and returns 3.
    ''' </summary>
    Private Function findO(ByRef Ftarg As Double, ByVal Flo As Double, ByVal Fhi As Double, Optional ByVal startO As Short = 1, Optional ByVal IntN As Byte = 1, Optional ByRef Olist As List(Of Byte) = Nothing) As Byte
        Dim Ostart As Short
        Dim Ostop As Short
        Dim Ostep As Short
        Dim o As Short
        Dim sl As New List(Of Byte)
        findO = 0
        If IntN = 1 Then
            Ostart = CInt(My.Resources.Omax) 'start with largest O 
            Ostop = startO
            Ostep = -1 ' decrementing
        Else
            Ostart = startO
            Ostop = CInt(My.Resources.Omax)
            Ostep = 1 'incrementing
        End If

        For o = Ostart To Ostop Step Ostep
            If Not oobTest(Ftarg * o, Flo, Fhi) Then
                findO = CType(o, Byte)
                sl.Add(CType(o, Byte))
            End If
        Next
        Olist = sl
        Return findO
    End Function

#End Region ' Calculations

#Region "Menu"

    ''' <summary>
    ''' optBWkHz(0) holds the thermal-noise optimum and entries 1 to MaxFilt hold the per-filter
    ''' fractional optima, so the array needs at least MaxFilt+1 elements. The fractional list
    ''' appears only when INTN is 0, and the last filter's line is dropped when its value is zero.
    ''' </summary>
    Private Sub displayBWBox(ByVal optBWkHz() As Double)
        'displays optBWPN AND OPTBWfrac in a message box that updates as selection combo box changes
        Dim iFilt As Integer
        Dim msgstr As String
        Dim maxFilt As Short

        maxFilt = CInt(Val(My.Resources.MaxFilt))

        ' The absolute maximum is CalcFpfdMHz*100 labelled in kHz, which is one tenth of the
        ' comparison frequency: 10 MHz shows as 1000.00 kHz.
        msgstr = StrDup(22, " ") & "Loop Bandwidth Report:" & ControlChars.NewLine & ControlChars.NewLine & "Specified Loop Bandwidth Goal = " & Format(settings.BWgoalKHz, "#####0.00 kHz") & ControlChars.NewLine & ControlChars.NewLine & "Absolute Maximum Loop Bandwidth = " & Format(CDbl(settings.CalcFpfdMHz) * 100, "#####0.00 kHz") & ControlChars.NewLine & ControlChars.NewLine

        ' A zero or negative thermal optimum is reported as exceeding 100 MHz.
        If optBWkHz(0) > 0.0 Then
            msgstr = msgstr & "Thermal Noise Optimized Loop Bandwidth = " & stringRound(optBWkHz(0), 3, False, False, False) & " kHz" & ControlChars.NewLine & ControlChars.NewLine
        Else
            msgstr = msgstr & "Thermal Noise Optimized Loop Bandwidth > 100 MHz!!!" & ControlChars.NewLine & ControlChars.NewLine
        End If
        If settings.INTN = 0 Then
            msgstr = msgstr & ControlChars.NewLine & "Fractional Noise Optimized Loop Bandwidths:" & ControlChars.NewLine & ControlChars.NewLine
            For iFilt = 1 To maxFilt
                If iFilt = maxFilt And optBWkHz(iFilt) = 0.0 Then Exit For
                msgstr = msgstr & "Filter " & Str(iFilt) & " = " & stringRound(optBWkHz(iFilt), 3, False, False, False) & " kHz" & ControlChars.NewLine
            Next
        End If

        MsgBox(msgstr)
    End Sub

#End Region ' Menu

#Region "Loop Filter Design"

    ''' <summary>
    ''' Rz = 2*pi*BW*N/(ICP*KVCO), with ICP converted from mA and KVCO from MHz/V, then divided by
    ''' 1.0001. For example BW=100000 Hz, N=100, ICP=1 mA and KVCO=10 MHz/V give about 6282 ohms.
    ''' The capacitor values that follow are scaled from Rz through the record's loop factors.
    ''' </summary>
    Private Sub designLoopFilter(ByVal BW As Double, ByRef FiltParams As settings.filtSettings, ByVal FiltType As Byte, Optional ByVal L1_Lock As Boolean = False)
        'design 1st, 2nd or 3rd order active filter
        Dim KVCOHz As Double
        Dim part As Short

        With settings
            Regs6948.AutoRead = False 'turn auto read off to speedup device reading
            part = Regs6948.PART
            KVCOHz = .CalcKvcoMHzV(part) * 1000000.0R

            FiltParams.BW = BW
            FiltParams.FiltType = FiltType
            FiltParams.RzOhms = 2 * PI * BW * .N / (.ICPmA * 0.001 * KVCOHz) / (1 + 0.0001)

            stringRound(FiltParams.RzOhms, 3, False, True, False)
            ' A non-positive Rz means no filter, so the capacitors are zeroed instead.
            If FiltParams.RzOhms > 0.0 Then
                FiltParams.C2NF = 0.0F
                FiltParams.R1Ohms = 0.0F

                ' The 1e-9 factor gives nanofarads. Ci puts the zero at BW/LoopFactZero, since
                ' 1/(2*pi*Rz*Ci) reduces to that, and Cp puts a pole at LoopFactP1*BW.
                FiltParams.CiNF = FiltParams.LoopFactZero / (2 * PI * BW * FiltParams.RzOhms * 0.000000001)
                FiltParams.CpNF = 1 / (FiltParams.LoopFactP1 * 2 * PI * BW * FiltParams.RzOhms * 0.000000001)

                '-------------------active filter types-----------------------

                If FiltParams.FiltType > 1 Then 'FiltType = 2,3,4
                    ' R1 scales from Rz, and C2 places a second pole at LoopFactP2*BW against R1.
                    FiltParams.R1Ohms = FiltParams.R1Fact * FiltParams.RzOhms
                    FiltParams.C2NF = 1 / (FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
                End If

                Select Case FiltType
                    Case 1 '1st or 2nd order Passive
                    Case 2 '2nd order Active
                        FiltParams.C2NF = 1 / (FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
                    Case 3, 4 'Separate 3rd order internal LC Filter
                        ' For types 3 and 4, C2 is further divided by QP2. Unless L1 is locked, L1
                        ' in microhenries resonates with C2 at LoopFactP2*BW: L = 1/(w^2*C), and
                        ' the nF and uH units give the 1e15 factor.
                        FiltParams.C2NF = 1 / (FiltParams.QP2 * FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
                        If Not L1_Lock Then FiltParams.L1UH = 1000000000000000 / ((FiltParams.LoopFactP2 * 2 * PI * BW) ^ 2 * FiltParams.C2NF)
                End Select

                ' Only type 4 keeps R2 and C3.
                If FiltType < 4 Then
                    FiltParams.R2Ohms = 0.0F
                    FiltParams.C3NF = 0.0F
                End If
            Else 'R1 = 0 Ohms = no filter, disregard everything else
                FiltParams.CiNF = 0.0F
                FiltParams.CpNF = 0.0F
                FiltParams.C2NF = 0.0F
                FiltParams.C3NF = 0.0F
            End If
        End With
    End Sub

#End Region ' Loop Filter Design

    ''' <summary>
    ''' The kHz goal becomes Hz, and the result goes into the FiltParams slot of the current filter
    ''' type. SuspendEvents stays True while controls are refilled so their change handlers do not
    ''' rerun the design. errorGoal is passed as its default 0.
    ''' </summary>
    Private Sub LoopDesignButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopDesignButton.Click
        Dim BW As Double
        Dim errorGoal As Double

        ToolStripStatusText.Text = "Designing Loop Filter..."

        With settings
            BW = .BWgoalKHz * 1000.0R
            designLoopFilter(BW, .FiltParams(.FiltType), .FiltType, .L1_Lock)
            SuspendEvents = True
            stuffLFParams()
            updateBWFreq(BW, errorGoal)
            checkBWFreq(0, 0)

            SuspendEvents = False
        End With

    End Sub

    ''' <summary>
    ''' Reads registers 0 to 14 first, so fields not set below keep their device values. It then
    ''' sets fixed control bits, copies the divider and loop settings, and writes registers 1 to 13
    ''' in one call.
    ''' </summary>
    Private Sub CopyLoopToSysMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLoopToSysMenuItem.Click
        With Regs6948

            .readRegs(0, 14, False, True)
            .AutoWrite = False
            .AutoRead = False
            .CPmid = 0
            .CPrst = 0
            .CPup = 0
            .CPdn = 0
            .OMUTE = 0
            .BST = 1
            .LKCT = 1
            .RFO = 3
            .AUTORST = 1

            ' These calibration bits are set only when is48 is True.
            If is48 Then
                .ALCCAL = 1
                .ALCULOK = 1
                .MTCAL = 1
                .AUTOCAL = 1 'default
            End If

            ' CType raises OverflowException if settings.N exceeds the UShort range or settings.R
            ' the Byte range, before anything is written.
            .ND = CType(settings.N, UShort)

            .NUM = settings.NUM
            .SEED = settings.SEED
            .RD = CType(settings.R, Byte)
            .OD = settings.O
            .FILT = settings.FILT
            .BD = settings.B
            .CP = settings.CP
            .LKWIN = settings.LKWIN
            .LDOEN = settings.LDOEN
            .LDOV = settings.LDOV
            .INTN = settings.INTN
            .DITHEN = settings.DITHEN
            .CPLE = settings.CPLE

            ' CPinv is 1 only for the MaxFilt filter type.
            If settings.FiltType = CInt(My.Resources.MaxFilt) Then
                .CPinv = 1
            Else
                .CPinv = 0
            End If

            ' Records the reference used for the device so CopySysToLoop can restore it into
            ' FrefMHz.
            settings.FrefSysMHz = CDbl(settings.FrefMHz)

            .writeRegs(1, 13, False, True)
            updateCommBox()
            updatePartChange()

        End With
    End Sub

    ''' <summary>
    ''' Copies the current Regs6948 field values back into settings without reading the device
    ''' first. Filter type and CPinv are not copied back.
    ''' </summary>
    Private Sub CopySysToLoopMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySysToLoopMenuItem.Click
        With Regs6948
            settings.N = .ND
            settings.NUM = .NUM
            settings.SEED = .SEED
            settings.INTN = .INTN
            settings.DITHEN = .DITHEN
            settings.LDOV = .LDOV
            settings.LDOEN = .LDOEN
            settings.R = .RD
            settings.O = .OD
            settings.FILT = .FILT
            settings.B = .BD
            settings.CP = .CP
            settings.CPLE = .CPLE
            settings.LKWIN = .LKWIN
            settings.FrefMHz = settings.FrefSysMHz
        End With
        updatePartChange()
    End Sub

    ''' <summary>
    ''' Renders the chart as a BMP into memory and replaces the clipboard contents with it.
    ''' </summary>
    Private Sub CopyPlotMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlotMenuItem.Click
        Dim chart1bmp As Bitmap
        Dim rec As Rectangle
        Dim ChartStream As New MemoryStream

        rec = Me.LoopDesignSimTab.TabPages(1).ClientRectangle
        plotChart1.SaveImage(ChartStream, ImageFormat.Bmp)
        ' SaveImage leaves the stream at its end, so it is rewound before the Bitmap reads it.
        ChartStream.Position = 0
        chart1bmp = New Bitmap(ChartStream)
        Clipboard.Clear()
        Clipboard.SetImage(chart1bmp)

    End Sub

    ''' <summary>
    ''' Unchecking also clears the suggestion boxes through updateBWSuggestionDsgnBoxes(False).
    ''' </summary>
    Private Sub RecommendBWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecommendBWToolStripMenuItem.Click
        settings.RecBW = RecommendBWToolStripMenuItem.Checked
        If Not settings.RecBW Then updateBWSuggestionDsgnBoxes(False)
    End Sub

    ''' <summary>
    ''' Sets the menu check from settings, the reverse of the click handler above.
    ''' </summary>
    Private Sub updateRecBWMenu()
        RecommendBWToolStripMenuItem.Checked = settings.RecBW
    End Sub

    ''' <summary>
    ''' Turning alerts off deactivates ToolTipCPActive, but turning them back on does not reactivate
    ''' it here.
    ''' </summary>
    Private Sub EnableAlertsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAlertsToolStripMenuItem.Click
        settings.EnAlerts = EnableAlertsToolStripMenuItem.Checked
        If Not settings.EnAlerts Then
            ToolTipCPActive.Active = False
        End If
    End Sub

    Private Sub updateEnAlertsMenu()
        EnableAlertsToolStripMenuItem.Checked = settings.EnAlerts
    End Sub

    Private Sub HelpMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        ' The relative help file name is resolved by Help.ShowHelp, not combined with the startup
        ' path the way the PDFs below are.
        Help.ShowHelp(Me, "FracNWizard.chm")
    End Sub

    Private Sub TroubleshootMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles TroubleshootMenuItem.Click

        TroubleshootDialog.Show()

    End Sub

    ''' <summary>
    ''' Opens the PDF beside the executable with its default handler through Process.Start. A
    ''' missing file is reported with the full path that was searched.
    ''' </summary>
    Private Sub OBDEREN6947QSGMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles OBDEREN6947QSGMenuItem.Click

        Dim FilePath As String
        Dim filename As String
        filename = "dc1846.pdf"

        FilePath = My.Computer.FileSystem.CombinePath(Application.StartupPath, filename)

        If My.Computer.FileSystem.FileExists(FilePath) Then
            System.Diagnostics.Process.Start(FilePath)
        Else
            MsgBox(filename & " not found in" & ControlChars.NewLine & FilePath, MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub DRARETRAQSGMenuItem_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles DRARETRAQSGMenuItem.Click

        Dim FilePath As String
        Dim filename As String
        filename = "dc1959.pdf"

        FilePath = My.Computer.FileSystem.CombinePath(Application.StartupPath, filename)

        If My.Computer.FileSystem.FileExists(FilePath) Then
            System.Diagnostics.Process.Start(FilePath)
        Else
            MsgBox(filename & " not found in" & ControlChars.NewLine & FilePath, MsgBoxStyle.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Starts the updater from the application folder, with the same missing-file message as the
    ''' PDF items.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click


        Dim FilePath As String
        Dim filename As String
        filename = "FracNWizardUpdater.exe"

        FilePath = My.Computer.FileSystem.CombinePath(Application.StartupPath, filename)

        If My.Computer.FileSystem.FileExists(FilePath) Then
            System.Diagnostics.Process.Start(FilePath)
        Else
            MsgBox(filename & " not found in" & ControlChars.NewLine & FilePath, MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so only the newly checked button
    ''' updates FiltType. All four handlers ignore changes while SuspendEvents is set.
    ''' </summary>
    Private Sub FilterType4Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType4Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType4Button.Checked Then
            settings.FiltType = 4
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType3Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType3Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType3Button.Checked Then
            settings.FiltType = 3
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType2Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType2Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType2Button.Checked Then
            settings.FiltType = 2
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType1Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType1Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType1Button.Checked Then
            settings.FiltType = 1
            updateFilterTypeButton(False)
        End If
    End Sub

    ''' <summary>
    ''' When getSettings is True the radio buttons are synced from settings. On is48 the type-4
    ''' button is disabled and a MaxFilt type steps down by one. filterTypeButtons is indexed by
    ''' FiltType-1, so types 1 to 4 map to indices 0 to 3. Controls are refreshed unless events are
    ''' suspended.
    ''' </summary>
    Private Sub updateFilterTypeButton(Optional ByVal getSettings As Object = False)

        If CBool(getSettings) Then
            If is48 Then
                FilterType4Button.Enabled = False
                If settings.FiltType = CInt(My.Resources.MaxFilt) Then
                    settings.FiltType = settings.FiltType - 1
                End If
            Else
                FilterType4Button.Enabled = True
            End If
            filterTypeButtons(settings.FiltType - 1).Checked = True
        End If

        If Not SuspendEvents Then
            stuffLFParams()
            updateBWFreq(0, 0)
        End If

    End Sub

#End Region '---------------internal functions------------ ITEM

End Class
