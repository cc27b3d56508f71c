Imports DC590CS

''' <summary>
''' Keeps a local cache of the part's registers in pRegs and moves it to and from the part over the
''' DC590 link. Field properties read and modify the cache. They reach the part only when AutoRead
''' or AutoWrite is on, so with both off a caller edits the cache and pushes it with writeRegs, or
''' fills it with readRegs. The modulator's diagnostic shift register is kept apart, as field
''' variables plus the packed image pSDMBytes.
''' </summary>
Public Class DRARETRA

    ''' <summary>
    ''' Every transfer opens a link through this object, sends one string and closes it again, so no
    ''' handle is held between calls.
    ''' </summary>
    Private DC590 As New DC590

    ''' <summary>
    ''' Indexes 0 to 37. readRegs and writeRegs accept start addresses 0-14 and HIDDENREG through
    ''' 37. An index above 37 passed to regs raises an IndexOutOfRangeException.
    ''' </summary>
    Private pRegs(37) As Byte
    ''' <summary>
    ''' With pAutoWrite on, every field setter issues its own writeRegs, so a change to several
    ''' fields sends one frame per field. With it off, one writeRegs call over a range sends a
    ''' single bulk frame.
    ''' </summary>
    Private pAutoWrite As Boolean
    Private pAutoRead As Boolean
    ''' <summary>
    ''' Receives the return of each automatic transfer and is overwritten by the next one. PART also
    ''' uses it as scratch.
    ''' </summary>
    Private pStat As Integer
    Private pMsb, pLsb As Byte
    ''' <summary>
    ''' Previous value of a divider field, compared with the new one to decide whether pCalibrated
    ''' must be cleared.
    ''' </summary>
    Private pOldVal As UInteger

    ''' <summary>
    ''' Set when a write carries CAL (reg 10 bit 0) = 1. Cleared when ND, NUM, RD or a
    ''' whole-register write to regs 6 to 9 changes a value. It follows the cache and the writes
    ''' issued here, not a state read back from the part.
    ''' </summary>
    Private pCalibrated As Boolean

    '* various masks used in the class
    Private Const pBIT31MASK = &H80000000
    Private Const p25BITSMASK = &H1FFFFFF
    Private Const p24BITSMASK = &HFFFFFF
    Private Const p21BITSMASK = &H1FFFFF
    Private Const p19BITSMASK = &H7FFFF
    Private Const p10BITSMASK = &H3FF
    Private Const p8BITSMASK = &HFF

    ''' <summary>
    ''' Shared by all field properties. Each getter and setter assigns it before use, so it holds
    ''' only the address of the latest access.
    ''' </summary>
    Private pAddr As Byte '* register address
    Private pPartErr As Boolean

    Private recString As String '* string that handles generic incoming data

    ''' <summary>
    ''' Packed image of the shift register: 147 bits in 19 bytes, byte 0 least significant, with
    ''' only the low 3 bits of byte 18 used. The widths are 24 + 19 + 21 + 24 + 25 + 24 + 10 = 147 =
    ''' 18 * 8 + 3.
    ''' </summary>
    Private pSDMBytes(18) As Byte
    ''' <summary>
    ''' Hex text of pSDMBytes, rebuilt on every syncShift call, most significant digit first.
    ''' </summary>
    Private pShiftString As String

    ''' <summary>
    ''' Field variables of the shift register. Each setter masks its value to the field width.
    ''' </summary>
    Private pLfsr As UInteger
    Private pKi As UInteger
    Private pX1 As UInteger
    Private pX2 As UInteger
    Private pX3 As UInteger
    Private pY As UInteger
    Private pN As UInteger

    Public Sub New()

        ' Starts with both Auto flags off and comm enabled, so the field properties only edit the
        ' cache until a transfer is called.
        pAutoWrite = False
        pAutoRead = False
        DC590.EnComm = True
        pCalibrated = False
        pPartErr = False

    End Sub

    '******************************************************** part communication ****************************************************
    '*************** public ******************
    '******************* COM Port Display ******************** 
    'these functions and properties just pass what is needed through to the object that
    'that handles COM port access -
    ' then (for now) these functions and properties appear exactly the same to the user
    ' as they did in the older single class version

    '************ pass-thru functions ***********
    Public Function detectDLL() As Boolean
        '* pass through function

        detectDLL = DC590.detectDLL()

    End Function

    Public Function find590() As Boolean
        '* pass through function

        find590 = DC590.find590()

    End Function

    '************ pass-thru properties ***********
    Default Public ReadOnly Property EE590(address As Short) As String
        '* pass through property

        Get
            EE590 = DC590.EE590(address)
        End Get

    End Property

    Public ReadOnly Property SN590(address As Short) As String
        '* pass through property

        Get
            SN590 = DC590.SN590(address)
        End Get

    End Property

    Public Property addr590() As Short
        '* pass through property

        Get

            '* get the byte
            addr590 = DC590.addr590

        End Get

        Set(ByVal Value As Short)

            '* set the byte
            DC590.addr590 = Value

        End Set

    End Property

    Public ReadOnly Property count590() As Short
        '* pass through property

        Get

            '* get the byte
            count590 = DC590.count590

        End Get

    End Property

    '****** read/write registers to the part ********
    Public Function writeTestClk(numTstBytes As Integer, Optional showDialog As Boolean = True) As Integer

        ' Sends formatHex(76), then numTstBytes + 1 bytes of 00, in one frame. Returns 1 when
        ' write590 reports an error and 0 otherwise. It also returns 0 when EnComm is False or the
        ' link could not be opened; nothing is sent in those cases.
        Dim l As Integer

        Dim fHandle As Integer
        Dim retVal As Integer

        Dim sendString As String
        Dim COMStatus As Integer

        '*** cease shifting on uc
        syncShift(False)

        '* reset the COMStatus flag
        COMStatus = 0

        '* if there is no comm with a part
        If DC590.EnComm = False Then
        Else

            sendString = ""

            '* sendString = "xSAASMSS....SNNX"
            '* which is "xS " & address1 & "S" & data1 & "S" & addresss2 & "S" & data2 & "S" &  ... & "S" & addressN & "S" & dataN & "X"
            '*                  for writes
            '* or "xS " & address1 & "RRRRRRRRR...RRRRX"
            '*                  for reads

            '* test clocking: write instruction followed by numTstBytes dummy 00 bytes

            sendString = "xS" & formatHex(76) & "S" & "00"
            ' Example: numTstBytes = 2 gives "xS4CS00S00S00X". Zero or a negative count sends only
            ' the leading 00.
            For l = 1 To numTstBytes
                sendString = sendString & "S" & "00"
            Next
            sendString = sendString & "X"
            '* try to open the link
            fHandle = DC590.open590(showDialog)

            '* if link successfully opened
            If fHandle > 0 Then

                '* write the bytes to the part
                retVal = DC590.write590(fHandle, sendString)
                '* see if the usb-to-serial paramters are messed up
                If retVal <> 0 Then
                    COMStatus = 1
                End If

                '* now close the com link
                retVal = DC590.close590(fHandle)

                '* if comm failed
                If COMStatus = 1 Then

                    '* then dialog that
                    If showDialog Then
                        MsgBox(" COM Error test clocking part." & StrDup(2, vbNewLine) & "Is the ribbon cable connected?")
                    End If

                End If

            Else
                '* the link could not be open
                '* do nothing
            End If

        End If

        writeTestClk = COMStatus

    End Function
    '********* access to shift register
    '* private function to sync the shift register bytes with the bit group variables
    Private Sub syncShift(readShift As Boolean)

        ' With readShift True this rebuilds the seven field variables from pSDMBytes. With False
        ' it packs the field variables into pSDMBytes. Either way pShiftString is rebuilt at the
        ' end.
        Dim l As Int16

        If readShift = True Then

            '* lfsr
            pLfsr = pSDMBytes(3)
            pLfsr = pLfsr << 8
            pLfsr = pLfsr + pSDMBytes(2)
            pLfsr = pLfsr << 8
            pLfsr = pLfsr + pSDMBytes(1)
            pLfsr = pLfsr << 8
            pLfsr = pLfsr + pSDMBytes(0)
            pLfsr = pLfsr >> 5
            pLfsr = pLfsr And p24BITSMASK

            '* kI
            pKi = pSDMBytes(5)
            pKi = pKi << 8
            pKi = pKi + pSDMBytes(4)
            pKi = pKi << 8
            pKi = pKi + pSDMBytes(3)
            pKi = pKi >> 5
            pKi = pKi And p19BITSMASK

            '* X1
            pX1 = pSDMBytes(8)
            pX1 = pX1 << 8
            pX1 = pX1 + pSDMBytes(7)
            pX1 = pX1 << 8
            pX1 = pX1 + pSDMBytes(6)
            pX1 = pX1 And p21BITSMASK

            '* X2
            pX2 = pSDMBytes(11)
            pX2 = pX2 << 8
            pX2 = pX2 + pSDMBytes(10)
            pX2 = pX2 << 8
            pX2 = pX2 + pSDMBytes(9)
            pX2 = pX2 << 8
            pX2 = pX2 + pSDMBytes(8)
            pX2 = pX2 >> 5
            pX2 = pX2 And p24BITSMASK

            '* X3
            pX3 = pSDMBytes(14)
            pX3 = pX3 << 8
            pX3 = pX3 + pSDMBytes(13)
            pX3 = pX3 << 8
            pX3 = pX3 + pSDMBytes(12)
            pX3 = pX3 << 8
            pX3 = pX3 + pSDMBytes(11)
            pX3 = pX3 >> 5
            pX3 = pX3 And p25BITSMASK

            '* Y
            pY = pSDMBytes(17)
            pY = pY << 8
            pY = pY + pSDMBytes(16)
            pY = pY << 8
            pY = pY + pSDMBytes(15)
            pY = pY << 8
            pY = pY + pSDMBytes(14)
            pY = pY >> 6
            pY = pY And p24BITSMASK

            '* N
            pN = pSDMBytes(18)
            pN = pN << 8
            pN = pN + pSDMBytes(17)
            pN = pN >> 6
            pN = pN And p10BITSMASK

        Else

            Dim mytemp As UInteger

            '* lfsr
            mytemp = pLfsr
            ' The fields are packed in this fixed order. Each one starts at the bit where the
            ' previous one ended, so changing one width moves every field after it. lfsr fills
            ' bytes 0 to 2 whole.
            pSDMBytes(0) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(1) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(2) = mytemp And p8BITSMASK

            '* Ki
            mytemp = pKi
            ' Ki uses bytes 3 and 4 and only bits 2-0 of byte 5, which makes 8 + 8 + 3 = 19 bits.
            ' Bits 7-3 of byte 5 are left for X1.
            pSDMBytes(3) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(4) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(5) = mytemp And &H7
            '* X1
            '* already have 5, need to finish 6-7
            mytemp = pX1 << 3
            ' X1 was shifted left 3 to clear Ki's bits. Its low 5 bits fill bits 7-3 of byte 5 and
            ' its upper 16 bits go to bytes 6 and 7. Example: Ki = &H7FFFF and X1 = 1 give byte 5
            ' = &H07 Or &H08 = &H0F.
            pSDMBytes(5) = pSDMBytes(5) Or (mytemp And p8BITSMASK)
            mytemp = mytemp >> 8
            pSDMBytes(6) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(7) = mytemp And p8BITSMASK

            '* X2
            mytemp = pX2
            ' X2 fills bytes 8 to 10 whole, starting on a byte boundary again.
            pSDMBytes(8) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(9) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(10) = mytemp And p8BITSMASK

            '* X3
            mytemp = pX3
            pSDMBytes(11) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(12) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(13) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            ' X3 needs 25 bits: three whole bytes plus its top bit in bit 0 of byte 14. Bits 7-1
            ' of byte 14 are left for Y.
            pSDMBytes(14) = mytemp And &H1

            '* Y
            '* already have 14, need to finish 15-17
            mytemp = pY << 1
            ' Y is shifted left 1 to skip X3's bit. That puts 7 bits in byte 14, bytes 15 and 16
            ' whole, and its top bit in bit 0 of byte 17.
            pSDMBytes(14) = pSDMBytes(14) Or (mytemp And p8BITSMASK)
            mytemp = mytemp >> 8
            pSDMBytes(15) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(16) = mytemp And p8BITSMASK
            mytemp = mytemp >> 8
            pSDMBytes(17) = mytemp And &H1

            '* N
            '* already have 17, need to finish 18
            mytemp = pN << 1
            ' N is shifted left 1 past Y's top bit. It puts 7 bits in byte 17 and its top 3 bits
            ' in byte 18, which are the last 3 bits of the register.
            pSDMBytes(17) = pSDMBytes(17) Or (mytemp And p8BITSMASK)
            mytemp = mytemp >> 8
            pSDMBytes(18) = mytemp And &H7

        End If

        ' This runs after either branch, so the text always matches pSDMBytes as they stand now.
        ' Byte 18 gives one digit and bytes 17 down to 0 give two zero-padded digits each, 37
        ' characters in all. Example: byte 18 = 5 and byte 17 = &H0A start the string with "50A".
        pShiftString = Hex(pSDMBytes(18) And &H7)
        For l = 17 To 0 Step -1

            If pSDMBytes(l) < &H10 Then
                pShiftString = pShiftString & "0"
            End If
            pShiftString = pShiftString & Hex(pSDMBytes(l))

        Next

    End Sub

    '* write shift register
    Public Function writeShift(Optional showDialog As Boolean = True) As Integer

        ' Packs the field variables before building the frame, so lfsrShift through NShift are the
        ' source of what is sent. The frame is formatHex(78), a 00 byte, then the 19 packed bytes.
        ' Returns 1 when write590 reports an error and 0 otherwise. It also returns 0 when EnComm
        ' is False or the link could not be opened; nothing is sent in those cases.
        Dim l As Integer

        Dim fHandle As Integer
        Dim retVal As Integer

        Dim sendString As String
        Dim COMStatus As Integer

        '*** cease shifting on uc
        syncShift(False)

        '* reset the COMStatus flag
        COMStatus = 0

        '* if there is no comm with a part
        If DC590.EnComm = False Then
        Else

            sendString = ""

            '* sendString = "xSAASMSS....SNNX"
            '* which is "xS " & address1 & "S" & data1 & "S" & addresss2 & "S" & data2 & "S" &  ... & "S" & addressN & "S" & dataN & "X"
            '*                  for writes
            '* or "xS " & address1 & "RRRRRRRRR...RRRRX"
            '*                  for reads

            '* shift register write: write instruction, a 00 byte,
            '* then the 19 shift register bytes, most significant first

            sendString = "xS" & formatHex(78) & "S" & "00"
            ' Most significant byte first. Example: byte 18 = 3 and byte 17 = &HA0 add "S03SA0".
            For l = 18 To 0 Step -1
                sendString = sendString & "S" & formatHex(pSDMBytes(l))
            Next
            sendString = sendString & "X" & vbCr

            '* try to open the link
            fHandle = DC590.open590(showDialog)

            '* if link successfully opened
            If fHandle > 0 Then

                '* write the bytes to the part
                retVal = DC590.write590(fHandle, sendString)
                '* see if the usb-to-serial paramters are messed up
                If retVal <> 0 Then
                    COMStatus = 1
                End If

                '* now close the com link
                retVal = DC590.close590(fHandle)

                '* if comm failed
                If COMStatus = 1 Then

                    '* then dialog that
                    If showDialog Then
                        MsgBox(" COM Error shifting to part." & StrDup(2, vbNewLine) & "Is the ribbon cable connected?")
                    End If

                End If

            Else
                '* the link could not be open
                '* do nothing
            End If

        End If

        writeShift = COMStatus

    End Function

    ''' <summary>
    ''' Reads the 19 shift register bytes into pSDMBytes and decodes them into the field variables.
    ''' Returns -1 when the link could not be opened, -3 when the check after the transfer fails,
    ''' and 0 otherwise. It also returns 0 when EnComm is False, and then nothing is touched. After
    ''' a good read the bytes are decoded into the fields and then repacked. So pSDMBytes and
    ''' SDMscanString end up holding the repacked fields, not the raw characters received.
    ''' </summary>
    Public Function readShift(Optional showDialog As Boolean = True) As Integer

        Dim fHandle As Integer
        Dim retVal As Integer

        Dim sendString As String
        Dim COMStatus As Integer

        Dim numBytesW As Integer
        Dim numBytesR As Integer

        Dim i As Integer
        Dim j As Integer

        '* reset the COMStatus
        COMStatus = 0

        '* if there is no comm with a part
        If DC590.EnComm = False Then
        Else

            sendString = ""

            '* sendString = "xSAASMSS....SNNX"
            '* which is "xS " & address1 & "S" & data1 & "S" & addresss2 & "S" & data2 & "S" &  ... & "S" & addressN & "S" & dataN & "X"
            '*                  for writes
            '* or "xS " & address1 & "RRRRRRRR...R" for reads
            '* first write the address
            sendString = "xS" & formatHex(78) & "S" & "00"

            '* then read
            numBytesW = 19
            ' Example frame: "xS4ES00" followed by 19 R's, then "X" and vbCr.
            sendString = sendString & StrDup(numBytesW, "R")
            sendString = sendString & "X" & vbCr

            '* two ascii characters per hex byte, so twice the number of characters to read (past the id number)
            numBytesW = numBytesW * 2
            ' Two hex characters per byte, so 19 bytes expect 38 characters.
            numBytesR = numBytesW

            fHandle = DC590.open590(showDialog)

            '* if link successfully opened
            If fHandle > 0 Then

                '* write the bytes to the part and place the resultant incoming characters into recString
                retVal = DC590.read590(fHandle, sendString, recString, numBytesR, 2)

                '* close the com port
                retVal = retVal Or DC590.close590(fHandle)

                ' A received count other than the 38 requested is treated as a failure. In that
                ' case pSDMBytes and the fields keep their previous values.
                If retVal = 0 And numBytesR = numBytesW Then
                Else
                    '* if comm failed
                    '* then dialog that

                    If showDialog Then
                        MsgBox(" COM Error shifting from part." & StrDup(2, vbNewLine) & "Is the ribbon cable connected?")
                    End If

                    readShift = -3
                    Exit Function

                End If

            Else
                '* the link could not be open
                readShift = -1
                Exit Function

            End If

            '* else continue on

            j = 0

            '* place the incoming bytes into the appropriate byte array element
            For i = 18 To 0 Step -1
                ' The first character pair goes to byte 18, so the part's text arrives most
                ' significant byte first. This is the same order writeShift sends. Example:
                ' recString starting "05A0" gives byte 18 = 5 and byte 17 = &HA0.
                pSDMBytes(i) = Val("&H" & Mid(recString, (2 * j) + 1, 2))
                j = j + 1

            Next

            '*** turn on shifting on uc
            syncShift(True)
            '*** turn off shifting so writeFreq can set the regs
            syncShift(False)

        End If

        '* all done
        readShift = COMStatus

    End Function

    '***************** read and write registers in bulk
    Public Function writeRegs(startReg As Byte, endReg As Byte, Optional singleShot As Boolean = False, Optional showDialog As Boolean = True) As Integer

        '* set up registers from startReg through and including endReg
        '* startReg may lie in 0-14 or from the hidden register through 37
        '* if endReg is below startReg (and startReg is 0-14) the write goes
        '* from startReg through 14 and then from 0 through endReg
        '* a start at or above the hidden register forces singleShot

        Dim fHandle As Integer
        ' Writes cached registers startReg through endReg to the part. Valid starts are 0-14 and
        ' HIDDENREG through 37, and endReg must not exceed 37. A hidden start needs a hidden end
        ' at or above it. An end below a start in 0-14 wraps through 14 back to 0. Returns 1 when
        ' write590 reports an error and 0 otherwise. An invalid range, EnComm False, or a link
        ' that could not be opened all return 0 with nothing sent.
        Dim retVal As Integer

        Dim sendString As String
        Dim COMStatus As Integer

        ' pCalibrated is set only after the link opened and write590 reported no error.
        Dim calStart As Boolean = False ' if cal == 1 occurs during the write then set pCalibrated

        Dim regCount As Byte ' registers to write
        Dim reg2 As Byte ' reg to write
        Dim reg3 As Byte '-- variable to hold register endpoint
        Dim rollOver As Boolean = False

        '* summary: this routine may be called with a single address
        '* in that case singleShot must be set True by the caller

        '* if there is no comm with a part
        If DC590.EnComm = False Then
            Exit Function
        End If

        '* else

        '* reset the COMStatus flag
        COMStatus = 0

        '* test for invalid ranges
        '* note that these tests need to precede any others in this function

        '* regular max range test  
        If startReg < 0 Or startReg > 37 Or startReg > 14 And startReg < HIDDENREG Then
            ' And binds tighter than Or, so this rejects starts above 37 and starts from 15 up to
            ' HIDDENREG - 1.
            Exit Function
        End If
        '* cross tests
        If startReg <= 37 And endReg > 37 Or startReg >= HIDDENREG And endReg < HIDDENREG Then
            ' Rejects any end above 37, and a hidden start with an end below HIDDENREG. Example:
            ' writeRegs(33, 31) stops here.
            Exit Function
        End If
        '* no rollover from the hidden register
        If startReg >= HIDDENREG And endReg < startReg Then
            ' Hidden registers are only written upward. Example: writeRegs(36, 34) stops here.
            Exit Function
        End If

        '* now set up the cases

        '* are we dealing with the hidden reg?
        If startReg >= HIDDENREG Then
            ' Hidden registers always go as one frame per register, whatever the caller passed for
            ' singleShot.
            singleShot = True
            regCount = endReg - startReg + 1
        ElseIf endReg < startReg Then
            ' Example: startReg 12 and endReg 2 give 3 + 3 = 6 registers, in the order 12, 13, 14,
            ' 0, 1, 2.
            rollOver = True
            ' Rollover case.  From startReg to 14, then from 0 to endReg
            regCount = 14 - startReg + 1 + endReg + 1


        Else
            ' nominal case.  Writes go from startReg up to endReg
            regCount = endReg - startReg + 1

        End If


        '* write the reg values

        '* if not a single case set everything up
        If singleShot = False Then

            '* setting register address for a different reason that below
            sendString = "xS" & formatHex(startReg * 2 Or 0)

        Else

            sendString = ""

        End If

        '* loop through the number of registers to write

        If rollOver = True Then
            reg3 = 14 ' up to 14

        Else

            reg3 = endReg ' only goes to endReg
        End If

        ' A bulk frame carries only startReg's address, so the data bytes must follow in register
        ' order. In the rollover case the bytes for 0 to endReg follow reg 14's in the same frame.
        ' Example: bulk 6..7 with cache &H12, &H34 sends "xS0CS12S34X" then vbCr.
        For reg2 = startReg To reg3
            Call buildWrString(sendString, reg2, singleShot)

            '* look for a calibration
            If reg2 = 10 And (getBits(pRegs(10), 0, 0) = 1) Then
                ' This tests the cached reg 10. So any write range that includes reg 10 with CAL
                ' set arms the calibrated flag, whichever setter caused the write.
                calStart = True
            End If

        Next

        If rollOver = True Then
            '* then do the rest of the registers
            For reg2 = 0 To endReg

                Call buildWrString(sendString, reg2, singleShot)

                '* look for a calibration
                If reg2 = 10 And (getBits(pRegs(10), 0, 0) = 1) Then
                    calStart = True
                End If

            Next
        End If

        '* end the send string if a bulk send
        If singleShot = False Then
            ' Single-shot frames were already closed by buildWrString, so only the bulk frame gets
            ' its X here.
            sendString = sendString & "X"

        End If
        ' One vbCr ends the whole string after all frames.
        sendString = sendString & vbCr

        '* try to open the link
        fHandle = DC590.open590(showDialog)

        '* if link successfully opened
        If fHandle > 0 Then

            '* write the bytes to the part
            retVal = DC590.write590(fHandle, sendString)
            '* see if the usb-to-serial paramters are messed up
            If retVal <> 0 Then
                COMStatus = 1
            End If

            '* now close the com link
            retVal = DC590.close590(fHandle)

            '* if comm failed
            If COMStatus = 1 Then

                '* then dialog that
                If showDialog Then
                    MsgBox(" COM Error writing to part." & StrDup(2, vbNewLine) & "Is the ribbon cable connected?")
                End If

            Else

                '* if all worked out, see if a calibration was triggered
                If calStart = True Then

                    '* indicate that if the divider numerator has changed the part
                    '* has a valid (i.e., not cached) numerator value
                    pCalibrated = True

                End If
            End If

        Else
            '* the link could not be open
            '* do nothing
        End If

        writeRegs = COMStatus

    End Function

    ' the following function builds the send string for writes
    Private Function buildWrString(ByRef sendString As String, ByVal regAddr As Byte, ByVal singleShot As Boolean) As Integer

        ' the start string goes like xS (address)*2
        ' note that the address multiplied by two forces a valid write with the low bit set to zero
        ' for single write case that format looks like xS(address*2)S(data)X
        ' for bulk writes the calling function sends xS(address*2) and this adds S(D0)S(D1)...

        Dim lenSendString As Integer

        ' Appends to the caller's sendString. Single-shot appends a whole frame. Bulk appends only
        ' "S" and the data byte, and relies on the caller having opened the frame with the start
        ' address. Example: single-shot reg 37 holding &H20 adds "xS4AS20X".
        lenSendString = 0


        '* bulk means start string = "xS (2*regAddr)" = startString (done in calling function)
        '* add data values till end regAddr then add X

        If singleShot = True Then
            '* since it's an single byte write, need to add the address values and then add the data value with terminating X
            sendString = sendString & "xS" & formatHex(regAddr * 2 Or 0) & "S" & formatHex(pRegs(regAddr)) & "X"
            '* start string was 3 bytes and the write 5 so 8
            lenSendString = lenSendString + 8

        Else
            sendString = sendString & "S" & formatHex(pRegs(regAddr))
            '* no start string so just 3
            lenSendString = lenSendString + 3

        End If

        buildWrString = lenSendString


    End Function


    ''' <summary>
    ''' Reads registers startReg through endReg from the part into pRegs. It uses the same range
    ''' rules and wrap as writeRegs. Returns -1 when the link could not be opened, -3 when the check
    ''' after the transfer fails, and 0 otherwise. An invalid range or EnComm False also returns 0
    ''' and reads nothing.
    ''' </summary>
    Public Function readRegs(startReg As Byte, endReg As Byte, Optional singleShot As Boolean = False, Optional showDialog As Boolean = True) As Integer

        Dim reg2 As Byte ' register to read
        Dim reg3 As Integer ' last register before a rollover
        Dim regCount As Integer ' registers to read
        Dim rollover As Boolean = False
        Dim fileHandle As Integer
        Dim retVal As Integer
        Dim sendString As String = ""
        Dim COMStatus As Integer
        Dim numBytesW As Integer
        Dim numBytesR As Integer

        '* summary: this routine may be called with just one address if
        '* so then the caller must set singleShot to be true

        '* if there is no comm with a part
        If DC590.EnComm = False Then
            Exit Function
        End If
        '* else

        '* reset the COMStatus
        COMStatus = 0

        '* test for invalid ranges
        '* note that these tests need to precede any others in this function

        '* regular max range test  
        If startReg < 0 Or startReg > 37 Or startReg > 14 And startReg < HIDDENREG Then
            Exit Function
        End If
        '* cross tests
        If startReg <= 37 And endReg > 37 Or startReg >= HIDDENREG And endReg < HIDDENREG Then
            Exit Function
        End If
        '* no rollover from the hidden register
        If startReg >= HIDDENREG And endReg < startReg Then
            Exit Function
        End If

        If startReg >= HIDDENREG Then
            singleShot = True
            regCount = endReg - startReg + 1
        ElseIf endReg < startReg Then
            rollover = True
            ' Example: startReg 13 and endReg 1 give 2 + 2 = 4 registers: 13, 14, 0, 1.
            regCount = 14 - startReg + 1 + endReg + 1 ' read through reg 14 then from 0 to endReg
        Else
            'nominal case.  Reads go from startReg up to endReg
            regCount = endReg - startReg + 1
        End If

        If rollover = True Then
            reg3 = 14 ' up to 14
        Else
            reg3 = endReg ' only goes to endReg
        End If

        ' now do bulk or single reads.
        If singleShot = False Then
            ' One frame covers the whole range. Example: readRegs(6, 7) sends "xS0DRRX" and
            ' expects 4 characters. In the rollover case the same frame asks for regCount bytes
            ' starting at startReg.
            Call buildRdString(sendString, startReg, regCount)
        Else  '  single shot so just go get each one
            For reg2 = startReg To reg3
                ' Hidden registers get one frame each. Example: readRegs(33, 34) sends "xS43RX"
                ' and then "xS45RX".
                Call buildRdString(sendString, reg2, 1)

            Next

            If rollover = True Then
                For reg2 = 0 To endReg
                    Call buildRdString(sendString, reg2, 1)

                Next
            End If
        End If

        '* two ascii characters per hex byte, so twice the number of characters to read (past the id number)
        numBytesW = 2 * regCount
        numBytesR = numBytesW
        sendString = sendString & vbCr

        '* makes a read with numBytesR = numBytesW expected characters
        fileHandle = DC590.open590(showDialog)

        If fileHandle <= 0 Then
            '* the link could not be open (can happen but should be rare)
            '*  just exit and return a failure code

            readRegs = -1
            Exit Function

        End If
        '* successful open file handle at this point

        ' do the write, then read and put back the number of read characters in the variable and 0 for complete success in the varible
        retVal = DC590.read590(fileHandle, sendString, recString, numBytesR, 1)

        '* close the com port
        retVal = retVal Or DC590.close590(fileHandle)

        '* either control the number of bytes read or the funcion failed so return an error
        If Not (retVal = 0 And numBytesR = numBytesW) Then
            '* if comm failed
            '* then dialog that
            If showDialog Then
                MsgBox(" COM Error reading from part." & StrDup(2, vbNewLine) & "Is the ribbon cable connected?")
            End If
            COMStatus = 1
            ' On failure pRegs keeps its previous contents.
            readRegs = -3
            Exit Function

        End If

        '* get the bytes read and save them into the pRegs() array in the order they were read
        retVal = 0

        For reg2 = startReg To reg3

            ' retVal is reused as the pair index: pair k is characters 2k+1 and 2k+2 of recString.
            ' Example: readRegs(6, 7) receiving "1234" stores &H12 in reg 6 and &H34 in reg 7.
            pRegs(reg2) = Val("&H" & Mid(recString, (2 * retVal) + 1, 2))
            retVal = retVal + 1

        Next

        If rollover = True Then
            For reg2 = 0 To endReg

                ' The pairs continue where the first loop stopped. Example: for 13..1, pairs 0-1
                ' fill regs 13-14 and pairs 2-3 fill regs 0-1.
                pRegs(reg2) = Val("&H" & Mid(recString, (2 * retVal) + 1, 2))
                retVal = retVal + 1

            Next
        End If

        '* all done
        readRegs = COMStatus

    End Function

    ' the following function builds the send string for reads
    Private Function buildRdString(ByRef sendString As String, ByVal regAddr As Byte, ByVal numBytes As Integer) As Integer

        ' the string built by this function looks like "xS(address*2+1)R...RX"

        Dim lenSendString As Integer

        ' Appends one read frame: address*2 Or 1, then numBytes R's and an X. Bit 0 set marks a
        ' read, bit 0 clear a write. Example: regAddr 6 and numBytes 3 give "xS0DRRRX".
        lenSendString = 0

        ' if multiple bytes (numBytes > 1) are to be read then regAddr is the 
        ' starting address

        sendString = sendString & "xS" & formatHex(regAddr * 2 Or 1)
        lenSendString = lenSendString + 4

        '* add the numBytes set of R's
        sendString = sendString & StrDup(numBytes, "R")
        lenSendString = lenSendString + numBytes
        sendString = sendString & "X"
        lenSendString = lenSendString + 1

        buildRdString = lenSendString

    End Function

    '************************ hidden but important *******************************
    Private Function formatHex(iByte As Integer) As String

        '* build a two-char hex representation of a byte

        If iByte > p8BITSMASK Then
            ' Values outside a byte are clamped rather than wrapped: 300 gives "FF" and -1 gives
            ' "00". Single digits are zero padded, so 12 gives "0C". Every byte therefore takes
            ' exactly two characters in a frame.
            formatHex = "FF"
        ElseIf iByte < 0 Then
            formatHex = "00"
        ElseIf iByte < &H10 Then
            formatHex = "0" & Hex(iByte)
        Else
            formatHex = Hex(iByte)
        End If

    End Function

    '****************************** published properties *****************************
    '**************** writes ASAP
    Public Property AutoWrite() As Boolean

        Get
            AutoWrite = pAutoWrite
        End Get

        Set(Value As Boolean)
            pAutoWrite = Value
        End Set

    End Property

    '**************** reads ASAP
    Public Property AutoRead() As Boolean

        Get
            AutoRead = pAutoRead
        End Get

        Set(Value As Boolean)
            pAutoRead = Value
        End Set

    End Property

    '*************** if this is false then the divider settings changed since the last calibration
    Public ReadOnly Property Calibrated() As Boolean

        Get
            Calibrated = pCalibrated
        End Get

    End Property

    '********************* dedicated (smart) bit properties *******************************

    '------------ reg 37 bit 5
    Public Property ABSO() As Byte
        Get

            '* define pAddr
            pAddr = 37

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                ' This is the pattern for the field properties. The getter refreshes only this
                ' register when AutoRead is on, then takes the bits from the cache. The setter
                ' changes only this field's bits in the cached byte and, with AutoWrite on, writes
                ' the whole byte back. The transfer result goes to pStat unchecked, so after a
                ' failed read the getter returns the cached value.
                pStat = readRegs(pAddr, pAddr)

            End If

            '* get the bit(s)
            ABSO = getBits(pRegs(pAddr), 5, 5)

        End Get
        '******************** publish setting bits
        Set(ByVal value As Byte)

            '* define pAddr for this bit group
            pAddr = 37

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 5)

            '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '* not care what is in the other bits.
            If pAutoWrite = True Then

                ' Reg 37 is a hidden register, so writeRegs sends it as its own single-shot frame.
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '------------ reg 34  bit 4-3
    Public Property ABS43() As Byte

        Get
            '* define pAddr
            pAddr = 34

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            ABS43 = getBits(pRegs(pAddr), 4, 3)

        End Get

        Set(ByVal Value As Byte)

            '*  define pAddr for the set update
            pAddr = 34

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)
            If Value >= 0 And Value <= 3 Then

                ' Values above 3 are ignored: neither the cache nor the part changes. The other
                ' range-checked setters behave the same way with their own limits.
                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 4, 3)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '------------ reg 34  bit 2-0
    Public Property ABS20() As Byte

        Get
            '* define pAddr
            pAddr = 34

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            ABS20 = getBits(pRegs(pAddr), 2, 0)

        End Get

        Set(ByVal Value As Byte)

            '*  define pAddr for the set update
            pAddr = 34

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)
            If Value >= 0 And Value <= 7 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 2, 0)


                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '------------ reg 33 bit 1-0
    Public Property ABSV() As Byte
        Get
            '* define pAddr
            pAddr = 33

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            ABSV = getBits(pRegs(pAddr), 1, 0)

        End Get
        '******************** publish setting bits
        Set(ByVal value As Byte)

            '* define pAddr for this bit group
            pAddr = 33

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)
            If value >= 0 And value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 0)


                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    ' ------ reg 36 bit 2-0
    Public Property ALCMX() As Byte

        Get
            ' define pAddr
            pAddr = 36

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If

            '* get the bit(s)
            ALCMX = getBits(pRegs(pAddr), 2, 0)

        End Get
        Set(ByVal Value As Byte)
            ' define pAddr for the set
            pAddr = 36

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            '* put the bit(s)

            ' reg 36 bit 2-0
            If Value >= 0 And Value <= 7 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 2, 0)

                ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '  not care what is in the other bits

                If pAutoWrite = True Then
                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If
            End If

        End Set

    End Property

    ' ------ reg 36 bit 4-3
    Public Property ALCWN() As Byte

        Get
            '* define pAddr
            pAddr = 36

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If

            '* get the bit(s)
            ALCWN = getBits(pRegs(pAddr), 4, 3)


        End Get

        Set(ByVal Value As Byte)

            ' define pAddr for the property set
            pAddr = 36

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            ' reg 36 bit 4-3
            If Value >= 0 And Value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 4, 3)
                ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '  not care what is in the other bits
                If pAutoWrite = True Then
                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If
            End If


        End Set

    End Property

    ' ------ reg 36 bit 7-6
    Public Property DIFFT() As Byte

        Get
            ' define pAddr
            pAddr = 36

            ' The "Auto*" property is only used for regsisters where users can manipulate individual bits
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If


            '* get the bits
            DIFFT = getBits(pRegs(pAddr), 7, 6)
        End Get

        Set(ByVal Value As Byte)

            ' define pAddr for the set
            pAddr = 36

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            ' reg 36 bit bits 7-6 
            If Value >= 0 And Value <= 3 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 7, 6)

                ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '  not care what is in the other bits
                If pAutoWrite = True Then
                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '------------ reg 37  bit 7
    Public Property FULOK() As Byte

        Get
            '* define pAddr
            pAddr = 37

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            FULOK = getBits(pRegs(pAddr), 7, 7)

        End Get

        Set(ByVal Value As Byte)

            '*  define pAddr for the set update
            pAddr = 37

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 

            '* put the bit(s)
            pRegs(pAddr) = putBits(pRegs(pAddr), Value, 7, 7)

            '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '* not care what is in the other bits.

            If pAutoWrite = True Then

                pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
            End If

        End Set

    End Property

    '------------ reg 37  bit 6
    Public Property FLOK() As Byte

        Get
            ' define pAddr
            pAddr = 37

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If

            '* get the bit(s)
            FLOK = getBits(pRegs(pAddr), 6, 6)

        End Get
        Set(ByVal Value As Byte)
            ' define pAddr for the set
            pAddr = 37

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            '* put the bit(s)

            pRegs(pAddr) = putBits(pRegs(pAddr), Value, 6, 6)


            ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '  not care what is in the other bits

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
            End If


        End Set

    End Property

    '------------ reg 33  bit 4
    Public Property HALTFN() As Byte

        Get
            '* define pAddr
            pAddr = 33

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            HALTFN = getBits(pRegs(pAddr), 4, 4)

        End Get

        Set(ByVal Value As Byte)

            '*  define pAddr for the set update
            pAddr = 33

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)

            pRegs(pAddr) = putBits(pRegs(pAddr), Value, 4, 4)


            '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '* not care what is in the other bits.

            If pAutoWrite = True Then

                pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
            End If

        End Set

    End Property

    '------------ first hidden register
    Public ReadOnly Property HIDDENREG() As Byte

        Get
            ' First register of the hidden block 32 to 37. readRegs and writeRegs use it to force
            ' single-shot frames and to reject starts from 15 up to it.
            HIDDENREG = 32

        End Get

    End Property

    '------------ reg 37  bits 2-0
    Public Property IT() As Byte

        Get
            ' define pAddr
            pAddr = 37

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If

            '* get the bit(s)
            '* the MSB of the field is stored inverted
            pMsb = 1 - getBits(pRegs(pAddr), 2, 2)
            ' Bit 2 of the register holds the inverse of the field's MSB. Example: stored bits 101
            ' read back as 1, and stored 001 read back as 5.
            IT = getBits(pRegs(pAddr), 1, 0) + 4 * CUInt(pMsb)


        End Get
        Set(ByVal Value As Byte)
            ' define pAddr for the set
            pAddr = 37

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 

            ' reg 37 bits 2-0
            If Value >= 0 And Value <= 7 Then
                '* the MSB of the field is stored inverted
                pMsb = 1 - getBits(Value, 2, 2)
                ' This is the inverse of the getter: 5 (101) is stored as 001, and 1 (001) as 101.
                ' Value Mod 4 leaves bits 1-0 as they were.
                Value = 4 * CUInt(pMsb) + (Value Mod 4)
                '* put the bit(s)
                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 2, 0)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.
                If pAutoWrite = True Then
                    pStat = writeRegs(pAddr, pAddr)
                End If

            End If


        End Set

    End Property

    '------------ reg 37  bit 3
    Public Property ITORIDE() As Byte

        Get
            ' define pAddr
            pAddr = 37

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If


            '* get the bit(s)
            ITORIDE = getBits(pRegs(pAddr), 3, 3)

        End Get
        Set(ByVal Value As Byte)
            '* define pAddr for the set
            pAddr = 37

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            '* put the bit(s)

            pRegs(pAddr) = putBits(pRegs(pAddr), Value, 3, 3)

            ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '  not care what is in the other bits
            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
            End If

        End Set


    End Property


    '------------ reg 33  bit 5
    Public Property PORFN() As Byte

        Get
            '* define pAddr
            pAddr = 33

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            PORFN = getBits(pRegs(pAddr), 5, 5)

        End Get

        Set(ByVal Value As Byte)

            '*  define pAddr for the set update
            pAddr = 33

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)

            pRegs(pAddr) = putBits(pRegs(pAddr), Value, 5, 5)

            '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
            '* not care what is in the other bits.

            If pAutoWrite = True Then

                pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
            End If

        End Set

    End Property

    '------------ reg 35  bit 5-0
    Public Property SETI() As Byte

        Get
            ' define pAddr
            pAddr = 35

            ' The "Auto*" property is only used for regsisters where users can manipulate individual or bit groups
            '  and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)
            End If

            '* get the bit(s)
            SETI = getBits(pRegs(pAddr), 5, 0)

        End Get
        Set(ByVal Value As Byte)
            '* define pAddr for the set
            pAddr = 35

            ' read the byte in local register pRegs(), put in the new bit, 
            '  and write the entire resulting value 


            '* put the bit(s)

            ' reg 35 bits 5-0
            If Value >= 0 And Value <= 63 Then
                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 5, 0)

                ' The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '  not care what is in the other bits
                If pAutoWrite = True Then
                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If
            End If

        End Set

    End Property

    '------------ unlock code
    Public ReadOnly Property ULOKCODE() As Byte

        Get
            ULOKCODE = 221
        End Get

    End Property


    '****************************** hidden programming only variables *********************************
    '*************** bit groups of the divider shift register diagnostics
    Public Property lfsrShift() As UInteger
        Get
            lfsrShift = pLfsr
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                ' Bits above the field width are dropped, so &HFFFFFFFF stores &HFFFFFF. The part
                ' sees the new value only after writeShift packs and sends it.
                pLfsr = value And p24BITSMASK
            End If
        End Set
    End Property

    Public Property kiShift() As UInteger
        Get
            kiShift = pKi
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                pKi = value And p19BITSMASK
            End If
        End Set
    End Property

    Public Property x1Shift() As UInteger
        Get
            x1Shift = pX1
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                pX1 = value And p21BITSMASK
            End If
        End Set
    End Property
    Public Property x2Shift() As UInteger
        Get
            x2Shift = pX2
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                pX2 = value And p24BITSMASK
            End If
        End Set
    End Property
    Public Property x3Shift() As UInteger
        Get
            x3Shift = pX3
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                pX3 = value And p25BITSMASK
            End If
        End Set
    End Property
    Public Property yShift() As UInteger
        Get
            yShift = pY
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                pY = value And p24BITSMASK
            End If
        End Set
    End Property

    Public Property NShift() As UInteger
        Get
            NShift = pN
        End Get
        Set(value As UInteger)
            If value >= 0 Then
                ' 10-bit field: &H7FF stores &H3FF.
                pN = value And p10BITSMASK
            End If
        End Set
    End Property

    ' parts shift diagnostic
    ' string to verify shift sent looks correct
    Public ReadOnly Property SDMscanString() As String
        Get
            ' This reflects the last syncShift call. The shift setters do not call it, so after a
            ' setter it can lag the field variables until writeShift or readShift runs.
            SDMscanString = pShiftString
        End Get
    End Property

    '****************************** advanced: direct reg read and write access *********************************
    '*************** reg arrays *************
    Public Property regs(regAddr As Byte) As Byte

        '* return an entire part register

        Get

            If pAutoRead = True Then
                ' For addresses 15 through 31, readRegs returns without reading, so the cached
                ' value is returned.
                pStat = readRegs(regAddr, regAddr)

            End If

            regs = pRegs(regAddr)

        End Get

        Set(ByVal value As Byte)

            '* write the whole register
            pOldVal = pRegs(regAddr)
            ' pOldVal is taken before the overwrite, so the calibration check below compares the
            ' whole old byte with the new one.
            pRegs(regAddr) = value
            If pAutoWrite = True Then
                pStat = writeRegs(regAddr, regAddr)

            End If

            '* manage calibration state
            '* if in divider register range
            If regAddr > 5 And regAddr < 10 Then
                '* if either the divider numerator or denominator changed
                If pOldVal <> value Then
                    '* then invalidate the calibration flag
                    pCalibrated = False
                End If
                '* else do nothing
            ElseIf regAddr = 10 And (getBits(pRegs(10), 0, 0) = 1) Then
                ' This follows the cached byte whether or not AutoWrite sent it. Writing regs 6 to
                ' 9 with a changed value clears the flag in the same way.
                pCalibrated = True
            End If

        End Set

    End Property

    '---------------------------per-register bit access ---------------------------------
    '* reg 0  bit 4
    Public ReadOnly Property ALCHI() As Byte

        Get

            If AutoRead = True Then
                ' Register 0 fields have no setter. Its cached byte changes only through readRegs
                ' or regs(0).
                pStat = readRegs(0, 0)
            End If

            ALCHI = getBits(pRegs(0), 4, 4)

        End Get

    End Property

    '* reg 0  bit 3
    Public ReadOnly Property ALCLO() As Byte

        Get

            '* The "Auto*" property is only used for bytes where users can manipulate individual bits
            '* and not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(0, 0)

            End If

            '* get the bit
            ALCLO = getBits(pRegs(0), 3, 3)

        End Get

    End Property

    '* ALCCAL register 3 bit 5
    Public Property ALCCAL() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            ALCCAL = getBits(pRegs(pAddr), 5, 5)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 5)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* ALCEN register 3 bit 7
    Public Property ALCEN() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            ALCEN = getBits(pRegs(pAddr), 7, 7)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* ALCMON register 3 bit 6
    Public Property ALCMON() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            ALCMON = getBits(pRegs(pAddr), 6, 6)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 6)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* ALCULOK register 3 bit 4
    Public Property ALCULOK() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            ALCULOK = getBits(pRegs(pAddr), 4, 4)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 4)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* AUTOCAL register 3 bit 3
    Public Property AUTOCAL() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            AUTOCAL = getBits(pRegs(pAddr), 3, 3)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 3)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* AUTORST register 3 bit 2
    Public Property AUTORST() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            AUTORST = getBits(pRegs(pAddr), 2, 2)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 2)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* reg 4  bit 7-4
    Public Property BD() As Byte

        Get
            '* define pAddr
            pAddr = 4

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            '* get the bit(s)
            BD = getBits(pRegs(pAddr), 7, 4)

        End Get

        Set(ByVal Value As Byte)

            '* define pAddr for the set update
            pAddr = 4

            '* read the byte in local register pRegs(), put in the new bit, 
            '* and write the entire resulting value 


            '* put the bit(s)
            If Value >= 0 And Value <= 15 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), Value, 7, 4)
                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* BST register 11 bit 7
    Public Property BST() As Byte

        Get

            pAddr = 11

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            BST = getBits(pRegs(pAddr), 7, 7)

        End Get

        Set(value As Byte)

            pAddr = 11

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* CAL register 10 bit 0
    Public Property CAL() As Byte

        Get

            pAddr = 10

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CAL = getBits(pRegs(pAddr), 0, 0)

        End Get

        Set(value As Byte)

            pAddr = 10

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 0, 0)

            ' With AutoWrite on, writeRegs already sets pCalibrated after a good write, because
            ' bit 0 of reg 10 is now 1. The check below sets it for value 1 even when nothing was
            ' sent or the write failed.
            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

            '* manage calibration state
            If value = 1 Then
                '* indicate that if the divider numerator has changed the part
                '* has a valid (i.e., not cached) numerator value
                pCalibrated = True

            End If

        End Set

    End Property

    '* CP register 12 bits 2-0
    Public Property CP() As Byte

        Get

            pAddr = 12

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CP = getBits(pRegs(pAddr), 2, 0)

        End Get

        Set(value As Byte)

            pAddr = 12

            If value >= 0 And value <= 7 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* CPchi register 13 bit 7
    Public Property CPchi() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            CPchi = getBits(pRegs(pAddr), 7, 7)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPclo register 13 bit 6
    Public Property CPclo() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            CPclo = getBits(pRegs(pAddr), 6, 6)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 6)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPdn register 13 bit 0
    Public Property CPdn() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            CPdn = getBits(pRegs(pAddr), 0, 0)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 0, 0)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPinv register 13 bit 4
    Public Property CPinv() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPinv = getBits(pRegs(pAddr), 4, 4)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 4)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPLE register 4 bit 3
    Public Property CPLE() As Byte

        Get

            pAddr = 4

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPLE = getBits(pRegs(pAddr), 3, 3)

        End Get

        Set(value As Byte)

            pAddr = 4

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 3)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPLINV register 36 bit 5
    Public Property CPLINV() As Byte

        Get

            pAddr = 36

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPLINV = getBits(pRegs(pAddr), 5, 5)

        End Get

        Set(value As Byte)

            pAddr = 36

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 5)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPmid register 13 bit 5
    Public Property CPmid() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPmid = getBits(pRegs(pAddr), 5, 5)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 5)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPrst register 13 bit 2
    Public Property CPrst() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPrst = getBits(pRegs(pAddr), 2, 2)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 2)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* CPTST register 36 bit 4
    Public Property CPTST() As Byte

        Get

            pAddr = 36

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPTST = getBits(pRegs(pAddr), 4, 4)

        End Get

        Set(value As Byte)

            pAddr = 36

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 4)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* CPup register 13 bit 1
    Public Property CPup() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPup = getBits(pRegs(pAddr), 1, 1)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 1)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* CPwide register 13 bit 3
    Public Property CPwide() As Byte

        Get

            pAddr = 13

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            CPwide = getBits(pRegs(pAddr), 3, 3)

        End Get

        Set(value As Byte)

            pAddr = 13

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 3)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* DITHEN register 3 bit 1
    Public Property DITHEN() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            DITHEN = getBits(pRegs(pAddr), 1, 1)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 1)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* FILT register 11 bits 6-5
    Public Property FILT() As Byte

        Get

            pAddr = 11

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            FILT = getBits(pRegs(pAddr), 6, 5)

        End Get

        Set(value As Byte)

            pAddr = 11

            If value >= 0 And value <= 3 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 5)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* INTN register 3 bit 0
    Public Property INTN() As Byte

        Get

            pAddr = 3

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            INTN = getBits(pRegs(pAddr), 0, 0)

        End Get

        Set(value As Byte)

            pAddr = 3

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 0, 0)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* LDOEN register 4 bit 2
    Public Property LDOEN() As Byte

        Get

            pAddr = 4

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            LDOEN = getBits(pRegs(pAddr), 2, 2)

        End Get

        Set(value As Byte)

            pAddr = 4

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 2)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* LDOV register 4 bits 1-0
    Public Property LDOV() As Byte

        Get

            pAddr = 4

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            LDOV = getBits(pRegs(pAddr), 1, 0)

        End Get

        Set(value As Byte)

            pAddr = 4

            If value >= 0 And value <= 3 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 0)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* LKCT register 12 bits 4-3
    Public Property LKCT() As Byte

        Get

            pAddr = 12

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            LKCT = getBits(pRegs(pAddr), 4, 3)

        End Get

        Set(value As Byte)

            pAddr = 12

            If value >= 0 And value <= 3 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 3)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* LKWIN register 12 bits 7-5
    Public Property LKWIN() As Byte

        Get

            pAddr = 12

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            LKWIN = getBits(pRegs(pAddr), 7, 5)

        End Get

        Set(value As Byte)

            pAddr = 12

            If value >= 0 And value <= 7 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 5)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If


        End Set

    End Property

    '* LOK register 0 bit 2
    Public ReadOnly Property LOK() As Byte

        Get

            If AutoRead = True Then
                pStat = readRegs(0, 0)

            End If

            LOK = getBits(pRegs(0), 2, 2)

        End Get

    End Property

    '* MTCAL register 2 bit 2
    Public Property MTCAL()

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            MTCAL = getBits(pRegs(pAddr), 2, 2)

        End Get

        Set(ByVal value)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 2)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* ND registers 6-7 bits 9-0
    Public Property ND() As UInt16

        Get

            If AutoRead = True Then
                pStat = readRegs(6, 7)

            End If

            ' 10-bit denominator. Bits 1-0 of reg 6 are bits 9-8 and reg 7 is the low byte.
            ' Example: reg 6 bits 1-0 = 2 and reg 7 = &HA5 give &H2A5 = 677.
            ND = (CUInt(getBits(pRegs(6), 1, 0)) << 8) + pRegs(7)

        End Get

        Set(ByVal value As UInt16)

            '* write the 10 bits knowing we won't use more
            If value >= 0 And value <= p10BITSMASK Then

                '* pre-read to set the calibrated flag appropriately
                '* if either the divider numerator or denominator changed
                '* then invalidate the calibration flag

                pOldVal = (CUInt(getBits(pRegs(6), 1, 0)) << 8) + pRegs(7)
                ' Only bits 1-0 of reg 6 change, so RD in bits 7-3 of the same byte is kept.
                pRegs(6) = putBits(pRegs(6), CType((value >> 8), Byte), 1, 0)
                pRegs(7) = (value And p8BITSMASK)

                If pAutoWrite = True Then
                    pStat = writeRegs(6, 7)

                End If

                '* manage calibration state
                '* if either the divider numerator or denominator changed
                '* then invalidate the calibration flag
                If pOldVal <> value Then
                    ' This runs even with AutoWrite off, so the flag follows the cached divider
                    ' rather than what the part holds.
                    pCalibrated = False
                End If

            End If

        End Set

    End Property
    '* NUM register 8 bits 5-0, register 9, and register 10 bits 7-4
    Public Property NUM() As UInteger

        Get

            If AutoRead = True Then
                pStat = readRegs(8, 10)


            End If

            ' 18-bit numerator. Reg 8 bits 5-0 are bits 17-12, reg 9 holds bits 11-4, and reg 10
            ' bits 7-4 hold bits 3-0. Example: &H12345 is reg 8 = &H12, reg 9 = &H34, and reg 10
            ' high nibble = 5. readRegs(8, 10) refreshes all three in one frame.
            NUM = (CUInt(getBits(pRegs(8), 5, 0)) << 12) +
                (CUInt(pRegs(9)) << 4) +
                getBits(pRegs(10), 7, 4)

        End Get

        Set(ByVal value As UInteger)

            '* write the 18 bits knowing we won't use more
            If value >= 0 And value <= 262143 Then

                ' 262143 is 2^18 - 1, the largest 18-bit value. The old value is taken before any
                ' byte changes so the compare below sees the previous numerator.
                pOldVal = (CUInt(getBits(pRegs(8), 5, 0)) << 12) + (CUInt(pRegs(9)) << 4) + getBits(pRegs(10), 7, 4)
                '* get the new values right
                pRegs(8) = putBits(pRegs(8), CType((value >> 12), Byte), 5, 0)

                pRegs(9) = CType((value >> 4) And p8BITSMASK, Byte)
                ' putBits moves the byte up 4, so only the low nibble of value lands in bits 7-4.
                ' Bits 3-0 of reg 10, including CAL in bit 0, are kept.
                pRegs(10) = putBits(pRegs(10), CType((value And p8BITSMASK), Byte), 7, 4)

                If pAutoWrite = True Then

                    ' This write includes reg 10, so with CAL set in the cache, writeRegs marks
                    ' the part calibrated. The check below runs afterwards and clears the flag
                    ' again if the value changed.
                    pStat = writeRegs(8, 10)

                End If

                '* manage calibration state
                '* if either the divider numerator or denominator changed
                '* then invalidate the calibration flag
                If pOldVal <> value Then
                    pCalibrated = False
                End If


            End If

        End Set

    End Property

    '* OD register 11 bits 2-0
    Public Property OD() As Byte

        Get

            pAddr = 11

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            OD = getBits(pRegs(pAddr), 2, 0)

        End Get

        Set(value As Byte)

            pAddr = 11

            If value >= 0 And value <= 7 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* OMUTE register 2 bit 1
    Public Property OMUTE() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            OMUTE = getBits(pRegs(pAddr), 1, 1)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 1)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* Part number register 14 bits 3-0
    Public Property PART() As Byte

        Get

            pAddr = 14

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            ' pStat is used as scratch here, replacing the status of the read just above. A part
            ' number above the MAXPART resource sets partErr and reads as 0.
            pStat = getBits(pRegs(pAddr), 3, 0)
            '* see if the part number is too big
            If pStat > CInt(My.Resources.MAXPART) Then
                pPartErr = True
                PART = 0
            Else
                pPartErr = False
                PART = pStat
            End If

        End Get
        Set(value As Byte)

            pAddr = 14

            '* if not talking to a part then can write a default part number
            If Not DC590.EnComm Then
                ' The cached part number changes only while EnComm is False, and this setter never
                ' sends it to the part.
                pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 0)
            End If

        End Set

    End Property

    Public ReadOnly Property partErr() As Boolean

        Get
            partErr = pPartErr
        End Get

    End Property

    '* PDALL register 2 bit 7
    Public Property PDALL() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PDALL = getBits(pRegs(pAddr), 7, 7)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* PDPLL register 2 bit 6
    Public Property PDPLL() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PDPLL = getBits(pRegs(pAddr), 6, 6)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 6)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* PDVCO register 2 bit 5
    Public Property PDVCO() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PDVCO = getBits(pRegs(pAddr), 5, 5)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 5)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* PDOUT register 2 bit 4
    Public Property PDOUT() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PDOUT = getBits(pRegs(pAddr), 4, 4)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 4)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* PDFN register 2 bit 3
    Public Property PDFN() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PDFN = getBits(pRegs(pAddr), 3, 3)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 3)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* POR register 2 bit 0
    Public Property POR() As Byte

        Get

            pAddr = 2

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            POR = getBits(pRegs(pAddr), 0, 0)

        End Get

        Set(value As Byte)

            pAddr = 2

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 0, 0)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If

        End Set

    End Property

    '* PUTB register 33 bit 2
    Public Property PUTB() As Byte

        Get

            pAddr = 33

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            PUTB = getBits(pRegs(pAddr), 2, 2)

        End Get

        Set(value As Byte)

            pAddr = 33

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 2)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* RD register 6 bits 7-3
    Public Property RD() As Byte

        Get

            pAddr = 6

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            RD = getBits(pRegs(pAddr), 7, 3)

        End Get

        Set(value As Byte)

            pAddr = 6

            If value >= 0 And value <= 31 Then

                '* pre-read to set the calibrated flag appropriately
                '* if either the divider numerator or denominator changed
                '* then invalidate the calibration flag

                pOldVal = getBits(pRegs(pAddr), 7, 3)

                ' RD shares reg 6 with ND bits 9-8. The compare above uses only the 5 RD bits, so
                ' an ND change alone does not clear the flag here.
                pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 3)

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr)

                End If

                '* manage calibration state
                '* if either the divider numerator or denominator changed
                '* then invalidate the calibration flag
                If pOldVal <> value Then
                    pCalibrated = False
                End If

            End If

        End Set

    End Property
    '* REV register 14 bits 7-4 
    Public ReadOnly Property REV() As Byte

        Get

            If AutoRead = True Then
                pStat = readRegs(14, 14)

            End If


            REV = getBits(pRegs(14), 7, 4)

        End Get

    End Property

    '* RFO register 11 bits 4-3
    Public Property RFO() As Byte

        Get

            pAddr = 11

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If


            RFO = getBits(pRegs(pAddr), 4, 3)

        End Get

        Set(value As Byte)

            pAddr = 11

            If value >= 0 And value <= 3 Then

                pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 3)

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* RSTFN register 10 bit 1
    Public Property RSTFN() As Byte

        Get

            pAddr = 10

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            RSTFN = getBits(pRegs(pAddr), 1, 1)

        End Get

        Set(value As Byte)

            pAddr = 10

            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 1)

            If pAutoWrite = True Then
                pStat = writeRegs(pAddr, pAddr)
            End If


        End Set

    End Property

    '* SEED register 5 bits 7-0
    Public Property SEED() As Byte

        Get

            pAddr = 5

            '* The "Auto*" property is only used for bytes where users can manipulate reg bits or bit groups and 
            '* not care what's in the other bits
            If AutoRead = True Then
                pStat = readRegs(pAddr, pAddr)

            End If

            ' SEED covers the whole byte, so it is taken and assigned directly without getBits or
            ' putBits.
            SEED = pRegs(pAddr)

        End Get

        Set(value As Byte)

            pAddr = 5

            If value >= 0 And value <= p8BITSMASK Then

                pRegs(pAddr) = value

                '* The "Auto*" property is only used for bytes where users can manipulate bits or bit groups and 
                '* not care what is in the other bits.

                If pAutoWrite = True Then

                    pStat = writeRegs(pAddr, pAddr) ' write the register from table to chip
                End If

            End If

        End Set

    End Property

    '* THI register 0 bit 1
    Public ReadOnly Property THI() As Byte

        Get

            If AutoRead = True Then
                pStat = readRegs(0, 0)

            End If

            THI = getBits(pRegs(0), 1, 1)

        End Get

    End Property

    '* TLO register 0 bit 0
    Public ReadOnly Property TLO() As Byte

        Get

            If AutoRead = True Then
                pStat = readRegs(0, 0)

            End If

            TLO = getBits(pRegs(0), 0, 0)

        End Get

    End Property

    '* UNLOK register 0 bit 5
    Public ReadOnly Property UNLOK() As Byte

        Get

            If AutoRead = True Then
                pStat = readRegs(0, 0)

            End If

            UNLOK = getBits(pRegs(0), 5, 5)

        End Get

    End Property

    '* general access to the bits of register 1
    Public Property x(bit As Byte) As Byte
        Get

            pAddr = 1
            If pAutoRead = True Then
                pStat = readRegs(1, 1)
            End If

            ' bit must be 0 to 7. It selects one bit of reg 1 for both get and set.
            x = getBits(pRegs(pAddr), bit, bit)


        End Get
        Set(ByVal value As Byte)


            pAddr = 1
            pRegs(pAddr) = putBits(pRegs(pAddr), value, bit, bit)
            If pAutoWrite = True Then
                pStat = writeRegs(1, 1)
            End If


        End Set
    End Property

    Public Function STAT() As Byte
        ' stat checks the status flags held in registers 0 and 1
        ' returns 1 if any bit is set in both registers, else 0

        Dim newStat As Byte

        '* update registers if requested
        If pAutoRead = True Then

            ' One bulk frame refreshes both registers.
            pStat = readRegs(0, 1)

        End If

        ' A bitwise And, so the result is 1 only when the same bit position is set in both reg 0
        ' and reg 1. Example: &H04 and &H04 give 1, while &H04 and &H02 give 0.
        newStat = (pRegs(0) And pRegs(1))

        If newStat > 0 Then
            STAT = 1
        Else
            STAT = 0
        End If

    End Function

    '* comm enable
    Public Property EnComm() As Boolean
        Get
            ' With EnComm False every transfer method returns at once without opening a link. The
            ' cache and field properties still work.
            EnComm = DC590.EnComm
        End Get

        Set(value As Boolean)
            DC590.EnComm = value
        End Set

    End Property

    '********************************************************** supporting services *************************************************
    '********************************************************** private functions ***************************************************
    '************************* bit group access
    '------------ bit get

    '* the following two functions are privately accessible to the classes in this file
    '* they could be made public in later versions

    Private Function getBits(srcByte As Byte, msb As Integer, lsb As Integer) As Byte

        '* pick out the bits between the Msb and the Lsb

        srcByte = srcByte << (7 - msb)
        ' Shifting left by 7 - msb drops the bits above msb because the result stays a Byte. The
        ' right shift then brings lsb to bit 0. Example: getBits(&HB5, 4, 3): &HB5 << 3 = &HA8,
        ' and &HA8 >> 6 = 2. srcByte is ByVal, so the caller's byte is not changed.
        getBits = srcByte >> (7 - msb + lsb)

    End Function

    '------------ bit put
    Private Function putBits(destByte As Byte, srcBits As Byte, msb As Integer, lsb As Integer) As Byte

        '* put the srcBits argument into the destByte register from bits Msb to Lsb

        Dim maskByte As Byte

        ' The mask ends with zeros in bits msb..lsb and ones elsewhere, so the other fields of
        ' destByte survive. Example for msb 4, lsb 3: Not(&HFF << 2) = &H03, then Not(&H03 << 3) =
        ' &HE7.
        maskByte = p8BITSMASK

        '* mask bits high
        maskByte = Not (maskByte << (msb - lsb + 1))
        '* just bits 0 to lsb-1 are low now
        maskByte = Not (maskByte << (lsb))
        'maskbyte has now bits lsb to msb low

        destByte = (destByte And maskByte)
        '* but now destByte has been zeroed out there

        ' now trim and shift srcByte
        srcBits = srcBits << (7 - msb)
        ' Bits above msb are cleared before the value is moved up by lsb.
        srcBits = srcBits >> (7 - msb)

        '* now srcByte high bits and destByte low bits or'ed will put srcValue in the correct bits
        srcBits = srcBits << (lsb)

        putBits = (srcBits Or destByte)


    End Function

End Class
