' Configures a CAN temperature device over a PCAN USB channel and shows the four readings it
' sends. ConnectionTimer opens the channel at one bit rate, either picked by the user or tried in
' turn, and then sends a ping frame 0x67A on every tick. ReadTimer reads one frame per tick. A
' 0x67B reply carries the device settings and marks the link as connected. Frames whose ID matches
' the ID decoded from that reply are shown as the four readings. The two timers share the ping
' counters and ConnectionStatus: ReadTimer resets the counter that ConnectionTimer uses to detect
' a lost or wrong-speed link. The buttons encode the form's settings into a 0x67C frame, always
' sent right after a ping.
Imports System.Text
Imports FenmeTo.Peak.Can.Basic

Public Class FenmeTo

    Private ReadOnly m_Baudrate125 As TPCANBaudrate = TPCANBaudrate.PCAN_BAUD_125K
    Private ReadOnly m_Baudrate250 As TPCANBaudrate = TPCANBaudrate.PCAN_BAUD_250K
    Private ReadOnly m_Baudrate500 As TPCANBaudrate = TPCANBaudrate.PCAN_BAUD_500K
    Private ReadOnly m_Baudrate1000 As TPCANBaudrate = TPCANBaudrate.PCAN_BAUD_1M
    Private ReadOnly m_PcanHandle As Integer = PCANBasic.PCAN_USBBUS1
    Private ReadOnly m_HwType As TPCANType = TPCANType.PCAN_TYPE_ISA
    Private ConnectionStatus As Integer = 0 '0=off, 1=try, 2=connected
    ''' <summary>
    ''' Number of pings sent without any 0x67B reply, while ConnectionStatus is below 2, before
    ''' automatic mode moves on to the next bit rate.
    ''' </summary>
    Private ConnectionTryCount As Integer = 5
    ''' <summary>
    ''' Number of pings sent without a reply, once ConnectionStatus is 2, before the link is treated
    ''' as lost and the channel is released.
    ''' </summary>
    Private ConnectionLostDelay As Integer = 50
    Private ConnectionTryCountStatus As Integer = 0
    Private ConnectionPingResponces As Integer = 0
    Private ConnectionPingSent As Integer = 0
    Private NoResponseCount As Integer = 0
    Private DeviceModel As Integer = 0
    Dim DebugEnable As Boolean = False
    Dim FirstValueRead As Boolean = False
    Private ReceivedCANId As Integer

    ''' <summary>
    ''' Index of the bit rate in use or being tried: 0=500k, 1=1M, 2=125k, 3=250k. In automatic mode
    ''' it cycles through them in that order. A fixed-speed choice sets it directly so the
    ''' "Connected with" text matches.
    ''' </summary>
    Public SpeedSwitchTryState As Integer = 0

    ''' <summary>
    ''' Formats the PCAN-Basic error to a text.
    ''' </summary>
    ''' <param name="error">Error to be formatted</param>
    ''' <returns>Formatted text of an error. An empty string if the Error is Unknown</returns>
    ''' <remarks></remarks>
    Private Function GetFormatedError(ByVal [error] As TPCANStatus) As String
        ' GetErrorText fills this buffer. If the lookup fails, the raw status is shown in hex
        ' instead.
        Dim errorText As New StringBuilder(256)

        ' Try to solve the error if it is a normal error. Functions call can retrieve PCAN-Basic errors and also driver errors.
        If PCANBasic.GetErrorText([error], 0, errorText) = TPCANStatus.PCAN_ERROR_OK Then
            Return errorText.ToString()
        Else
            Return String.Format("An error occurred. Error-code's text ({0:X}) couldn't be retrieved", [error])
        End If
    End Function

    ''' <summary>
    ''' Copies exactly the first eight bytes of CANData whatever CANLength says, so the array must
    ''' hold at least eight elements or an IndexOutOfRangeException is thrown. The frame is always
    ''' sent with a standard identifier.
    ''' </summary>
    Private Sub SendCanMessage(CANId As UInt32, CANLength As Byte, ByVal CANData As Byte())
        Dim CANMessage As TPCANMsg

        CANMessage = New TPCANMsg With {
            .DATA = Array.CreateInstance(GetType(Byte), 8)
        }
        'Setting the ID, data length and message type

        CANMessage.ID = CANId ' sets the ID of the CAN message
        CANMessage.LEN = CANLength
        CANMessage.MSGTYPE = TPCANMessageType.PCAN_MESSAGE_STANDARD

        'Setting the Data
        CANMessage.DATA(0) = CANData(0)
        CANMessage.DATA(1) = CANData(1)
        CANMessage.DATA(2) = CANData(2)
        CANMessage.DATA(3) = CANData(3)
        CANMessage.DATA(4) = CANData(4)
        CANMessage.DATA(5) = CANData(5)
        CANMessage.DATA(6) = CANData(6)
        CANMessage.DATA(7) = CANData(7)
        PCANBasic.Write(m_PcanHandle, CANMessage)
    End Sub
    ''' <summary>
    ''' Releases the channel. ConnectionTimer can only reinitialize it after ConnectionStatus has
    ''' also been set back to 0.
    ''' </summary>
    Private Sub Disconnect_CAN()
        PCANBasic.Uninitialize(m_PcanHandle)
    End Sub

    Private Sub ConnectionTimer_Tick(sender As Object, e As EventArgs) Handles ConnectionTimer.Tick
        ' Starts as a non-OK status so that, when no branch below matches the combo box text, the
        ' Select falls through to the "NOT found" message.
        Dim result As TPCANStatus = TPCANStatus.PCAN_ERROR_ILLPARAMVAL
        Dim stsResult As TPCANStatus
        stsResult = PCANBasic.GetStatus(m_PcanHandle)
        ' Initialization runs only while the channel does not report OK and no connection attempt
        ' is active. Once a connect succeeds, ConnectionStatus stays above 0 and later ticks only
        ' ping.
        If stsResult <> TPCANStatus.PCAN_ERROR_OK And ConnectionStatus = 0 Then
            If SpeedSwitchTryState = 0 And ComboBox3.Text = "Autom." Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate500, m_HwType, 100, 3)
            ElseIf SpeedSwitchTryState = 1 And ComboBox3.Text = "Autom." Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate1000, m_HwType, 100, 3)
            ElseIf SpeedSwitchTryState = 2 And ComboBox3.Text = "Autom." Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate125, m_HwType, 100, 3)
            ElseIf SpeedSwitchTryState = 3 And ComboBox3.Text = "Autom." Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate250, m_HwType, 100, 3)
            ElseIf ComboBox3.Text = "500k" Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate500, m_HwType, 100, 3)
                SpeedSwitchTryState = 0
            ElseIf ComboBox3.Text = "1M" Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate1000, m_HwType, 100, 3)
                SpeedSwitchTryState = 1
            ElseIf ComboBox3.Text = "125k" Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate125, m_HwType, 100, 3)
                SpeedSwitchTryState = 2
            ElseIf ComboBox3.Text = "250k" Then
                result = PCANBasic.Initialize(m_PcanHandle, m_Baudrate250, m_HwType, 100, 3)
                SpeedSwitchTryState = 3
            End If
            ' A CAUTION result is deliberately ignored: neither the status text nor
            ' ConnectionStatus changes, so the tick goes straight on to the ping logic with
            ' ConnectionStatus still 0.
            Select Case result
                Case TPCANStatus.PCAN_ERROR_OK
                    ReadTimer.Enabled = True
                    ' Status 1 means the channel is open but the device has not answered yet.
                    ' ReadTimer raises it to 2 when a 0x67B frame arrives.
                    ConnectionStatus = 1
                    If SpeedSwitchTryState = 0 Then
                        TextBox1.Text = "PCAN Interface Connected with 500k"
                    ElseIf SpeedSwitchTryState = 1 Then
                        TextBox1.Text = "PCAN Interface Connected with 1M"
                    ElseIf SpeedSwitchTryState = 2 Then
                        TextBox1.Text = "PCAN Interface Connected with 125k"
                    ElseIf SpeedSwitchTryState = 3 Then
                        TextBox1.Text = "PCAN Interface Connected with 250k"
                    End If
                Case TPCANStatus.PCAN_ERROR_CAUTION
                Case Else
                    TextBox1.Text = "PCAN Interface NOT found: Error"
            End Select
        End If
        If ConnectionStatus > 0 Then

            ' Only the first four bytes are set. The remaining bytes stay zero, and SendCanMessage
            ' copies just the first eight.
            Dim CanData(8) As Byte
            CanData(0) = &H5AUI
            CanData(1) = &HCEUI
            CanData(2) = &HCAUI
            CanData(3) = &HFEUI
            SendCanMessage(&H67A, 8, CanData)

            ' ReadTimer clamps this counter back to 1 on every 0x67B reply, so it only climbs past
            ' the thresholds below while replies stop.
            ConnectionPingSent += 1

            If ConnectionPingSent > 2 Then
                ConnectionPingResponces = 0
                DebTXT3.Text = ConnectionPingResponces
            End If
            DebTXT2.Text = ConnectionPingSent
            ' Connected case: for example, after 51 ticks without a reply the channel is released,
            ' the display returns to tab 0, and the next tick tries to initialize again.
            If ConnectionStatus > 1 And ConnectionPingSent > ConnectionLostDelay Then
                ConnectionStatus = 0
                ConnectionTryCountStatus = 0
                ConnectionPingSent = 0
                ConnectionPingResponces = 0
                Disconnect_CAN()
                TabControl1.SelectedIndex = 0
                DeviceModel = 0
            ElseIf ConnectionStatus < 2 And ConnectionPingSent > ConnectionTryCount Then
                If ComboBox3.Text = "Autom." Then
                    If SpeedSwitchTryState < 3 Then
                        SpeedSwitchTryState += 1
                    Else
                        SpeedSwitchTryState = 0
                    End If
                    ConnectionStatus = 0
                    ConnectionPingSent = 0
                    ConnectionPingResponces = 0
                    Disconnect_CAN()
                    TabControl1.SelectedIndex = 0
                    DeviceModel = 0
                End If
            End If
        End If
        DebTXT1.Text = ConnectionStatus
    End Sub

    Private Sub ReadTimer_Tick(sender As Object, e As EventArgs) Handles ReadTimer.Tick
        Dim CANMsg As New TPCANMsg()
        Dim CANTimeStamp As New TPCANTimestamp()
        Dim stsResult As TPCANStatus

        ' Takes at most one frame per tick. Any status other than OK, such as an empty queue,
        ' leaves the display unchanged.
        stsResult = PCANBasic.Read(PCANBasic.PCAN_USBBUS1, CANMsg, CANTimeStamp)
        If stsResult = TPCANStatus.PCAN_ERROR_OK Then
            Dim UpdatePeriod As Integer

            ' A 0x67B reply carries the device settings. Byte 0 bit 7 is the extended-ID flag, and
            ' the low 7 bits of byte 0 plus bytes 1–3 hold the reading frame's ID. Bytes 4–5 are
            ' the update period in milliseconds. Byte 6 holds the speed code in bits 0–2, °C in
            ' bit 7 and zero offset in bit 6. Byte 7 is the filter value.
            If CANMsg.ID = &H67BUI Then
                DebTXT1.Text = "3"
                ConnectionStatus = 2
                ' Keeping the sent count at 1 or below stops ConnectionTimer from treating the
                ' link as lost or moving to another bit rate.
                If ConnectionPingSent > 1 Then ConnectionPingSent = 1
                ConnectionPingResponces = 1
                ' DeviceModel is cleared on every disconnect, so the "found" text and the switch
                ' to tab 1 repeat after each reconnect.
                If DeviceModel = 0 Then
                    DeviceModel = 1
                    TextBox1.Text = "Found Selvilia CAN-EGT device"
                    ' FirstValueRead is never cleared, so the editable controls are filled from
                    ' the device only once per run. Later reconnects keep whatever the user has
                    ' entered.
                    If FirstValueRead = False Then
                        Select Case CANMsg.DATA(6) And &H7
                            Case 3
                                ComboBox1.Text = "1M"
                            Case 0
                                ComboBox1.Text = "500k"
                            Case 2
                                ComboBox1.Text = "250k"
                            Case 1
                                ComboBox1.Text = "125k"
                        End Select
                        If (CANMsg.DATA(6) And &H80) > 0 Then
                            ComboBoxTemp.Text = "°C"
                        Else
                            ComboBoxTemp.Text = "°F"
                        End If
                        If (CANMsg.DATA(6) And &H40) > 0 Then
                            ComboBoxOffset.Text = "0"
                        Else
                            ComboBoxOffset.Text = "-40"
                        End If
                        If (CANMsg.DATA(0) And &H80) > 0 Then
                            CurrentIDType.Text = "Ext."
                            ' The maximum is set before NumericUpDownCANID.Value is assigned
                            ' below, because assigning a value above the current maximum would
                            ' throw.
                            NumericUpDownCANID.Maximum = 536870911
                            RadioButton2.Checked = True
                        Else
                            CurrentIDType.Text = "Std."
                            NumericUpDownCANID.Maximum = 2047
                            RadioButton1.Checked = True
                        End If
                        ' Builds the ID big-endian from bytes 0–3 without the flag bit. For
                        ' example, bytes 00 00 02 DA give 0x2DA = 730, the ID that the reset
                        ' button writes.
                        ReceivedCANId = CANMsg.DATA(0) And &H7F
                        ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(1)
                        ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(2)
                        ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(3)
                        CurrentID.Text = Hex(ReceivedCANId)
                        ' An ID of 730 selects the preset option (RadioButton4). Any other ID
                        ' selects the custom option and loads the value into the numeric field.
                        If ReceivedCANId = 730 Then
                            RadioButton4.Checked = True
                        Else
                            RadioButton3.Checked = True
                            NumericUpDownCANID.Value = ReceivedCANId
                        End If
                        ' Example: bytes 00 64 give a period of 100, which is shown as 1000/100 =
                        ' "10hz". This matches the text ButtonSend maps back to 0x0064.
                        UpdatePeriod = CInt(CANMsg.DATA(4)) << 8 Or CANMsg.DATA(5)
                        CurrentUpdateSpeed.Text = (1000 / UpdatePeriod) & "hz"
                        ComboBox2.Text = (1000 / UpdatePeriod) & "hz"
                        ComboBox4.Text = CANMsg.DATA(7)
                        FirstValueRead = True
                    End If

                    TabControl1.SelectedIndex = 1

                End If

                ' These status fields are refreshed on every reply, unlike the editable controls
                ' above, so they always show what the device last reported.
                Select Case CANMsg.DATA(6) And &H7
                    Case 3
                        CurrentSpeed.Text = "1M"
                    Case 0
                        CurrentSpeed.Text = "500k"
                    Case 2
                        CurrentSpeed.Text = "250k"
                    Case 1
                        CurrentSpeed.Text = "125k"
                End Select
                If (CANMsg.DATA(6) And &H80) > 0 Then
                    CurrentTemp.Text = "°C"
                Else
                    CurrentTemp.Text = "°F"
                End If
                If (CANMsg.DATA(6) And &H40) > 0 Then
                    CurrentOffset.Text = "0"
                Else
                    CurrentOffset.Text = "-40"
                End If
                ReceivedCANId = CANMsg.DATA(0) And &H7F
                ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(1)
                ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(2)
                ReceivedCANId = (ReceivedCANId << 8) Or CANMsg.DATA(3)
                CurrentID.Text = Hex(ReceivedCANId)
                If (CANMsg.DATA(0) And &H80) > 0 Then
                    CurrentIDType.Text = "Ext."
                Else
                    CurrentIDType.Text = "Std."
                End If
                UpdatePeriod = CInt(CANMsg.DATA(4)) << 8 Or CANMsg.DATA(5)
                CurrentUpdateSpeed.Text = (1000 / UpdatePeriod) & "hz"

                CurrentFilterValue.Text = CANMsg.DATA(7)

                TextBox2.Text = "Got message 0x67B"


                ConnectionPingResponces += 1
                DebTXT3.Text = ConnectionPingResponces

            ElseIf CANMsg.ID = ReceivedCANId Then
                TextBox2.Text = "Got message value message"
                ' Each reading is a big-endian 16-bit value. For example, bytes 03 20 give 800,
                ' which is shown as 760 when the offset is "-40". The offset choice is taken from
                ' the device's last report, not from the editable combo box.
                If CurrentOffset.Text = "0" Then
                    TextEGT1.Text = CStr(CANMsg.DATA(0) * 256 + CANMsg.DATA(1))
                    TextEGT2.Text = CStr(CANMsg.DATA(2) * 256 + CANMsg.DATA(3))
                    TextEGT3.Text = CStr(CANMsg.DATA(4) * 256 + CANMsg.DATA(5))
                    TextEGT4.Text = CStr(CANMsg.DATA(6) * 256 + CANMsg.DATA(7))
                Else
                    TextEGT1.Text = CStr(CANMsg.DATA(0) * 256 + CANMsg.DATA(1) - 40)
                    TextEGT2.Text = CStr(CANMsg.DATA(2) * 256 + CANMsg.DATA(3) - 40)
                    TextEGT3.Text = CStr(CANMsg.DATA(4) * 256 + CANMsg.DATA(5) - 40)
                    TextEGT4.Text = CStr(CANMsg.DATA(6) * 256 + CANMsg.DATA(7) - 40)
                End If
                ' The "No Sensor" check compares the text after the offset has been applied. A
                ' reading only matches when the value shown is exactly 1600 in °C or 2912 in °F.
                If (TextEGT1.Text = "1600" And CurrentTemp.Text = "°C") Or (TextEGT1.Text = "2912" And CurrentTemp.Text = "°F") Then TextEGT1.Text = "No Sensor"
                If (TextEGT2.Text = "1600" And CurrentTemp.Text = "°C") Or (TextEGT2.Text = "2912" And CurrentTemp.Text = "°F") Then TextEGT2.Text = "No Sensor"
                If (TextEGT3.Text = "1600" And CurrentTemp.Text = "°C") Or (TextEGT3.Text = "2912" And CurrentTemp.Text = "°F") Then TextEGT3.Text = "No Sensor"
                If (TextEGT4.Text = "1600" And CurrentTemp.Text = "°C") Or (TextEGT4.Text = "2912" And CurrentTemp.Text = "°F") Then TextEGT4.Text = "No Sensor"
            End If

        End If
    End Sub

    ''' <summary>
    ''' The ping is sent before the configuration frame 0x67C, which uses the same byte layout as
    ''' the 0x67B reply that ReadTimer decodes.
    ''' </summary>
    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click
        Dim CanData(8) As Byte
        Dim CanData2(8) As Byte
        CanData(0) = &H5AUI
        CanData(1) = &HCEUI
        CanData(2) = &HCAUI
        CanData(3) = &HFEUI
        SendCanMessage(&H67A, 8, CanData)
        CanData2(0) = &H0UI
        CanData2(1) = &H0UI

        ' The preset option always writes ID 0x2DA whatever the ID type. Both ID-type branches are
        ' identical, and the type is applied only through the flag bit below.
        If RadioButton4.Checked = True Then
            If RadioButton1.Checked = True Then
                CanData2(0) = &H0UI
                CanData2(1) = &H0UI
                CanData2(2) = &H2UI
                CanData2(3) = &HDAUI
            ElseIf RadioButton2.Checked = True Then
                CanData2(0) = &H0UI
                CanData2(1) = &H0UI
                CanData2(2) = &H2UI
                CanData2(3) = &HDAUI
            End If
        ElseIf RadioButton3.Checked = True Then
            If RadioButton1.Checked = True Then
                ' Bit 7 of byte 0 is masked off here so that it carries only the extended-ID flag
                ' set afterwards.
                CanData2(0) = CByte((NumericUpDownCANID.Value >> 24) And &H7FUI)
                CanData2(1) = CByte((NumericUpDownCANID.Value >> 16) And &HFFUI)
                CanData2(2) = CByte((NumericUpDownCANID.Value >> 8) And &HFFUI)
                CanData2(3) = CByte((NumericUpDownCANID.Value) And &HFFUI)
            ElseIf RadioButton2.Checked = True Then
                CanData2(0) = CByte((NumericUpDownCANID.Value >> 24) And &H7FUI)
                CanData2(1) = CByte((NumericUpDownCANID.Value >> 16) And &HFFUI)
                CanData2(2) = CByte((NumericUpDownCANID.Value >> 8) And &HFFUI)
                CanData2(3) = CByte((NumericUpDownCANID.Value) And &HFFUI)
            End If

        End If

        If RadioButton1.Checked = True Then
            CanData2(0) = CanData2(0) Or &H0UI
        ElseIf RadioButton2.Checked = True Then
            ' Sets bit 7 of byte 0, the extended-ID flag that ReadTimer tests with &H80.
            CanData2(0) = CanData2(0) Or &H80UI
        End If


        ' The period is 1000 divided by the rate in milliseconds: 10hz→100 (0x64), 25hz→40 (0x28),
        ' 50hz→20 (0x14), 100hz→10 (0x0A). Any other text leaves bytes 4–5 at zero.
        If ComboBox2.Text = "10hz" Then
            CanData2(4) = &H0UI
            CanData2(5) = &H64UI
        ElseIf ComboBox2.Text = "25hz" Then
            CanData2(4) = &H0UI
            CanData2(5) = &H28UI
        ElseIf ComboBox2.Text = "50hz" Then
            CanData2(4) = &H0UI
            CanData2(5) = &H14UI
        ElseIf ComboBox2.Text = "100hz" Then
            CanData2(4) = &H0UI
            CanData2(5) = &HAUI
        End If
        ' The speed codes are the reverse of the mapping in ReadTimer: 0=500k, 1=125k, 2=250k,
        ' 3=1M. They occupy bits 0–2 of byte 6, with the unit and offset flags ORed into bits 7
        ' and 6.
        If ComboBox1.Text = "1M" Then
            CanData2(6) = &H3UI
        ElseIf ComboBox1.Text = "500k" Then
            CanData2(6) = &H0UI
        ElseIf ComboBox1.Text = "250k" Then
            CanData2(6) = &H2UI
        ElseIf ComboBox1.Text = "125k" Then
            CanData2(6) = &H1UI
        End If
        If ComboBoxTemp.Text = "°C" Then
            CanData2(6) = CanData2(6) Or &H80UI
        Else
            CanData2(6) = CanData2(6) Or &H0UI
        End If

        If ComboBoxOffset.Text = "-40" Then
            CanData2(6) = CanData2(6) Or &H0UI
        Else
            CanData2(6) = CanData2(6) Or &H40UI
        End If
        ' Text that is not a number, or a value above 255, makes the conversion to Byte throw, and
        ' then no 0x67C frame is sent.
        CanData2(7) = CInt(ComboBox4.Text)
        SendCanMessage(&H67C, 8, CanData2)

    End Sub

    ''' <summary>
    ''' Sends a fixed default configuration and sets the form's controls to match it. Bytes 0–3 = ID
    ''' 0x2DA as a standard ID, bytes 4–5 = 100 ms (10hz). Byte 6 = 0xC0 means °C (bit 7) and zero
    ''' offset (bit 6) at speed code 0 (500k). Byte 7 is left at 0, although ComboBox4 is set to 1.
    ''' </summary>
    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        Dim CanData(8) As Byte
        Dim CanData2(8) As Byte
        CanData(0) = &H5AUI
        CanData(1) = &HCEUI
        CanData(2) = &HCAUI
        CanData(3) = &HFEUI
        SendCanMessage(&H67A, 8, CanData)

        RadioButton4.Checked = True
        CanData2(2) = &H2UI
        CanData2(3) = &HDAUI
        NumericUpDownCANID.Maximum = 2047
        RadioButton1.Checked = True
        ComboBox2.Text = "10hz"
        ComboBox4.Text = 1
        CanData2(4) = &H0UI
        CanData2(5) = &H64UI
        CanData2(6) = &HC0UI
        ComboBox1.Text = "500k"
        ComboBoxTemp.Text = "°C"
        ComboBoxOffset.Text = "0"
        SendCanMessage(&H67C, 8, CanData2)

    End Sub

    ''' <summary>
    ''' Toggles the visibility of the debug controls. Their text is still updated by the timers
    ''' while they are hidden.
    ''' </summary>
    Private Sub DebugToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DebugToolStripMenuItem.Click
        If DebugEnable = False Then
            DebugEnable = True
            DebugEnableText.Visible = True
            DebLBL1.Visible = True
            DebLBL2.Visible = True
            DebLBL3.Visible = True
            DebLBL4.Visible = True
            DebTXT1.Visible = True
            DebTXT2.Visible = True
            DebTXT3.Visible = True
            DebTXT4.Visible = True
            TextBox2.Visible = True
        Else
            DebugEnable = False
            DebugEnableText.Visible = False
            DebLBL1.Visible = False
            DebLBL2.Visible = False
            DebLBL3.Visible = False
            DebLBL4.Visible = False
            DebTXT1.Visible = False
            DebTXT2.Visible = False
            DebTXT3.Visible = False
            DebTXT4.Visible = False
            TextBox2.Visible = False
        End If
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    ''' <summary>
    ''' Uses the button's caption as its connect/disconnect state. Connecting only starts
    ''' ConnectionTimer, which opens the channel on its next tick. Disconnecting stops that timer
    ''' but leaves ReadTimer enabled.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button1.Text = "Connect" Then

            ConnectionTimer.Enabled = True
            Button1.Text = "Disconnect"
            Label9.Text = "Detecting device type..."
            ConnectionStatus = 0
        ElseIf Button1.Text = "Disconnect" Then
            ConnectionTimer.Enabled = False
            Disconnect_CAN()
            Button1.Text = "Connect"
            Label9.Text = "Please select connection speed"
            TextBox1.Text = "Disconnected"
            TabControl1.SelectedIndex = 0
            DeviceModel = 0
        End If

        DebTXT1.Text = ConnectionStatus
    End Sub

    Private Sub TabBlankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabBlankToolStripMenuItem.Click
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub TabEGTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabEGTToolStripMenuItem.Click
        TabControl1.SelectedIndex = 1
    End Sub


    Private Sub TabRPMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TabRPMToolStripMenuItem.Click
        TabControl1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' 536870911 is 0x1FFFFFFF, the largest 29-bit extended CAN identifier.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        NumericUpDownCANID.Maximum = 536870911
    End Sub

    ''' <summary>
    ''' 2047 is the largest 11-bit standard identifier. Lowering the maximum also clamps any larger
    ''' value already entered in the numeric field.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        NumericUpDownCANID.Maximum = 2047
    End Sub
End Class
