' Holds byte constants, read-only option lists and private scaling factors, and picks list indices
' from frequencies. Each best method derives a target from its input and scans a list for the
' first entry that meets it, falling back to one end of the list when none does. The methods keep
' no state, so they can be called in any order.
Imports System.Math

Public Class devConst

    Public Const HIDDENREG As Byte = 32
    Public Const LASTREG As Byte = 37
    Public Const ROLLREG As Byte = 14
    Public Const ULOKCODE As Byte = 221
    Public Const TSTCLKREG As Byte = 38
    Public Const SHIFTCLKREG As Byte = 39

    Public Const CALREG As Byte = 10
    Public Const CALBIT As Byte = 0


    Private Const FPFDWINFACT As Double = 20.0F
    Private Const FVCOWINFACT1 As Double = 11.0F
    Private Const FVCOWINFACT0 As Double = 5.0F
    Private Const TLWWFRAC = 0.74

    Public ReadOnly FBTARGETMHZ() As Double = New Double() {0, 1, 1.33, 1.7, 1.8}
    Public ReadOnly LKWINList() As String = New String() { _
        "5.0ns", "7.35ns", "10.7ns", "15.8ns", _
        "23.0ns", "34.5ns", "50.5ns", "76.0ns"}
    Public ReadOnly LKCTList() As String = New String() {"disable", "32", "256", "2048"}
    Public ReadOnly CPList() As String = New String() { _
        "1.0", "1.4", "2.0", "2.8", "4.0", "5.6", "8.0", "11.2"}
    Public ReadOnly LDOVList() As String = New String() {"1.7V", "2.0V", "2.3V", "2.6V"}
    Public ReadOnly BDList() As String = New String() { _
        "8", "12", "16", "24", _
        "32", "48", "64", "96", _
        "128", "192", "256", "384", "NA"}
    Public ReadOnly ODList() As String = New String() { _
        "1", "2", "3", "4", "5", "6", "?", "NONE"}
    Public ReadOnly FILTList() As Double = New Double() {50, 20}

    Public ReadOnly LDOVFreqList() As Double = New Double() {34.3, 45.9, 56.1, 66.3, 76.1}

    Public ReadOnly PARTID() As String = _
    New String() {"OBDEREN6947", "DRARETRA-1", "DRARETRA-2", "DRARETRA-3", "DRARETRA-4", "(unknown)"}


    ''' <summary>
    ''' Returns the first BDList index whose value is at least FpfdMHz divided by the part's
    ''' FBTARGETMHZ entry. For example, 20 MHz with part 2 gives about 15.04, so index 2 ("16").
    ''' Part 0, or a ratio above 384, gives the last index, "NA".
    ''' </summary>
    Public Function bestBindex(ByVal FpfdMHz As Double, ByVal part As Short) As Byte
        Dim Ntarg As Double
        If FBTARGETMHZ(part) > 0 Then
            Ntarg = FpfdMHz / FBTARGETMHZ(part)
        Else
            Return BDList.Length - 1
        End If

        ' The loop stops before "NA" because CInt cannot convert it.
        For idx = 0 To BDList.Length - 2
            If CInt(BDList(idx)) >= Ntarg Then
                Return idx
            End If
        Next

        Return BDList.Length - 1
    End Function

    ''' <summary>
    ''' Returns 0 above 50 MHz, 1 from 20 to 50 MHz, and otherwise 3.
    ''' </summary>
    Public Function bestFILTindex(ByVal FrefMHz As Double) As Byte
        If FrefMHz > FILTList(0) Then
            Return 0
        ElseIf FrefMHz >= FILTList(1) Then
            Return 1
        Else
            Return 3
        End If
    End Function

    Public Function bestLKWINintIndex(ByVal FpfdMHz As Double) As Byte
        ' For example, 10 MHz gives 1000 / 10 / 20 = 5 ns.
        Dim winTarg As Double = 1000 / FpfdMHz / FPFDWINFACT
        Dim idx As Integer

        ' Scans from the widest window down and keeps the first one not wider than the target.
        For idx = LKWINList.Length - 1 To 0 Step -1
            ' Val reads the number after Left drops the two-character "ns" suffix.
            Dim winNs As Double = Val(Microsoft.VisualBasic.Left(LKWINList(idx), LKWINList(idx).Length - 2))
            If winNs <= winTarg Then
                Exit For
            End If
        Next
        ' If every window is wider than the target, the loop leaves idx at -1, so the smallest
        ' window is used.
        If idx < 0 Then
            Return 0
        Else
            Return idx
        End If
    End Function

    ''' <summary>
    ''' Picks the narrowest window at least as wide as the target. For example, 1000 MHz with CPLE 1
    ''' gives 11000 / 1000 / 0.74 ≈ 14.86 ns, which selects 15.8ns at index 3.
    ''' </summary>
    Public Function bestLKWINfracIndex(ByVal FvcoMHz As Double, ByVal CPLE As Byte) As Byte
        Dim idx As Integer
        Dim winTarg As Double
        If CPLE = 1 Then
            winTarg = 1000 * FVCOWINFACT1 / FvcoMHz / TLWWFRAC
        Else
            winTarg = 1000 * FVCOWINFACT0 / FvcoMHz / TLWWFRAC
        End If

        For idx = 0 To LKWINList.Length - 1
            Dim winNs As Double = Val(Microsoft.VisualBasic.Left(LKWINList(idx), LKWINList(idx).Length - 2))
            If winNs >= winTarg Then
                Exit For
            End If
        Next
        ' A target wider than every entry leaves idx one past the end, so it is clamped to the
        ' last index.
        If idx > LKWINList.Length - 1 Then
            Return LKWINList.Length - 1
        Else
            Return idx
        End If
    End Function

    ''' <summary>
    ''' Returns the first bound in LDOVFreqList at or above FpfdMHz. For example, 50 MHz gives index
    ''' 2 (56.1), and anything above 76.1 gives index 4.
    ''' </summary>
    Public Function bestLDOVindex(ByVal FpfdMHz As Double) As Byte
        Dim idx As Integer
        For idx = 0 To LDOVFreqList.Length - 1
            If FpfdMHz <= LDOVFreqList(idx) Then
                Exit For
            End If
        Next
        If idx > LDOVFreqList.Length - 1 Then
            Return LDOVFreqList.Length - 1
        Else
            Return idx
        End If
    End Function

End Class
