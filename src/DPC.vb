''' <summary>
''' Decodes the byte packets received from the charger controller in RecvBuffer into the shared
''' variables declared in Friends, and supplies helpers that turn codes and counts into display
''' text. Each four-byte field is copied into the shared FB scratch array and then converted by
''' BytesToLong or BytesToFloat, so each copy must come just before its conversion, since the next
''' field overwrites FB. Two-byte fields are built low byte first. UnPackStatus reads
''' ChargerOptions, set by UnPackSettings, and SoftRev, set by UnPackID, so both packets should be
''' unpacked before status values come out right.
''' </summary>
Module DPC
#Region "SETTINGS PACKET"
    ''' <summary>
    ''' Only loads bytes 2 to 5 into FB and converts nothing, so the caller must follow it with
    ''' BytesToFloat or BytesToLong.
    ''' </summary>
    Public Sub GetEEPROMFloat()
        FB(0) = RecvBuffer(2) 'Little endian
        FB(1) = RecvBuffer(3)
        FB(2) = RecvBuffer(4)
        FB(3) = RecvBuffer(5)
    End Sub
    ''' <summary>
    ''' The settings packet holds data from byte 2 on. The 16-bit fields put the low byte first, so
    ''' bytes 2 = &amp;H05 and 3 = &amp;H01 give Alarm1Enable = 1 * 256 + 5 = 261.
    ''' </summary>
    Public Sub UnPackSettings()

        'AlarmEnables are reversed 
        Alarm1Enable = RecvBuffer(3) * 256 + RecvBuffer(2)
        Alarm2Enable = RecvBuffer(5) * 256 + RecvBuffer(4)

        ' UnPackStatus and PercentDischarge2Volts test these option bits, so a status packet
        ' decoded before any settings packet sees them all clear.
        ChargerOptions = RecvBuffer(6)

        'TOD
        TOD_Year = RecvBuffer(7)
        TOD_Month = RecvBuffer(8)
        TOD_Day = RecvBuffer(9)
        TOD_Hour = RecvBuffer(10)
        TOD_Minute = RecvBuffer(11)
        TOD_Second = RecvBuffer(12)

        ' Same low-byte-first order as the alarm enables.
        NewEvents = RecvBuffer(14) * 256 + RecvBuffer(13)

        'Total run time
        FB(0) = RecvBuffer(15)
        FB(1) = RecvBuffer(16)
        FB(2) = RecvBuffer(17)
        FB(3) = RecvBuffer(18)

        ' Reads the four bytes just placed in FB, so it must run before the next block refills FB.
        TotalRunTime = BytesToLong()


        'Total time till next service due
        FB(0) = RecvBuffer(19)
        FB(1) = RecvBuffer(20)
        FB(2) = RecvBuffer(21)
        FB(3) = RecvBuffer(22)

        RunTillServiceDue = BytesToLong()

        'Average charge time
        FB(0) = RecvBuffer(23)
        FB(1) = RecvBuffer(24)
        FB(2) = RecvBuffer(25)
        FB(3) = RecvBuffer(26)

        ' Math.Round rounds halves to the even number by default, so 2.5 stores as 2 and 3.5 as 4.
        AverageChargeTime = Math.Round(BytesToFloat())

        'Average Discharge time
        FB(0) = RecvBuffer(27)
        FB(1) = RecvBuffer(28)
        FB(2) = RecvBuffer(29)
        FB(3) = RecvBuffer(30)

        AverageDischargeTime = Math.Round(BytesToFloat())

    End Sub
#End Region

#Region "ID PACKET"
    Public Sub UnPackID()

        ' Any code other than 10 gives "UNKNOWN".
        ControllerType = ControllerType2String(RecvBuffer(2))

        HardRev = RecvBuffer(3)
        SoftRev = RecvBuffer(4)

        ' Also sets ChargerWatts for a recognized generator code. An unknown code leaves
        ' ChargerWatts as it was.
        GenType = GenType2String(RecvBuffer(5))
        GenHardRev = RecvBuffer(6)
        GenSoftRev = RecvBuffer(7)

        ' Cleared first because the loop appends. Bytes 11 to 30 give 20 characters, each byte
        ' taken as a character code, and Trim then strips only leading and trailing spaces.
        TagName = ""
        Dim i As Integer
        Dim M, D, Y As Integer

        For i = 11 To 30
            TagName = TagName & Convert.ToChar(RecvBuffer(i))
        Next i

        TagName = Trim(TagName)

        M = RecvBuffer(8)
        D = RecvBuffer(9)
        Y = RecvBuffer(10)
        ' Accepts month 1 to 12, day 1 to 31 and a two-digit year 1 to 99, which is offset from
        ' 2000. "D" formats a long date in the current culture.
        If (M <= 12 And D <= 31 And Y <= 99 And M > 0 And D > 0 And Y > 0) Then
            Dim x As New DateTime(Y + 2000, M, D, 0, 0, 0)
            CalDate = x.ToString("D")

        Else
            ' Also covers an all-zero date, which fails the lower-bound checks.
            CalDate = "NO CALIBRATION"
        End If
    End Sub
#End Region
#Region "STATUS PACKET"
    ''' <summary>
    ''' Values scaled by 1000 arrive as whole thousandths, so a float of 12600 becomes 12.6 volts.
    ''' </summary>
    Public Sub UnPackStatus()

        ChargerStatus = RecvBuffer(2)
        GeneratorStatus = RecvBuffer(3)
        GeneratorMode = RecvBuffer(4)

        's/b 15 bytes
        'Volts
        FB(0) = RecvBuffer(5)
        FB(1) = RecvBuffer(6)
        FB(2) = RecvBuffer(7)
        FB(3) = RecvBuffer(8)
        BatteryVolts = BytesToFloat() / 1000

        'Temperature
        FB(0) = RecvBuffer(9)
        FB(1) = RecvBuffer(10)
        FB(2) = RecvBuffer(11)
        FB(3) = RecvBuffer(12)

        BatteryTemperature = BytesToFloat()
        ' This check for CF will keep the user from accidentally removing the degC label when converting from degF
        If (ChargerOptions And COpts.CelciusEnable) <> 0 Then
            ' For example, 77 becomes (77 - 32) / 1.8 = 25.
            BatteryTemperature = (BatteryTemperature - 32) / 1.8
        End If
        'Setpoint for charge termination
        FB(0) = RecvBuffer(13)
        FB(1) = RecvBuffer(14)
        FB(2) = RecvBuffer(15)
        FB(3) = RecvBuffer(16)

        SetpointVoltsCharged = BytesToFloat() / 1000

        'Setpoint for low voltage alarm handled mostly on the display end
        PercentDischarge = RecvBuffer(17)
        ' For firmware with SoftRev above 9, the table value is replaced below by the value the
        ' controller sends.
        SetpointVoltsLow = PercentDischarge2Volts(PercentDischarge)

        'Generator volts
        FB(0) = RecvBuffer(18)
        FB(1) = RecvBuffer(19)
        FB(2) = RecvBuffer(20)
        FB(3) = RecvBuffer(21)

        GeneratorVolts = BytesToFloat() / 1000
        ' This displays 0 when below the threshold of the analog input (2.15 Volts)
        ' Otherwise it will be showing unconveted ADC counts which are irrelevant to the user
        If GeneratorVolts < 2 Then
            GeneratorVolts = 0
        End If
        'generator current
        FB(0) = RecvBuffer(22)
        FB(1) = RecvBuffer(23)
        FB(2) = RecvBuffer(24)
        FB(3) = RecvBuffer(25)

        ChargeCurrent = BytesToFloat()
        ' This displays 0 when the generator output is to low for the charger to work 
        ' Otherwise it displays 0.5-1.0 Amps or whatever the sensor inaccuracy is.
        If ChargeCurrent < 10 Then
            ChargeCurrent = 0
        End If
        'Controller output current setpoint
        FB(0) = RecvBuffer(26)
        FB(1) = RecvBuffer(27)
        FB(2) = RecvBuffer(28)
        FB(3) = RecvBuffer(29)

        SetpointCurrent = BytesToFloat()

        'watts
        Watts = GeneratorVolts * (ChargeCurrent / 1000)
        ' Watts divides the current by 1000 before multiplying by volts, so 14 V at 2000 gives 28
        ' W. WattsAvg moves 10% of the way toward each new reading: a prior 20 and a new 30 give
        ' 21. Forcing it to 0 when current or volts are zero makes it ramp up from zero again once
        ' charging resumes.
        WattsAvg = Watts * 0.1 + WattsAvg * 0.9
        If (ChargeCurrent = 0) Then
            WattsAvg = 0
        End If
        If (GeneratorVolts = 0) Then
            WattsAvg = 0
        End If

        ' Both are low byte first. AlarmState uses the bit layout that AlarmCode2String decodes.
        RPM = RecvBuffer(31) * 256 + RecvBuffer(30)
        AlarmState = RecvBuffer(33) * 256 + RecvBuffer(32)

        ' SoftRev comes from the ID packet. Until UnPackID has run it is 0, so bytes 34 to 37 are
        ' ignored.
        If SoftRev > 9 Then 'Implemented in V1.28 firmware
            FB(0) = RecvBuffer(34)
            FB(1) = RecvBuffer(35)
            FB(2) = RecvBuffer(36)
            FB(3) = RecvBuffer(37)

            ActualSetpointVoltsLow = BytesToFloat() / 1000
            SetpointVoltsLow = ActualSetpointVoltsLow
        End If

    End Sub
    ''' <summary>
    ''' The count is one byte, and the two four-byte values go through BytesToLong.
    ''' FullNoRPM_RetryLimit is a Single, so its Long result is widened on assignment.
    ''' </summary>
    Public Sub UnPackRetryStatus()
        FullNoRPM_RetryCount = RecvBuffer(2)

        FB(0) = RecvBuffer(3)
        FB(1) = RecvBuffer(4)
        FB(2) = RecvBuffer(5)
        FB(3) = RecvBuffer(6)
        FullNoRPM_RetryLimit = BytesToLong()

        FB(0) = RecvBuffer(7)
        FB(1) = RecvBuffer(8)
        FB(2) = RecvBuffer(9)
        FB(3) = RecvBuffer(10)
        FullNoRPM_RetryCountDown = BytesToLong()
    End Sub
#End Region
#Region "SUPPORTING SUBS AND FUNCTIONS"
    ''' <summary>
    ''' Recognized codes are 2, 5 and multiples of ten from 10 to 100, each equal to the wattage it
    ''' sets in ChargerWatts. 0 and any other code give "UNKNOWN" without touching ChargerWatts.
    ''' </summary>
    Public Function GenType2String(ByVal T As Byte) As String
        Select Case T
            Case Is = 0
                GenType2String = "UNKNOWN"
            Case Is = &H2
                GenType2String = "DB 2 Watt Generator"
                ChargerWatts = 2
            Case Is = &H5
                GenType2String = "DB 5 Watt Generator"
                ChargerWatts = 5
            Case Is = 10
                GenType2String = "DB 10 Watt Generator"
                ChargerWatts = 10
            Case Is = &H14
                GenType2String = "DB 20 Watt Generator"
                ChargerWatts = 20
            Case Is = &H1E
                GenType2String = "DB 30 Watt Generator"
                ChargerWatts = 30
            Case Is = &H28
                GenType2String = "DB 40 Watt Generator"
                ChargerWatts = 40
            Case Is = &H32
                GenType2String = "DB 50 Watt Generator"
                ChargerWatts = 50
            Case Is = &H3C
                GenType2String = "DB 60 Watt Generator"
                ChargerWatts = 60
            Case Is = &H46
                GenType2String = "DB 70 Watt Generator"
                ChargerWatts = 70
            Case Is = &H50
                GenType2String = "DB 80 Watt Generator"
                ChargerWatts = 80
            Case Is = &H5A
                GenType2String = "DB 90 Watt Generator"
                ChargerWatts = 90
            Case Is = 100
                GenType2String = "DB 100 Watt Generator"
                ChargerWatts = 100

            Case Else
                GenType2String = "UNKNOWN"
        End Select
    End Function
    Public Function ControllerType2String(ByVal T As Byte) As String
        Select Case T
            Case Is = 0
                ControllerType2String = "UNKNOWN"
            Case Is = 10
                ControllerType2String = "DB Battery Charger Controller"
            Case Else
                ControllerType2String = "UNKNOWN"
        End Select
    End Function
    ''' <summary>
    ''' Alarm numbers do not follow bit order. Alarm 1 is bit &amp;H1, alarm 2 is &amp;H8, alarm 3
    ''' is &amp;H80, and so on. For example, AC = 9 sets &amp;H1 and &amp;H8, building "1, 2, ",
    ''' which is trimmed to "1, 2". Zero returns "***".
    ''' </summary>
    Public Function AlarmCode2String(ByVal AC As Integer) As String
        If AC <> 0 Then
            AlarmCode2String = ""
            'Alarm 1
            If (AC And 1) <> 0 Then
                AlarmCode2String = AlarmCode2String & "1, "
            End If
            If (AC And 8) <> 0 Then
                AlarmCode2String = AlarmCode2String & "2, "
            End If
            If (AC And 128) <> 0 Then
                AlarmCode2String = AlarmCode2String & "3, "
            End If
            If (AC And 256) <> 0 Then
                AlarmCode2String = AlarmCode2String & "4, "
            End If
            If (AC And 32) <> 0 Then
                AlarmCode2String = AlarmCode2String & "5, "
            End If
            If (AC And 64) <> 0 Then
                AlarmCode2String = AlarmCode2String & "6, "
            End If
            If (AC And 2) <> 0 Then
                AlarmCode2String = AlarmCode2String & "7, "
            End If
            If (AC And 16) <> 0 Then
                AlarmCode2String = AlarmCode2String & "8, "
            End If
            If (AC And 4) <> 0 Then
                AlarmCode2String = AlarmCode2String & "9, "
            End If

            'Alarm 2
            If (AC And 1024) <> 0 Then
                AlarmCode2String = AlarmCode2String & "10, "
            End If
            If (AC And 2048) <> 0 Then
                AlarmCode2String = AlarmCode2String & "11, "
            End If
            If (AC And 512) <> 0 Then
                AlarmCode2String = AlarmCode2String & "12, "
            End If
            If (AC And 4096) <> 0 Then
                AlarmCode2String = AlarmCode2String & "13, "
            End If
            If (AC And 8192) <> 0 Then
                AlarmCode2String = AlarmCode2String & "14, "
            End If
            If (AC And 16384) <> 0 Then
                AlarmCode2String = AlarmCode2String & "15, "
            End If
            If (AC And 32768) <> 0 Then
                AlarmCode2String = AlarmCode2String & "16, "
            End If

            'Strip off the trailing comma
            AC = Len(AlarmCode2String) - 2
            ' AC is reused as the length that drops the final ", ".
            AlarmCode2String = Left(AlarmCode2String, AC)

        Else
            AlarmCode2String = "***"
        End If
    End Function

    ''' <summary>
    ''' Splits seconds into hours, minutes and seconds. For example, 3725 gives 1 hour, a remainder
    ''' of 125 that gives 2 minutes, then 5 seconds, so "1:02:05". Hours have no upper limit and
    ''' take thousands separators. Under an hour the hours show as "0", so 59 gives "0:00:59".
    ''' </summary>
    Public Function Long2HMS(ByVal TF As Long) As String
        Dim P1 As Long, P2, P3 As Integer
        Dim S1, S2, S3 As String

        'Give me the biggest unit possible
        If TF >= 3600 Then
            P1 = Int(TF / 3600)
            TF = TF - P1 * 3600
        End If
        If TF >= 60 Then
            P2 = Int(TF / 60)
            TF = TF - P2 * 60
        End If
        ' P3 is seconds and it has already been subtracted
        P3 = TF
        S1 = Format(P1, "###,###,##0")
        S2 = Format(P2, "00")
        S3 = Format(P3, "00")
        Long2HMS = S1 & ":" & S2 & ":" & S3
    End Function

    ''' <summary>
    ''' The table holds 12 V thresholds for 20% to 80% in steps of 10. Any other percentage gives 0.
    ''' When the Charger24Volts option bit is set the result is doubled, so 50 gives 11.6 V, or 23.2
    ''' V on a 24 V charger.
    ''' </summary>
    Public Function PercentDischarge2Volts(ByVal PD As Integer) As Single
        Select Case PD
            Case Is = 20
                PercentDischarge2Volts = 12.2
            Case Is = 30
                PercentDischarge2Volts = 12
            Case Is = 40
                PercentDischarge2Volts = 11.8
            Case Is = 50
                PercentDischarge2Volts = 11.6
            Case Is = 60
                PercentDischarge2Volts = 11.4
            Case Is = 70
                PercentDischarge2Volts = 11.2
            Case Is = 80
                PercentDischarge2Volts = 11
            Case Else
                PercentDischarge2Volts = 0
        End Select
        If (ChargerOptions And COpts.Charger24Volts) <> 0 Then 'These values are for 12V setpoint.  Here check for CB
            PercentDischarge2Volts = PercentDischarge2Volts * 2
        End If
    End Function
#End Region
End Module
