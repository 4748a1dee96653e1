' Forms and module globals are shared, so no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The byte and text rules in src/subs.vb and src/DPC.vb that every job rests on. They use the
''' program's shared buffers, so each runs on the program's thread once that is started.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub ChecksumMakesLengthAndPayloadSumToZero()
        OnUi(Sub()
                 TransBuffer(0) = 62 : TransBuffer(1) = 2
                 ' The checksum byte is chosen so that length plus checksum wraps to 0 in a byte:
                 ' 2 + 254 = 256.
                 Assert.Equal(254, CInt(WhatsChecksum()))
                 ' The command byte is left out, and a sum of 0 gives 0, not 256.
                 TransBuffer(0) = 99 : TransBuffer(1) = 3 : TransBuffer(2) = 253
                 ' Length 3 plus payload 253 already makes 256, so the checksum is 0.
                 Assert.Equal(0, CInt(WhatsChecksum()))
             End Sub)
    End Sub

    <Fact>
    Public Sub FloatBytesRoundTripWithSignAndMarkers()
        OnUi(Sub()
                 FloatToBytes(1)
                 ' Four bytes: the exponent first, then a sign bit and 23 fraction bits. 1 = 1.0 ×
                 ' 2^0 has exponent byte 127 and no fraction bits.
                 Assert.Equal(New Byte() {127, 0, 0, 0}, FB.Take(4).ToArray())
                 FloatToBytes(-2.5)
                 ' -2.5 is -1.25 × 2^1, so the exponent byte is 128, and the second byte is 128
                 ' for the sign plus 32 for the .25 fraction, giving 160.
                 Assert.Equal(New Byte() {128, 160, 0, 0}, FB.Take(4).ToArray())
                 Assert.Equal(-2.5, BytesToFloat())
                 FloatToBytes(12600)
                 ' Single precision rounds 12600, so the check allows one decimal place.
                 Assert.Equal(12600, BytesToFloat(), 1)
                 ' Four zero bytes decode to 2^-127, which reads as 0.
                 FloatToBytes(0)
                 Assert.Equal(0.0, BytesToFloat(), 10)
                 FB(0) = 255 : FB(1) = 255 : FB(2) = 255 : FB(3) = 255
                 ' Four 255 bytes are not decoded as a float; they read back as exactly -1.
                 Assert.Equal(-1.0, BytesToFloat())
             End Sub)
    End Sub

    <Fact>
    Public Sub LongAndIntegerBytesAreLowByteFirst()
        OnUi(Sub()
                 LongToBytes(70000)
                 ' 70000 is &H11170, which is stored low byte first as &H70, &H11, &H01, &H00.
                 Assert.Equal(New Byte() {112, 17, 1, 0}, FB.Take(4).ToArray())
                 Assert.Equal(70000L, BytesToLong())
                 LongToBytes(4294967295L)
                 ' All 32 bits set round-trips as an unsigned value, not as -1.
                 Assert.Equal(4294967295L, BytesToLong())
                 IntToBytes(300)
                 ' 300 is &H12C, stored as &H2C then &H01.
                 Assert.Equal(New Byte() {44, 1}, FB.Take(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub BcdConvertsBothWaysAndClampsAt99()
        Assert.Equal(&H45, CInt(Bin2BCD(45)))
        ' Values above 99 are clamped to the largest two-digit BCD value.
        Assert.Equal(&H99, CInt(Bin2BCD(120)))
        Assert.Equal(59, CInt(BCD2BIN(&H59)))
    End Sub

    <Fact>
    Public Sub ClockBytesDecodeToDateAndTimeInEachHourMode()
        OnUi(Sub()
                 TOD_Year = &H26 : TOD_Month = &H12 : TOD_Day = &H15
                 ' The BCD bytes are shown as month/day/year.
                 Assert.Equal("12/15/26", BytesToDate())
                 ' Month and day 0 read as 1.
                 TOD_Year = 0 : TOD_Month = 0 : TOD_Day = 0
                 Assert.Equal("01/01/00", BytesToDate())

                 TOD_Hour = &H93 : TOD_Minute = &H5 : TOD_Second = &H9
                 ' With &H80 set the hour is in 24-hour mode, and the remaining &H13 reads as 13.
                 Assert.Equal("13:05:09", BytesToTime())
                 ' &H80 is hour 00 of the 24-hour mode.
                 TOD_Hour = &H80 : TOD_Minute = &H7 : TOD_Second = &H13
                 Assert.Equal("00:07:13", BytesToTime())
                 TOD_Hour = &H25 : TOD_Minute = &H30 : TOD_Second = 0
                 ' Without &H80 the hour is in 12-hour mode: &H25 carries &H20 and shows PM with
                 ' hour 05, while &H11 lacks it and shows 11 AM.
                 Assert.Equal("05:30:00 PM", BytesToTime())
                 TOD_Hour = &H11 : TOD_Minute = 0 : TOD_Second = 0
                 Assert.Equal("11:00:00 AM", BytesToTime())
             End Sub)
    End Sub

    <Fact>
    Public Sub AlarmListNamesEachSetBitByItsAlarmNumber()
        ' No bits set gives "***" instead of an empty list.
        Assert.Equal("***", AlarmCode2String(0))
        ' Alarm names come from the alarm numbering, not bit position plus one: value 9 (bits 1
        ' and 8) names alarms 1 and 2.
        Assert.Equal("1, 2", AlarmCode2String(9))
        Assert.Equal("1, 10", AlarmCode2String(&H401))
        Assert.Equal("16", AlarmCode2String(&H8000))
    End Sub

    <Fact>
    Public Sub SecondsShowAsHoursMinutesSeconds()
        Assert.Equal("1:02:05", Long2HMS(3725))
        ' Hours do not wrap at 24; 100000 s is 27 h 46 min 40 s.
        Assert.Equal("27:46:40", Long2HMS(100000))
        Assert.Equal("0:00:59", Long2HMS(59))
    End Sub

    <Fact>
    Public Sub PercentDischargeGivesLowVoltsDoubledFor24Volts()
        OnUi(Sub()
                 ChargerOptions = 0
                 Assert.Equal(11.6!, PercentDischarge2Volts(50))
                 ' 55 is not a percentage the conversion maps, and it gives 0.
                 Assert.Equal(0!, PercentDischarge2Volts(55))
                 ChargerOptions = COpts.Charger24Volts
                 Assert.Equal(23.2!, PercentDischarge2Volts(50))
                 ' ChargerOptions is a shared global, so the other tests need it put back.
                 ChargerOptions = 0
             End Sub)
    End Sub

    ''' <summary>Puts a float into RecvBuffer at the given index.</summary>
    Private Shared Sub PutFloat(ByVal index As Integer, ByVal value As Single)
        FloatToBytes(value)
        ' FloatToBytes leaves its result in FB; only those four bytes are copied into the packet.
        Array.Copy(FB, 0, RecvBuffer, index, 4)
    End Sub

    <Fact>
    Public Sub SettingsPacketUnpacksLowByteFirst()
        OnUi(Sub()
                 ' RecvBuffer is shared, so bytes left over from earlier tests are cleared first.
                 Array.Clear(RecvBuffer, 0, RecvBuffer.Length)
                 RecvBuffer(2) = &H34 : RecvBuffer(3) = &H12
                 RecvBuffer(4) = &H1 : RecvBuffer(5) = &H8
                 RecvBuffer(6) = 5
                 RecvBuffer(13) = 44 : RecvBuffer(14) = 1
                 ' Bytes 15 to 17 with 18 cleared form 70000 low byte first.
                 RecvBuffer(15) = 112 : RecvBuffer(16) = 17 : RecvBuffer(17) = 1
                 PutFloat(23, 5400)
                 FB(0) = 255
                 ' Four 255 bytes give -1 for AverageDischargeTime, just as they do in
                 ' BytesToFloat.
                 RecvBuffer(27) = 255 : RecvBuffer(28) = 255 : RecvBuffer(29) = 255 : RecvBuffer(30) = 255
                 UnPackSettings()
                 Assert.Equal(&H1234, Alarm1Enable)
                 Assert.Equal(&H801, Alarm2Enable)
                 Assert.Equal(5, CInt(ChargerOptions))
                 Assert.Equal(300, NewEvents)
                 Assert.Equal(70000L, TotalRunTime)
                 Assert.Equal(5400L, AverageChargeTime)
                 Assert.Equal(-1L, AverageDischargeTime)
             End Sub)
    End Sub

    <Fact>
    Public Sub StatusPacketConvertsUnitsAndTakesLowSetpointByFirmware()
        OnUi(Sub()
                 Array.Clear(RecvBuffer, 0, RecvBuffer.Length)
                 ChargerOptions = COpts.CelciusEnable
                 PutFloat(5, 12600)
                 PutFloat(9, 77)
                 PutFloat(18, 1500)
                 PutFloat(22, 2500)
                 RecvBuffer(17) = 50
                 ' &H0BB8 low byte first is 3000, which becomes RPM.
                 RecvBuffer(30) = &HB8 : RecvBuffer(31) = &HB
                 PutFloat(34, 11900)

                 SoftRev = 9
                 UnPackStatus()
                 ' 12600 arrives in millivolts, and with CelciusEnable set the 77 °F reading
                 ' becomes 25 °C.
                 Assert.Equal(12.6!, BatteryVolts, 3)
                 Assert.Equal(25.0!, BatteryTemperature, 3)
                 ' Below 2 volts the generator reads 0.
                 Assert.Equal(0!, GeneratorVolts)
                 Assert.Equal(2500!, ChargeCurrent)
                 Assert.Equal(3000, RPM)
                 ' With SoftRev 9, the low setpoint comes from the percentage in byte 17, and 50
                 ' gives 11.6 V as in PercentDischarge2Volts.
                 Assert.Equal(11.6!, SetpointVoltsLow, 3)

                 SoftRev = 12
                 UnPackStatus()
                 ' With SoftRev 12, it comes from the float at index 34 instead: 11900 mV gives
                 ' 11.9 V.
                 Assert.Equal(11.9!, SetpointVoltsLow, 3)
                 ChargerOptions = 0
             End Sub)
    End Sub

    <Fact>
    Public Sub ControlParameterCaptionsKeepFractions()
        OnUi(Sub()
                 PutFloat(10, 0.9)
                 PutFloat(14, 1.25)
                 Forms.frmEditControl.UnpackGeneratorControl()
                 Assert.Equal("0.9", Forms.frmEditControl.cmdIntResetOpen.Text)
                 Assert.Equal("1.25", Forms.frmEditControl.cmdIntThresholdOpen.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub IdPacketTrimsTagAndChecksCalibrationDate()
        OnUi(Sub()
                 Array.Clear(RecvBuffer, 0, RecvBuffer.Length)
                 RecvBuffer(2) = 10 : RecvBuffer(4) = 12 : RecvBuffer(5) = &H14
                 Dim tag As String = "WELL 7".PadRight(20)
                 For i As Integer = 0 To 19
                     ' The tag fills 20 bytes from index 11, and trailing spaces are trimmed on
                     ' unpacking.
                     RecvBuffer(11 + i) = AscW(tag(i))
                 Next
                 UnPackID()
                 Assert.Equal("WELL 7", TagName)
                 Assert.Equal("DB Battery Charger Controller", ControllerType)
                 Assert.Equal("DB 20 Watt Generator", GenType)
                 Assert.Equal("NO CALIBRATION", CalDate)
                 ' Bytes 8, 9 and 10 hold month, day and year; month 13 is rejected just like all
                 ' zeros.
                 RecvBuffer(8) = 13 : RecvBuffer(9) = 1 : RecvBuffer(10) = 26
                 UnPackID()
                 Assert.Equal("NO CALIBRATION", CalDate)
                 RecvBuffer(8) = 12
                 UnPackID()
                 ' A valid date is shown in the current culture's long date format.
                 Assert.Equal(New DateTime(2026, 12, 1).ToString("D"), CalDate)
             End Sub)
    End Sub
End Class
