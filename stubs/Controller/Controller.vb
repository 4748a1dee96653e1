' STAND-IN for the DB battery charger controller, a device that cannot be had here. It answers
' every command the program sends, on its end of a pty, building each answer from the state it
' keeps: the ID, the settings and clock, the readings, the float table by address, the retry
' status and the event log. Each write changes that state so that the program reads it back, and
' each write whose event code the program names is logged with the controller's clock. Every
' packet received is printed to standard output, after a line "ready" once it listens.
'
' Use: Controller.exe PTY [--rev N] [--alarms N] [--retry]
'   --rev N     firmware revision (9 or below is the legacy protocol)
'   --alarms N  AlarmState bits, e.g. 1 for a lost generator link
'   --retry     waiting to retry after "full open, no RPM"
Imports System.IO

Module Controller
    ' Read and written through separate streams, so that Mono's read buffer never goes out again.
    Private PortIn As Stream, PortOut As Stream

    ' ID
    Private Tag As String = "DB CHARGER 1"
    Private SoftRev As Byte = 12
    Private GenType As Byte = 20

    ' Settings and clock
    Private Options As Byte = 1
    Private PercentDischarge As Byte = 50
    Private ClockOffset As TimeSpan
    Private Hour24 As Boolean
    Private AverageCharge As Single = 5400, AverageDischarge As Single = 86400   ' -1: unknown
    Private RunSeconds As Double, ServiceStart As Double             ' run time at the last service

    ' Readings
    Private BatteryMv As Single = 12600, TemperatureF As Single = 77
    Private ChargerStatus As Byte, AlarmState As Integer
    Private ChargingSince As DateTime
    Private ForcedWatts As Single
    Private ValveBits As Byte = &H82, ValveSince As DateTime
    Private AlarmOutputs As Byte
    Private RetryCount As Byte, RetryUntil As DateTime

    ' The float table: four bytes at each address.
    Private ReadOnly Table As New Dictionary(Of Byte, Byte()) From {
        {1, New Byte() {0, 0, 0, 0}},
        {6, New Byte() {&HFF, &HF, &H5, &H0}},
        {30, LongBytes(5000 * 3600)},
        {73, LongBytes(120 * 3600)},
        {77, LongBytes(5)},
        {81, LongBytes(3600)}}
    ' The event code that a save to each address logs.
    Private ReadOnly SaveEvents As New Dictionary(Of Byte, Byte) From {{1, 46}, {6, 44}, {30, 21}, {73, 70}, {77, 75}, {81, 74}}

    ' The event log: ten-byte records at addresses 10 to 10000, Pointer the next free one.
    Private ReadOnly EventLog As New Dictionary(Of Integer, Byte())
    Private Pointer As Integer = 10, TotalEvents As Integer, NewEvents As Integer

    <Runtime.InteropServices.DllImport("libc")>
    Private Function tcflush(ByVal fd As Integer, ByVal queue As Integer) As Integer
    End Function

    Sub Main(ByVal args() As String)
        For i As Integer = 1 To args.Length - 1
            Select Case args(i)
                Case "--rev" : i += 1 : SoftRev = CByte(args(i))
                Case "--alarms" : i += 1 : AlarmState = CInt(args(i))
                Case "--retry"
                    ChargerStatus = ChargerStatus Or &H10
                    RetryCount = 1
                    RetryUntil = DateTime.Now.AddSeconds(TableLong(81))
            End Select
        Next
        PortIn = New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        ' Like a device that powers up, it does not see what was sent while it was off.
        tcflush(CType(PortIn, FileStream).SafeFileHandle.DangerousGetHandle().ToInt32(), 0)
        PortOut = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        LogEvent(1)
        Console.WriteLine("ready")
        Do
            Dim packet As Byte() = ReadPacket()
            If packet Is Nothing Then Exit Do
            Console.WriteLine("rx " & String.Join(",", packet))
            Dim reply As Byte() = Answer(packet)
            PortOut.Write(reply, 0, reply.Length)
            PortOut.Flush()
        Loop
    End Sub

    ''' <summary>Command, length L, bytes 2 to L; Nothing at the end of the stream.</summary>
    Private Function ReadPacket() As Byte()
        Dim head(1) As Byte
        If Not ReadBytes(head, 0, 2) Then Return Nothing
        Dim packet(Math.Max(CInt(head(1)), 1)) As Byte
        packet(0) = head(0) : packet(1) = head(1)
        If packet.Length > 2 AndAlso Not ReadBytes(packet, 2, packet.Length - 2) Then Return Nothing
        Return packet
    End Function

    Private Function ReadBytes(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Boolean
        While count > 0
            Dim n As Integer = PortIn.Read(buffer, offset, count)
            If n <= 0 Then Return False
            offset += n : count -= n
        End While
        Return True
    End Function

    ''' <summary>Command, length, payload and the two's complement of bytes 1 to L-1.</summary>
    Private Function Frame(ByVal command As Byte, ByVal payload As Byte()) As Byte()
        Dim packet(payload.Length + 2) As Byte
        packet(0) = command
        packet(1) = CByte(payload.Length + 2)
        payload.CopyTo(packet, 2)
        packet(packet.Length - 1) = CByte((256 - Sum(packet, packet.Length - 2)) And 255)
        Return packet
    End Function

    ''' <summary>Bytes 1 to last summed modulo 256: 0 over a whole packet with its checksum.</summary>
    Private Function Sum(ByVal packet As Byte(), ByVal last As Integer) As Integer
        Dim total As Integer = 0
        For i As Integer = 1 To last
            total += packet(i)
        Next
        Return total And 255
    End Function

    Private Function Answer(ByVal p As Byte()) As Byte()
        If p(1) < 2 OrElse Sum(p, p.Length - 1) <> 0 Then Return Frame(3, New Byte() {})   ' checksum error
        Select Case p(0)
            Case 62 : Return Frame(62, Settings())
            Case 63 : Return Frame(63, Id())
            Case 64 : Return Frame(64, Status())
            Case 66 : Return Frame(66, If(Table.ContainsKey(p(2)), Table(p(2)), New Byte(3) {}))
            Case 73 : Return Frame(73, EventRecord(p(2) + p(3) * 256))
            Case 81 : Return Frame(81, RetryStatus())
            Case 61, 67 To 72, 74 To 80
                Try
                    Apply(p)
                Catch ex As ArgumentOutOfRangeException
                    Return Frame(&H11, New Byte() {})                                 ' value out of range
                End Try
                Return Frame(p(0), New Byte() {})
            Case Else : Return Frame(&H10, New Byte() {})                             ' unknown command
        End Select
    End Function

    Private Sub Apply(ByVal p As Byte())
        Select Case p(0)
            Case 61
                Table(p(2)) = New Byte() {p(3), p(4), p(5), p(6)}
                If p(2) = 30 Then ServiceStart = RunTime()
                If SaveEvents.ContainsKey(p(2)) Then LogEvent(SaveEvents(p(2)))
            Case 67
                SetClock(p)
                LogEvent(41)
            Case 68
                Tag = ""
                For i As Integer = 2 To 21
                    Tag &= ChrW(p(i))
                Next
                LogEvent(47)
            Case 69
                LogEvent(66)
            Case 70
                If ((Options Xor p(2)) And 4) <> 0 Then LogEvent(If((p(2) And 4) <> 0, 43, 42))
                Options = p(2)
                PercentDischarge = p(3)
                AverageCharge = -1 : AverageDischarge = -1
                LogEvent(49)
            Case 71
                If (p(2) And 4) <> 0 Then
                    LogEvent(4)
                    NewEvents = 0
                End If
            Case 72
                Dim outputs As Byte = p(2) And 3
                If ((AlarmOutputs Xor outputs) And 1) <> 0 Then LogEvent(If((outputs And 1) <> 0, 30, 32))
                If ((AlarmOutputs Xor outputs) And 2) <> 0 Then LogEvent(If((outputs And 2) <> 0, 31, 33))
                AlarmOutputs = outputs
            Case 74
                ' The table is left empty.
                EventLog.Clear()
                Pointer = 10 : TotalEvents = 0 : NewEvents = 0
            Case 75
                Generator(p(2), p)
            Case 76
                BatteryMv = ToSingle(p, 2)
                LogEvent(36)
            Case 77
                TemperatureF = ToSingle(p, 2)
                LogEvent(37)
            Case 78
                ForcedWatts = ToSingle(p, 2) / 1000000
                LogEvent(48)
            Case 79
                Dim charging As Boolean = (ChargerStatus And 1) <> 0
                If (p(2) And 1) <> 0 And Not charging Then
                    If (ChargerStatus And &H10) <> 0 Then LogEvent(76)
                    ChargerStatus = (ChargerStatus Or 1) And Not &H10
                    ChargingSince = DateTime.Now
                    LogEvent(5)
                ElseIf (p(2) And 1) = 0 And charging Then
                    RunSeconds = RunTime()
                    ChargerStatus = ChargerStatus And Not 1
                    LogEvent(6)
                End If
            Case 80
                ServiceStart -= RunTime()
                RunSeconds = 0 : ChargingSince = DateTime.Now
                AverageCharge = -1 : AverageDischarge = -1
                LogEvent(22)
        End Select
    End Sub

    ''' <summary>Command 75: valve moves, calibrations, control parameters, generator type.</summary>
    Private Sub Generator(ByVal mode As Byte, ByVal p As Byte())
        Select Case mode
            Case 70 : ValveBits = (ValveBits And &H9C) Or &H40 : ValveSince = DateTime.Now   ' opening
            Case 71 : ValveBits = (ValveBits And &H9C) Or &H20 : ValveSince = DateTime.Now   ' closing
            Case 72 : ValveBits = ValveBits And &H9F                                         ' stop
            Case 75 : LogEvent(40)
            Case &H49 : LogEvent(38)
            Case &H4A : LogEvent(39)
            Case 76 To 81 : LogEvent(CByte(60 + mode - 76))
            Case 130 : GenType = p(3)
        End Select
    End Sub

    Private Function Settings() As Byte()
        Dim s(28) As Byte
        Array.Copy(Table(6), 0, s, 0, 4)
        s(4) = Options
        ClockBytes(DateTime.Now + ClockOffset).CopyTo(s, 5)
        s(11) = CByte(NewEvents And 255) : s(12) = CByte(NewEvents >> 8)
        LongBytes(CLng(RunTime())).CopyTo(s, 13)
        LongBytes(Math.Max(0, TableLong(30) - CLng(RunTime() - ServiceStart))).CopyTo(s, 17)
        FloatBytes(AverageCharge).CopyTo(s, 21)
        FloatBytes(AverageDischarge).CopyTo(s, 25)
        Return s
    End Function

    Private Function Id() As Byte()
        Dim s(28) As Byte
        s(0) = 10 : s(1) = 2 : s(2) = SoftRev : s(3) = GenType : s(4) = 1 : s(5) = 3
        Array.Copy(Table(1), 0, s, 6, 3)
        Dim padded As String = Tag.PadRight(20)
        For i As Integer = 0 To 19
            s(9 + i) = CByte(AscW(padded(i)) And 255)
        Next
        Return s
    End Function

    Private Function Status() As Byte()
        Dim s(If(SoftRev > 9, 35, 31)) As Byte
        Dim charging As Boolean = (ChargerStatus And 1) <> 0
        If (ValveBits And &H60) <> 0 AndAlso (DateTime.Now - ValveSince).TotalSeconds >= 2 Then
            ValveBits = (ValveBits And &H9C) Or If((ValveBits And &H40) <> 0, 1, 2)
        End If
        Dim full As Single = If((Options And 4) <> 0, 28200, 14100)
        Dim low As Single = (12600 - PercentDischarge * 20) * If((Options And 4) <> 0, 2, 1)
        Dim current As Single = 0
        If charging Then current = If(ForcedWatts > 0, ForcedWatts / BatteryMv * 1000000, 1500)
        s(0) = ChargerStatus : s(1) = ValveBits : s(2) = 0
        FloatBytes(BatteryMv).CopyTo(s, 3)
        FloatBytes(TemperatureF).CopyTo(s, 7)
        FloatBytes(full).CopyTo(s, 11)
        s(15) = PercentDischarge
        FloatBytes(If(charging, BatteryMv + 1500, 0)).CopyTo(s, 16)
        FloatBytes(current).CopyTo(s, 20)
        FloatBytes(1500).CopyTo(s, 24)
        Dim rpm As Integer = If(charging, 3000, 0)
        s(28) = CByte(rpm And 255) : s(29) = CByte(rpm >> 8)
        s(30) = CByte(AlarmState And 255) : s(31) = CByte((AlarmState >> 8) And 255)
        If SoftRev > 9 Then FloatBytes(low).CopyTo(s, 32)
        Return s
    End Function

    ''' <summary>Record 0 is the header: pointer, new events, total events.</summary>
    Private Function EventRecord(ByVal address As Integer) As Byte()
        If address = 0 Then
            Return New Byte() {CByte(Pointer And 255), CByte(Pointer >> 8), CByte(NewEvents And 255), CByte(NewEvents >> 8),
                               CByte(TotalEvents And 255), CByte(TotalEvents >> 8)}
        End If
        If EventLog.ContainsKey(address) Then Return EventLog(address)
        Return New Byte(9) {}
    End Function

    Private Function RetryStatus() As Byte()
        Dim s(8) As Byte
        s(0) = RetryCount
        LongBytes(TableLong(77)).CopyTo(s, 1)
        Dim left As Long = If((ChargerStatus And &H10) <> 0, CLng(Math.Max(0, (RetryUntil - DateTime.Now).TotalSeconds)), &HFFFFFFFFL)
        LongBytes(left).CopyTo(s, 5)
        Return s
    End Function

    Private Sub LogEvent(ByVal code As Byte)
        Dim record(9) As Byte
        ClockBytes(DateTime.Now + ClockOffset).CopyTo(record, 0)
        record(6) = code
        record(8) = CByte(CInt(BatteryMv) And 255) : record(9) = CByte((CInt(BatteryMv) >> 8) And 255)
        EventLog(Pointer) = record
        Pointer = If(Pointer >= 10000, 10, Pointer + 10)
        TotalEvents = Math.Min(TotalEvents + 1, 1000)
        NewEvents = Math.Min(NewEvents + 1, TotalEvents)
    End Sub

    ''' <summary>Y M D h m s in BCD; the hour has &amp;H80 in 24-hour mode, else &amp;H20 for PM.</summary>
    Private Function ClockBytes(ByVal t As DateTime) As Byte()
        Dim hour As Integer
        If Hour24 Then
            hour = Bcd(t.Hour) Or &H80
        Else
            hour = Bcd(If(t.Hour Mod 12 = 0, 12, t.Hour Mod 12)) Or If(t.Hour >= 12, &H20, 0)
        End If
        Return New Byte() {Bcd(t.Year Mod 100), Bcd(t.Month), Bcd(t.Day), CByte(hour), Bcd(t.Minute), Bcd(t.Second)}
    End Function

    ''' <summary>Command 67: minute, day, year, hour, month, second.</summary>
    Private Sub SetClock(ByVal p As Byte())
        Dim hour As Integer
        Hour24 = (p(5) And &H80) <> 0
        If Hour24 Then
            hour = FromBcd(p(5) And &H3F)
        Else
            hour = FromBcd(p(5) And &H1F) Mod 12 + If((p(5) And &H20) <> 0, 12, 0)
        End If
        Dim t As New DateTime(2000 + FromBcd(p(4)), FromBcd(p(6)), FromBcd(p(3)), hour, FromBcd(p(2)), FromBcd(p(7)))
        ClockOffset = t - DateTime.Now
    End Sub

    Private Function RunTime() As Double
        If (ChargerStatus And 1) = 0 Then Return RunSeconds
        Return RunSeconds + (DateTime.Now - ChargingSince).TotalSeconds
    End Function

    Private Function Bcd(ByVal n As Integer) As Byte
        Return CByte((n \ 10) * 16 + n Mod 10)
    End Function

    Private Function FromBcd(ByVal b As Integer) As Integer
        Return (b >> 4) * 10 + (b And 15)
    End Function

    Private Function LongBytes(ByVal n As Long) As Byte()
        Return New Byte() {CByte(n And 255), CByte((n >> 8) And 255), CByte((n >> 16) And 255), CByte((n >> 24) And 255)}
    End Function

    Private Function TableLong(ByVal address As Byte) As Long
        Dim b As Byte() = Table(address)
        Return b(0) + 256L * b(1) + 65536L * b(2) + 16777216L * b(3)
    End Function

    ''' <summary>
    ''' The controller's float: byte 0 the binary exponent + 127, byte 1 the sign and mantissa bits
    ''' 22-16, bytes 2-3 mantissa bits 15-0. -1 stands for unknown and goes as four bytes of 255.
    ''' </summary>
    Private Function FloatBytes(ByVal value As Single) As Byte()
        If value = -1 Then Return New Byte() {255, 255, 255, 255}
        Dim bits As Integer = BitConverter.ToInt32(BitConverter.GetBytes(value), 0)
        Return New Byte() {CByte((bits >> 23) And 255), CByte(((bits >> 24) And &H80) Or ((bits >> 16) And &H7F)),
                           CByte((bits >> 8) And 255), CByte(bits And 255)}
    End Function

    Private Function ToSingle(ByVal p As Byte(), ByVal index As Integer) As Single
        Dim bits As Integer = (CInt(p(index + 1) And &H80) << 24) Or (CInt(p(index)) << 23) Or
                              (CInt(p(index + 1) And &H7F) << 16) Or (CInt(p(index + 2)) << 8) Or p(index + 3)
        Return BitConverter.ToSingle(BitConverter.GetBytes(bits), 0)
    End Function
End Module
