' Stand-in for PEAK-System's PCAN-Basic API (Peak.Can.Basic) driving a PCAN-USB interface, with a
' Selvilia CAN-EGT device on its bus. Neither is hardware here: the channel and the device live in
' this process, with only the members that FenmeTo.vb calls. Inputs, read at power-up:
' PCAN_STANDIN_ABSENT=1 (no interface plugged in), PCAN_STANDIN_SPEED (the device's bus speed:
' 125k, 250k, 500k or 1M; unset 500k) and PCAN_STANDIN_EGT (its four sensor temperatures in °C,
' comma-separated, an empty entry for a missing sensor; unset, no sensor fitted).
Namespace Peak.Can.Basic

    Public Enum TPCANStatus As UInteger
        PCAN_ERROR_OK = &H0
        PCAN_ERROR_QRCVEMPTY = &H20
        PCAN_ERROR_ILLHW = &H1400
        PCAN_ERROR_ILLPARAMVAL = &H8000
        PCAN_ERROR_CAUTION = &H2000000
        PCAN_ERROR_INITIALIZE = &H4000000
    End Enum

    Public Enum TPCANBaudrate As UShort
        PCAN_BAUD_1M = &H14
        PCAN_BAUD_500K = &H1C
        PCAN_BAUD_250K = &H11C
        PCAN_BAUD_125K = &H31C
    End Enum

    Public Enum TPCANType As Byte
        PCAN_TYPE_ISA = &H1
    End Enum

    Public Enum TPCANMessageType As Byte
        PCAN_MESSAGE_STANDARD = &H0
        PCAN_MESSAGE_EXTENDED = &H2
    End Enum

    Public Structure TPCANMsg
        Public ID As UInteger
        Public MSGTYPE As TPCANMessageType
        Public LEN As Byte
        Public DATA As Byte()
    End Structure

    Public Structure TPCANTimestamp
        Public millis As UInteger
    End Structure

    Public NotInheritable Class PCANBasic
        Public Const PCAN_USBBUS1 As UShort = &H51

        Private Shared ReadOnly ErrorTexts As New Dictionary(Of TPCANStatus, String) From {
            {TPCANStatus.PCAN_ERROR_OK, "No error"},
            {TPCANStatus.PCAN_ERROR_QRCVEMPTY, "The receive queue is empty"},
            {TPCANStatus.PCAN_ERROR_ILLHW, "No PCAN-USB interface is plugged in"},
            {TPCANStatus.PCAN_ERROR_ILLPARAMVAL, "Invalid parameter value"},
            {TPCANStatus.PCAN_ERROR_INITIALIZE, "The channel is not initialized"}}
        ' Bus speeds by the device's speed code (low 3 bits of byte 6 of its status frame).
        Private Shared ReadOnly SpeedNames As String() = {"500k", "125k", "250k", "1M"}
        Private Shared ReadOnly SpeedCodes As TPCANBaudrate() = {TPCANBaudrate.PCAN_BAUD_500K, TPCANBaudrate.PCAN_BAUD_125K, TPCANBaudrate.PCAN_BAUD_250K, TPCANBaudrate.PCAN_BAUD_1M}
        Private Shared ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
        ' Frames on the bus that the program has not read yet, oldest first.
        Private Shared ReadOnly Received As New Queue(Of TPCANMsg)
        Private Shared Absent As Boolean
        Private Shared ChannelOpen As Boolean
        Private Shared ChannelSpeed As TPCANBaudrate
        ' The device's settings, laid out as bytes 0-7 of its status and settings frames.
        Private Shared Settings As Byte()
        ' Sensor temperatures in °C; Nothing where no sensor is fitted.
        Private Shared Sensors As Double?()
        Private Shared NextReading As Long

        Shared Sub New()
            PowerUp()
        End Sub

        ''' <summary>
        ''' Plugs the interface in (closed) and powers the device up with the Selvilia defaults (ID
        ''' 0x2DA standard, 100 ms, °C, zero offset), reading the inputs from the environment.
        ''' </summary>
        Public Shared Sub PowerUp()
            Absent = Environment.GetEnvironmentVariable("PCAN_STANDIN_ABSENT") = "1"
            Dim speed As Integer = Array.IndexOf(SpeedNames, If(Environment.GetEnvironmentVariable("PCAN_STANDIN_SPEED"), "500k"))
            If speed < 0 Then Throw New ArgumentException("PCAN_STANDIN_SPEED must be 125k, 250k, 500k or 1M")
            Settings = New Byte() {&H0, &H0, &H2, &HDA, &H0, &H64, CByte(&HC0 Or speed), &H0}
            Sensors = New Double?(3) {}
            Dim egt As String() = If(Environment.GetEnvironmentVariable("PCAN_STANDIN_EGT"), "").Split(","c)
            For i As Integer = 0 To Math.Min(3, egt.Length - 1)
                If egt(i).Trim() <> "" Then Sensors(i) = Double.Parse(egt(i), Globalization.CultureInfo.InvariantCulture)
            Next
            ChannelOpen = False
            Received.Clear()
            NextReading = 0
        End Sub

        Public Shared Function Initialize(channel As UShort, baudrate As TPCANBaudrate, hwType As TPCANType, ioPort As UInteger, interrupt As UShort) As TPCANStatus
            If Absent Then Return TPCANStatus.PCAN_ERROR_ILLHW
            ChannelOpen = True
            ChannelSpeed = baudrate
            Received.Clear()
            Return TPCANStatus.PCAN_ERROR_OK
        End Function

        Public Shared Function Uninitialize(channel As UShort) As TPCANStatus
            If Not ChannelOpen Then Return TPCANStatus.PCAN_ERROR_INITIALIZE
            ChannelOpen = False
            Received.Clear()
            Return TPCANStatus.PCAN_ERROR_OK
        End Function

        Public Shared Function GetStatus(channel As UShort) As TPCANStatus
            Return If(ChannelOpen, TPCANStatus.PCAN_ERROR_OK, TPCANStatus.PCAN_ERROR_INITIALIZE)
        End Function

        Public Shared Function GetErrorText(status As TPCANStatus, language As UShort, buffer As System.Text.StringBuilder) As TPCANStatus
            If Not ErrorTexts.ContainsKey(status) Then Return TPCANStatus.PCAN_ERROR_ILLPARAMVAL
            buffer.Clear().Append(ErrorTexts(status))
            Return TPCANStatus.PCAN_ERROR_OK
        End Function

        ''' <summary>
        ''' Puts the frame on the bus. The device, when it hears it, answers a ping 0x67A (5A CE CA
        ''' FE) with its status frame 0x67B and takes a settings frame 0x67C as its settings.
        ''' </summary>
        Public Shared Function Write(channel As UShort, ByRef msg As TPCANMsg) As TPCANStatus
            If Not ChannelOpen Then Return TPCANStatus.PCAN_ERROR_INITIALIZE
            If DeviceHeard() Then
                If msg.ID = &H67A AndAlso msg.DATA(0) = &H5A AndAlso msg.DATA(1) = &HCE AndAlso msg.DATA(2) = &HCA AndAlso msg.DATA(3) = &HFE Then
                    Received.Enqueue(New TPCANMsg With {.ID = &H67B, .LEN = 8, .MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD, .DATA = CType(Settings.Clone(), Byte())})
                ElseIf msg.ID = &H67C Then
                    Settings = CType(msg.DATA.Clone(), Byte())
                End If
            End If
            Return TPCANStatus.PCAN_ERROR_OK
        End Function

        ''' <summary>
        ''' Hands on the oldest frame waiting. The device sends a reading each period, but only when
        ''' nothing else waits, so that readings never pile up in front of a status reply.
        ''' </summary>
        Public Shared Function Read(channel As UShort, ByRef msg As TPCANMsg, ByRef timestamp As TPCANTimestamp) As TPCANStatus
            If Not ChannelOpen Then Return TPCANStatus.PCAN_ERROR_INITIALIZE
            Dim period As Integer = CInt(Settings(4)) << 8 Or Settings(5)
            If Received.Count = 0 AndAlso DeviceHeard() AndAlso period > 0 AndAlso Clock.ElapsedMilliseconds >= NextReading Then
                NextReading = Clock.ElapsedMilliseconds + period
                Received.Enqueue(Reading())
            End If
            If Received.Count = 0 Then Return TPCANStatus.PCAN_ERROR_QRCVEMPTY
            msg = Received.Dequeue()
            timestamp.millis = CUInt(Clock.ElapsedMilliseconds)
            Return TPCANStatus.PCAN_ERROR_OK
        End Function

        ' The device hears and sends only on a channel open at its own bus speed.
        Private Shared Function DeviceHeard() As Boolean
            Dim code As Integer = Settings(6) And &H7
            Return ChannelOpen AndAlso code < SpeedCodes.Length AndAlso SpeedCodes(code) = ChannelSpeed
        End Function

        ' EGT1-4 as big-endian 16-bit values, in °F unless the °C bit (byte 6 bit 7) is set and +40
        ' unless the zero-offset bit (bit 6) is set; a missing sensor reads 1600 °C.
        Private Shared Function Reading() As TPCANMsg
            Dim data(7) As Byte
            For i As Integer = 0 To 3
                Dim celsius As Double = If(Sensors(i), 1600)
                Dim value As Double = If((Settings(6) And &H80) > 0, celsius, celsius * 9 / 5 + 32)
                Dim raw As Integer = CInt(Math.Round(value)) + If((Settings(6) And &H40) > 0, 0, 40)
                data(2 * i) = CByte((raw >> 8) And &HFF)
                data(2 * i + 1) = CByte(raw And &HFF)
            Next
            Dim id As UInteger = (CUInt(Settings(0) And &H7F) << 24) Or (CUInt(Settings(1)) << 16) Or (CUInt(Settings(2)) << 8) Or Settings(3)
            Dim type As TPCANMessageType = If((Settings(0) And &H80) > 0, TPCANMessageType.PCAN_MESSAGE_EXTENDED, TPCANMessageType.PCAN_MESSAGE_STANDARD)
            Return New TPCANMsg With {.ID = id, .LEN = 8, .MSGTYPE = type, .DATA = data}
        End Function
    End Class
End Namespace
