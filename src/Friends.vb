Module Friends
#Region "GLOBAL VARIABLES"
    ' The EventLog(...) holds the event in a raw byte from the controller including the timestamp
    Friend EventLog(10, 1002) As Byte
    ' Real Time ADC, Nominal ADC, and Actual Single Precision Value are all stored here in a 2D array
    Friend RawADC(2, 19) As Integer
    ''' <summary>
    ''' FullNoRPM_RetryCount is filled from RecvBuffer(2) of the retry packet.
    ''' </summary>
    Friend WaitingFlag As Byte, FullNoRPM_RetryCount As Byte
    ''' <summary>
    ''' The retry limit is a Single, although UnPackRetryStatus fills it from BytesToLong.
    ''' </summary>
    Friend FullNoRPM_RetryLimit As Single, FullNoRPM_RetryCountDown As Long
    Friend UpdateStatsFlag As Byte, Pause_SAdiag As Byte, AdvancedMode As Integer, AdvancedModeKey As Integer



    ' PollSequence keeps track of what message to ask next in the ACTUAL packet poll sequence

    Friend ComPortNumber As String
    Friend Pgain As Single, IntegralResetClose As Single, IntegralResetOpen As Single, IntegralThresholdOpen As Single
    Friend SetpointDeadbandUpper As Single, SetpointDeadbandLower As Single

    ''' <summary>
    ''' Set only by GenType2String for a known generator code. Code 0 or an unknown code leaves the
    ''' last value.
    ''' </summary>
    Friend ChargerWatts As Integer

    ''' <summary>
    ''' An upper bound of 22 gives 23 bytes.
    ''' </summary>
    Friend NewTag(22) As Byte
    Friend TimeStamp As String
    Friend VoltsStamp As String
    Friend EventStamp As String
    Friend EventCode As Byte
    Friend EventNumber As Integer, EventSeq As Integer
    Friend Events2Read As Integer, EventPointer As Integer, EventLocation2Read As Integer, EventsRead As Integer
    Friend NewEvents As Integer, TotalEvents As Integer, NewEventsRemaining As Integer, AllEventsRemaining As Integer, EventsSaved As Integer
    ' VARIABLES TO BE FILLED FROM THE STATUS PACKET

    Friend ChargerStatus As Byte
    Friend GeneratorStatus As Byte, GeneratorMode As Byte
    ''' <summary>
    ''' BatteryTemperature is converted from degF only when ChargerOptions bit &amp;H2 is set.
    ''' </summary>
    Friend BatteryVolts As Single, BatteryTemperature As Single, SetpointVoltsCharged As Single, SetpointDischargePercent As Single
    ''' <summary>
    ''' SetpointVoltsLow can be written twice per status packet, first from the percent table and
    ''' then from the actual setpoint.
    ''' </summary>
    Friend PercentDischarge As Integer, ActualSetpointVoltsLow As Single, SetpointVoltsLow As Single, GeneratorVolts As Single, ChargeCurrent As Single, SetpointCurrent As Single
    ''' <summary>
    ''' WattsAvg carries its state from one status packet to the next.
    ''' </summary>
    Friend RPM As Integer, AlarmState As Integer, Watts As Single, WattsAvg As Single

    ' Variables to be filled froM THE SETTINGS/EEPROM PACKET

    Friend Alarm1 As Integer, Alarm2 As Integer, Alarm1Enable As Integer, Alarm2Enable As Integer, ChargerOptions As Byte
    Friend AverageChargeTime As Long, AverageDischargeTime As Long
    Friend TotalCycleTime As Long, TotalRunTime As Long, RunTillServiceDue As Long

    Friend Seq As Integer, SeqCounter As Integer, EEPROMlocation As Byte, PollSequence As Integer
    Friend RetryCounter As Integer, EventCount As Integer

    ''' <summary>
    ''' Raw bytes from the settings packet, not range-checked.
    ''' </summary>
    Friend TOD_Year As Byte, TOD_Month As Byte, TOD_Day As Byte, TOD_Hour As Byte, TOD_Minute As Byte, TOD_Second As Byte
    Friend TOD_24Hour As Integer, TOD_PM As Integer

    ' VARIABLES TO BE GRABBED FROM THE ID PACKET
    Friend TagName As String, ControllerType As String, HardRev As Integer, SoftRev As Integer, CalDate As String
    Friend GenType As String, GenHardRev As Integer, GenSoftRev As Integer, GenMode As Byte, dp As Byte, nm As Byte
#End Region
    ' Bit masks of the settings and status packets.
    Friend Enum COpts
        ESDenable = &H1
        CelciusEnable = &H2
        Charger24Volts = &H4
    End Enum

    ' StatusSetpointRest takes bit &H2, which no other use of ChargerStatus takes.
    Friend Enum CStats
        StatusCharging = &H1
        StatusSetpointRest = &H2
        StatusChargerDisabled = &H8
        StatusRetry = &H10
    End Enum

    ' Bit N of Alarm1Enable and Alarm2Enable.
    Friend Enum AlEnB
        AlEnBit0 = &H1
        AlEnBit1 = &H2
        AlEnBit2 = &H4
        AlEnBit3 = &H8
        AlEnBit4 = &H10
        AlEnBit5 = &H20
        AlEnBit6 = &H40
        AlEnBit7 = &H80
        AlEnBit8 = &H100
        AlEnBit9 = &H200
        AlEnBit10 = &H400
        AlEnBit11 = &H800
    End Enum

    ' Bits of AlarmState, in the same layout as the alarm enables.
    Friend Enum Alarms
        AlarmLostGenLink = &H1
        Alarm4SWDisabled = &H2
        AlarmESDInput = &H4
        AlarmNoRPM = &H8
        AlarmMaxPower = &H10
        AlarmRPMSensor = &H20
        AlarmValveSensor = &H40
        AlarmValveFailed = &H80
        AlarmOverRev = &H100
        AlarmFullCharge = &H200
        AlarmServiceDue = &H400
        AlarmTempSensor = &H800
    End Enum
End Module
