' Computes and charts PLL loop responses and phase noise. plotData holds one offset-frequency
' array and several y series; complex, xFunc and filtFunc supply in-place complex arithmetic,
' rational transfer functions in s or z^-1, and a multi-section loop filter with resistor noise;
' plotFuncs fills series from them; the module-level plot routines chain these and hand the result
' to initFreqPlot. Each routine builds the loop pieces (genPLLFuncs, genLF2VCO_Func), then calls
' genXVals, which sizes and clears the arrays, before any gen* routine writes or reads a series.
' xFunc evaluations return the function's reused internal complex, and plotFuncs keeps search and
' sample-rate state between calls.
Imports System.Windows.Forms.DataVisualization.Charting

Public Module plotting


#Region "Data Manipulation Functions"
    ''' <summary>
    ''' Only an exact zero is guarded: it returns -200 instead of calling Log10(0). In auto-scale
    ''' mode initFreqPlot clamps the y minimum at -200, so such points sit on the floor. Example:
    ''' dB20(10) = 20.
    ''' </summary>
    Public Function dB20(ByVal value As Double) As Double
        'Converts value to 20log10(value) with error/exception protection
        If value = 0 Then
            Return -200
        Else
            Return 20 * Math.Log10(value)
        End If
    End Function
    ''' <summary>
    ''' There is no zero guard here, and Math.Log10(0) gives negative infinity, so the noise
    ''' routines add a small floor (Vn2floor) before calling. Example: dB10(100) = 20.
    ''' </summary>
    Public Function dB10(ByVal value As Double) As Double
        'Converts value to 10log10(value)
        Dim temp As Double
        temp = 10 * Math.Log10(value)
        Return temp
    End Function
    ''' <summary>
    ''' Inverse of dB10: aLog10(20) = 100 and aLog10(-100) = 1e-10. Noise levels in dBc/Hz are
    ''' turned into linear power with it before they are summed.
    ''' </summary>
    Public Function aLog10(ByVal value As Double) As Double
        'Converts value(dB) to non-dB (ie. value from 10log10)
        Dim temp As Double
        temp = (10 ^ (value / 10))
        Return temp
    End Function
    ''' <summary>
    ''' Inverse of dB20: aLog20(20) = 10.
    ''' </summary>
    Public Function aLog20(ByVal value As Double) As Double
        'Converts value(dB) to non-dB (ie. value from 20log10 = 10log10^2)
        Dim temp As Double
        temp = (10 ^ (value / 20))
        Return temp
    End Function

    ''' <summary>
    ''' Adds two dB power levels in the linear domain and converts back. Example: -100 and -100 give
    ''' 10log10(2e-10) ≈ -97.0. Levels 20 dB apart (-100 and -120) raise the larger by only about
    ''' 0.04 dB.
    ''' </summary>
    Public Function sumPowDB(ByVal dB1 As Double, ByVal dB2 As Double) As Double
        Dim temp As Double
        temp = dB10(aLog10(dB1) + aLog10(dB2))
        Return temp
    End Function
#End Region

#Region "Plot Data Class"
    ''' <summary>
    ''' Holds a sweep: xVals is shared by every series, yVals(series)(point) holds the curves, and
    ''' there are legend names plus four chart strings. Changing numPoints or numSeries reallocates
    ''' with ReDim (no Preserve), so every value is lost. Size the object first, then fill it.
    ''' </summary>
    <Serializable()> Public Class plotData

#Region "local Variables"
        ''' <summary>
        ''' Backing counts for the arrays, which are sized with upper bound count - 1, so a count of
        ''' n gives indices 0..n-1.
        ''' </summary>
        Private pNumPoints As Integer
        Private pNumSeries As Integer

#End Region

#Region "Constructors and Destructors"
        ''' <summary>
        ''' Starts with one series of one point, so after construction no array is Nothing.
        ''' </summary>
        Public Sub New()
            pNumPoints = 1
            pNumSeries = 1
            ' setSeries must come first. yVals is declared as an empty outer array, and dimSeries,
            ' which setPoints also calls, indexes yVals(0), which exists only once setSeries has
            ' sized the outer array.
            setSeries()
            setPoints()
        End Sub
#End Region

#Region "Publics"

        Public xVals() As Double
        ''' <summary>
        ''' Jagged array: the outer index is the series and the inner index the point. After
        ''' dimSeries every inner array has numPoints entries.
        ''' </summary>
        Public yVals(-1)() As Double
        ''' <summary>
        ''' Legend texts; initFreqPlot stops applying them at the first empty name.
        ''' </summary>
        Public seriesNames() As String
        ''' <summary>
        ''' Four strings read by initFreqPlot: 0 chart title, 1 y-axis title, 2 frequency annotation
        ''' (hidden when empty), 3 statistics text (hidden when empty).
        ''' </summary>
        Public titles(3) As String

#End Region

#Region "Intializers"
        ''' <summary>
        ''' Resizes x and every series to pNumPoints; ReDim without Preserve zeroes all values.
        ''' </summary>
        Public Sub setPoints()
            ReDim xVals(pNumPoints - 1)
            dimSeries()
        End Sub
        ''' <summary>
        ''' Resizes the outer series array, then each inner array, then the names, all from
        ''' pNumSeries. Old curves and names are discarded.
        ''' </summary>
        Public Sub setSeries()
            ReDim yVals(pNumSeries - 1)
            dimSeries()
            ReDim seriesNames(pNumSeries - 1)
        End Sub
        Private Sub dimSeries()
            ' Int16 counter, so a pNumSeries above 32767 would overflow it.
            For n As Int16 = 0 To pNumSeries - 1
                ReDim yVals(n)(pNumPoints - 1)
            Next
        End Sub
#End Region

#Region "Accessors"

        ''' <summary>
        ''' Setting the count, even to the same value, clears xVals and every series.
        ''' </summary>
        Public Property numPoints() As Integer
            Get
                Return pNumPoints
            End Get
            Set(ByVal value As Integer)
                pNumPoints = value
                setPoints()
            End Set
        End Property
        ''' <summary>
        ''' Setting the count clears all series data and names. xVals keeps its values because
        ''' setSeries does not ReDim it.
        ''' </summary>
        Public Property numSeries() As Integer
            Get
                Return pNumSeries
            End Get
            Set(ByVal value As Integer)
                pNumSeries = value
                setSeries()
            End Set
        End Property
#End Region

#Region "Methods"
        ''' <summary>
        ''' Copies a source sweep into this one, optionally keeping only the first numPoints points
        ''' and numSeries series. The Int16 optionals default to 0, so zero or negative means "use
        ''' the source's count". Array.Copy reads Me.numPoints elements from each source array, so
        ''' the requested counts must not exceed the source's.
        ''' </summary>
        Public Sub copyData(ByRef srcData As plotData, Optional ByVal numPoints As Int16 = Nothing, Optional ByVal numSeries As Int16 = Nothing)

            With srcData
                ' Series count is set before point count. Both setters clear data, and the copy
                ' below runs only once both sizes are final.
                If numSeries > 0 Then
                    Me.numSeries = numSeries
                Else
                    Me.numSeries = .numSeries
                End If
                If numPoints > 0 Then
                    Me.numPoints = numPoints
                Else
                    Me.numPoints = .numPoints
                End If

                Array.Copy(.xVals, Me.xVals, Me.numPoints)
                For n As Int16 = 0 To Me.numSeries - 1
                    Array.Copy(.yVals(n), Me.yVals(n), Me.numPoints)
                    Me.seriesNames(n) = .seriesNames(n)
                Next
                ' titles has four entries in both objects, so every title is copied whatever sizes
                ' were chosen above.
                For n As Int16 = 0 To Me.titles.Length - 1
                    Me.titles(n) = .titles(n)
                Next
            End With
        End Sub

#End Region

    End Class
#End Region

#Region "plotFuncs Object Class ..."
    ''' <summary>
    ''' Generates sweep data: x values, modelled or interpolated noise curves, open and closed loop
    ''' responses and the total noise budget. Its private fields carry state between calls (the
    ''' interpolation position and the sample rate cached for calcFnCloopNoiseMag), and each plot
    ''' routine creates its own instance.
    ''' </summary>
    Public Class plotFuncs
        'Container object to hold sub-functions and/or equations to produce data 
#Region "Local Variables"

        ''' <summary>
        ''' Bracket search state for interpPoints, kept between calls so that an ascending sweep
        ''' resumes where the previous lookup ended. Int16 limits source arrays to 32767 points.
        ''' </summary>
        Private ptMin As Int16
        Private ptMax As Int16
        Private ptFound As Int16

#End Region

#Region "x Function Varaibles"

        ''' <summary>
        ''' Sets numSeries, then numPoints (both clear plotData), and fills xVals from startX to
        ''' stopX. Log example: 1000 to 1e6 with 4 points gives ratX = 3 and ratPts = 1, so x = 1e3,
        ''' 1e4, 1e5, 1e6. Linear example: 0 to 9 with 4 points gives step 3, so x = 0, 3, 6, 9. Log
        ''' spacing needs non-zero startX and stopX of the same sign.
        ''' </summary>
        Public Sub genXVals(ByRef plotData As plotData, ByVal startX As Double, ByVal stopX As Double, ByVal points As Integer, ByVal logX As Boolean, Optional ByVal series As Int16 = 1)
            Dim ratX, ratPts As Double
            Dim nX As Integer

            plotData.numSeries = series
            plotData.numPoints = points

            ' In log mode ratPts means points per decade; in linear mode it is the step size.
            If logX Then
                ratX = Math.Log10(stopX / startX)
                ratPts = (points - 1) / ratX
            Else
                ratPts = (stopX - startX) / (points - 1)
            End If
            With plotData
                For nX = 0 To points - 1
                    If logX Then
                        .xVals(nX) = startX * 10 ^ (nX / ratPts)
                    Else
                        .xVals(nX) = startX + ratPts * nX
                    End If
                Next
            End With
        End Sub

        ''' <summary>
        ''' Reads the frequency in column 0 of a 2-D array, evaluates func's magnitude there, and
        ''' writes it in dB20 into column 2*series - 1 (series 1 gives column 1, series 2 gives
        ''' column 3). The 1e-9 added before dB20 keeps the logarithm finite where the response is
        ''' zero.
        ''' </summary>
        Public Sub genFracNNTFNoisePoints(ByRef values(,) As Object, ByRef func As xFunc, ByVal points As Integer, Optional ByVal series As Int16 = 1)
            Dim nx As Integer
            For nx = 0 To points - 1
                values(nx, 2 * series - 1) = dB20(func.evalZ(values(nx, 0)).Mag + 1.0E-09)
            Next
        End Sub

        ''' <summary>
        ''' Models phase noise in linear power as L(f) = Vn2/f^2 * (1 + F1f/f) + floor. Pn (dBc/Hz)
        ''' is the level at offset Foffset, F1f the 1/f corner and Pfloor the floor. Example: Pn =
        ''' -100, Foffset = 10 kHz, F1f = 0 and Pfloor = -160 give about -120 dBc/Hz at 100 kHz,
        ''' falling 20 dB per decade until the floor.
        ''' </summary>
        Public Sub genYNoise(ByRef plotData As plotData, ByVal Pn As Double, ByVal Foffset As Double, ByVal F1f As Double, ByVal Pfloor As Double, Optional ByVal series As Int16 = 0)
            'Below is used to generate the Flat Noise and 1/f Noise, merge them, add floor, calculate and plot
            Dim nx As Integer
            Dim Vn2floor As Double = aLog10(Pfloor)
            Dim Vn2 As Double
            Dim Vn2one = aLog10(Pn)
            ' At f = Foffset the term Vn2/f^2*(1 + F1f/f) equals Vn2one - Vn2floor exactly, so
            ' adding the floor restores Vn2one and the curve passes through Pn there. Foffset must
            ' be non-zero.
            Dim Vn2flat As Double = (Vn2one - Vn2floor) / (1 + F1f / Foffset)    'calculates voltage spectrum V^2/Hz of flat noise
            ' When the floor is close to Pn, the subtraction would leave a small or negative slope
            ' term. It is held at half the target level instead, and the curve then passes above
            ' Pn at Foffset.
            If Vn2flat < 0.5 * Vn2one Then Vn2flat = 0.5 * Vn2one
            Vn2 = Foffset * Foffset * Vn2flat   'equates the flat frequenceis' voltage
            With plotData
                For nx = 0 To .numPoints - 1
                    ' Every xVals entry must be non-zero. Below F1f the 1/f factor dominates,
                    ' turning the 20 dB per decade slope into 30 dB per decade.
                    .yVals(series)(nx) = dB10(Vn2 / .xVals(nx) ^ 2 * (1 + F1f / .xVals(nx)) + Vn2floor)
                Next
            End With
        End Sub

        ''' <summary>
        ''' Fills one series of plotData by interpolating srcData's first series at each plotData
        ''' frequency, then adds offset in dB. newSrch starts True and is passed ByRef, so
        ''' interpPoints restarts its bracket search on the first point only and resumes on later
        ''' points. plotData.xVals must therefore be ascending.
        ''' </summary>
        Public Sub interpYNoise(ByRef plotData As plotData, ByRef srcData As plotData, Optional ByVal series As Int16 = 0, Optional ByVal offset As Double = 0, Optional ByVal addPNdBc As Double = 0)
            Dim nx As Integer
            Dim newSrch As Boolean = True
            'Interpolate data from srcData to fit into plotData
            Dim addPn = addPNdBc < 0
            For nx = 0 To plotData.numPoints - 1
                plotData.yVals(series)(nx) = interpPoints(srcData, plotData.xVals(nx), newSrch) + offset
                If addPn Then
                    plotData.yVals(series)(nx) = sumPowDB(plotData.yVals(series)(nx), addPNdBc)
                End If

            Next
        End Sub

        ''' <summary>
        ''' Interpolates srcData series 0 linearly in dB against log frequency; the slope is in dB
        ''' per dB20 of frequency ratio. Example: points (1 kHz, -100) and (10 kHz, -120) give slope
        ''' -1, so 3.162 kHz (ratio of 10 dB) returns -110. Lookups outside the source range
        ''' extrapolate the first or last segment. All x values must be positive.
        ''' </summary>
        Public Function interpPoints(ByRef srcData As plotData, ByRef xLookup As Double, ByRef newSrch As Boolean) As Double
            Dim xa, xb As Double
            Dim ya, yb As Double
            Dim slope As Double
            With srcData
                '.numPoints-1 because the index on the plotData arrays starts at 0
                If newSrch Then
                    ' A new search covers points 1 to last. Index 1 is the lowest upper bracket,
                    ' since the lower bracket is ptFound - 1.
                    ptMax = .numPoints - 1
                    ptMin = 1
                    newSrch = False
                Else
                    ' Resuming from the previous bracket assumes xLookup has not decreased since
                    ' the last call and that srcData is the same object.
                    ptMin = ptFound
                End If
                ' The end cases override the start. At or below the first x the scan begins at 1;
                ' at or above the last x it begins at the last point.
                If xLookup <= .xVals(0) Then
                    ptFound = 0
                    ptMin = 1
                ElseIf xLookup >= .xVals(ptMax) Then
                    ptFound = ptMax
                    ptMin = ptMax
                End If

                ' The loop variable is the field itself, so the bracket is kept for the next call.
                ' When no x exceeds xLookup, the loop leaves ptFound at ptMax + 1, and the next
                ' line pulls it back to the last segment.
                For ptFound = ptMin To ptMax
                    If .xVals(ptFound) > xLookup Then Exit For
                Next
                If ptFound > ptMax Then ptFound = ptMax

                xa = .xVals(ptFound - 1)
                ya = .yVals(0)(ptFound - 1)
                ' An exact hit on the lower point returns without computing a slope.
                If xa = xLookup Then Return ya

                xb = .xVals(ptFound)
                yb = .yVals(0)(ptFound)
                ' dB20(xb/xa) is the segment width in log units; it is zero if two adjacent source
                ' x values are equal.
                slope = (yb - ya) / dB20(xb / xa)
                Return ya + dB20(xLookup / xa) * slope
            End With
        End Function


        ''' <summary>
        ''' Sets up the fractional-N pair at sample rate Fs: the noise transfer function and a
        ''' first-order difference. calcFnCloopNoiseMag uses the two together.
        ''' </summary>
        Public Sub genFracNFuncs(ByRef NTFfunc As xFunc, ByRef foFunc As xFunc, ByVal Fs As Double)
            genNTF(NTFfunc, Fs)
            gen1stOrder(foFunc, Fs)
        End Sub

        Private Sub genNTF(ByRef func As xFunc, ByVal Fs As Double)
            func.Fs = Fs
            ' Coefficient k multiplies z^-k in evalZ. The numerator is therefore 1 - 4z^-1 + 6z^-2
            ' - 4z^-3 + z^-4 = (1 - z^-1)^4, and the denominator is 1 - z^-1 + 0.5z^-2.
            func.setNumCoeffs(1, -4, 6, -4, 1)
            func.setDenomCoeffs(0, 0, 0.5, -1, 1)
        End Sub

        Private Sub gen1stOrder(ByRef func As xFunc, ByVal Fs As Double)
            func.Fs = Fs
            ' Gives -1 + z^-1 over 1. Its magnitude is 2|sin(pi f/Fs)|: zero at f = 0 and 2 at
            ' Fs/2.
            func.setNumCoeffs(0, 0, 0, 1, -1)
            func.setDenomCoeffs(0, 0, 0, 0, 1)
        End Sub

        ''' <summary>
        ''' Fills Nx with 1/N and PFDx with Icp/(2 pi). The fractional part from NUM is added only
        ''' when INTN is 0, and ICPmA is converted from mA to A.
        ''' </summary>
        Public Sub genPLLFuncs(ByRef Nx As complex, ByRef PFDx As complex, ByRef settings As settings.settingsClass)

            Dim Nfrac As Decimal = 0.0
            With settings
                If .INTN = 0 Then Nfrac = .CalcFracFromNUM(.NUM)

                genNdivComplex(Nx, .N + Nfrac)
                genPFDComplex(PFDx, .ICPmA * 0.001)
            End With

        End Sub

        ''' <summary>
        ''' 2 pi Kvco / s: a constant numerator over a denominator of s^1.
        ''' </summary>
        Public Sub genVCOFunc(ByRef func As xFunc, ByVal Kvco As Double)
            func.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
            func.setDenomCoeffs(0, 0, 0, 1, 0)
        End Sub


        ''' <summary>
        ''' Replaces func with a new xFunc; it is passed ByRef, so the caller sees the new object.
        ''' It holds (1 + s Rz Ci) / (s(Ci + Cp) + s^2 Rz Ci Cp), the impedance of the Rz-Ci branch
        ''' in parallel with Cp.
        ''' </summary>
        Public Sub genLF1_Func(ByRef func As xFunc, ByVal Rz As Double, ByVal Ci As Double, ByVal Cp As Double)
            func = New xFunc
            func.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
            func.setDenomCoeffs(0, 0, Rz * Ci * Cp, Ci + Cp, 0)

        End Sub

        ''' <summary>
        ''' Configures func for filter types 1 to 4 from component values already in SI units. sec1
        ''' is Rz + 1/(s Ci) and sec2 is 1/(s Cp). The R values set here also set the noise each
        ''' section contributes. piFunc, sec4 and pregain are not touched, so they keep whatever
        ''' func held before.
        ''' </summary>
        Public Sub genLF2VCO_Func_old(ByRef func As filtFunc, ByVal Rz As Double, ByVal Ci As Double, ByVal Cp As Double, ByVal R1 As Double, ByVal C2 As Double, ByVal L1 As Double, ByVal Kvco As Double, ByVal filtType As Int16)
            With func
                .filtType = filtType
                .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)   'Rz & Ci gain function
                .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)
                .sec2.setNumCoeffs(0, 0, 0, 0, 1)   'Ci && Cp gain
                .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                .Rsec1 = Rz
                .Rsec2 = 0
                .Rsec3 = 0
                .Rgain = 0
                ' Types 2 and 3 add sec3 (R1 + 1/(s C2), with an s^2 L1 C2 numerator term for type
                ' 3) and an extra pole in the gain. Type 4 keeps two sections and places the R1,
                ' L1, C2 terms only in the gain denominator.
                Select Case filtType
                    Case 1
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)      'Kvco
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                        .numSecs = 2
                    Case 2
                        .sec3.setNumCoeffs(0, 0, 0, R1 * C2, 1) 'parallel R1 & C2
                        .sec3.setDenomCoeffs(0, 0, 0, C2, 0)
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)     'Kvco
                        .gain.setDenomCoeffs(0, 0, R1 * C2, 1, 0)
                        .numSecs = 3
                        .Rsec3 = R1
                    Case 3
                        .sec3.setNumCoeffs(0, 0, L1 * C2, R1 * C2, 1)  'parallel R1, L1 & C2
                        .sec3.setDenomCoeffs(0, 0, 0, C2, 0)
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)   'Kvco
                        .gain.setDenomCoeffs(0, L1 * C2, R1 * C2, 1, 0)
                        .numSecs = 3
                        .Rsec3 = R1
                    Case 4
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)      'Kvco
                        .gain.setDenomCoeffs(0, L1 * C2, R1 * C2, 1, 0)
                        .numSecs = 2
                        .Rgain = R1
                End Select
            End With
        End Sub

        ''' <summary>
        ''' Converts fP to SI units (nF to F, uH to H, MHz/V to Hz/V), then builds the filter
        ''' sections, gain blocks and noise resistances for filter types 1 to 4. Types 1 and 4 use
        ''' the parallel-section evaluation (piFunc False); types 2 and 3 use the four-section pi
        ''' evaluation.
        ''' </summary>
        Public Sub genLF2VCO_Func(ByRef func As filtFunc, ByRef fP As settings.filtSettings, ByVal KvcoMHzV As Double)
            Dim Rz, Ci, Cp, R1, R2, C2, c3, L1, Kvco As Double
            With fP
                Rz = .RzOhms
                R1 = .R1Ohms
                R2 = .R2Ohms
                Ci = .CiNF * 0.000000001
                Cp = .CpNF * 0.000000001
                C2 = .C2NF * 0.000000001
                c3 = .C3NF * 0.000000001
                L1 = .L1UH * 0.000001
                Kvco = KvcoMHzV * 1000000.0
            End With

            With func
                'Creates a new Loop Filter Function block
                'Uses Kvco in MHz/V, Rz & R1 in ohms
                .filtType = fP.FiltType
                ' Resistances not used by every type are zeroed first, so noise from an earlier
                ' configuration of the same object does not carry over. A filtType outside 1 to 4
                ' changes only these four.
                .Rsec3 = 0
                .Rsec4 = 0
                .Rgain = 0
                .Rpregain = 0
                Select Case .filtType
                    Case 1
                        ' OBDEREN6946 Loop Filter Structure (2nd order Type 2)
                        .piFunc = False
                        .numSecs = 2
                        ' Two shunt sections, Rz + 1/(s Ci) and 1/(s Cp); gain is 2 pi Kvco / s.
                        .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)   'Rz & Ci & s^1
                        .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)      'Ci & s^0
                        .Rsec1 = Rz
                        .sec2.setNumCoeffs(0, 0, 0, 0, 1)   'Ci && Cp gain
                        .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec2 = 0
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                    Case 2
                        ' Pi layout: sec1 is 1/(s C2), sec2 is R1, sec3 is Rz + 1/(s Ci) and sec4
                        ' is 1/(s Cp). evalPi puts sec3 and sec4 in parallel.
                        .piFunc = True
                        .numSecs = 4
                        .sec1.setNumCoeffs(0, 0, 0, 0, 1)   'Cl/Ci
                        .sec1.setDenomCoeffs(0, 0, 0, C2, 0)      'Ci & s^0
                        .Rsec1 = 0
                        .sec2.setNumCoeffs(0, 0, 0, 0, R1)   'Ci && Cp gain
                        .sec2.setDenomCoeffs(0, 0, 0, 0, 1)
                        .Rsec2 = R1
                        .sec3.setNumCoeffs(0, 0, 0, Rz * Ci, 1)   'Rz & Ci & s^1
                        .sec3.setDenomCoeffs(0, 0, 0, Ci, 0)      'Ci & s^0
                        .Rsec3 = Rz
                        .sec4.setNumCoeffs(0, 0, 0, 0, 1)   'Ci && Cp gain
                        .sec4.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec4 = 0
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)

                    Case 3
                        ' Same as type 2, except that sec2 is R1 + s L1.
                        .piFunc = True
                        .numSecs = 4
                        .sec1.setNumCoeffs(0, 0, 0, 0, 1)   'Cl/Ci
                        .sec1.setDenomCoeffs(0, 0, 0, C2, 0)      'Ci & s^0
                        .Rsec1 = 0
                        .sec2.setNumCoeffs(0, 0, 0, L1, R1)   'Ci && Cp gain
                        .sec2.setDenomCoeffs(0, 0, 0, 0, 1)
                        .Rsec2 = R1
                        .sec3.setNumCoeffs(0, 0, 0, Rz * Ci, 1)   'Rz & Ci & s^1
                        .sec3.setDenomCoeffs(0, 0, 0, Ci, 0)      'Ci & s^0
                        .Rsec3 = Rz
                        .sec4.setNumCoeffs(0, 0, 0, 0, 1)   'Ci && Cp gain
                        .sec4.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec4 = 0
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                    Case 4
                        ' Same two sections as type 1, but the gain gets an extra pole: 2 pi Kvco
                        ' / (s (1 + s R2 C3)). Pregain is s C2 / (1 + s R1 C2 + s^2 L1 C2); in
                        ' evalPar its denominator multiplies the section admittance sum.
                        .piFunc = False
                        .numSecs = 2
                        .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)   'Rz & Ci & s^1
                        .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)      'Ci & s^0
                        .Rsec1 = Rz
                        .sec2.setNumCoeffs(0, 0, 0, 0, 1)   'Ci && Cp gain
                        .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec2 = 0
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, R2 * c3, 1, 0)
                        .Rgain = R2
                        .pregain.setNumCoeffs(0, 0, 0, C2, 0)
                        .pregain.setDenomCoeffs(0, 0, L1 * C2, C2 * R1, 1)
                        .Rpregain = R1

                End Select
            End With

        End Sub


        ''' <summary>
        ''' Nval is Double, so a fractional N + Nfrac from genPLLFuncs keeps its fraction in 1/N.
        ''' </summary>
        Public Sub genNdivComplex(ByRef Nx As complex, ByVal Nval As Double)
            'Returns 1/N
            Nx.put(1 / Nval, 0)
        End Sub

        ''' <summary>
        ''' Example: 5 mA enters as 0.005 A and gives about 7.96e-4 A/rad.
        ''' </summary>
        Public Sub genPFDComplex(ByRef PFDx As complex, ByVal Icp As Double)
            'converts charge pump current to phase detector gain (A/rad)
            PFDx.put(Icp / (2 * Math.PI), 0)
        End Sub

        ''' <summary>
        ''' Computes the open-loop magnitude (dB, series 0) and phase (degrees, series 1) of A1
        ''' times A2, with A2 scaled by Bx*Ax. Bx is multiplied in place, so the caller's Bx
        ''' changes. AvcoGain is the same object as A2, so A2's numerator is scaled too, and a
        ''' second call scales it again.
        ''' </summary>
        Public Sub genOloopLF2Points(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef A2 As xFunc, ByRef Bx As complex, ByVal filtType As Short)
            ' theta1=LF1 = (1+A1 + s1Ci/(1+s1Rz*Ci)              'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
            ' theta2=LF2 = (1+s*R1*C2) / (1 + s*(R1+R2)*C2)     'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
            ' Vco=KvcoGain = Kvco (2.pi)/s                      'Kvco...
            ' loopFilt=LF1*LF2*KvcoGain
            ' Icp/(2pi)= CPIgain = Ipfd (2.pi) / (2.pi)         'constant, oddly...
            ' Bx = OpenLoopGain = OL filter contribution = (LF1*LF2*KvcoGain*CPIgain)
            Dim Sx As New complex       'frequency s=j*2*pi*f
            Dim A1times2 As New complex 'OBDEREN6946 intro circuit Loop Filter's LF1*LF2 OL response
            Dim AvcoGain As New xFunc 'Kvco program gain...
            Dim nx As Integer
            Dim freq As Double
            Bx.multiply(Ax)                  'total OL gain contribution (filters & f/(2pi))
            AvcoGain = A2
            AvcoGain.scaleNum(Bx.Re)
            With plotData
                ' A1times2 may be the internal result object of one of A1's xFuncs. Multiplying it
                ' in place is harmless because the next eval recomputes it.
                For nx = 0 To .numPoints - 1     ' nx -- sweeps frequency until done...
                    freq = .xVals(nx)
                    A1times2 = A1.eval(freq)     '  eval LF1*LF2 at frequency s
                    Sx = AvcoGain.eval(freq)     '  eval Kvco program gain at frequency s
                    A1times2.multiply(Sx)
                    .yVals(0)(nx) = dB20(A1times2.Mag)  'open Loop response to map out desired OL dB magnitude gain
                    .yVals(1)(nx) = A1times2.Degrees    'open Loop Response =  Bx * = A1 * Kvco gain  * A2
                Next
            End With
        End Sub

        ''' <summary>
        ''' Computes the open-loop gain as A1(f) times Bx*Ax, with Kvco already inside A1's gain
        ''' block. Unlike genOloopLF2Points, Ax and Bx are copied first and left unchanged.
        ''' plotOpenLoop passes Icp/(2 pi) as Ax and 1/N as Bx, so each point is Icp/(2 pi) times
        ''' the filter-and-VCO response divided by N.
        ''' </summary>
        Public Sub genOloopLF2VCOPoints(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef Bx As complex, ByVal filtType As Short)
            ' theta1=LF1 = (1+A1 + s1Ci/(1+s1Rz*Ci)              'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
            ' theta2=LF2 = (1+s*R1*C2) / (1 + s*(R1+R2)*C2)     'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
            ' Vco=KvcoGain = Kvco (2.pi)/s                      'Kvco...
            ' loopFilt=LF1*LF2*KvcoGain
            ' Icp/(2pi)= CPIgain = Ipfd (2.pi) / (2.pi)         'constant, oddly...
            ' Bx = OpenLoopGain = OL filter contribution = (LF1*LF2*KvcoGain*CPIgain)

            Dim A1times2 As New complex 'OBDEREN6946 intro circuit Loop Filter's LF1*LF2 OL response
            Dim AvcoGain As New complex 'Kvco program gain...
            Dim nx As Integer
            Dim freq As Double

            AvcoGain.copy(Bx)           'total OL gain contribution (filters & f/(2pi))
            AvcoGain.multiply(Ax)       'Add Icp.  Note Kvco(gain) is handled inside Loop Filter class A1...

            With plotData
                For nx = 0 To .numPoints - 1                        ' nx -- sweeps frequency until done...
                    freq = .xVals(nx)
                    A1times2 = A1.eval(freq)                        '  eval LF1*LF2 functional transfer block at frequency = s = j*2*pi*f...
                    A1times2.multiply(AvcoGain)                     '  APPLY Kvco & Open Loop ...
                    ' plotData needs two series: 0 in dB and 1 in degrees, the latter in
                    ' -180..+180 from complex.Degrees.
                    .yVals(0)(nx) = dB20(A1times2.Mag)              'open Loop response to map out desired OL dB magnitude gain
                    .yVals(1)(nx) = A1times2.Degrees                'open Loop Response =  Bx * = A1 * Kvco gain  * A2
                Next
            End With
        End Sub

        ''' <summary>
        ''' Let G = A1 * Ax and Bx = 1/N. The loop computes 1 / (Bx + 1/G) = G / (1 + G/N). Scaling
        ''' by Bx (adding dB20(Bx.Re) in dB) then gives T = (G/N)/(1 + G/N), which tends to 1
        ''' wherever G/N is large. With inDB False the linear magnitude is written instead, as
        ''' calcFnCloopNoiseMag needs; series selects the output row.
        ''' </summary>
        Public Sub genCloopLF2VCOPoints(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef Bx As complex, Optional ByVal inDB As Boolean = True, Optional ByVal series As Integer = 0)

            Dim A1times2 As New complex 'OBDEREN6946 intro circuit Loop Filter's LF1*LF2 OL response
            Dim AvcoGain As New complex 'openLoop Gain contributions...
            Dim nx As Integer
            Dim freq As Double
            Dim gainDB As Double

            gainDB = dB20(Bx.Re)       'need to add this because OL gain not seen in (Bx * Ax * A1)
            AvcoGain.copy(Ax)          'set up to idx through frequency...
            AvcoGain.invert()

            With plotData
                For nx = 0 To .numPoints - 1                                        ' nx -- sweeps frequency until done...
                    freq = .xVals(nx)
                    ' With Admittance True the result is the reciprocal of the forward response,
                    ' so after multiplying by 1/Ax below this becomes 1/G.
                    A1times2 = A1.eval(freq, True)
                    A1times2.multiply(AvcoGain)
                    A1times2.add(Bx)            'Closed Loop response to map out desired OL dB magnitude gain
                    ' Example: N = 100 and G = 100 give 1/(0.01 + 0.01) = 50, and scaling by Bx =
                    ' 0.01 gives 0.5, about -6.0 dB.
                    A1times2.invert()

                    If inDB Then
                        .yVals(series)(nx) = dB20(A1times2.Mag) + gainDB
                    Else
                        .yVals(series)(nx) = A1times2.Mag * Bx.Re
                    End If
                Next
            End With
        End Sub

        ''' <summary>
        ''' Writes the fractional-N noise at the output into outputSeries in dB: dB20 of
        ''' calcFnCloopNoiseMag minus dB20(Oval). With CloopSeries &gt;= 0, that series must hold
        ''' the linear closed-loop magnitude per point, as written by genCloopLF2VCOPoints with inDB
        ''' False. Each point is read before it is written, so outputSeries may equal CloopSeries.
        ''' </summary>
        Public Sub genFnCloopPoints(ByRef plotData As plotData, ByRef NTFx As xFunc, ByRef foTFx As xFunc, ByVal Oval As Integer, ByVal Fs As Double, ByVal CloopSeries As Int16, Optional ByVal outputSeries As Int16 = 0)
            Dim nx As Integer
            Dim Omagdb As Double
            Dim PLLTFmag As Double
            Dim usePLLTF As Boolean

            ' An Oval of 0 or 1 means no output division. Otherwise Oval = 4, for example, lowers
            ' the noise by about 12.04 dB.
            If Oval <= 1 Then   'No O divider (Output divider in OBDEREN part)
                Omagdb = 0
            Else
                Omagdb = dB20(Oval)
            End If

            ' A negative CloopSeries leaves the noise unshaped by the loop (factor 1), as
            ' findOptNoiseBWkHz uses it.
            If CloopSeries < 0 Then
                usePLLTF = False
                PLLTFmag = 1
            Else
                usePLLTF = True
            End If
            With plotData
                For nx = 0 To .numPoints - 1                        ' nx -- sweeps frequency until done...
                    If usePLLTF Then PLLTFmag = .yVals(CloopSeries)(nx)

                    .yVals(outputSeries)(nx) = dB20(calcFnCloopNoiseMag(.xVals(nx), NTFx, foTFx, Fs, PLLTFmag)) - Omagdb
                Next
            End With
        End Sub

        ''' <summary>
        ''' Cache for calcFnCloopNoiseMag: the last sample rate and pi/sqrt(3 Fs) for it. Both start
        ''' at 0, so the first non-zero Fs refreshes them.
        ''' </summary>
        Dim vn2CalcFS As Double
        Dim Fnfp_Fo3 As Double

        ''' <summary>
        ''' Returns the linear fractional-N noise magnitude at one offset: pi/sqrt(3 Fs) * |NTF(z)|
        ''' / |foTF(z)| * PLLTFmag, plus 1e-12 so that a later dB20 stays finite. The xFuncs' Fs is
        ''' set only when Fs differs from the cached value. With an unchanged Fs, the functions
        ''' passed in must already carry it, as genFracNFuncs ensures.
        ''' </summary>
        Public Function calcFnCloopNoiseMag(ByVal frequency As Double, ByRef NTFx As xFunc, ByRef foTFx As xFunc, ByVal Fs As Double, ByVal PLLTFmag As Double) As Double
            Dim temp As Double
            If Fs <> vn2CalcFS Then
                vn2CalcFS = Fs
                Fnfp_Fo3 = Math.PI / Math.Sqrt(3 * Fs)
                NTFx.Fs = Fs
                foTFx.Fs = Fs
            End If
            ' The 1e-12 in the divisor covers f = 0, where the first-order difference is zero.
            ' Example: at f = Fs/2, |NTF| = 16/2.5 = 6.4 and |foTF| = 2.
            temp = Fnfp_Fo3 * NTFx.evalZ(frequency).Mag / _
                (foTFx.evalZ(frequency).Mag + 0.000000000001) * PLLTFmag + 0.000000000001
            Return temp

        End Function

        ''' <summary>
        ''' Builds the total output phase-noise budget per offset. On entry plotData must hold
        ''' reference noise in series 3 and VCO noise in series 1, in dBc/Hz. Each point forms the
        ''' forward gain x = F(s)*Icp/(2 pi), the loop gain x/N, the reference and PLL transfer T =
        ''' x / (1 + x/N), and the VCO rejection 1/|1 + x/N|^2. It then writes output contributions
        ''' to series 3 (reference), 2 (fractional-N) and 0 (total), shifts series 1 by the output
        ''' divider, and integrates the total into Vn2sum.
        ''' </summary>
        Public Sub genNoiseCloopPoints(ByRef plotData As plotData, ByRef PFDx As complex, ByRef fLF2VCO As filtFunc, ByRef Nx As complex, ByRef NTFx As xFunc, ByRef foTFx As xFunc, ByVal Oval As Integer, ByVal Rval As Integer, ByVal Fpfd As Double, ByRef Vn2sum As Double, ByVal LmNorm As Double, ByVal LmNorm1f As Double)
            Dim CeNfv2Mag2 As Double            '|1 + open loop gain|^2
            Dim AOfv1 As complex                '1 + open loop gain
            Dim x As New complex
            AOfv1 = New complex
            Dim TffMag2 As Double               '|forward gain / (1 + open loop gain)|^2
            Dim SGf2f3temp As New complex       'forward gain / (1 + open loop gain)
            Dim LmNormp45dB, Vn2floor, freqPrevious, freq As Double
            Dim fNCloopNorm As Boolean = NTFx.Fs > 0.0
            Dim FracNDiv1F1dB As Double
            Dim nPt As Integer
            Dim Vn2Output As Double = 0.0   'TOTAL Vn2 (Sum) output  - all noise sources' contributions at each frequency...
            Dim Vn2freqModulated, powerVosc, powerOval As Double
            ' Reference noise in dBc/Hz is lowered by 10log10(Rval) before shaping; R = 2, for
            ' example, takes off about 3.01 dB.
            Dim dBrVal As Double = dB10(Rval)
            ' Flat PLL noise = LmNorm + 10log10(Fpfd). Example: LmNorm = -220 with Fpfd = 10 MHz
            ' gives -150 dBc/Hz before loop shaping.
            LmNormp45dB = LmNorm + dB10(Fpfd)
            Dim Vn2CalcPrevious, K0The45aLog, Vn2LoopFilt, Vn2VCO, Vn2FracN, Vn2PLL1f As Double
            Dim LmNormp45aLog As Double = aLog10(LmNormp45dB)
            Dim Vn2RefIn, Vn2CalcFBW, Vn2PLL, Vn2Ref, dBOVal As Double

            ' Oval <= 0 means no output divider (plotTotalNoise passes -1 to exclude it).
            ' Otherwise powerOval = Oval^2 divides the summed noise, and powerVosc = dB20(Oval)
            ' shifts the contribution series. The LmOD value for Oval, converted to linear, is
            ' added to the total.
            If Oval <= 0 Then
                dBOVal = 0.0
                powerOval = 1   'O=1 (divider)
                powerVosc = 0.0
            Else
                dBOVal = aLog10(My.Forms.Form48.LmOD(Oval))    'O divider phase noise
                powerOval = Oval * Oval
                powerVosc = dB10(powerOval)
            End If

            ' 1e-21 (-210 dB) is added before each dB10 so that a zero contribution still converts
            ' to a finite value.
            Vn2floor = 10 ^ (-21)
            ' With Nx.Re = 1/N this is Fpfd*N, and the next line reduces to aLog10(LmNorm1f) *
            ' Fpfd^2. That is the 1/f coefficient used as Vn2PLL1f = K0The45aLog/freq.
            FracNDiv1F1dB = Fpfd / Nx.Re
            K0The45aLog = 10 ^ ((LmNorm1f + dB20(FracNDiv1F1dB)) / 10) * Nx.Re * Nx.Re

            ' Vn2freqModulated = |1/N|^2 scales the fractional-N term. When fractional mode is
            ' off, Vn2FracN stays 0 for every point.
            If fNCloopNorm Then
                Vn2freqModulated = Nx.MagSquared
            Else
                Vn2FracN = 0
            End If

            With plotData
                For nPt = 0 To .numPoints - 1     'sweeps frequency until done...
                    freq = .xVals(nPt)
                    ' x may be an internal result object of one of the filter's blocks. It is
                    ' copied into AOfv1 and SGf2f3temp before evalVn2 below evaluates the filter
                    ' again and overwrites it.
                    x = fLF2VCO.eval(freq)      'LF2*VCO
                    x.multiply(PFDx)   'PFDx represents Icp / 2PI

                    AOfv1.copy(x)
                    SGf2f3temp.copy(x)
                    AOfv1.multiply(Nx)          'open loop gain
                    ' Adding 1 to the real part turns x/N into 1 + x/N.
                    AOfv1.Re = AOfv1.Re + 1.0     'Creates 1 + open loop gain
                    ' Example: x/N = 1 (real) with N = 100 gives 1 + x/N = 2 and T = 100/2 = 50.
                    ' So |T|^2 = 2500, while VCO noise is divided by |1 + x/N|^2 = 4.
                    SGf2f3temp.divide(AOfv1)

                    TffMag2 = SGf2f3temp.MagSquared
                    CeNfv2Mag2 = AOfv1.MagSquared

                    'Reference noise
                    Vn2RefIn = aLog10(.yVals(3)(nPt) - dBrVal)
                    Vn2Ref = Vn2RefIn * TffMag2
                    .yVals(3)(nPt) = dB10(Vn2Ref + Vn2floor) - powerVosc

                    'Loop filter resistor noise and VCO noise
                    Vn2LoopFilt = fLF2VCO.evalVn2(freq)
                    ' Loop filter resistor noise and VCO noise are both suppressed by |1 + x/N|^2.
                    ' Series 1 itself is only shifted by powerVosc; the suppressed value goes into
                    ' the total.
                    Vn2VCO = (Vn2LoopFilt + aLog10(.yVals(1)(nPt))) / CeNfv2Mag2
                    .yVals(1)(nPt) -= powerVosc

                    'PLL flat and 1/f noise
                    Vn2PLL1f = K0The45aLog / freq
                    ' Flat and 1/f PLL noise are shaped by |T|^2, like the reference.
                    Vn2PLL = (LmNormp45aLog + Vn2PLL1f) * TffMag2

                    If fNCloopNorm Then
                        ' calcFnCloopNoiseMag is called with PLLTFmag = |T|; the result is squared
                        ' and scaled by |1/N|^2. It shares this instance's Fs cache.
                        Vn2FracN = calcFnCloopNoiseMag(freq, NTFx, foTFx, Fpfd, Math.Sqrt(TffMag2)) ^ 2 * Vn2freqModulated
                        .yVals(2)(nPt) = dB10(Vn2FracN + Vn2floor) - powerVosc
                    Else
                        ' -300 dB marks fractional-N noise as absent in integer mode.
                        .yVals(2)(nPt) = -300
                    End If

                    ' dBOVal is already linear here (aLog10 of LmOD), so it is added as power
                    ' after the output division.
                    Vn2CalcFBW = (Vn2Ref + Vn2VCO + Vn2PLL + Vn2FracN) / powerOval + dBOVal

                    ' Trapezoidal integration of the linear total over frequency. Example: 1e-12
                    ' at 1 kHz and 3e-12 at 2 kHz add 0.5 * 4e-12 * 1000 = 2e-9.
                    If nPt > 0 Then                              'integrate...
                        Vn2Output = Vn2Output + 0.5 * (Vn2CalcFBW + Vn2CalcPrevious) * (freq - freqPrevious)
                    End If

                    .yVals(0)(nPt) = dB10(Vn2CalcFBW + Vn2floor)      'total output phase noise point at this frequency...
                    freqPrevious = freq
                    Vn2CalcPrevious = Vn2CalcFBW
                Next
            End With
            ' This is the one-sided integral; plotTotalNoise doubles it before converting to rms
            ' phase.
            Vn2sum = Vn2Output             'return vn2 noise output integral for rms jitter calcs...
        End Sub
#End Region

    End Class
#End Region

#Region "Complex Algebra Class ..."
    ''' <summary>
    ''' Mutable complex number: every operation changes this object in place and returns nothing.
    ''' Assigning a complex variable shares the object, so copy is needed for an independent value.
    ''' </summary>
    Public Class complex
        'Create complex object used for math, automatically initialized to 0

#Region "local Variables"
        Private pReal As Double
        Private pImag As Double
#End Region

#Region "Constructors and Destructors"

        Public Sub New()
            pReal = 0
            pImag = 0
        End Sub

#End Region

#Region "Initializer"

        Public Sub put(ByVal Re As Double, ByVal Im As Double)
            pReal = Re
            pImag = Im
        End Sub

        Public Sub copy(ByVal value As complex)
            pReal = value.Re
            pImag = value.Im
        End Sub

#End Region

#Region "Accessors"

        Public Property Re() As Double
            Get
                Return pReal
            End Get
            Set(ByVal value As Double)
                pReal = value
            End Set
        End Property

        Public Property Im() As Double
            Get
                Return pImag
            End Get
            Set(ByVal value As Double)
                pImag = value
            End Set
        End Property

        Public ReadOnly Property Mag() As Double
            Get
                Return Math.Sqrt(pImag * pImag + pReal * pReal)
            End Get
        End Property

        Public ReadOnly Property MagSquared() As Double
            Get
                Return (pImag * pImag + pReal * pReal)
            End Get
        End Property

        ''' <summary>
        ''' The range is -pi/2..pi/2 because Atan is used; Degrees uses Atan2 and covers the full
        ''' circle.
        ''' </summary>
        Public ReadOnly Property Rads() As Double
            Get
                If pReal = 0.0 Then
                    If pImag = 0.0 Then
                        Return Math.Atan(1)
                    Else
                        Return Math.Atan(pImag / 1.0E+28)
                    End If
                Else
                    Return Math.Atan(pImag / pReal)
                End If
            End Get
        End Property
        ''' <summary>
        ''' The angle keeps its quadrant, -180..+180 degrees; 57.2958 is 180/pi. Re = 0 divides
        ''' Im by 1e20 instead, and 0 + 0j returns 0.
        ''' </summary>
        Public ReadOnly Property Degrees() As Double
            Get
                If pReal = 0.0 Then
                    If pImag = 0.0 Then
                        Return 57.29577951308232 * Math.Atan(0)
                    Else
                        Return 57.29577951308232 * Math.Atan(pImag / 1.0E+20)
                    End If
                Else
                    Return 57.29577951308232 * Math.Atan2(pImag, pReal)

                End If
            End Get
        End Property
#End Region

#Region "Methods"

        Public Sub add(ByVal value As complex)
            pReal = pReal + value.Re
            pImag = pImag + value.Im
        End Sub

        Public Sub subtract(ByVal value As complex)
            pReal = pReal - value.Re
            pImag = pImag - value.Im
        End Sub

        Public Sub negate()
            pReal = -pReal
            pImag = -pImag
        End Sub

        ''' <summary>
        ''' temp holds the new real part so that the imaginary part is computed from the old real
        ''' part. Example: (1 + 2j)(3 + 4j) = -5 + 10j.
        ''' </summary>
        Public Sub multiply(ByVal value As complex)
            Dim temp As Double

            temp = pReal * value.Re - pImag * value.Im
            pImag = pReal * value.Im + pImag * value.Re
            pReal = temp
        End Sub

        ''' <summary>
        ''' Multiplies by the conjugate and divides by |value|^2. Example: (1 + 2j)/(1 - j) = -0.5 +
        ''' 1.5j. A zero divisor scales this number by 1e28 instead of raising an error.
        ''' </summary>
        Public Sub divide(ByVal value As complex)
            Dim temp1 As Double
            Dim temp3 As Double

            temp3 = value.MagSquared
            If temp3 = 0.0 Then
                temp3 = 1.0E+28
                pImag = pImag * temp3
                pReal = pReal * temp3
            Else
                temp1 = (pReal * value.Re + pImag * value.Im) / temp3
                pImag = (pImag * value.Re - pReal * value.Im) / temp3
                pReal = temp1
            End If
        End Sub

        ''' <summary>
        ''' The argument is left as it is, so a caller may reuse it afterwards. The result is
        ''' product over sum: 100 in parallel with 100 gives 50.
        ''' </summary>
        Public Sub parallel(ByVal value As complex)
            Dim inverse As New complex
            inverse.copy(value)
            inverse.invert()
            invert()
            add(inverse)
            invert()
        End Sub

        ''' <summary>
        ''' Computes 1/z = conj(z)/|z|^2. Example: 1/(3 + 4j) = 0.12 - 0.16j. A zero value stays
        ''' zero, since only the divisor is replaced.
        ''' </summary>
        Public Sub invert()
            Dim magsq As Double

            magsq = MagSquared
            If magsq = 0.0 Then
                magsq = 1.0E-28
            End If
            pReal = pReal / magsq
            pImag = -pImag / magsq
        End Sub

        Public Sub scale(ByVal value As Double)
            pReal = pReal * value
            pImag = pImag * value
        End Sub

#End Region

    End Class
#End Region

#Region "Loop Filter Class ..."
    ''' <summary>
    ''' Loop filter model: up to four section xFuncs plus a gain block (VCO and any extra pole) and
    ''' an optional pregain. evalPar combines them as parallel shunts, or evalPi when piFunc is
    ''' True. Each resistance is stored with its thermal noise so that evalVn2 can refer resistor
    ''' noise to the output.
    ''' </summary>
    Public Class filtFunc

#Region "Variables ..."

        ''' <summary>
        ''' VB gives each name in this declaration its own New xFunc, so the six blocks are
        ''' independent objects.
        ''' </summary>
        Public sec1, sec2, sec3, sec4, gain, pregain As New xFunc

        ''' <summary>
        ''' pR* hold the resistances; pVn* and pVn2* hold the noise voltage density and its square,
        ''' kept in step by the property setters.
        ''' </summary>
        Private pRsec1, pRsec2, pRsec3, pRsec4, pRgain, pRpregain As Double
        Private pVnRsec1, pVnRsec2, pVnRsec3, pVnRsec4, pVnRgain, pVnRpregain As Double
        Private pVn2Rsec1, pVn2Rsec2, pVn2Rsec3, pVn2Rsec4, pVn2Rgain, pVn2Rpregain As Double
        Private pFiltType As Int16
        Private pPiFunc As Boolean
        Private pNumSecs As Int16

#End Region

#Region "Constructor(s) ..."

        ''' <summary>
        ''' gain starts as 1/1, so an unconfigured filter passes sec1 unchanged.
        ''' </summary>
        Public Sub New()
            gain.setNumCoeffs(0, 0, 0, 0, 1)
            gain.setDenomCoeffs(0, 0, 0, 0, 1)
            pFiltType = 1
            pPiFunc = False
            pNumSecs = 1
            pRsec1 = 0
            pRsec2 = 0
            pRsec3 = 0
            pRsec4 = 0
            pRgain = 0
            pRpregain = 0
            pVnRsec1 = 0
            pVnRsec2 = 0
            pVnRsec3 = 0
            pVnRsec4 = 0
            pVnRgain = 0
            pVnRpregain = 0
            pVn2Rsec1 = 0
            pVn2Rsec2 = 0
            pVn2Rsec3 = 0
            pVn2Rsec4 = 0
            pVn2Rgain = 0
            pVn2Rpregain = 0

        End Sub

#End Region

#Region "Properties ..."
        Public Property filtType() As Int16
            Get
                Return pFiltType
            End Get
            Set(ByVal value As Int16)
                pFiltType = value
            End Set
        End Property
        Public Property piFunc() As Boolean
            Get
                Return pPiFunc
            End Get
            Set(ByVal value As Boolean)
                pPiFunc = value
            End Set
        End Property
        Public Property numSecs() As Int16
            Get
                Return pNumSecs
            End Get
            Set(ByVal value As Int16)
                pNumSecs = value
            End Set
        End Property
        Public Property Rsec1() As Double
            Get
                Return pRsec1
            End Get
            Set(ByVal value As Double)
                pRsec1 = value
                ' Setting a resistance recomputes its noise, and zero or negative gives zero
                ' noise. The other five setters follow the same pattern.
                pVn2Rsec1 = calcVn2fromR(value)
                pVnRsec1 = Math.Sqrt(pVn2Rsec1)
            End Set
        End Property
        Public Property Rsec2() As Double
            Get
                Return pRsec2
            End Get
            Set(ByVal value As Double)
                pRsec2 = value
                pVn2Rsec2 = calcVn2fromR(value)
                pVnRsec2 = Math.Sqrt(pVn2Rsec2)
            End Set
        End Property
        Public Property Rsec3() As Double
            Get
                Return pRsec3
            End Get
            Set(ByVal value As Double)
                pRsec3 = value
                pVn2Rsec3 = calcVn2fromR(value)
                pVnRsec3 = Math.Sqrt(pVn2Rsec3)
            End Set
        End Property
        Public Property Rsec4() As Double
            Get
                Return pRsec4
            End Get
            Set(ByVal value As Double)
                pRsec4 = value
                pVn2Rsec4 = calcVn2fromR(value)
                pVnRsec4 = Math.Sqrt(pVn2Rsec4)
            End Set
        End Property
        Public Property Rgain() As Double
            Get
                Return pRgain
            End Get
            Set(ByVal value As Double)
                pRgain = value
                pVn2Rgain = calcVn2fromR(value)
                pVnRgain = Math.Sqrt(pVn2Rgain)
            End Set
        End Property
        Public Property Rpregain() As Double
            Get
                Return pRpregain
            End Get
            Set(ByVal value As Double)
                pRpregain = value
                pVn2Rpregain = calcVn2fromR(value)
                pVnRpregain = Math.Sqrt(pVn2Rpregain)
            End Set
        End Property

#End Region

#Region "Methods ..."

        ''' <summary>
        ''' Thermal noise density sqrt(1.65678e-20 * R): 1 kOhm gives about 4.07 nV/sqrt(Hz).
        ''' </summary>
        Public Function calcVnfromR(ByVal Rs As Double) As Double
            If Rs > 0.0 Then
                Return Math.Sqrt(1.65678E-20 * Rs)     '4kTR at 300K
            Else
                Return 0.0
            End If
        End Function
        ''' <summary>
        ''' Square of calcVnfromR: 1 kOhm gives 1.65678e-17 V^2/Hz.
        ''' </summary>
        Public Function calcVn2fromR(ByVal Rs As Double) As Double
            If Rs > 0.0 Then
                Return (1.65678E-20 * Rs)     '4kTR at 300K
            Else
                Return 0.0
            End If
        End Function

        ''' <summary>
        ''' With Admittance True, either evaluation returns the reciprocal of its normal result.
        ''' </summary>
        Public Function eval(ByVal freq As Double, Optional ByVal Admittance As Boolean = False) As complex
            If pPiFunc Then
                Return evalPi(freq, Admittance)
            Else
                Return evalPar(freq, Admittance)
            End If
        End Function
        ''' <summary>
        ''' Parallel layout: with more than one section, the section admittances Y1 + Y2 (+ Y3) are
        ''' summed, so the sections act as shunts in parallel. The result is gain / Ysum, or Ysum /
        ''' gain in admittance form; sec4 is not used here. Example: two 1 kOhm resistive sections
        ''' give Ysum = 0.002 S, i.e. 500 Ohm times gain.
        ''' </summary>
        Private Function evalPar(ByVal freq As Double, ByVal Admittance As Boolean) As complex
            'Calculate Filter Transfer function with input being admittance (1/Z) or impedance (Z)
            'output phase response is same in both cases, bt inverted...

            Dim sumZ = New complex
            Dim Tempx As complex

            ' With one section the result is sec1 times gain, both in the requested form.
            If pNumSecs = 1 Then
                Tempx = sec1.eval(freq, Admittance)
                Tempx.multiply(gain.eval(freq, Admittance))
            Else
                sumZ = sec1.eval(freq, True)
                sumZ.add(sec2.eval(freq, True))
                If pNumSecs = 3 Then
                    sumZ.add(sec3.eval(freq, True))
                End If
                Tempx = gain.eval(freq, Admittance)
                ' A pregain with a non-constant denominator multiplies the admittance sum by that
                ' denominator.
                If pregain.DenomOrder <> 0 Then sumZ.multiply(pregain.evalDenom(freq))
                If Admittance Then
                    Tempx.multiply(sumZ)
                Else
                    Tempx.divide(sumZ)
                End If
            End If
            Return Tempx
        End Function
        ''' <summary>
        ''' Pi layout: Z34 is sec3, or sec3 in parallel with sec4 when there are four sections. The
        ''' transfer is gain * Z1*Z34 / (Z1 + Z2 + Z34). Example: Z1 = Z2 = Z34 = 1 kOhm gives
        ''' 1e6/3000 ≈ 333 Ohm. Fewer than three sections return a fixed 0 (admittance) or 1e9
        ''' (impedance).
        ''' </summary>
        Private Function evalPi(ByVal freq As Double, ByVal Admittance As Boolean) As complex
            Dim Tempx As complex
            Dim sumsec12, gainsec12, sec1x, sec2x, sec3x, sec4x As New complex

            If pNumSecs < 3 Then
                Tempx = New complex
                If Admittance Then
                    Tempx.put(0, 0)
                Else
                    Tempx.put(1000000000.0, 0)
                End If
            Else
                If pNumSecs = 3 Then
                    sec3x = sec3.eval(freq, False)
                Else
                    ' With four sections, the two admittances are summed and inverted to give Z3
                    ' in parallel with Z4.
                    sec3x = sec3.eval(freq, True)
                    sec4x = sec4.eval(freq, True)
                    sec3x.add(sec4x)
                    sec3x.invert()
                End If
                sec1x = sec1.eval(freq, False)
                sec2x = sec2.eval(freq, False)
                gainsec12.copy(sec1x)
                gainsec12.multiply(sec3x)
                sumsec12.copy(sec1x)
                sumsec12.add(sec2x)
                sumsec12.add(sec3x)
                Tempx = gain.eval(freq, Admittance)
                If pregain.DenomOrder <> 0 Then sumsec12.multiply(pregain.evalDenom(freq))
                gainsec12.divide(sumsec12)
                If Admittance Then
                    ' The admittance form divides the gain admittance by the transimpedance,
                    ' giving the reciprocal of the impedance form.
                    Tempx.divide(gainsec12)
                Else
                    Tempx.multiply(gainsec12)
                End If
            End If
            Return Tempx
        End Function
        ''' <summary>
        ''' Returns the output noise voltage density squared from the filter resistors. Each
        ''' resistor's noise voltage is divided by 1 + (its section impedance times the admittance
        ''' of the rest of the network), and the squares are summed. The gain resistor's noise is
        ''' added and the sum multiplied by |gain|^2. Pregain resistor noise is added after scaling
        ''' by |pregain|^2 and by the whole filter's |eval|^2.
        ''' </summary>
        Public Function evalVn2(ByVal freq As Double) As Double
            Dim Rterm, sec1x, sec2x, sec3x, sec4x, gainx, gainsec12, gainsec12gain, parsec123, parsec1234, parZ34, sumZ12, tempZ As New complex
            Dim totVn2 As Double
            Dim gainMag2 As Double
            Dim preGainAddition As Double

            ' With one section, Rsec1's noise reaches the gain block unattenuated.
            If pNumSecs = 1 Then            'simple case with noZ components (output adds...)
                If pVn2Rsec1 > 0.0 Then
                    totVn2 = pVn2Rsec1
                Else
                    totVn2 = 0.0
                End If
            Else        'more than one primary loop filter (2nd order or higher)
                totVn2 = 0.0
                sec1x = sec1.eval(freq, False)      'Rz, Cc
                sec2x = sec2.eval(freq, False)      'Ci, Cp

                ' gainsec12 holds Y1 and gainsec12gain holds Y2; parsec123 and parsec1234 below
                ' hold Y3 and Y4.
                gainsec12.copy(sec1x)
                gainsec12.invert()
                gainsec12gain.copy(sec2x)
                gainsec12gain.invert()

                If pNumSecs > 2 Then                        'LF2 is in series with LF1 (any 3rd order filter...)
                    sec3x = sec3.eval(freq, False)
                    parsec123.copy(sec3x)
                    parsec123.invert()
                End If

                If pNumSecs > 3 Then                    ' > 3rd order combos
                    sec4x = sec4.eval(freq, False)
                    parsec1234.copy(sec4x)
                    parsec1234.invert()
                End If

                If pPiFunc Then                 '3 or 4th order combo...

                    ' Pi branch: Z34 is the impedance against which the sec1 and sec2 resistors
                    ' divide.
                    parZ34.copy(sec3x)

                    If pNumSecs > 3 Then
                        parZ34.parallel(sec4x)           'creates the thevenin's replacement impedance...
                    End If

                    If pVnRsec1 > 0.0 Or pVnRsec2 > 0.0 Then
                        gainx.copy(sec1x)
                        gainx.add(sec2x)              'Numerator...
                        gainx.divide(parZ34)
                        ' Gives the divider 1 + (Z1 + Z2)/Z34 for the sec1 and sec2 resistors.
                        ' Example: Z1 + Z2 = Z34 halves the noise voltage, leaving a quarter of
                        ' the power.
                        gainx.Re = gainx.Re + 1.0
                        If pVnRsec1 > 0.0 Then
                            Rterm.put(pVnRsec1, 0)
                            Rterm.divide(gainx)
                            totVn2 = Rterm.MagSquared
                        Else
                            totVn2 = 0.0
                        End If
                        If pVnRsec2 > 0.0 Then
                            Rterm.put(pVnRsec2, 0)
                            Rterm.divide(gainx)
                            totVn2 = totVn2 + Rterm.MagSquared
                        End If
                    End If

                    If pVnRsec3 > 0.0 Or pVnRsec4 > 0.0 Then
                        sumZ12.copy(sec1x)
                        sumZ12.add(sec2x)              'Numerator...
                        If pVnRsec3 > 0.0 Then
                            gainx.copy(sec3x)
                            tempZ.copy(sumZ12)
                            If pNumSecs > 3 Then
                                tempZ.parallel(sec4x)           'creates the thevenin's replacement impedance...
                            End If
                            gainx.divide(tempZ)
                            ' Divider for sec3's resistor: 1 + Z3 / (Z12 in parallel with Z4).
                            gainx.Re = gainx.Re + 1.0
                            Rterm.put(pVnRsec3, 0)
                            Rterm.divide(gainx)
                            totVn2 = totVn2 + Rterm.MagSquared
                        End If
                        If pVnRsec3 > 0.0 And pNumSecs > 3 Then
                            gainx.copy(sec4x)
                            tempZ.copy(sumZ12)
                            tempZ.parallel(sec3x)           'creates the thevenin's replacement impedance...
                            gainx.divide(tempZ)
                            gainx.Re = gainx.Re + 1.0
                            Rterm.put(pVnRsec4, 0)
                            Rterm.divide(gainx)
                            totVn2 = totVn2 + Rterm.MagSquared
                        End If
                    End If
                Else            'Series Loop filter

                    ' Parallel-section branch: each resistor sees 1 + Zk times the admittance of
                    ' the other sections. Example: two 1 kOhm resistive sections give 1 + 1000 *
                    ' 0.001 = 2, so a quarter of the noise power reaches the node.
                    If pVnRsec1 > 0.0 Then      ' 1st component...(typically Rz)
                        Rterm.put(pVnRsec1, 0)
                        gainx.copy(sec1x)           'set-up Z1 below...
                        If pNumSecs = 2 Then
                            gainx.multiply(gainsec12gain)
                        Else
                            tempZ.copy(gainsec12gain)
                            tempZ.add(parsec123)
                            gainx.multiply(tempZ)
                        End If
                        gainx.Re = gainx.Re + 1.0
                        Rterm.divide(gainx)
                        totVn2 = Rterm.MagSquared
                    End If

                    If pVnRsec2 > 0.0 Then      ' 2nd component
                        Rterm.put(pVnRsec2, 0)
                        gainx.copy(sec2x)                   'set-up Z2 below...
                        If pNumSecs = 2 Then
                            gainx.multiply(gainsec12)
                        Else
                            tempZ.copy(gainsec12)
                            tempZ.add(parsec123)
                            gainx.multiply(tempZ)
                        End If
                        gainx.Re = gainx.Re + 1.0
                        Rterm.divide(gainx)
                        totVn2 = totVn2 + Rterm.MagSquared
                    End If

                    If pVnRsec3 > 0.0 And pNumSecs > 2 Then     ' 3rd component (3rd order loop filters...)
                        Rterm.put(pVnRsec3, 0)
                        gainx.copy(sec3x)                   'set-up Z3 below...
                        tempZ.copy(gainsec12)
                        tempZ.add(gainsec12gain)
                        gainx.multiply(tempZ)
                        gainx.Re = gainx.Re + 1.0
                        Rterm.divide(gainx)
                        totVn2 = totVn2 + Rterm.MagSquared
                    End If
                End If
            End If

            ' Gain-block resistor noise adds at the node before the gain block scales everything.
            If pVn2Rgain > 0.0 Then
                totVn2 = totVn2 + pVn2Rgain
            End If
            ' gain.eval returns gain's internal object; only its magnitude is used, before any
            ' further eval.
            gainMag2 = gain.eval(freq).MagSquared
            totVn2 = totVn2 * gainMag2
            ' Pregain resistor noise passes through pregain and then through the complete filter
            ' response eval(freq).
            If pVn2Rpregain > 0.0 Then
                preGainAddition = pVn2Rpregain * pregain.eval(freq).MagSquared
                gainMag2 = eval(freq).MagSquared
                totVn2 = totVn2 + gainMag2 * preGainAddition
            End If

            Return totVn2

        End Function
#End Region


    End Class
#End Region

#Region "xFunc Class ..."
    ''' <summary>
    ''' Rational transfer function with up to five coefficients per polynomial; index k is the power
    ''' of s (eval) or of z^-1 (evalZ). setNumCoeffs and setDenomCoeffs also record the highest
    ''' non-zero index, which limits the terms evaluated. Every eval* returns the object's own pNum
    ''' or pDenom, which the next evaluation of the same xFunc overwrites.
    ''' </summary>
    Public Class xFunc


#Region "local Variables"

        Private pNumOrder As Int16
        Private pDenomOrder As Int16
        Private pNumC() As Double
        Private pDenomC() As Double
        ''' <summary>
        ''' Sample rate for evalZ. With the 2 pi default, evalZ's phase step per sample equals the
        ''' frequency argument.
        ''' </summary>
        Private pFs As Double
        ''' <summary>
        ''' Result buffers reused by every evaluation.
        ''' </summary>
        Private pNum As complex
        Private pDenom As complex

#End Region

#Region "Constructors and Destructors"

        Public Sub New()
            ReDim pNumC(4)
            ReDim pDenomC(4)
            pNum = New complex
            pDenom = New complex
            pDenomC(0) = 1    'so first division (init) won't crash due to by-zero error
            pNumC(0) = 0
            pDenomOrder = 0
            pNumOrder = 0
            pFs = 6.28318530717959

        End Sub


#End Region

#Region "Accessors"


        ''' <summary>
        ''' Finds the highest index with a non-zero coefficient. An all-zero array leaves -1, so
        ''' loops bounded by the order do nothing.
        ''' </summary>
        Private Function getNumOrder() As Int16
            Dim Index As Int16
            For Index = 4 To 0 Step -1
                If pNumC(Index) <> 0.0 Then Exit For
            Next
            pNumOrder = Index
            Return Index
        End Function
        Public ReadOnly Property NumOrder() As Int16
            Get
                Return pNumOrder
            End Get
        End Property

        Private Function getDenomOrder() As Int16
            Dim Index As Int16
            For Index = 4 To 0 Step -1
                If pDenomC(Index) <> 0.0 Then Exit For
            Next
            pDenomOrder = Index
            Return Index
        End Function
        Public ReadOnly Property DenomOrder() As Int16
            Get
                Return pDenomOrder
            End Get
        End Property

        Public Property Fs() As Double
            Get
                Return pFs
            End Get
            Set(ByVal value As Double)
                ' Zero is ignored and the old Fs is kept; a negative value marks the function unused.
                If value <> 0 Then pFs = value
            End Set
        End Property
        ''' <summary>
        ''' Assigning a new array here does not update NumOrder; only setNumCoeffs recomputes it.
        ''' </summary>
        Public Property NumCoeffs() As Double()
            Get
                Return pNumC
            End Get
            Set(ByVal value As Double())
                pNumC = value
            End Set
        End Property
        ''' <summary>
        ''' Arguments go highest power first, and N0 is the constant term. Example: setNumCoeffs(0,
        ''' 0, 0, 1, 0) is s, with order 1.
        ''' </summary>
        Public Sub setNumCoeffs(ByVal N4 As Double, ByVal N3 As Double, ByVal N2 As Double, ByVal N1 As Double, ByVal N0 As Double)
            pNumC(4) = N4
            pNumC(3) = N3
            pNumC(2) = N2
            pNumC(1) = N1
            pNumC(0) = N0
            getNumOrder()
        End Sub
        Public Sub getNumCoeffs(ByRef N4 As Double, ByRef N3 As Double, ByRef N2 As Double, ByRef N1 As Double, ByRef N0 As Double)
            N4 = pNumC(4)
            N3 = pNumC(3)
            N2 = pNumC(2)
            N1 = pNumC(1)
            N0 = pNumC(0)
        End Sub

        ''' <summary>
        ''' As with NumCoeffs, assignment leaves DenomOrder unchanged.
        ''' </summary>
        Public Property DenomCoeffs() As Double()
            Get
                Return pDenomC
            End Get
            Set(ByVal value As Double())
                pDenomC = value
            End Set
        End Property
        Public Sub setDenomCoeffs(ByVal D4 As Double, ByVal D3 As Double, ByVal D2 As Double, ByVal D1 As Double, ByVal D0 As Double)
            pDenomC(4) = D4
            pDenomC(3) = D3
            pDenomC(2) = D2
            pDenomC(1) = D1
            pDenomC(0) = D0
            getDenomOrder()
        End Sub
        Public Sub getDenomCoeffs(ByRef D4 As Double, ByRef D3 As Double, ByRef D2 As Double, ByRef D1 As Double, ByRef D0 As Double)
            D4 = pDenomC(4)
            D3 = pDenomC(3)
            D2 = pDenomC(2)
            D1 = pDenomC(1)
            D0 = pDenomC(0)
        End Sub
#End Region

#Region "Methods"

        ''' <summary>
        ''' Swaps numerator and denominator, giving the reciprocal function; the orders are swapped
        ''' along with the arrays.
        ''' </summary>
        Public Sub invertFunc()
            Dim tempK As Double
            Dim tempI As Int16

            For tempI = 0 To 4
                tempK = pDenomC(tempI)
                pDenomC(tempI) = pNumC(tempI)
                pNumC(tempI) = tempK
            Next
            tempI = pNumOrder
            pNumOrder = pDenomOrder
            pDenomOrder = tempI
        End Sub

        ''' <summary>
        ''' Scales coefficients 0 to order. Higher ones are zero, so the whole numerator is scaled.
        ''' </summary>
        Public Sub scaleNum(ByVal value As Double)
            Dim Index As Int16

            For Index = 0 To pNumOrder
                pNumC(Index) = value * pNumC(Index)
            Next

        End Sub

        Public Sub scaleDenom(ByVal value As Double)
            Dim Index As Int16

            For Index = 0 To pDenomOrder
                pDenomC(Index) = value * pDenomC(Index)
            Next

        End Sub

        ''' <summary>
        ''' Evaluates at s = j 2 pi f. Since s^2 = -w^2 and s^3 = -j w^3, the real part is c0 - c2
        ''' w^2 and the imaginary part is c1 w - c3 w^3; index 4 is not used. Example: 1/s at f =
        ''' 1/(2 pi) gives 1/j = -j.
        ''' </summary>
        Public Function eval(ByVal frequency As Double, Optional ByVal Admittance As Boolean = False) As complex
            Dim Sx As Double            'frequency in rad/s
            Dim Sx2 As Double           ' Sx squared
            Dim Sx3 As Double           ' Sx cubed

            'generates the numerator and denominator at s = j*Sx...
            With Me
                Sx = 6.28318530717959 * frequency
                Sx2 = Sx * Sx
                Sx3 = Sx * Sx2

                pNum.Re = .pNumC(0)
                If .pNumOrder > 1 Then
                    pNum.Re = pNum.Re - .pNumC(2) * Sx2
                End If

                pNum.Im = .pNumC(1) * Sx
                If .pNumOrder > 2 Then
                    pNum.Im = pNum.Im - .pNumC(3) * Sx3
                End If

                pDenom.Re = .pDenomC(0)
                If .pDenomOrder > 1 Then
                    pDenom.Re = pDenom.Re - .pDenomC(2) * Sx2
                End If

                pDenom.Im = .pDenomC(1) * Sx
                If .pDenomOrder > 2 Then
                    pDenom.Im = pDenom.Im - .pDenomC(3) * Sx3
                End If

                'Admittance Y = 1/Z (calculated for loop filter as admittance between nodes and then parallel summed...)
                If Admittance Then  'output split between Y & 1/Y functions...
                    ' The division happens in place on the buffers, so the returned object is
                    ' pDenom (admittance) or pNum.
                    pDenom.divide(pNum)     'Y = Ynum / yDenom(Z)
                    eval = pDenom
                Else
                    pNum.divide(pDenom)     'Z = Znum / Zdenom(Y)
                    eval = pNum
                End If
            End With
        End Function


        ''' <summary>
        ''' Numerator alone at s = j 2 pi f, returned in pNum.
        ''' </summary>
        Public Function evalNum(ByVal frequency As Double) As complex
            Dim Sx As Double
            Dim Sx2 As Double
            Dim Sx3 As Double

            With Me
                Sx = 6.28318530717959 * frequency
                Sx2 = Sx * Sx
                Sx3 = Sx * Sx2

                pNum.Re = .pNumC(0)
                If .pNumOrder > 1 Then
                    pNum.Re = pNum.Re - .pNumC(2) * Sx2
                End If

                pNum.Im = .pNumC(1) * Sx
                If .pNumOrder > 2 Then
                    pNum.Im = pNum.Im - .pNumC(3) * Sx3
                End If

            End With
            Return pNum

        End Function

        ''' <summary>
        ''' Denominator alone, returned in pDenom. s^2 is computed only when needed, and an order
        ''' above 2 implies it was.
        ''' </summary>
        Public Function evalDenom(ByVal frequency As Double) As complex
            Dim Sx As Double
            Dim Sx2 As Double
            Dim Sx3 As Double

            With Me
                Sx = 6.28318530717959 * frequency

                pDenom.Re = .pDenomC(0)
                If .pDenomOrder > 1 Then
                    Sx2 = Sx * Sx
                    pDenom.Re = pDenom.Re - .pDenomC(2) * Sx2
                End If

                pDenom.Im = .pDenomC(1) * Sx
                If .pDenomOrder > 2 Then
                    Sx3 = Sx * Sx2
                    pDenom.Im = pDenom.Im - .pDenomC(3) * Sx3
                End If

            End With
            Return pDenom
        End Function

        ''' <summary>
        ''' Evaluates with z^-k = e^(-j k 2 pi f / Fs) for k up to 4. Example: the first-order
        ''' difference at f = Fs/2 gives -1 + cos(-pi) = -2, magnitude 2.
        ''' </summary>
        Public Function evalZ(ByVal frequency As Double) As complex
            Dim cosK(4) As Double
            Dim tempI As Double
            Dim tempS As Double
            Dim sinK(4) As Double

            tempS = 6.28318530717959 * frequency / pFs
            cosK(0) = 1.0
            sinK(0) = 1.0
            For tempI = 1 To 4
                cosK(tempI) = System.Math.Cos(-tempI * tempS)
                sinK(tempI) = System.Math.Sin(-tempI * tempS)
            Next

            ' Coefficient 0 is the real constant term, so index 0 of cosK and sinK is never read.
            pNum.Re = pNumC(0)
            pNum.Im = 0
            If pNumOrder > 0 Then
                For tempI = 1 To pNumOrder
                    pNum.Re = pNum.Re + pNumC(tempI) * cosK(tempI)
                    pNum.Im = pNum.Im + pNumC(tempI) * sinK(tempI)
                Next
            End If

            pDenom.Re = pDenomC(0)
            pDenom.Im = 0
            If pDenomOrder > 0 Then
                For tempI = 1 To pDenomOrder
                    pDenom.Re = pDenom.Re + pDenomC(tempI) * cosK(tempI)
                    pDenom.Im = pDenom.Im + pDenomC(tempI) * sinK(tempI)
                Next
            End If

            pNum.divide(pDenom)         'H(z) = (Z3 + Z2 + Z1 + 1) / (P3 + P2 + P1 + 1)
            Return pNum
        End Function

        ''' <summary>
        ''' Magnitude of eval in the s-domain; Degrees and Rads below also use eval, not evalZ.
        ''' </summary>
        Public Function Mag(ByVal frequency As Double) As Double
            Return eval(frequency).Mag
        End Function

        Public Function MagSquared(ByVal frequency As Double) As Double
            Return eval(frequency).MagSquared
        End Function

        Public Function Degrees(ByVal frequency As Double) As Double
            Return eval(frequency).Degrees
        End Function

        Public Function Rads(ByVal frequency As Double) As Double
            Return eval(frequency).Rads
        End Function

#End Region

    End Class
#End Region

#Region "PLL Transmission Plotting Functions ..."
    ''' <summary>
    ''' Open-loop plot: builds 1/N, Icp/(2 pi) and the filter for the selected type and VCO part,
    ''' sweeps the graph range with two series, fills magnitude and phase, and charts them.
    ''' </summary>
    Public Sub plotOpenLoop(ByRef plotChart As DataVisualization.Charting.Chart, _
                       ByRef settings As settings.settingsClass, _
                       ByVal part As Byte)
        ' theta1=LF1 = (1+A1 + sCi/(1+sRzCi)              'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
        ' theta2=LF2 = (1+s*R1*C2) / (1 + s*(R1+R2)*C2)     'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
        ' Vco=KvcoGain = Kvco (2.pi)/s                      'Kvco...
        ' loopFilt=LF1*LF2*KvcoGain
        ' Icp/(2pi)= CPIgain = Ipfd (2.pi) / (2.pi)         'constant, oddly...
        ' Bx = OpenLoopGain = OL filter contribution = (LF1*LF2*KvcoGain*CPIgain)


        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc As New filtFunc
        Dim Nx As New complex
        Dim PFDx As New complex

        'Create Nx denominator & PFDx numerator:  eval...later multiply by LF1*LF2*(2*Math.PI)/s...
        plotFunc.genPLLFuncs(Nx, PFDx, settings)
        plotFunc.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV(part))

        With settings
            ' GraphStart is in kHz and GraphStop in MHz, hence the two scale factors. Two series
            ' are sized, for magnitude and phase.
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 2)  'y0=dB, y1=degrees
            ' PFDx goes in as Ax and Nx as Bx, so the loop gain includes Icp/(2 pi) and 1/N.
            plotFunc.genOloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx, .FiltType)        'y0=dB, y1=degrees
            With plotData
                .titles(0) = "  Open Loop Transfer Function  "
                .titles(1) = "  ( dB , degrees )  "
                .titles(2) = Format(settings.CalcFrfMHz, "###0.0") & " MHz"  'Note extra space before MHz
                .titles(3) = ""
                .seriesNames(0) = "Mag"
                .seriesNames(1) = "Phase"
            End With
        End With
        initFreqPlot(plotChart, settings, plotData)

    End Sub

    ''' <summary>
    ''' Closed-loop plot: same setup as plotOpenLoop but with one series, written in dB by
    ''' genCloopLF2VCOPoints after scaling by 1/N.
    ''' </summary>
    Public Sub plotClosedLoop(ByRef plotChart As DataVisualization.Charting.Chart, _
                       ByRef settings As settings.settingsClass, _
                       ByVal part As Byte)
        ' theta1=LF1 = (1+A1 + sCi/(1+sRzCi)                'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
        ' theta2=LF2 = (1+s*R1*C2) / (1 + s*(R1+R2)*C2)     'LPF (with R1 & C2  = A1 in series with a single R1 & C2 parallel combination, through A2...)
        ' Vco=KvcoGain = Kvco (2.pi)/s                      'Kvco...
        ' loopFilt=LF1*LF2*KvcoGain
        ' Icp/(2pi)= CPIgain = Ipfd (2.pi) / (2.pi)         'constant, oddly...
        ' 1/Bx = OLtoCLgainConverter = 1 / (LF1*LF2*KvcoGain*CPIgain)
        ' Ax = A1 / BX

        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc As New filtFunc
        Dim Nx As New complex
        Dim PFDx As New complex

        'Create Nx denominator & PFDx numerator:  eval...later multiply by LF1*LF2*(2*Math.PI)/s...
        plotFunc.genPLLFuncs(Nx, PFDx, settings)
        'create filter... from values...
        plotFunc.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV(part))

        'generate the Closed Loop...(structure )
        With settings
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 1)  'y0=dB
            plotFunc.genCloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx)        'y0=dB
            With plotData
                .titles(0) = "  Closed Loop Transfer Function  "
                .titles(1) = "  ( dB )  "
                .titles(2) = Format(settings.CalcFrfMHz, "###0.0") & " MHz"  'Note extra space before MHz
                .titles(3) = ""
                .seriesNames(0) = "Mag"
            End With
        End With
        initFreqPlot(plotChart, settings, plotData)

    End Sub

    ''' <summary>
    ''' Plots fractional-N noise at the output. The linear closed-loop magnitude is written first;
    ''' genFnCloopPoints then uses it to shape the sigma-delta noise. With doPlot False, two series
    ''' are used (closed loop in 0, noise in 1) and nothing is charted.
    ''' </summary>
    Public Sub plotFracNNoise(ByRef plotChart As DataVisualization.Charting.Chart, _
                       ByRef settings As settings.settingsClass, _
                       ByVal part As Byte, _
                       Optional ByVal doPlot As Boolean = True)

        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc As New filtFunc
        Dim foTFx As New xFunc
        Dim NTFx As New xFunc
        Dim Nx As New complex
        Dim PFDx As New complex
        plotFunc.genPLLFuncs(Nx, PFDx, settings)
        'create filter... from values...
        plotFunc.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV(part))

        Dim fs As Double
        Dim series As Short
        ' With doPlot True, the noise overwrites the closed-loop series point by point;
        ' genFnCloopPoints reads each point before writing it.
        If doPlot Then series = 0 Else series = 1

        With settings
            ' Fpfd in Hz is also the sigma-delta sample rate.
            fs = .CalcFpfdMHz * 1000000
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, series + 1)
            plotFunc.genFracNFuncs(NTFx, foTFx, fs)

            'generate the Closed Loop...(structure )
            plotFunc.genCloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx, False)
            plotFunc.genFnCloopPoints(plotData, NTFx, foTFx, .O, fs, 0, series)

            If doPlot Then
                With plotData
                    .titles(0) = "  Sigma-Delta Phase Noise  "
                    .titles(1) = "  ( dBc )  "
                    .titles(2) = Format(settings.CalcFrfMHz, "###0.0") & " MHz"  'Note extra space before MHz
                    .titles(3) = ""
                    .seriesNames(series) = "FracN @ Frf"
                End With

                initFreqPlot(plotChart, settings, plotData)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Builds reference phase noise over the graph sweep, either interpolated from the stored
    ''' RefNoise curve or modelled by genYNoise from REFparams (kHz converted to Hz). Returns
    ''' Nothing when it paints the chart, otherwise the data.
    ''' </summary>
    Public Function plotRefNoise(ByRef plotChart As DataVisualization.Charting.Chart, _
                    ByRef settings As settings.settingsClass, _
                    Optional ByVal paintChart As Boolean = True) As plotting.plotData
        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        With settings
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX)
        End With
        With settings
            If settings.UseRefNoise Then
                plotFunc.interpYNoise(plotData, settings.RefNoise)
            Else
                plotFunc.genYNoise(plotData, .REFparams.LmDBc, .REFparams.LmOffsetKHz * 1000.0, .REFparams.Freq1fKHz * 1000.0, .REFparams.LmFloorDBc)
            End If
        End With

        With plotData
            .titles(0) = "  Reference Source Phase Noise  "
            .titles(1) = "  ( dBc )  "
            .titles(2) = Format(settings.FrefMHz, "###0.0") & " MHz"  'Note extra space before MHz
            .titles(3) = ""
            .seriesNames(0) = "Ref @ Fref"
        End With

        If paintChart Then
            initFreqPlot(plotChart, settings, plotData)
            Return Nothing
        Else
            Return plotData
        End If
    End Function

    ''' <summary>
    ''' Builds VCO phase noise for the given part, from the stored VCONoise curve or from the model
    ''' with CalcVCOLm as the level. The return rule is the same as in plotRefNoise.
    ''' </summary>
    Public Function plotVCONoise(ByRef plotChart As DataVisualization.Charting.Chart, _
                ByRef settings As settings.settingsClass, _
                    ByVal part As Byte, _
                    Optional ByVal paintChart As Boolean = True) As plotting.plotData

        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        Dim paramsVCO As oscSettings()
        With settings
            Dim VCOlmBase As Double = .CalcVCOLm(part)
            'generate the Initial Plot values...(structure )
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX)

            paramsVCO = .VCOparams
            With paramsVCO(part)
                If settings.UseVCONoise Then
                    plotFunc.interpYNoise(plotData, settings.VCONoise)
                Else
                    plotFunc.genYNoise(plotData, VCOlmBase, .LmOffsetKHz * 1000.0, .Freq1fKHz * 1000.0, .LmFloorDBc)
                End If
            End With
        End With
        With plotData
            .titles(0) = "  VCO Phase Noise  "
            .titles(1) = "  ( dBc )  "
            .titles(2) = Format(settings.CalcFvcoMHz, "###0.0") & " MHz"  'Note extra space before MHz
            .titles(3) = ""
            .seriesNames(0) = "VCO @ Fvco"
        End With
        If paintChart Then
            initFreqPlot(plotChart, settings, plotData)
            Return Nothing
        Else
            Return plotData
        End If

    End Function

    ''' <summary>
    ''' Builds total output phase noise with four series and rms statistics, in a fixed order. The
    ''' sweep is sized first, then the fractional-N functions are set up (or disabled with NTFx.Fs =
    ''' -1). Reference noise goes into series 3 and VCO noise into series 1, and genNoiseCloopPoints
    ''' turns them into output contributions and the integral.
    ''' </summary>
    Public Function plotTotalNoise(ByRef plotChart As DataVisualization.Charting.Chart, _
                       ByRef settings As settings.settingsClass, _
                       ByVal part As Byte, _
                       Optional ByVal paintChart As Boolean = True) As plotting.plotData

        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc As New filtFunc
        Dim foTFx As New xFunc
        Dim NTFx As New xFunc
        Dim Nx As New complex
        Dim PFDx As New complex
        plotFunc.genPLLFuncs(Nx, PFDx, settings)
        'create filter... from values...
        plotFunc.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV(part))

        Dim paramsVCO As oscSettings(), fs, vn2sum, VCOlmBase, KVcoHzV As Double, NOval As Short
        Dim rmsNOut, rms, tperiod As Double
        Dim msgText As String

        With settings
            fs = .CalcFpfdMHz * 1000000
            KVcoHzV = .CalcKvcoMHzV(part) * 1000000.0
            VCOlmBase = .CalcVCOLm(part)
            ' excludeO passes -1, so genNoiseCloopPoints takes its no-divider path.
            If .excludeO Then
                NOval = -1
            Else
                NOval = .O
            End If
            paramsVCO = .VCOparams
            plotFunc.genXVals(plotData, .GraphStart * 1000.0, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 4)
            If .INTN = 0 Then
                'FracN mode
                plotFunc.genFracNFuncs(NTFx, foTFx, fs)
            Else
                NTFx.Fs = -1
            End If

            'Generate Closed loop transfer function (Input)
            plotFunc.genCloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx, False)
            With .REFparams
                If settings.UseRefNoise Then
                    plotFunc.interpYNoise(plotData, settings.RefNoise, 3)
                Else
                    plotFunc.genYNoise(plotData, .LmDBc, .LmOffsetKHz * 1000.0, .Freq1fKHz * 1000.0, .LmFloorDBc, 3)
                End If
            End With

            With paramsVCO(part)
                If settings.UseVCONoise Then
                    plotFunc.interpYNoise(plotData, settings.VCONoise, 1)
                Else
                    plotFunc.genYNoise(plotData, VCOlmBase, .LmOffsetKHz * 1000.0, .Freq1fKHz * 1000.0, .LmFloorDBc, 1)
                End If
            End With

            plotFunc.genNoiseCloopPoints(plotData, PFDx, filtFunc, Nx, NTFx, foTFx, NOval, CInt(.R), fs, vn2sum, .LmNorm(.INTN), .LmNorm1f(.INTN))      'Output phase noise integration

            ' The one-sided integral is doubled to give mean-square phase in rad^2. rms is that
            ' value in dBc, rmsNOut its square root in radians, and tperiod the jitter. Example:
            ' 0.001 rad at 1000 MHz gives 0.001/(2 pi * 1000 * 1e-6) ≈ 0.159 ps. When the integral
            ' is not positive, all three stay 0 in the text.
            If vn2sum > 0.0 Then
                vn2sum = 2 * vn2sum
                rms = dB10(vn2sum)
                rmsNOut = Math.Sqrt(vn2sum)
                tperiod = rmsNOut / (2.0 * Math.PI * settings.CalcFrfMHz * 0.000001) 'Converts to ps
                rmsNOut = rmsNOut * 57.29577951308232 'Converts to degrees...
            End If

            ' output parameters for chart...
            msgText = Format(rms, "###0.00") & " dBc" & vbNewLine
            msgText = msgText & Format(rmsNOut, "##0.00") & " deg" & vbNewLine
            msgText = msgText & Format(tperiod, "###0.000") & " ps"       ' rms jitter in ps
            If settings.excludeO Then
                msgText = msgText & vbNewLine & "OBDEREN6947 O/P" & vbNewLine & "NOISE EXCLUDED!"
            End If
        End With
        With plotData
            .titles(0) = "  Output Phase Noise Summary  "
            .titles(1) = "  ( dBc )  "
            ' The vbNewLine after the frequency becomes part of the annotation text.
            .titles(2) = Format(settings.CalcFrfMHz, "###0.0") & " MHz" & vbNewLine  ' Note extra space before MHz
            .titles(3) = msgText
            .seriesNames(0) = "Total"
            .seriesNames(1) = "VCO @ Frf"
            .seriesNames(2) = "FracN @ Frf"
            .seriesNames(3) = "Ref @ Frf"
        End With

        If paintChart Then
            initFreqPlot(plotChart, settings, plotData)
            Return Nothing
        Else
            Return plotData
        End If
    End Function
#End Region

    ''' <summary>
    ''' Find the noiseBW that minimizes the output jitter.
    ''' </summary>
    ''' <param name="settings">settings</param>
    ''' <param name="protoFiltParams">prototype loop filter parameters.</param>
    ''' <param name="part">VCO part.</param>
    ''' <param name="minOSR">minimum oversampling ratio for resulting loop bandwidth.</param>
    ''' <returns>loop filter array [1 - maxFilt] containing noiseBW values</returns>
    ''' <remarks>Return 0 if low Frf RMS jitter minimum occurs at GB freq. Return -1 if unable to find optimal noise BW.</remarks>
    Public Function findOptNoiseBWkHz(ByRef settings As settings.settingsClass, ByRef protoFiltParams() As settings.filtSettings, ByVal part As Byte, ByRef minOSR() As Double) As Double()


        Dim plotFunc As New plotFuncs
        Dim plotData As New plotData
        ' One filter per prototype, indexed 1 to MaxFilt; index 0 stays Nothing.
        Dim filtFunc(CInt(My.Resources.MaxFilt)) As filtFunc     'array
        Dim foTFx As New xFunc
        Dim NTFx As New xFunc
        Dim Nx As New complex
        Dim PFDx As New complex

        Dim maxFilt As Int16 = CInt(Val(My.Resources.MaxFilt))
        ' Static: a single array is created on the first call with that call's maxFilt, then
        ' reused and returned on every call. All callers therefore receive the same array object.
        Static optNoiseBWkHz(maxFilt) As Double

        Dim nf As Integer
        plotFunc.genPLLFuncs(Nx, PFDx, settings)

        For nf = 1 To maxFilt   'create filter array from proto values...
            filtFunc(nf) = New filtFunc
            plotFunc.genLF2VCO_Func(filtFunc(nf), protoFiltParams(nf), settings.CalcKvcoMHzV(part))
        Next

        Dim VCONoise, FpfdHz_10000, fpfd, cp1dBc, fracNstart, contribLm, PLLnoiseFloor, osrLimitKHz As Double
        Dim fnCLfailFreqKHz As Double = 0.0
        Dim isFracN As Boolean

        With settings       'inputs that don't change their calc values...
            VCONoise = .CalcVCOLm(part)
            fpfd = .CalcFpfdMHz * 1000000
            FpfdHz_10000 = fpfd / 10000.0
            ' PLL noise floor in dBc/Hz and 10log10(R). Reference noise is lowered by cp1dBc when
            ' it is referred to the phase detector.
            PLLnoiseFloor = .LmNorm(.INTN) + dB10(fpfd)
            cp1dBc = dB10(.R)
            isFracN = (.INTN = 0)
            If isFracN Then
                ' Reference noise is raised by dB20 of the total division ratio less a fixed 2.2
                ' dB. Example: N = 100 gives 40 - 2.2 = 37.8 dB.
                fracNstart = dB20(.N + .CalcFracFromNUM(.NUM)) - 2.2
            Else
                fracNstart = dB20(.N) - 2.2
            End If
            ' Floor for the modelled reference curve: its own floor referred through R,
            ' power-summed with the PLL floor.
            contribLm = sumPowDB(.REFparams.LmFloorDBc - cp1dBc, PLLnoiseFloor)
        End With
        ' Fixed sweep from 10 Hz to 100 MHz: 7 decades, so 561 log points give 80 per decade,
        ' matching the ptsDec = 80 passed to findFnBW. There are three series: 0 reference, 1 VCO,
        ' 2 fractional-N.
        plotFunc.genXVals(plotData, 10, 100000000, 561, True, 3)

        With settings       'REF phase noise...
            If settings.UseRefNoise Then
                ' The stored reference curve is shifted by -cp1dBc, with PLLnoiseFloor
                ' power-summed in when it is negative.
                plotFunc.interpYNoise(plotData, settings.RefNoise, 0, -cp1dBc, PLLnoiseFloor)
            Else
                plotFunc.genYNoise(plotData, .REFparams.LmDBc - cp1dBc, .REFparams.LmOffsetKHz * 1000.0, .REFparams.Freq1fKHz * 1000.0, contribLm)
            End If
        End With
        With settings       'VCO phase noise... 
            ' VCO floor power-summed with the LmOD value for O plus dB20(O).
            Dim VCOnoiseFloor = sumPowDB(.VCOparams(part).LmFloorDBc, My.Forms.Form48.LmOD(.O) + dB20(.O))
            If settings.UseVCONoise Then
                plotFunc.interpYNoise(plotData, settings.VCONoise, 1, 0, VCOnoiseFloor)
            Else
                plotFunc.genYNoise(plotData, VCONoise, .VCOparams(part).LmOffsetKHz * 1000.0, .VCOparams(part).Freq1fKHz * 1000.0, VCOnoiseFloor, 1)
            End If
        End With

        If isFracN Then
            plotFunc.genFracNFuncs(NTFx, foTFx, fpfd)
            ' Writes fractional-N noise into series 2, unshaped (CloopSeries -1) and undivided
            ' (Oval 1).
            plotFunc.genFnCloopPoints(plotData, NTFx, foTFx, 1, fpfd, -1, 2)
        End If

        With plotData
            ' Records, in kHz, the first offset where the scaled reference noise rises above the
            ' VCO curve. Integer mode stops there; fractional mode continues, rewriting series 1
            ' as VCO minus fractional-N noise in dB for every point.
            For nf = 0 To .numPoints - 1
                If fnCLfailFreqKHz = 0.0 Then
                    If .yVals(0)(nf) + fracNstart > .yVals(1)(nf) Then
                        fnCLfailFreqKHz = .xVals(nf) / 1.0E+03
                        If Not isFracN Then Exit For
                    End If
                End If

                If isFracN Then .yVals(1)(nf) = .yVals(1)(nf) - .yVals(2)(nf)
            Next
        End With

        For nf = 1 To maxFilt
            ' The last filter reports 0 whenever part is above 0.
            If nf = maxFilt And part > 0 Then
                optNoiseBWkHz(nf) = 0
            Else
                If isFracN Then
                    ' The closed-loop magnitude in dB goes into series 2, replacing the
                    ' fractional-N curve, and findFnBW compares it against series 1.
                    plotFunc.genCloopLF2VCOPoints(plotData, PFDx, filtFunc(nf), Nx, True, 2)
                    optNoiseBWkHz(nf) = findFnBW(plotData, 80, 2, 1, protoFiltParams(nf).BW, fpfd) / 1000
                    ' minOSR(nf) caps the bandwidth at Fpfd/minOSR, both in kHz.
                    osrLimitKHz = fpfd / 1000 / minOSR(nf)
                    If optNoiseBWkHz(nf) > osrLimitKHz Then
                        optNoiseBWkHz(nf) = osrLimitKHz
                    End If
                Else
                    optNoiseBWkHz(nf) = fnCLfailFreqKHz
                End If

                ' FpfdHz_10000 is Fpfd/10000 compared as a kHz value, so the cap is Fpfd/10.
                ' Example: Fpfd = 10 MHz gives a 1000 kHz cap.
                If optNoiseBWkHz(nf) > FpfdHz_10000 Then
                    optNoiseBWkHz(nf) = FpfdHz_10000
                End If

                My.Forms.Form48.stringRound(optNoiseBWkHz(nf), 3, False, True, False)
            End If
        Next

        ' Element 0 carries the crossing frequency in kHz, or -1 when none was found.
        If fnCLfailFreqKHz = 0 Then
            optNoiseBWkHz(0) = -1
        Else
            My.Forms.Form48.stringRound(fnCLfailFreqKHz, 3, False, True, False)
            optNoiseBWkHz(0) = fnCLfailFreqKHz
        End If

        Return optNoiseBWkHz

    End Function

    ''' <summary>
    ''' Slides the closed-loop curve along the log sweep until, shifted by dpNum points, it plus
    ''' marginDB stays at or below the response curve at every point, then converts the shift back
    ''' to a frequency. ptsDec must equal the sweep's points per decade.
    ''' </summary>
    Private Function findFnBW(ByRef plotData As plotData, ByVal ptsDec As Int32, ByVal seriesCL As Int32, ByVal seriesResponse As Int32, ByVal fo As Double, ByVal fpfd As Double, Optional ByVal marginDB As Double = 5) As Double

        Dim dpNum As Int32
        Dim isIdx As Boolean

        'Find point to look at (3 decades below resonse...)
        dpNum = -CInt(ptsDec * Math.Log10((fpfd / fo) / 10))

        'Step down below Closed Loop until reference noise shows a dip
        Do
            ' The start value is -CInt(ptsDec * log10(fpfd/(10 fo))); fpfd = 10 MHz with fo = 100
            ' kHz gives -80. dpNum is increased before the first test, and the loop also ends once
            ' it reaches 0, so the result is at least fo unless the starting shift was already
            ' non-negative.
            dpNum = dpNum + 1
            isIdx = False

            With plotData
                For nx As Int32 = 0 To .numPoints - 1
                    ' The shifted index is clamped to the array ends, so edge values repeat.
                    Dim n = nx + dpNum
                    If n < 0 Then
                        n = 0
                    ElseIf n > .numPoints - 1 Then
                        n = .numPoints - 1
                    End If

                    Dim FNCLval = .yVals(seriesResponse)(nx)
                    Dim Flval = .yVals(seriesCL)(n) + marginDB
                    If Flval > FNCLval Then
                        isIdx = True
                        Exit For
                    End If
                Next
            End With
        Loop While isIdx And dpNum < 0


        ' Example: dpNum = -40 at 80 points per decade returns 10^0.5 * fo ≈ 3.16 fo.
        Return 10 ^ (-dpNum / ptsDec) * fo

    End Function

#Region "Set up the data series here"

    ''' <summary>
    ''' Binds plotData to the chart and sets axes, legend and annotations. The chart must provide
    ''' series 0 to 4, a series named "axisX", and annotations "statFreq" and "statGroup", the
    ''' latter holding "statData". Series beyond numSeries are cleared and hidden from the legend.
    ''' Any exception shows a message box and returns, possibly leaving the chart partly updated.
    ''' </summary>
    Sub initFreqPlot(ByRef plotChart As Chart, _
            ByRef settings As settings.settingsClass, _
            ByRef plotData As plotData)

        Static statStarted As Boolean = False
        Try
            With plotChart
                ' Start values lie outside any expected dB range, so the first bound series sets
                ' both.
                Dim yMin As Double = 1000000.0
                Dim yMax As Double = -1000000.0
                For n As Int16 = 0 To 4
                    Dim serie As Series = .Series(n)
                    If n >= plotData.numSeries Then
                        'clears this unused Series...
                        serie.Points.Clear()
                        serie.IsVisibleInLegend = False
                    Else
                        'Sets the values for the Series
                        serie.Points.DataBindXY(plotData.xVals, plotData.yVals(n))
                        With serie.Points.FindMaxByValue()
                            If .YValues(0) > yMax Then
                                yMax = .YValues(0)
                            End If
                        End With
                        With serie.Points.FindMinByValue()
                            If .YValues(0) < yMin Then
                                yMin = .YValues(0)
                            End If
                        End With
                        serie.IsVisibleInLegend = True
                    End If
                Next

                'Set chart characteristics here... namely graph-title & legend
                If .Titles.Count = 0 Then
                    ' The title object, its font and the legend are set up only the first time the
                    ' chart is used.
                    .Titles.Add("title0")
                    .Titles(0).Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                    .Legends(0).Enabled = True
                End If
                .Titles(0).Text = plotData.titles(0)

                ' Legend texts are applied only up to the first empty series name.
                For n As Int16 = 0 To plotData.numSeries - 1
                    If plotData.seriesNames(n) = "" Then Exit For
                    .Series(n).LegendText = plotData.seriesNames(n)
                Next
                'FORMATS Y Axis
                With .ChartAreas(0)                      'Y-axis:
                    With .AxisY
                        .IsLogarithmic = False
                        If settings.GraphYAuto Then
                            Dim vRange As Double = yMax - yMin
                            ' Interval from the data span: 140 or more gives 20, over 80 gives 10,
                            ' 30 or more gives 5, 10 or more gives 2, otherwise 1.
                            If vRange >= 140 Then
                                .Interval = 20
                            ElseIf vRange > 80 Then
                                .Interval = 10
                            ElseIf vRange >= 30 Then
                                .Interval = 5
                            ElseIf vRange >= 10 Then
                                .Interval = 2
                            Else
                                .Interval = 1
                            End If

                            ' Axis limits snap to a grid counted from -200. Example: yMin = -153
                            ' and yMax = -60 give a span of 93 and interval 10, so Minimum = -200
                            ' + 10*floor(4.7 - 0.5) = -160 and Maximum = -160 + 10*ceil(10 + 0.2)
                            ' = -50.
                            .Minimum = -200 + .Interval * Math.Floor((yMin + 200) / .Interval - 0.5)
                            If .Minimum < -200 Then .Minimum = -200
                            .Maximum = .Minimum + .Interval * Math.Ceiling((yMax - .Minimum) / .Interval + 0.2)
                            If .Maximum < .Minimum + .Interval Then .Maximum = .Minimum + .Interval
                        Else
                            .Minimum = settings.GraphYMin
                            .Maximum = settings.GraphYMax
                            ' Manual mode divides the fixed span into GraphYDivisions steps, which
                            ' must be non-zero.
                            .Interval = (.Maximum - .Minimum) / settings.GraphYDivisions
                        End If
                        .Title = plotData.titles(1)
                        .TitleFont = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                    End With
                    With .AxisX                                     'X-axis
                        .IsLogarithmic = settings.GraphLogX
                        Dim xMin, xMax As Double
                        If settings.GraphLogX Then
                            ' Log axis limits are rounded out to whole decades, so 1 kHz to 30 MHz
                            ' becomes 1e3 to 1e8, and the helper series draws one label per
                            ' decade.
                            xMin = Math.Log10(plotData.xVals(0))
                            xMax = Math.Log10(plotData.xVals(plotData.numPoints - 1))
                            'Setup Grid & labels only for a Log10Axis
                            .Minimum = 10 ^ Math.Floor(xMin)
                            .Maximum = 10 ^ Math.Ceiling(xMax)
                            genLogXLabels(plotChart.Series("axisX"), .Minimum, .Maximum)
                            plotChart.Series("axisX").Enabled = True
                            .MinorGrid.Enabled = True
                            .MinorGrid.Interval = 1
                        Else
                            ' Linear mode hides the label series and uses the sweep ends as
                            ' limits.
                            plotChart.Series("axisX").Enabled = False
                            .Minimum = plotData.xVals(0)
                            .Maximum = plotData.xVals(plotData.numPoints - 1)
                            .MinorGrid.Enabled = False
                        End If
                        .Title = " Offset Frequency (Hz) "
                        .TitleFont = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
                    End With
                End With

                'Output Annotations: Make invisible TextAnnotations visible and add text, if not zero-length
                Dim statGroup As AnnotationGroup = .Annotations("statGroup")
                ' titles(2) and titles(3) drive two annotations independently; empty text hides
                ' each one.
                Dim statFreq As TextAnnotation = .Annotations("statFreq")
                If plotData.titles(2) = "" Then
                    'no frequency bar, do not print stats
                    statFreq.Visible = False
                Else
                    statFreq.Visible = True
                    statFreq.Text = plotData.titles(2)
                End If
                If plotData.titles(3) = "" Then
                    statGroup.Visible = False
                Else
                    statGroup.Visible = True
                    Dim statData As TextAnnotation = statGroup.Annotations("statData")
                    statData.Text = plotData.titles(3)
                End If

                'force plot rescale, re-layout
                .PerformLayout()
            End With
        Catch ex As Exception
            ' Catches any exception raised in the block above.
            MsgBox("Unable to plot.  Data out of range.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Creates one label point per decade on the helper series, starting at minX. Example: 100 to
    ''' 1e7 gives CInt(5) + 1 = 6 labels: 100, 1k, 10k, 100k, 1M, 10M. Points are cleared first, so
    ''' index n matches the point just added.
    ''' </summary>
    Public Sub genLogXLabels(ByRef series As Series, ByVal minX As Double, ByVal maxX As Double)
        Dim decades As Int32 = CInt(Math.Log10(maxX / minX)) + 1
        With series
            .Points.Clear()
            Dim n As Integer
            Dim ratX As Double 'ratio of this label frequency to the first label frequency
            Dim fHz As Double 'label frequency, in Hz
            Dim nStr As String 'string to return as label
            For n = 0 To decades - 1
                ratX = 10 ^ n
                fHz = ratX * minX
                ' y = -300 places the points below the auto-scaled y minimum, which initFreqPlot
                ' never lets fall below -200.
                .Points.AddXY(fHz, -300)
                ' Chooses the largest unit at or below fHz; in Format, the backslash makes G, M or
                ' k a literal suffix.
                If fHz >= 1000000000 Then
                    'it's in GHz
                    nStr = Format(fHz / 1000000000, "#\G")
                Else
                    If fHz >= 1000000 Then 'it's in MHz
                        nStr = Format(fHz / 1000000, "#\M")
                    Else
                        If fHz >= 1000 Then
                            nStr = Format(fHz / 1000, "#\k")
                        Else
                            nStr = Format(fHz, "#")
                        End If
                    End If
                End If
                .Points(n).AxisLabel = nStr
            Next
        End With
    End Sub
#End Region

End Module
