Imports System.Math

Public Module settings

    Private tmp As Double
    Private tmpDec As Decimal
    Private tmpI As Integer

    Private Const pDEN As Decimal = 262144

    ''' <summary>
    ''' Fills the entries that come only from resources: VCOparams 1 to 4, the LmNorm constants and
    ''' the filter factors of FiltParams 1 to 4. loadSettingsFromFile calls it after every load, so
    ''' these values always come from the resources and not from the file. VCOparams(0) keeps
    ''' whatever it held before the call.
    ''' </summary>
    Public Sub initConstSettings(ByRef settings As settingsClass)
        Dim tmpVCO As oscSettings
        With settings
            ' ReDim without Preserve replaces the array with a new one of default structures.
            ' Because oscSettings is a structure, tmpVCO holds a copy of entry 0, which is written
            ' back so the user-editable entry survives the resize.
            tmpVCO = .VCOparams(0)
            ReDim .VCOparams(My.Resources.MAXPART)
            .VCOparams(0) = tmpVCO

            With .VCOparams(1)
                ' Val reads leading numeric text and yields 0 for text that does not start with a
                ' number, so a missing or malformed resource gives 0 here instead of raising an
                ' error.
                .FreqMinMHz = Val(My.Resources.Fmin481)
                .FreqMaxMHz = Val(My.Resources.Fmax481)
                .KvcoMin = Val(My.Resources.KvcoMin481)
                .KvcoMax = Val(My.Resources.KvcoMax481)
                .Freq0Lm = Val(My.Resources.F0Lm481)
                .LmDBc = Val(My.Resources.Lm481)
                .LmFloorDBc = Val(My.Resources.LmFloor481)
                .LmOffsetKHz = Val(My.Resources.Foff481)
                .Freq1fKHz = Val(My.Resources.Fvco1f481)
            End With

            With .VCOparams(2)
                .FreqMinMHz = Val(My.Resources.Fmin482)
                .FreqMaxMHz = Val(My.Resources.Fmax482)
                .KvcoMin = Val(My.Resources.KvcoMin482)
                .KvcoMax = Val(My.Resources.KvcoMax482)
                .Freq0Lm = Val(My.Resources.F0Lm482)
                .LmDBc = Val(My.Resources.Lm482)
                .LmFloorDBc = Val(My.Resources.LmFloor482)
                .LmOffsetKHz = Val(My.Resources.Foff482)
                .Freq1fKHz = Val(My.Resources.Fvco1f482)
            End With

            With .VCOparams(3)
                .FreqMinMHz = Val(My.Resources.Fmin483)
                .FreqMaxMHz = Val(My.Resources.Fmax483)
                .KvcoMin = Val(My.Resources.KvcoMin483)
                .KvcoMax = Val(My.Resources.KvcoMax483)
                .Freq0Lm = Val(My.Resources.F0Lm483)
                .LmDBc = Val(My.Resources.Lm483)
                .LmFloorDBc = Val(My.Resources.LmFloor483)
                .LmOffsetKHz = Val(My.Resources.Foff483)
                .Freq1fKHz = Val(My.Resources.Fvco1f483)
            End With

            With .VCOparams(4)
                .FreqMinMHz = Val(My.Resources.Fmin484)
                .FreqMaxMHz = Val(My.Resources.Fmax484)
                .KvcoMin = Val(My.Resources.KvcoMin484)
                .KvcoMax = Val(My.Resources.KvcoMax484)
                .Freq0Lm = Val(My.Resources.F0Lm484)
                .LmDBc = Val(My.Resources.Lm484)
                .LmFloorDBc = Val(My.Resources.LmFloor484)
                .LmOffsetKHz = Val(My.Resources.Foff484)
                .Freq1fKHz = Val(My.Resources.Fvco1f484)
            End With

            ' These five constants are read only by LmNorm and LmNorm1f.
            .LmNormIcpBase = Val(My.Resources.LmNormIcpBase)
            .LmNormIcpSlope = Val(My.Resources.LmNormIcpSlope)
            .LmNormIntBase = Val(My.Resources.LmNormIntBase)
            .LmNormFvcoBase = Val(My.Resources.LmNormFvcoBase)
            .LmNorm1fBase = Val(My.Resources.LmNorm1f)

            ' FiltParams is indexed from 1; index 0 is not set in this module. Each filter gets
            ' only the factors it uses: filter 3 adds QP2, and filter 4 adds LoopFactP3 and
            ' R2Fact.
            With .FiltParams(1)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt1)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt1)
                .LoopFactP2 = Val(My.Resources.LoopFactP1Filt1)
                .R1Fact = Val(My.Resources.R1FactFilt2)
            End With

            With .FiltParams(2)
                .R1Fact = Val(My.Resources.R1FactFilt2)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt2)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt2)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt2)
                .R1Fact = Val(My.Resources.R1FactFilt2)
            End With

            With .FiltParams(3)
                .R1Fact = Val(My.Resources.R1FactFilt3)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt3)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt3)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt3)
                .QP2 = Val(My.Resources.QP2Filt3)
                .R1Fact = Val(My.Resources.R1FactFilt3)
            End With

            With .FiltParams(4)
                .R1Fact = Val(My.Resources.R1FactFilt4)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt4)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt4)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt4)
                .LoopFactP3 = Val(My.Resources.LoopFactP3Filt4)
                .QP2 = Val(My.Resources.QP2Filt4)
                .R1Fact = Val(My.Resources.R1FactFilt4)
                .R2Fact = Val(My.Resources.R2FactFilt4)
            End With
        End With

    End Sub

    ''' <summary>
    ''' Loads the default user-editable values from resources. dC supplies two lookup tables: BDList
    ''' maps the B index to Bcount, and CPList maps the CP index to the current in mA. B and CP must
    ''' therefore be assigned before their lookups.
    ''' </summary>
    Public Sub initVarSettings(ByRef settings As settingsClass, ByRef dC As devConst)
        With settings
            ' Entry 0 is the one that initConstSettings preserves, so its values come either from
            ' here or from a loaded file.
            .VCOparams(0).FreqMinMHz = Val(My.Resources.Fmin47)
            .VCOparams(0).FreqMaxMHz = Val(My.Resources.Fmax47)
            .VCOparams(0).KvcoMin = Val(My.Resources.KvcoMin47)
            .VCOparams(0).KvcoMax = Val(My.Resources.KvcoMax47)
            .VCOparams(0).Freq0Lm = Val(My.Resources.F0Lm47)
            .VCOparams(0).LmDBc = Val(My.Resources.Lm47)
            .VCOparams(0).LmFloorDBc = Val(My.Resources.LmFloor47)
            .VCOparams(0).LmOffsetKHz = Val(My.Resources.Foff47)
            .VCOparams(0).Freq1fKHz = Val(My.Resources.Fvco1f47)

            With .REFparams
                .LmDBc = Val(My.Resources.RefLM)
                .LmFloorDBc = Val(My.Resources.RefLMFloor)
                .LmOffsetKHz = Val(My.Resources.RefFOff)
                .Freq1fKHz = Val(My.Resources.Ref1F)
            End With

            .FrefSysMHz = Val(My.Resources.FrefSys)

            ' Resource strings are converted implicitly to the property types (UInt32 or Byte),
            ' which throws if the text is not a number. Each setter marks the inputs as changed
            ' only when the value differs.
            .R = My.Resources.R
            .N = My.Resources.N
            .O = My.Resources.O
            .B = My.Resources.B
            ' Indexes BDList with the B value that was just set, so this line must stay after the
            ' assignment of B.
            .Bcount = CType(dC.BDList(.B), UInt16)
            .CP = My.Resources.CP
            ' Indexes CPList with CP, which is set on the line above, and parses that entry with
            ' Val.
            .ICPmA = Val(dC.CPList(.CP))
            .FILT = My.Resources.FILT
            .LKWIN = My.Resources.LKWIN
            .NUM = My.Resources.NUM
            .SEED = My.Resources.SEED
            .LDOV = My.Resources.LDOV
            .INTN = My.Resources.INTN
            .DITHEN = My.Resources.DITHEN
            .CPLE = My.Resources.CPLE
            ' Each flag is True only when the resource text equals "True"; any other text,
            ' including an empty string, gives False.
            .R_Lock = My.Resources.R_Lock = "True"
            .N_Lock = My.Resources.N_Lock = "True"
            .O_Lock = My.Resources.O_Lock = "True"
            .B_Lock = My.Resources.B_Lock = "True"
            .FILT_Lock = My.Resources.FILT_Lock = "True"
            .LKWIN_Lock = My.Resources.LKWIN_Lock = "True"
            .NUM_Lock = My.Resources.NUM_Lock = "True"
            .SEED_Lock = My.Resources.SEED_Lock = "True"
            .LDOV_Lock = My.Resources.LDOV_Lock = "True"
            .INTN_Lock = My.Resources.INTN_Lock = "True"
            .DITHEN_Lock = My.Resources.DITHEN_Lock = "True"
            .CPLE_Lock = My.Resources.CPLE_Lock = "True"
            .AutoCAL = My.Resources.AutoCAL = "True"
            .AutoRSTFN = My.Resources.AutoRSTFN = "True"
            .RecBW = My.Resources.RecBW = "True"
            .EnAlerts = My.Resources.EnAlerts = "True"

            Dim loopVar As Short
            ' Gives every filter the same starting component values. FiltType is set to the loop
            ' index, so entry k records type k, and BW is reset to 0.
            For loopVar = 1 To My.Resources.MaxFilt
                With .FiltParams(loopVar)
                    .CpNF = Val(My.Resources.CpNF)
                    .CiNF = Val(My.Resources.CiNF)
                    .RzOhms = Val(My.Resources.RzOhms)
                    .C2NF = Val(My.Resources.C2NF)
                    .L1UH = Val(My.Resources.L1UH)
                    .R1Ohms = Val(My.Resources.R1Ohms)
                    .FiltType = loopVar
                    .BW = 0
                End With
            Next

            .L1_Lock = My.Resources.L1_Lock = "True"
            ' Int floors the parsed value before it goes into the Byte that selects which
            ' FiltParams entry CalcBWkHz uses.
            .FiltType = Int(Val(My.Resources.FilterType))

            .FrefMHz = Val(My.Resources.Fref)
            .FstepMHz = Val(My.Resources.Fstep)
            .FrfMHz = Val(My.Resources.Frf)
            .BWgoalKHz = Val(My.Resources.BWgoal)
            .GraphStart = Val(My.Resources.GraphStart)
            .GraphStop = Val(My.Resources.GraphStop)
            .GraphPoints = Val(My.Resources.GraphPoints)
            .GraphLogX = My.Resources.GraphLogX = "True"
            .GraphYAuto = My.Resources.GraphYAuto = "True"
            .GraphYMax = Val(My.Resources.GraphYMax)
            .GraphYMin = Val(My.Resources.GraphYMin)
            .GraphYDivisions = Val(My.Resources.GraphYDivisions)
        End With
    End Sub

    ''' <summary>
    ''' Reads a two-column text file into a new plotData and, on success, copies it into RefNoise
    ''' (IOType 0) or VCONoise (IOType 1). The return value is inverted: True means cancelled or
    ''' failed, and False means the data was stored. Any other IOType stores nothing but still
    ''' returns False.
    ''' </summary>
    Public Function loadNoiseData(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef IOType As Short) As Boolean
        Dim newData As New plotting.plotData
        Dim entries() As String
        Const maxPoints As Short = 2000
        Dim i As Short
        Dim pointRead As Boolean = True

        loadNoiseData = False

        ' An empty file name, such as from a cancelled dialog, skips all reading and returns True.
        If form.FileName <> "" Then
            newData.numPoints = maxPoints
            newData.numSeries = 1
            Dim Reader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
            Try
                Reader = New Microsoft.VisualBasic.FileIO.TextFieldParser(form.FileName)
                With Reader
                    ' Lines beginning with #, ' or / are skipped, which lets files written by
                    ' saveNoiseData be read back. Runs of spaces produce empty fields, which
                    ' parseNoiseLine ignores.
                    .CommentTokens = New String() {"#", "'", "/"}
                    .SetDelimiters(New String() {",", " ", ControlChars.Tab})
                    .TrimWhiteSpace = True
                    i = 0
                    While .EndOfData = False
                        ' With maxPoints = 2000, lines are parsed for i = 0 to 1998. When i
                        ' reaches 1999 the loop stops, so at most 1999 points are kept. The
                        ' truncated data is still stored, because loadNoiseData stays False.
                        If i > maxPoints - 2 Then
                            MsgBox("Number of points exceeds " & maxPoints & "." & ControlChars.CrLf & "Import terminated.")
                            Exit While
                        End If
                        entries = Reader.ReadFields()
                        ' A True result from parseNoiseLine means a bad line, and it aborts the
                        ' whole import without storing anything. On success, i ends as the count
                        ' of parsed lines and is passed to copyData. An empty file leaves the loop
                        ' unrun, so copyData receives a count of 0.
                        pointRead = parseNoiseLine(entries, newData, i)
                        loadNoiseData = pointRead
                        If loadNoiseData Then Exit While
                        i += 1
                    End While
                    If loadNoiseData = False Then
                        Select Case IOType
                            Case 0
                                ' Reference Noise
                                settings.RefNoise.copyData(newData, i, 0)

                            Case 1
                                ' VCO Noise
                                settings.VCONoise.copyData(newData, i, 0)
                        End Select
                    End If
                End With

            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                ' A line the parser cannot split is reported and treated as a failed import.
                MsgBox("Unable to read line " & ex.Message & ControlChars.CrLf & "Exiting ...")
                loadNoiseData = True
            Finally
                ' Runs on a normal end, on an early Exit While and on an exception, so the file is
                ' always released once it has been opened.
                If Reader IsNot Nothing Then Reader.Close()
            End Try
        Else
            loadNoiseData = True
        End If

    End Function

    ''' <summary>
    ''' Takes the first two non-empty fields as x and y and stores them at index point; any further
    ''' fields are ignored. X must satisfy 0 &lt; x &lt; 1e9, and y must satisfy -300 &lt;= y &lt;=
    ''' 0. It returns True on the first violation, after showing a message.
    ''' </summary>
    Private Function parseNoiseLine(ByRef lineFields() As String, ByRef pData As plotting.plotData, ByRef point As Integer) As Boolean
        parseNoiseLine = False
        Dim loopVar As Short
        Dim fieldNum As Short = 0
        ' This local val hides the Val function for the rest of this function.
        Dim val As Double

        For loopVar = 0 To lineFields.Length - 1
            If lineFields(loopVar) <> "" Then

                val = Form48.parseDbl(lineFields(loopVar))

                Select Case fieldNum
                    Case 0
                        ' For example, x = 0 or x = 1e9 is rejected, while x = 1 is accepted.
                        If val <= 0 Or val >= 1000000000 Then
                            MsgBox("X-value out of range at data point " & Format(point) & ControlChars.CrLf & "Exiting ...")
                            parseNoiseLine = True
                            Exit Function
                        End If
                        pData.xVals(point) = val

                    Case 1
                        ' For example, y = 0 and y = -300 are accepted, while y = 0.1 or y =
                        ' -300.5 is rejected.
                        If val > 0 Or val < -300 Then
                            MsgBox("Y-value out of range at data point " & Format(point) & ControlChars.CrLf & "Exiting ...")
                            parseNoiseLine = True
                            Exit Function
                        End If
                        pData.yVals(0)(point) = val
                End Select
                fieldNum += 1
            End If

            ' Stops scanning as soon as both x and y are taken, so trailing columns are never
            ' parsed.
            If fieldNum >= 2 Then
                Exit For
            End If

        Next

        ' Equal x values pass because only a strictly smaller value is rejected: 10 followed by 10
        ' is accepted, while 10 followed by 9 fails.
        If point > 0 Then     ' if there is more than 1 point, check that they are added in increasing order
            If pData.xVals(point) < pData.xVals(point - 1) Then
                MsgBox("X-value not in increasing order at point " & Format(point) & ControlChars.CrLf & "Exiting ...")
                parseNoiseLine = True
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the selected curve (0 reference, 1 VCO, 2 total) through the plotting functions and
    ''' writes it as text. Titles and the series name go out as # comment lines, followed by one
    ''' tab-separated x/y line per point. It returns True only for an empty file name or an
    ''' ArgumentException. With any other IOType, plotData stays the freshly created object.
    ''' </summary>
    Public Function saveNoiseData(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef IOType As Short) As Boolean
        Dim plotData As New plotting.plotData
        Dim writer As System.IO.StreamWriter = Nothing
        Dim i As Integer
        Dim lnIn As String
        Dim j As Short

        saveNoiseData = False

        Form48.Regs6948.AutoRead = False
        ' PART is read once and passed to the VCO and total-noise calculations; the reference
        ' curve does not use it.
        Dim PART As Byte = Form48.Regs6948.PART

        If form.FileName <> "" Then
            Select Case IOType
                Case 0  ' Reference Noise
                    plotData = plotting.plotRefNoise(Nothing, settings, False)
                    ' j selects the series to write, and every case uses series 0.
                    j = 0

                Case 1
                    plotData = plotting.plotVCONoise(Nothing, settings, PART, False)
                    j = 0

                Case 2
                    plotData = plotting.plotTotalNoise(Nothing, settings, PART, False)
                    j = 0

            End Select

            Try
                writer = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)
                For i = 0 To plotData.titles.Length - 1
                    lnIn = "# " & plotData.titles(i)
                    ' Prefixes each continuation line of a multi-line title with "# ", so
                    ' loadNoiseData skips every line of the title as a comment.
                    lnIn = Replace(lnIn, ControlChars.CrLf, ControlChars.CrLf & "# ")
                    writer.WriteLine(lnIn)
                Next
                writer.WriteLine("# " & plotData.seriesNames(j))
                For i = 0 To plotData.numPoints - 1
                    ' The format "#.000" always gives three decimals and drops the leading zero
                    ' for magnitudes below 1. For example, 0.5 is written as ".500" and -12.3456
                    ' as "-12.346".
                    writer.WriteLine(Format(plotData.xVals(i), "#.000") & ControlChars.Tab & Format(plotData.yVals(j)(i), "#.000"))
                Next

            Catch ex As ArgumentException
                MsgBox("Unable to write, " & ex.Message & ControlChars.CrLf & "Exiting ...")
                saveNoiseData = True

            Finally
                If writer IsNot Nothing Then writer.Close()

            End Try
        Else
            saveNoiseData = True
        End If

    End Function

    ''' <summary>
    ''' Writes registers 0 to 14 as lowercase hex twice: first as one comma-separated line, then as
    ''' an address/value table, each block introduced by # comment lines. Only an empty file name
    ''' gives a True result.
    ''' </summary>
    Public Function saveRegVals(ByRef form As SaveFileDialog, ByRef Regs6948 As DRARETRA) As Boolean
        Dim writer As System.IO.StreamWriter = Nothing
        Dim lnIn As String
        Dim idle As Short

        ' The line holding just "#" separates the comment blocks in the output.
        Dim readStr As String = "#" & ControlChars.CrLf

        saveRegVals = False

        Form48.Regs6948.AutoRead = False

        If form.FileName <> "" Then
            Try
                writer = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)
                lnIn = "# All values in Hexadecimal" & ControlChars.CrLf & readStr

                lnIn = lnIn & "# Register values from 0x00 to " & _
                    String.Format("0x{0:x2}:", CType(14, Byte)) & ControlChars.CrLf & "#"
                writer.WriteLine(lnIn)
                With Regs6948
                    .AutoRead = False

                    ' The format x2 pads to at least two hex digits, so 10 is written as "0x0a".
                    lnIn = String.Format("0x{0:x2}", .regs(0))

                    For idle = 1 To 14
                        lnIn = lnIn & String.Format(", 0x{0:x2}", .regs(idle))
                    Next
                    writer.WriteLine(lnIn)

                    lnIn = ControlChars.CrLf & readStr & _
                            "# Addr " & ControlChars.Tab & "Value" & ControlChars.CrLf & "#"
                    writer.WriteLine(lnIn)

                    ' Each table row pairs the address, such as "0x03", with that register's
                    ' value, separated by a space and a tab.
                    For idle = 0 To 14
                        lnIn = String.Format("0x{0:x2}", idle) & " " & ControlChars.Tab
                        lnIn = lnIn & String.Format("0x{0:x2}", .regs(idle))
                        writer.WriteLine(lnIn)
                    Next

                End With

            Catch ex As ArgumentException
                MsgBox("Unable to write, " & ex.Message & ControlChars.CrLf & "Exiting ...")

            Finally
                If writer IsNot Nothing Then writer.Close()

            End Try
        Else
            saveRegVals = True
        End If
    End Function

    ''' <summary>
    ''' Lets a settings file name only the types that a settingsClass holds. Any other type stops
    ''' the load before an object of it is made.
    ''' </summary>
    Private Class settingsFileBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Matches on the type's full name alone and never consults assemblyName. Any name outside
        ''' the four listed types throws SerializationException, which loadSettingsFromFile's
        ''' general Catch reports as a failed read.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            For Each t As Type In New Type() {GetType(settingsClass), GetType(oscSettings), GetType(filtSettings), GetType(plotting.plotData)}
                If t.FullName = typeName Then Return t
            Next
            Throw New System.Runtime.Serialization.SerializationException("Not a settings type: " & typeName)
        End Function
    End Class

    ''' <summary>
    ''' Replaces the caller's settings with the deserialized object and then rebuilds its state. It
    ''' reapplies the resource constants, copies the saved registers into regs6948, and fills fields
    ''' that are zero or Nothing in the file. It then recomputes the derived values and shows any
    ''' stored messages. An exception after Deserialize leaves settings already pointing at the new
    ''' object.
    ''' </summary>
    Public Sub loadSettingsFromFile(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef regs6948 As DRARETRA)
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter With {.Binder = New settingsFileBinder}
        Dim loadFile As System.IO.FileStream = Nothing
        Dim loopVar As Short
        Dim msgLines As Integer
        Dim newSettings As New settingsClass

        ' After this line newSettings refers to the caller's current object, which later lends its
        ' noise data and message array to a loaded file that lacks them.
        newSettings = settings

        If form.FileName <> "" Then

            Try
                loadFile = form.OpenFile
                If loadFile IsNot Nothing Then
                    ' Deserialize returns Object, and the assignment converts it to settingsClass.
                    ' A root of another allowed type, such as plotData, fails that conversion and
                    ' lands in the Catch.
                    settings = formatter.Deserialize(loadFile)

                    With settings
                        ' Overwrites VCOparams 1 to 4 and the filter factors with resource values,
                        ' so only entry 0 and the user-editable fields keep what the file held.
                        initConstSettings(settings)

                        For loopVar = 0 To 14
                            ' AutoWrite is switched off before each register is copied into
                            ' regs6948.
                            regs6948.AutoWrite = False
                            regs6948.regs(loopVar) = .Regs(loopVar)
                        Next

                        ' A FiltType of 0 in entry 1 means the entries were never numbered, so
                        ' they are renumbered 1 to MaxFilt exactly as initVarSettings does.
                        If .FiltParams(1).FiltType = 0 Then
                            For loopVar = 1 To My.Resources.MaxFilt
                                .FiltParams(loopVar).FiltType = loopVar
                            Next
                        End If

                        With .VCOparams(0)
                            ' A non-positive reference frequency is replaced by the geometric mean
                            ' of the band, so CalcVCOLm's ratio has a positive denominator. For
                            ' example, a minimum of 100 and a maximum of 400 give 200.
                            If .Freq0Lm <= 0 Then .Freq0Lm = Math.Sqrt(.FreqMinMHz * .FreqMaxMHz)
                        End With

                        If .RefNoise Is Nothing Then .RefNoise = newSettings.RefNoise
                        If .VCONoise Is Nothing Then .VCONoise = newSettings.VCONoise

                        ' Refreshes every cached derived value from the loaded inputs before
                        ' anything reads them.
                        .CalcAll()

                        If .msgStrings Is Nothing Then
                            .msgStrings = newSettings.msgStrings
                            ' ReDim allocates a new one-element array, so the previous object's
                            ' messages are not altered; the loaded object simply gets a single
                            ' empty line.
                            ReDim .msgStrings(0)
                            .msgStrings(0) = ""

                        End If

                        msgLines = .msgStrings.Length
                        ' The window opens only when there is real text. An array holding just ""
                        ' shows nothing, while {"a"} or any array of two or more lines is shown.
                        If (msgLines > 0) AndAlso Not ((msgLines = 1) And (.msgStrings(0) = "")) Then
                            msgForm.setFileMsgTextBox.Lines = .msgStrings
                            msgForm.Show()
                        End If
                    End With
                End If
            Catch ex As Exception
                MsgBox("Unable to open file for reading...")
            Finally
                If loadFile IsNot Nothing Then loadFile.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies the live registers into settings.Regs and resets msgStrings to a single "", then
    ''' serializes the whole object with BinaryFormatter. The copy and the reset happen even when
    ''' the file name is empty and nothing is written.
    ''' </summary>
    Public Sub saveSettingsToFile(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef regs6948 As DRARETRA)
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim saveFile As System.IO.FileStream = Nothing
        Dim loopVar As Integer

        For loopVar = 0 To 14
            regs6948.AutoRead = False
            settings.Regs(loopVar) = regs6948.regs(loopVar)
        Next

        With settings
            ReDim .msgStrings(0)
            .msgStrings(0) = ""
        End With

        If form.FileName <> "" Then

            Try
                saveFile = form.OpenFile
                If saveFile IsNot Nothing Then
                    formatter.Serialize(saveFile, settings)
                End If
            Catch ex As Exception
                MsgBox("Unable to open file for writing...")
            Finally
                If saveFile IsNot Nothing Then saveFile.Close()
            End Try

        End If
    End Sub

    '=====================================================================================================

    <Serializable()> Public Class settingsClass

        ''' <summary>
        ''' Entry 0 is user-editable and filled by initVarSettings or a file, while entries 1 to
        ''' MAXPART come from resources. CalcKvcoMHzV treats entry 0 differently from the others.
        ''' </summary>
        Public VCOparams(My.Resources.MAXPART) As oscSettings
        Public REFparams As oscSettings

        '----------------------------------------------------------
        '-                     "settings" Variables             -
        '----------------------------------------------------------
        Private pFrefMHz As Decimal
        ''' <summary>
        ''' Each requested value (pFstepMHz, pFrfMHz) has a computed counterpart (pFstepCalcMHz,
        ''' pFrfCalcMHz) alongside it. All the Calc fields are caches that are filled only while
        ''' CalcAll runs.
        ''' </summary>
        Private pFstepMHz As Decimal
        Private pFstepCalcMHz As Decimal
        Private pFrfMHz As Decimal
        Private pFrfCalcMHz As Decimal
        Private pFpfdMHz As Decimal
        Private pFvcoMHz As Decimal
        Private pFcalMHz As Double
        Private pFstepErrMHz As Decimal
        Private pNUMStep As Double

        ''' <summary>
        ''' pInputsChanged is the dirty flag raised by the input setters. pDoCalc is True only
        ''' inside CalcAll and is the sole condition under which a Calc property recomputes; at all
        ''' other times the properties return their cached fields.
        ''' </summary>
        Private pInputsChanged As Boolean
        Private pDoCalc As Boolean

        Public FrefSysMHz As Double
        Public BWgoalKHz As Double
        Public GraphStart As Double
        Public GraphStop As Double
        Public GraphPoints As Integer
        Public GraphLogX As Boolean
        Public GraphYAuto As Boolean
        Public GraphYMax As Double
        Public GraphYMin As Double
        Public GraphYDivisions As Short

        Sub New()
            pInputsChanged = True
            pDoCalc = False
            pUseRefNoise = False
            pUseVCONoise = False
            RefNoiseImported = False
            VCONoiseImported = False
            excludeO = False
            ' The field initializer has already created the one-element array before this body
            ' runs, so index 0 exists here.
            msgStrings(0) = ""
        End Sub

        ''' <summary>
        ''' Clears the dirty flag first, so the Calc getters below take their compute branch instead
        ''' of calling CalcAll again. The order matters: Fpfd feeds every later value, Frf divides
        ''' the cached Fvco, and NUMStep and the step error both use the cached step resolution.
        ''' Example: Fref 100 with R 2 gives Fpfd 50; N 40, NUM 131072 and INTN 0 give Fvco (40 +
        ''' 0.5) × 50 = 2025; and O 2 gives Frf 1012.5.
        ''' </summary>
        Public Sub CalcAll()
            pInputsChanged = False
            pDoCalc = True
            tmp = CalcFpfdMHz
            tmp = CalcFcalMHz
            tmp = CalcFvcoMHz
            tmp = CalcFrfMHz
            tmp = CalcFstepMHz
            ' The result is discarded; the assignment exists only to run the getter.
            tmpI = CalcNUMStep
            tmp = CalcFstepErrMHz
            pDoCalc = False
        End Sub

        Private pN As UInt32
        ''' <summary>
        ''' Every input setter in this class (N, R, O, B, Bcount, NUM, INTN, FrefMHz, FstepMHz and
        ''' FrfMHz) raises pInputsChanged only when the value actually changes. The next Calc read
        ''' then runs CalcAll.
        ''' </summary>
        Property N() As UInt32
            Get
                N = pN
            End Get
            Set(ByVal ival As UInt32)
                If ival <> pN Then
                    pN = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Private pR As UInt32
        Property R() As UInt32
            Get
                R = pR
            End Get
            Set(ByVal ival As UInt32)
                If ival <> pR Then
                    pR = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Private pO As Byte
        Property O() As Byte
            Get
                O = pO
            End Get
            Set(ByVal ival As Byte)
                If ival <> pO Then
                    pO = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Private pB As Byte
        Property B() As Byte
            Get
                B = pB
            End Get
            Set(ByVal ival As Byte)
                If ival <> pB Then
                    pB = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Private pBcount As UInt16
        Property Bcount() As UInt16
            Get
                Bcount = pBcount
            End Get
            Set(ByVal ival As UInt16)
                If ival <> pBcount Then
                    pBcount = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' These fields do not feed any Calc property, so writing them does not mark the inputs as
        ''' changed.
        ''' </summary>
        Public FILT As Byte
        Public LKWIN As Byte

        Private pNUM As UInt32
        Property NUM() As UInt32
            Get
                NUM = pNUM
            End Get
            Set(ByVal ival As UInt32)
                If ival <> pNUM Then
                    pNUM = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' The denominator is fixed at pDEN for every instance.
        ''' </summary>
        ReadOnly Property DEN() As UInt32
            Get
                DEN = pDEN
            End Get
        End Property

        Public SEED As Byte

        Private pINTN As Byte
        Property INTN() As Byte
            Get
                INTN = pINTN
            End Get
            Set(ByVal ival As Byte)
                If ival <> pINTN Then
                    pINTN = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Private pLDOV As Byte
        ''' <summary>
        ''' LDOV and LDOEN are kept coupled. Writing 4 to LDOV sets LDOEN to 0, and any other value
        ''' sets it to 1. Neither setter marks the inputs as changed.
        ''' </summary>
        Property LDOV() As Byte
            Get
                LDOV = pLDOV
            End Get
            Set(ByVal ival As Byte)
                pLDOV = ival

                If ival = 4 Then
                    pLDOEN = 0
                Else
                    pLDOEN = 1
                End If
            End Set
        End Property

        Private pLDOEN As Byte
        ''' <summary>
        ''' Writing 0 forces LDOV to 4. Any other value changes only LDOEN.
        ''' </summary>
        Property LDOEN() As Byte
            Get
                LDOEN = pLDOEN
            End Get
            Set(ByVal ival As Byte)
                pLDOEN = ival

                If pLDOEN = 0 Then
                    pLDOV = 4
                End If
            End Set
        End Property

        Public CPLE As Byte
        Public DITHEN As Byte
        Public CP As Byte
        Public ICPmA As Double

        Private pUseVCONoise As Boolean
        ''' <summary>
        ''' Unlike the frequency inputs, these flags do not mark the calculations as changed.
        ''' </summary>
        Property UseVCONoise() As Boolean
            Get
                UseVCONoise = pUseVCONoise
            End Get
            Set(ByVal bval As Boolean)
                pUseVCONoise = bval
            End Set
        End Property
        Private pUseRefNoise As Boolean
        Property UseRefNoise() As Boolean
            Get
                UseRefNoise = pUseRefNoise
            End Get
            Set(ByVal bval As Boolean)
                pUseRefNoise = bval
            End Set
        End Property

        Property FrefMHz() As Decimal
            Get
                FrefMHz = pFrefMHz
            End Get
            Set(ByVal ival As Decimal)
                If ival <> pFrefMHz Then
                    pFrefMHz = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is the class's default property, so settingsObject(0.25) returns 65536. Fractions
        ''' are rounded half-up to a numerator and clamped into the range 1 to pDEN − 1: 1 or more
        ''' gives 262143, and 0 or less gives 1.
        ''' </summary>
        Default ReadOnly Property CalcNumFromFrac(ByVal val As Decimal) As UInt32
            Get
                If val >= 1 Then
                    CalcNumFromFrac = pDEN - 1
                ElseIf val <= 0 Then
                    CalcNumFromFrac = 1
                Else
                    CalcNumFromFrac = Math.Floor(val * pDEN + 0.5)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Inverse of CalcNumFromFrac. 65536 gives 0.25, pDEN itself gives 1, and anything outside
        ''' 1 to pDEN gives 0.
        ''' </summary>
        ReadOnly Property CalcFracFromNUM(ByVal val As Integer) As Decimal
            Get
                If (val > pDEN) Or (val < 1) Then
                    CalcFracFromNUM = 0
                Else
                    CalcFracFromNUM = val / pDEN
                End If
            End Get
        End Property

        Property FstepMHz() As Decimal
            Get
                FstepMHz = pFstepMHz
            End Get
            Set(ByVal ival As Decimal)
                If ival <> pFstepMHz Then
                    pFstepMHz = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        Property FrfMHz() As Decimal
            Get
                FrfMHz = pFrfMHz
            End Get
            Set(ByVal ival As Decimal)
                If ival <> pFrfMHz Then
                    pFrfMHz = ival
                    pInputsChanged = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' When inputs have changed, it runs CalcAll, whose nested read of this property computes
        ''' the value, and then returns the cache. R = 0 yields 0 instead of dividing.
        ''' </summary>
        ReadOnly Property CalcFpfdMHz() As Decimal
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf pDoCalc Then
                    If pR > 0 Then
                        pFpfdMHz = pFrefMHz / pR
                    Else
                        pFpfdMHz = 0
                    End If
                End If
                CalcFpfdMHz = pFpfdMHz
            End Get
        End Property

        ''' <summary>
        ''' With INTN = 0 the fractional part NUM/DEN is added to N; otherwise only the integer N
        ''' multiplies Fpfd.
        ''' </summary>
        ReadOnly Property CalcFvcoMHz() As Decimal
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf pDoCalc = True Then
                    If pINTN = 0 Then
                        pFvcoMHz = (pN + pNUM / pDEN) * pFpfdMHz
                    Else
                        pFvcoMHz = pN * pFpfdMHz
                    End If
                End If
                CalcFvcoMHz = pFvcoMHz
            End Get
        End Property

        ''' <summary>
        ''' Divides the cached pFvcoMHz, so it is correct only when run after CalcFvcoMHz inside
        ''' CalcAll. O = 0 yields 0.
        ''' </summary>
        ReadOnly Property CalcFrfMHz() As Decimal
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf (pDoCalc = True) Then
                    If pO > 0 Then
                        pFrfCalcMHz = pFvcoMHz / pO
                    Else
                        pFrfCalcMHz = 0
                    End If

                End If
                CalcFrfMHz = pFrfCalcMHz
            End Get
        End Property

        ''' <summary>
        ''' The resolution is Fpfd/O in integer mode and a further division by pDEN in fractional
        ''' mode. For Fpfd 50 and O 2, that gives 25 MHz or about 9.5367e-5 MHz.
        ''' </summary>
        ReadOnly Property CalcFstepMHz() As Decimal
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf (pDoCalc = True) Then
                    If pO > 0 Then
                        If pINTN = 0 Then
                            pFstepCalcMHz = (pFpfdMHz / pO) / pDEN
                        Else
                            pFstepCalcMHz = pFpfdMHz / pO
                        End If
                    Else
                        pFstepCalcMHz = 0
                    End If

                End If
                CalcFstepMHz = pFstepCalcMHz
            End Get
        End Property

        ''' <summary>
        ''' The requested step expressed in units of the achievable resolution. For example, 0.001
        ''' MHz over 9.5367e-5 MHz gives 10.48576. It is 0 in integer mode or when the resolution is
        ''' 0.
        ''' </summary>
        ReadOnly Property CalcNUMStep() As Decimal
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf (pDoCalc = True) Then
                    If pINTN = 0 Then
                        If pFstepCalcMHz > 0 Then
                            pNUMStep = pFstepMHz / pFstepCalcMHz
                        Else
                            pNUMStep = 0
                        End If

                    Else
                        pNUMStep = 0
                    End If
                End If
                CalcNUMStep = pNUMStep
            End Get
        End Property

        ''' <summary>
        ''' Zero when the requested step is an exact multiple of the resolution, otherwise half the
        ''' resolution. With the 10.48576 ratio above, the error is about 4.77e-5 MHz. It uses the
        ''' module-level tmpDec as scratch.
        ''' </summary>
        ReadOnly Property CalcFstepErrMHz() As Double
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf (pDoCalc = True) Then
                    If pFstepCalcMHz > 0 Then
                        tmpDec = pFstepMHz / pFstepCalcMHz
                        If Math.Floor(tmpDec) = tmpDec Then
                            pFstepErrMHz = 0
                        Else
                            pFstepErrMHz = 0.5 * pFstepCalcMHz
                        End If
                    Else
                        pFstepErrMHz = 0
                    End If
                End If
                CalcFstepErrMHz = pFstepErrMHz
            End Get
        End Property

        ''' <summary>
        ''' Divides Fpfd by the Bcount looked up from B; a Bcount of 0 yields 0.
        ''' </summary>
        ReadOnly Property CalcFcalMHz() As Double
            Get
                If (pInputsChanged = True) Then
                    CalcAll()
                ElseIf (pDoCalc = True) Then
                    If pBcount > 0 Then
                        pFcalMHz = pFpfdMHz / pBcount
                    Else
                        pFcalMHz = 0
                    End If

                End If
                CalcFcalMHz = pFcalMHz
            End Get
        End Property

        ''' <summary>
        ''' Takes the geometric mean of KvcoMin and KvcoMax, for example 4 and 9 give 6. For any
        ''' part other than 0 it also scales by Fvco/100, so 6 at an Fvco of 2025 gives 121.5. A
        ''' product of 0 or less returns 0. Reading CalcFvcoMHz here can trigger CalcAll.
        ''' </summary>
        ReadOnly Property CalcKvcoMHzV(ByVal part As Short) As Double
            Get
                CalcKvcoMHzV = VCOparams(part).KvcoMin * VCOparams(part).KvcoMax
                If CalcKvcoMHzV > 0 Then
                    CalcKvcoMHzV = Sqrt(CalcKvcoMHzV)
                    If part <> 0 Then
                        CalcKvcoMHzV = CalcKvcoMHzV * CalcFvcoMHz / 100
                    End If
                Else
                    CalcKvcoMHzV = 0
                End If
            End Get
        End Property
        ''' <summary>
        ''' Computes ICP × Rz × Kvco / (2πN) using the filter entry chosen by FiltType. For example,
        ''' ICP 1, Rz 1000, Kvco 6 and N 40 give about 23.87. N = 0 returns 0.
        ''' </summary>
        ReadOnly Property CalcBWkHz(ByVal part As Short) As Double
            Get
                If N > 0 Then
                    CalcBWkHz = ICPmA * FiltParams(FiltType).RzOhms * CalcKvcoMHzV(part) / (2 * Math.PI * N)
                Else
                    CalcBWkHz = 0
                End If

            End Get
        End Property

        ''' <summary>
        ''' Scales Fpfd in MHz against a bandwidth in kHz, so with Fpfd 50 and a bandwidth of 23.87
        ''' the ratio is about 2094. It reads the cached pFpfdMHz, so it reflects the last CalcAll.
        ''' </summary>
        ReadOnly Property CalcOSR(ByVal part As Short) As Double
            Get
                CalcOSR = pFpfdMHz / CalcBWkHz(part) * 1000
            End Get
        End Property

        ReadOnly Property CalcMaxOSR() As Double
            Get
                ' Uses the reference frequency rather than Fpfd, together with the requested
                ' bandwidth goal.
                CalcMaxOSR = pFrefMHz / BWgoalKHz * 1000
            End Get
        End Property

        ''' <summary>
        ''' Shifts the part's stored level by 20·log10(Fvco/Freq0Lm); running at twice Freq0Lm adds
        ''' about 6.02 dB.
        ''' </summary>
        Public Function CalcVCOLm(ByVal part As Short) As Double
            Dim deltaF As Double

            deltaF = 20 * Log10(CalcFvcoMHz / VCOparams(part).Freq0Lm)
            CalcVCOLm = VCOparams(part).LmDBc + deltaF

        End Function

        ''' <summary>
        ''' Cache for LmNorm: index 1 holds the integer-mode value and index 0 the fractional-mode
        ''' value.
        ''' </summary>
        Private pLmNorm(1) As Double

        ''' <summary>
        ''' Recomputes on every read. The ICP-dependent term is combined with LmNormIntBase through
        ''' plotting.sumPowDB, and the argument INTN = 0 (not the stored INTN property) additionally
        ''' folds in the Fvco-dependent term.
        ''' </summary>
        ReadOnly Property LmNorm(ByVal INTN As Byte) As Double
            Get
                ' Recreates the two-entry array if it is Nothing, so the index writes below cannot
                ' fail.
                If pLmNorm Is Nothing Then ReDim pLmNorm(1)
                pLmNorm(1) = plotting.sumPowDB(LmNormIcpBase - LmNormIcpSlope * Log10(ICPmA), LmNormIntBase)
                If INTN = 0 Then
                    pLmNorm(0) = plotting.sumPowDB(LmNormFvcoBase - plotting.dB10(CalcFvcoMHz), pLmNorm(1))
                    Return pLmNorm(0)
                Else
                    Return pLmNorm(1)
                End If

            End Get
        End Property

        Public LmNormIntBase As Double
        Public LmNormIcpBase As Double
        Public LmNormIcpSlope As Double
        Public LmNormFvcoBase As Double

        ReadOnly Property LmNorm1f(ByVal INTN As Byte) As Double
            Get
                ' Offsets LmNorm1fBase by how far LmNorm lies from LmNormIntBase; when LmNorm
                ' equals LmNormIntBase, the result is LmNorm1fBase.
                LmNorm1f = LmNorm1fBase + LmNorm(INTN) - LmNormIntBase
            End Get
        End Property

        Public LmNorm1fBase As Double

        ''' <summary>
        ''' Sized MaxFilt + 1. The init code fills indexes 1 to MaxFilt and never writes index 0.
        ''' </summary>
        Public FiltParams(My.Resources.MaxFilt) As filtSettings

        '----------------------------------------------------------
        '-                     Filter Settings                    -
        '----------------------------------------------------------
        Public L1_Lock As Boolean
        ''' <summary>
        ''' Selects the FiltParams entry that CalcBWkHz uses. It differs from filtSettings.FiltType,
        ''' which each entry carries as its own index.
        ''' </summary>
        Public FiltType As Byte

        Public R_Lock, N_Lock, O_Lock, B_Lock As Boolean
        Public FILT_Lock, LKWIN_Lock, NUM_Lock, SEED_Lock As Boolean
        Public LDOV_Lock As Boolean
        Public CPLE_Lock As Boolean
        Public INTN_Lock, DITHEN_Lock As Boolean
        Public AutoCAL, AutoRSTFN, RecBW, EnAlerts As Boolean
        ''' <summary>
        ''' Fifteen entries, matching the 0 to 14 loops that copy registers during save and load.
        ''' </summary>
        Public Regs(14) As UInt16
        '----------------------------------------------------------

        Public RefNoiseImported As Boolean
        Public VCONoiseImported As Boolean
        ''' <summary>
        ''' Filled by loadNoiseData through copyData. If a loaded file lacks them,
        ''' loadSettingsFromFile takes them from the previous settings object.
        ''' </summary>
        Public VCONoise As New plotting.plotData
        Public RefNoise As New plotting.plotData

        Public excludeO As Boolean
        ''' <summary>
        ''' saveSettingsToFile always stores this as a single ""; any other content found on load is
        ''' shown in msgForm.
        ''' </summary>
        Public msgStrings(0) As String

    End Class

    ''' <summary>
    ''' Holds one oscillator's data and serves both VCOparams and REFparams; initVarSettings sets
    ''' only the four Lm-related fields of REFparams. Because it is a structure, With on an array
    ''' element edits the element in place.
    ''' </summary>
    <Serializable()> Public Structure oscSettings
        Public Freq0Lm As Double
        Public LmDBc As Double
        Public LmOffsetKHz As Double
        Public Freq1fKHz As Double
        Public LmFloorDBc As Double
        Public FreqMinMHz As Double
        Public FreqMaxMHz As Double
        Public KvcoMin As Double
        Public KvcoMax As Double
    End Structure

    ''' <summary>
    ''' Component values come from initVarSettings and the loop factors from initConstSettings, and
    ''' both fill the same array entries.
    ''' </summary>
    <Serializable()> Public Structure filtSettings
        Public CiNF As Double
        Public CpNF As Double
        Public RzOhms As Double
        Public C2NF As Double
        Public R1Ohms As Double
        Public L1UH As Double
        Public C3NF As Double
        Public R2Ohms As Double
        Public LoopFactZero As Double
        Public LoopFactP1 As Double
        Public LoopFactP2 As Double
        Public LoopFactP3 As Double
        Public R1Fact As Double
        Public R2Fact As Double
        Public QP2 As Double
        ''' <summary>
        ''' Set to the entry's own index by initVarSettings, and renumbered on load when entry 1
        ''' holds 0.
        ''' </summary>
        Public FiltType As Byte

        Public BW As Double
    End Structure

End Module
