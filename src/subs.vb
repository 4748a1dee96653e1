''' <summary>
''' Builds command frames for a serially attached controller and sends them, converts numbers to and
''' from their four-byte, float and BCD forms, and turns event codes and clock fields into text.
''' Each command routine writes a command byte at TransBuffer(0) and a length at TransBuffer(1),
''' fills bytes 2 onward, and puts the WhatsChecksum result at the index given by the length. Only
''' some routines call TransmitSA, which writes the length plus one bytes to frmPorts.SerialPort1.
''' Numeric arguments travel through the shared FB array, so LongToBytes, IntToBytes or FloatToBytes
''' must run before a routine that copies FB into the frame. BytesToDate and BytesToTime read and
''' overwrite the TOD_ fields in place.
''' </summary>
Module subs
    ''' <summary>
    ''' Holds one outgoing frame: index 0 is the command, index 1 is both the length and the index
    ''' of the checksum byte, and bytes 2 up to the length minus one are the payload. All command
    ''' routines share it, so each new frame overwrites the previous one.
    ''' </summary>
    Friend TransBuffer(256) As Byte
    Friend RecvBuffer(256) As Byte
    ''' <summary>
    ''' The conversion routines below read and write indices 0 to 3 of FB, lowest-order byte first,
    ''' and the command routines copy those bytes into frames.
    ''' </summary>
    Friend FB(4) As Byte
    Friend DataStatus, BR, ActivePortNumber As Integer
    Friend SAcommand, RecordNumber As Integer

    ''' <summary>
    ''' Frame with no payload: length 2 puts the checksum at index 2, and TransmitSA sends three
    ''' bytes. The next five routines follow the same pattern with other command bytes.
    ''' </summary>
    Public Sub ReadRawADC()
        ' INCLUDE FOR DEBUG ONLY
        TransBuffer(0) = 60   'read raw ADC values
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()
        TransmitSA()

    End Sub


    ''' <summary>
    ''' The four bytes come from FB, so FloatToBytes must run first. The frame is left in
    ''' TransBuffer without calling TransmitSA.
    ''' </summary>
    Public Sub SaveFloat(ByVal ADR As Byte)
        ' INCLUDE FOR DEBUG ONLY
        TransBuffer(0) = 61   'save float
        TransBuffer(1) = 7
        TransBuffer(2) = ADR
        TransBuffer(3) = FB(0)
        TransBuffer(4) = FB(1)
        TransBuffer(5) = FB(2)
        TransBuffer(6) = FB(3)
        TransBuffer(7) = WhatsChecksum()

    End Sub

    Public Sub ReadSettings()
        ' INCLUDE FOR DEBUG ONLY
        TransBuffer(0) = 62   'read settings
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()
        TransmitSA()

    End Sub

    Public Sub ReadID()
        ' INCLUDE FOR DEBUG ONLY
        TransBuffer(0) = 63   'ID
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()
        TransmitSA()

    End Sub


    Public Sub ReadStatus()
        ' Read Status
        TransBuffer(0) = 64
        TransBuffer(1) = 2
        ' Worked checksum: the only byte summed is the length 2, and (2 Xor 255) + 1 gives 254, so
        ' the bytes from index 1 onward sum to 256, which is 0 modulo 256.
        TransBuffer(2) = WhatsChecksum()
        TransmitSA()


    End Sub

    Public Sub ReadWaiting()
        ' Read Retry Waiting Value
        TransBuffer(0) = 81
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()
        TransmitSA()

    End Sub

    ''' <summary>
    ''' The caller must already have set TransBuffer(1) and the payload from index 2. With a length
    ''' of 10, for example, the checksum covers indices 1 to 9 and is stored at index 10.
    ''' </summary>
    Public Sub WriteBlock()
        TransBuffer(0) = 65   'blockwrite
        TransBuffer(TransBuffer(1)) = WhatsChecksum()
    End Sub

    Public Sub ReadFloat(ByVal ADR As Byte)
        TransBuffer(0) = 66   'read float
        TransBuffer(1) = 3
        TransBuffer(2) = ADR
        TransBuffer(3) = WhatsChecksum()

        TransmitSA()


    End Sub

    ''' <summary>
    ''' The seven payload bytes at indices 2 to 8 must already be in TransBuffer. Only the command,
    ''' length and checksum are set here.
    ''' </summary>
    Public Sub SetClock()
        TransBuffer(0) = 67           'set clock
        TransBuffer(1) = 9
        TransBuffer(9) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Copies twenty entries of NewTag into indices 2 to 21, so NewTag must hold at least twenty
    ''' values before this runs.
    ''' </summary>
    Public Sub UpdateTag()
        ' variable length command
        TransBuffer(0) = 68
        TransBuffer(1) = 22

        TransBuffer(2) = NewTag(0)
        TransBuffer(3) = NewTag(1)
        TransBuffer(4) = NewTag(2)
        TransBuffer(5) = NewTag(3)
        TransBuffer(6) = NewTag(4)
        TransBuffer(7) = NewTag(5)
        TransBuffer(8) = NewTag(6)
        TransBuffer(9) = NewTag(7)
        TransBuffer(10) = NewTag(8)
        TransBuffer(11) = NewTag(9)
        TransBuffer(12) = NewTag(10)
        TransBuffer(13) = NewTag(11)
        TransBuffer(14) = NewTag(12)
        TransBuffer(15) = NewTag(13)
        TransBuffer(16) = NewTag(14)
        TransBuffer(17) = NewTag(15)
        TransBuffer(18) = NewTag(16)
        TransBuffer(19) = NewTag(17)
        TransBuffer(20) = NewTag(18)
        TransBuffer(21) = NewTag(19)
        TransBuffer(22) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Indices 2 to 10 must be filled beforehand. SetConfiguration uses the same command byte and
    ''' differs only in length, 11 here against 4 there.
    ''' </summary>
    Public Sub SetAlarms()
        TransBuffer(0) = 70           'alarm settings
        TransBuffer(1) = 11
        TransBuffer(11) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Only indices 2 and 3 are payload, and the caller sets them.
    ''' </summary>
    Public Sub SetConfiguration()
        TransBuffer(0) = 70           'configuration 
        TransBuffer(1) = 4
        TransBuffer(4) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Length 3 leaves one payload byte at index 2, which the caller sets. TestMode follows the
    ''' same layout.
    ''' </summary>
    Public Sub ResetCounters()
        TransBuffer(0) = 71           'reset counters
        TransBuffer(1) = 3
        TransBuffer(3) = WhatsChecksum()

    End Sub

    Public Sub TestMode()
        TransBuffer(0) = 72           'enable test 
        TransBuffer(1) = 3
        TransBuffer(3) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' IntToBytes splits the record number into FB, low byte first. For example, 300 becomes FB(0)
    ''' = 44 and FB(1) = 1.
    ''' </summary>
    Public Sub GetEventRecord(ByVal ADR As Integer)
        IntToBytes(ADR)
        TransBuffer(0) = 73 ' get record
        TransBuffer(1) = 4
        TransBuffer(2) = FB(0)
        TransBuffer(3) = FB(1)
        TransBuffer(4) = WhatsChecksum()

    End Sub

    Public Sub ClearEventTable()
        TransBuffer(0) = 74 ' clear event table
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Same command byte and layout as GeneratorCalibrate, but it sends four zero bytes in place of
    ''' the FB value.
    ''' </summary>
    Public Sub TestValve(ByVal M As Byte)
        TransBuffer(0) = 75
        TransBuffer(1) = 7
        TransBuffer(2) = M 'CalMode
        TransBuffer(3) = 0
        TransBuffer(4) = 0
        TransBuffer(5) = 0
        TransBuffer(6) = 0
        TransBuffer(7) = WhatsChecksum()

        TransmitSA()

    End Sub

    Public Sub GeneratorCalibrate(ByVal M As Byte)
        TransBuffer(0) = 75  'calibrate generator
        TransBuffer(1) = 7
        TransBuffer(2) = M 'CalMode
        TransBuffer(3) = FB(0)
        TransBuffer(4) = FB(1)
        TransBuffer(5) = FB(2)
        TransBuffer(6) = FB(3)
        TransBuffer(7) = WhatsChecksum()

        TransmitSA()
    End Sub

    ''' <summary>
    ''' FB(0) to FB(3) must be filled before this call. The next two routines use the same six-byte
    ''' layout with their own command bytes.
    ''' </summary>
    Public Sub CalibrateBatteryVolts()
        TransBuffer(0) = 76  'calibrate battery voltage
        TransBuffer(1) = 6
        TransBuffer(2) = FB(0)
        TransBuffer(3) = FB(1)
        TransBuffer(4) = FB(2)
        TransBuffer(5) = FB(3)

        TransBuffer(6) = WhatsChecksum()

    End Sub

    Public Sub CalibrateBatteryTemp()
        TransBuffer(0) = 77  'calibrate battery temperature
        TransBuffer(1) = 6
        TransBuffer(2) = FB(0)
        TransBuffer(3) = FB(1)
        TransBuffer(4) = FB(2)
        TransBuffer(5) = FB(3)

        TransBuffer(6) = WhatsChecksum()

    End Sub

    Public Sub ForcedChargeCurrent()
        TransBuffer(0) = 78  'Forced charge current
        TransBuffer(1) = 6
        TransBuffer(2) = FB(0)
        TransBuffer(3) = FB(1)
        TransBuffer(4) = FB(2)
        TransBuffer(5) = FB(3)

        TransBuffer(6) = WhatsChecksum()

    End Sub

    ''' <summary>
    ''' Only FB(0) is copied, so only the low byte of the last conversion is sent.
    ''' </summary>
    Public Sub UpdateChargerStatus()
        TransBuffer(0) = 79  'Update charger status
        TransBuffer(1) = 3
        TransBuffer(2) = FB(0)
        TransBuffer(3) = WhatsChecksum()

    End Sub

    Public Sub ResetRunTime()
        TransBuffer(0) = 80  'Reset Service Time
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()

    End Sub

    Public Sub LoadDefaultGains()
        TransBuffer(0) = 69 'Set Gains to Factory Defaults
        TransBuffer(1) = 2
        TransBuffer(2) = WhatsChecksum()

    End Sub


    ''' <summary>
    ''' Maps each code from 0 to 76 to a fixed label. Any higher value keeps the default text built
    ''' first, where Str puts a leading space before non-negative numbers, so 77 yields "Event code
    ''' 77 is unknown".
    ''' </summary>
    Public Function EventCodeToLabel(ByVal EC As Byte) As String
        Dim EventCode As String

        EventCode = "Event code " + Str(EC) + " is unknown"

        Select Case EC
            Case 0 : EventCode = "* reserved event code (0)"
            Case 1 : EventCode = "Power ON"
            Case 2 : EventCode = "Power switch in DISABLE position"
            Case 3 : EventCode = "Event Table Cleared"

            Case 4 : EventCode = "New Events Tagged as Read"
            Case 5 : EventCode = "Generator Started"
            Case 6 : EventCode = "Generator Stopped"
            Case 7 : EventCode = "Temperature sensor failed, compensation disabled"

            Case 8 : EventCode = "Temperature sensor in range, compensation restored"
            Case 9 : EventCode = "code 9"
            Case 10 : EventCode = "ESD detected"
            Case 11 : EventCode = "ESD cleared"

            Case 12 : EventCode = "Lost communications link to Generator"
            Case 13 : EventCode = "Valve is full open but no RPM detected"
            Case 14 : EventCode = "Unable to generate max power with control valve full open"
            Case 15 : EventCode = "Unable to maintain full charge with max charging power"

            Case 16 : EventCode = "Unstable RPM detected"
            Case 17 : EventCode = "RPM detected with control valve full closed"
            Case 18 : EventCode = "Generator over-rev shutdown"
            Case 19 : EventCode = "Generator efficiency loss detected"

            Case 20 : EventCode = "Generator Disable - Diagnostics Shutdown"
            Case 21 : EventCode = "Service Due Timer Updated by Operator"
            Case 22 : EventCode = "Total Run-Time Updated by Operator"
            Case 23 : EventCode = "Generator Service Due"

            Case 24 : EventCode = "code 24"
            Case 25 : EventCode = "Control Valve Failed to Initialize"
            Case 26 : EventCode = "code 26"
            Case 27 : EventCode = "code 27"

            Case 28 : EventCode = "Unknown Generator Size or Type"
            Case 29 : EventCode = "Using Test Power Value"
            Case 30 : EventCode = "Alarm 1 - IN ALARM"
            Case 31 : EventCode = "Alarm 2 - IN ALARM"

            Case 32 : EventCode = "Alarm 1 - Cleared"
            Case 33 : EventCode = "Alarm 2 - Cleared"
            Case 34 : EventCode = "code 34"
            Case 35 : EventCode = "code 35"

            Case 36 : EventCode = "Battery voltage monitor calibrated"
            Case 37 : EventCode = "Battery temperature monitor calibrated"
            Case 38 : EventCode = "Charge current zero calibrated"
            Case 39 : EventCode = "Charge current gain calibrated"

            Case 40 : EventCode = "Generator voltage monitor calibrated"
            Case 41 : EventCode = "Event clock time and date set"
            Case 42 : EventCode = "Charger mode set to 12 volt battery"
            Case 43 : EventCode = "Charger mode set to 24 volt battery"

            Case 44 : EventCode = "Alarms 1 & 2 - Settings Updated"
            Case 45 : EventCode = "code 45"
            Case 46 : EventCode = "Calibration Date Updated"
            Case 47 : EventCode = "Tag Name Updated"

            Case 48 : EventCode = "Test charge current set"
            Case 49 : EventCode = "Configuration Updated"
            Case 50 : EventCode = "Generator Packet Timeout"
            Case 51 : EventCode = "Generator received packet checksum error"

            Case 52 : EventCode = "Generator received packet size error"
            Case 53 : EventCode = "code 53"
            Case 54 : EventCode = "code 54"
            Case 55 : EventCode = "code 55"

            Case 56 : EventCode = "code 56"
            Case 57 : EventCode = "code 57"
            Case 58 : EventCode = "code 58"
            Case 59 : EventCode = "Generator received invalid command"

            Case 60 : EventCode = "Gen control - Max RPM delta adjusted"
            Case 61 : EventCode = "Gen control - Minimum motor PWM adjusted"

            Case 62 : EventCode = "Gen control - Valve open StopPoint adjusted"
            Case 63 : EventCode = "Gen control - Valve close DropPoint adjusted"

            Case 64 : EventCode = "Gen control - Setpoint deadband upper adjusted"
            Case 65 : EventCode = "Gen control - Setpoint deadband lower adjusted"

            Case 66 : EventCode = "Gen control - Defaults Restored"
            Case 67 : EventCode = "Turbine RPM sensor failed"
            Case 68 : EventCode = "Control valve position sensor failed"
            Case 69 : EventCode = "Unable to Reach Full Charge"

            Case 70 : EventCode = "Adjusted Timeout - for Unable to reach Full Charge"
            Case 71 : EventCode = "Full Open, No RPM Detected - Waiting to Retry"
            Case 72 : EventCode = "Full Open, No RPM Detected - Retrying Now"
            Case 73 : EventCode = "Full Open, No RPM Detected - Auto Count Reset"

            Case 74 : EventCode = "Adjusted Retry Delay - for Full Open, No RPM Alarm"
            Case 75 : EventCode = "Adjusted # Retry Limit - for Full Open, No RPM Alarm"
            Case 76 : EventCode = "Retry Waiting Period Overridden by Manual Charge Control"

        End Select


        Return (EventCode)

    End Function


    ''' <summary>
    ''' Converts the BCD year, month and day in place and clamps them to 0 to 99, 1 to 12 and 1 to
    ''' 31. Calling it twice on the same read would run BCD2BIN on values that are already binary.
    ''' For example, year 37 and month 18 (BCD 25 and 12) give "12/..../25".
    ''' </summary>
    Public Function BytesToDate() As String

        TOD_Year = BCD2BIN(TOD_Year)
        TOD_Month = BCD2BIN(TOD_Month)
        TOD_Day = BCD2BIN(TOD_Day)

        ' BCD2BIN does not check that each nibble is 0 to 9, so these clamps bound whatever it
        ' returns before formatting.
        If TOD_Year > 99 Then TOD_Year = 99
        If TOD_Month > 12 Then TOD_Month = 12
        If TOD_Month = 0 Then TOD_Month = 1
        If TOD_Day > 31 Then TOD_Day = 31
        If TOD_Day = 0 Then TOD_Day = 1

        Return (Format(TOD_Month, "00") + "/" + Format(TOD_Day, "00") + "/" + Format(TOD_Year, "00"))

    End Function

    Public Function BytesToTime() As String
        Dim TimeStr As String

        ' A value of 128 or above marks 24-hour mode; otherwise a value above 32 marks PM. The rest
        ' is BCD hours. For example, 152 gives 18, 128 gives 00, and 37 gives 05 PM. The TOD_
        ' fields are changed in place.
        If (TOD_Hour >= 128) Then
            TOD_24Hour = True
            TOD_Hour = TOD_Hour - 128
            TOD_Hour = BCD2BIN(TOD_Hour)

            ' BCD hours can decode to as much as 39, so 24-hour values are held to 23.
            If TOD_Hour > 23 Then TOD_Hour = 23
        Else
            TOD_24Hour = False

            If (TOD_Hour > 32) Then
                TOD_Hour = TOD_Hour - 32
                TOD_PM = True
            Else
                TOD_PM = False
            End If
            TOD_Hour = BCD2BIN(TOD_Hour)
            If TOD_Hour > 12 Then TOD_Hour = 12
        End If

        ' Minutes and seconds use the same BCD decoding in both hour modes and are clamped to 59.
        TOD_Minute = BCD2BIN(TOD_Minute)
        If TOD_Minute > 59 Then TOD_Minute = 59
        TOD_Second = BCD2BIN(TOD_Second)
        If TOD_Second > 59 Then TOD_Second = 59

        TimeStr = Format(TOD_Hour, "00") + ":" + Format(TOD_Minute, "00") + ":" + Format(TOD_Second, "00")

        ' The suffix is chosen from the flags set above, and a 24-hour time gets no suffix.
        If TOD_24Hour = True Then
            BytesToTime = TimeStr
        ElseIf TOD_PM = True Then
            BytesToTime = TimeStr + " PM"
        Else
            BytesToTime = TimeStr + " AM"
        End If

    End Function

    ''' <summary>
    ''' Rebuilds an unsigned 32-bit value from FB with FB(0) as the lowest byte. For example, FB =
    ''' 1, 2, 0, 0 gives 2 * 256 + 1 = 513.
    ''' </summary>
    Public Function BytesToLong() As Long
        Dim N1 As Long
        Dim N2 As Long
        Dim N3 As Long
        Dim N4 As Long

        N1 = FB(0)
        N2 = FB(1)
        N3 = FB(2)
        N4 = FB(3)

        Return (N4 * 16777216) + (N3 * 65536) + (N2 * 256) + N1

    End Function

    ''' <summary>
    ''' Reverses BytesToLong by taking out whole multiples of each byte weight, highest first. For
    ''' example, 70000 gives BH = 1 and leaves 4464, then BL = 17 and BLo = 112, so FB = 112, 17, 1,
    ''' 0.
    ''' </summary>
    Public Sub LongToBytes(ByVal LON As Long)
        Dim BLo As Long
        Dim BL As Long
        Dim BH As Long
        Dim BHi As Long

        'LON will be converted to four bytes

        BLo = 0 : BL = 0 : BH = 0 : BHi = 0

        If LON >= 16777216 Then
            BHi = Int(LON / 16777216)
            LON = LON - (BHi * 16777216)
        End If
        If LON >= 65536 Then
            BH = Int(LON / 65536)
            LON = LON - (BH * 65536)
        End If
        If LON >= 256 Then
            BL = Int(LON / 256)
        End If
        BLo = LON - (BL * 256)

        FB(0) = BLo
        FB(1) = BL
        FB(2) = BH
        FB(3) = BHi

    End Sub

    ''' <summary>
    ''' Same split as LongToBytes but for two bytes, and FB(2) and FB(3) are left unchanged.
    ''' </summary>
    Public Sub IntToBytes(ByVal I As Integer)
        Dim BH As Integer
        Dim BL As Integer

        If (I >= 256) Then
            BH = Int(I / 256)
        Else
            BH = 0
        End If
        BL = I - (BH * 256)

        FB(0) = BL
        FB(1) = BH

    End Sub


    ''' <summary>
    ''' FB(0) is a power-of-two exponent biased by 127, the top bit of FB(1) is the sign, and the
    ''' other 23 bits are a fraction with an implied leading 1. When the sign bit is set, Bytes(1)
    ''' already contains 128, so it supplies that leading 1 just as the + 128 does in the positive
    ''' branch.
    ''' </summary>
    Public Function BytesToFloat() As Double
        Dim Bytes(3) As Double
        Dim Sng As Double

        Bytes(0) = FB(0) : Bytes(1) = FB(1) : Bytes(2) = FB(2) : Bytes(3) = FB(3)

        ' Four bytes of 255 are returned as -1 rather than decoded.
        If Bytes(0) = 255 And Bytes(1) = 255 And Bytes(2) = 255 And Bytes(3) = 255 Then
            BytesToFloat = -1
            Exit Function
        End If

        If Bytes(1) > 127 Then
            ' Worked example: FB = 127, 192, 0, 0 gives -1 * 2^0 * (192 * 65536) / 8388608 = -1.5.
            Sng = -1 * (Math.Pow(2, (Bytes(0) - 127))) * (Bytes(1) * 65536 + (Bytes(2) * 256) + Bytes(3)) / 8388608
        Else
            Sng = (Math.Pow(2, (Bytes(0) - 127))) * ((Bytes(1) + 128) * 65536 + (Bytes(2) * 256) + Bytes(3)) / 8388608
        End If


        Return Sng

    End Function


    ''' <summary>
    ''' Writes a value in the layout that BytesToFloat reads. For example, -1.5 gives exponent 0 and
    ''' fraction 0.5, then 0.5 * 128 + 128 = 192, so FB = 127, 192, 0, 0. An input of 1.0 gives 127,
    ''' 0, 0, 0.
    ''' </summary>
    Public Sub FloatToBytes(ByVal FL As Single)
        Dim bptr1 As Single
        Dim bptr2 As Single
        Dim bptr3 As Single
        Dim bptr4 As Single
        Dim sign As Single
        Dim fraction As Single

        sign = 0
        If FL = 0 Then
            bptr1 = 0
            bptr2 = 0
            bptr3 = 0
            bptr4 = 0
        Else
            If FL < 0 Then
                FL = -FL
                sign = 128
            End If
            ' The floor of log2 is the exponent, so dividing by 2 to that power leaves a value
            ' from 1 up to but not including 2. The 1 is dropped because the decoder adds it back.
            bptr1 = Int(Math.Log(FL) / Math.Log(2))
            fraction = FL / (Math.Pow(2, bptr1))

            fraction = fraction - 1

            ' The first seven fraction bits go into FB(1) together with the sign bit, and each
            ' later step takes the next eight bits.
            fraction = (fraction * 128) + sign
            bptr2 = Int(fraction)
            fraction = (fraction - bptr2) * 256
            bptr3 = Int(fraction)
            fraction = (fraction - bptr3) * 256
            bptr4 = Int(fraction)
            bptr1 = bptr1 + 127
        End If
        FB(0) = bptr1
        FB(1) = bptr2
        FB(2) = bptr3
        FB(3) = bptr4
    End Sub

    ''' <summary>
    ''' Clamps to 99 and adds 16 for each ten, so tens go in the high nibble. For example, 47 gives
    ''' 4 * 16 + 7 = 71.
    ''' </summary>
    Public Function Bin2BCD(ByVal InByte As Byte) As Byte
        'Creation Date: 15 DEC 2003
        'early revision used array (slower) converted Function to optimize faster version


        Dim BinByte, BCDbyte, Ones, tens As Byte

        BinByte = InByte

        BCDbyte = 0

        If BinByte > 99 Then BinByte = 99
        If BinByte < 0 Then BinByte = 0

        Ones = BinByte

        'convert ones to tens with remainder as ones

        tens = 0

        If Ones >= 10 Then
            While Ones >= 10
                Ones = Ones - 10
                tens = tens + 16
            End While
            BCDbyte = tens + Ones
        Else
            BCDbyte = tens + Ones
        End If

        Bin2BCD = BCDbyte

    End Function

    Public Function WhatsChecksum() As Byte
        Dim CKS As Integer

        CKS = 0
        ' The sum starts at index 1, so the command byte is not part of the checksum. The checksum
        ' is the two's complement of the low byte of the sum of indices 1 through length minus
        ' one.
        For k As Integer = 1 To TransBuffer(1) - 1
            CKS = CKS + TransBuffer(k)
            CKS = CKS And 255
        Next k

        CKS = (CKS Xor 255) + 1
        ' A sum of zero would give 256, which does not fit in a byte, so it is stored as 0.
        If CKS = 256 Then CKS = 0

        WhatsChecksum = CKS

    End Function

    Public Sub TransmitSA()
        Dim m As Integer

        ' DataStatus and RecvBuffer(1) are set to 255 and BR is set to 0 before each send, so
        ' values left from an earlier exchange are not read as a new reply.
        DataStatus = 255
        RecvBuffer(1) = 255
        BR = 0

        ' The count includes index 0 and the checksum at the length index, so a length of 2 sends
        ' three bytes.
        m = TransBuffer(1) + 1

        If frmPorts.SerialPort1.IsOpen = True Then
            ' Unread input is dropped before writing, so bytes received earlier are not mixed into
            ' the reply to this frame. If the port is closed, nothing is sent and the timeout
            ' timer is not started, but the reset above still happens.
            frmPorts.SerialPort1.DiscardInBuffer()
            frmPorts.SerialPort1.Write(TransBuffer, 0, m)
            frmPorts.tmrRecvTimeout.Enabled = True
        End If

        ' When the diagnostics form is visible and Pause_SAdiag is nonzero, it shows the bytes
        ' just built as a comma-separated list.
        If frmSAdiagnostics.Visible Then
            If Pause_SAdiag <> 0 Then
                frmSAdiagnostics.lblTransmit.Text = "{"
                Dim TheString As String = ""
                For i As Integer = 0 To m - 1
                    TheString = TheString & Str(TransBuffer(i)) & ","
                Next
                frmSAdiagnostics.lblTransmit.Text = TheString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the high nibble by subtracting 16 repeatedly and adds the low nibble. For example, 71
    ''' gives 4 * 10 + 7 = 47. Nibbles above 9 are not rejected, so 31 gives 1 * 10 + 15 = 25.
    ''' </summary>
    Public Function BCD2BIN(ByVal BCD As Byte) As Byte
        'Creation Date: 15 DEC 2003
        'early revision used array (much slower) converted Function to optimize faster version

        Dim BCDbyte, miniBin, miniBCD As Byte
    
        miniBCD = BCD And 15

        miniBin = 0

        While BCD > 15
            BCD = BCD - 16
            miniBin = miniBin + 1
        End While

        BCDbyte = miniBin * 10 + miniBCD

        BCD2BIN = BCDbyte

    End Function

    ''' <summary>
    ''' Under Mono, ShowDialog disables the open windows and enables them again only when the
    ''' dialog closes, so each dialog that hides instead calls this once it is hidden.
    ''' </summary>
    Public Sub EnableForms()
        ' Forms that are already enabled are simply set again, so calling this more than once has
        ' no further effect.
        For Each f As Form In Application.OpenForms
            f.Enabled = True
        Next
    End Sub
End Module
