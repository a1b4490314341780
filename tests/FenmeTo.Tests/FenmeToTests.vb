' The stand-in in stubs/ is one bus for the whole process, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the FenmeTo window as a user does, against the PCAN-USB and CAN-EGT stand-in in stubs/.
''' The tests tick ConnectionTimer and ReadTimer themselves; nothing else ticks them, as no message
''' loop runs.
''' </summary>
Public Class FenmeToTests
    Implements IDisposable

    ''' <summary>
    ''' The status line shows this text once a device has answered; Connect and the search test poll
    ''' for it.
    ''' </summary>
    Private Const Found As String = "Found Selvilia CAN-EGT device"
    Private Const ReadingShown As String = "Got message value message"
    Private Form As FenmeTo

    ''' <summary>Plugs the stand-in in with these inputs, then opens the window.</summary>
    Private Sub Start(Optional speed As String = Nothing, Optional egt As String = Nothing, Optional absent As String = Nothing)
        Environment.SetEnvironmentVariable("PCAN_STANDIN_SPEED", speed)
        Environment.SetEnvironmentVariable("PCAN_STANDIN_EGT", egt)
        Environment.SetEnvironmentVariable("PCAN_STANDIN_ABSENT", absent)
        ' PowerUp also closes the channel, empties the receive queue and restores the default
        ' settings, so each test starts from a fresh bus and device.
        PCANBasic.PowerUp()
        Reopen()
    End Sub

    ''' <summary>Opens a new window, as a new run of the program does; the device keeps its settings.</summary>
    Private Sub Reopen()
        ' The null check covers the first call, when no window exists yet. PowerUp is not called
        ' here, so the device's shared Settings survive into the new window.
        Form?.Dispose()
        Form = New FenmeTo()
        Form.Show()
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so each test's last
    ''' window is closed here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Shared Sub Tick(timer As Timer)
        ' OnTick is the protected method of the Forms timer that raises Tick. Calling it by
        ' reflection runs the handler at once, whether or not the timer is enabled.
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>One ConnectionTimer tick, then ReadTimer ticks enough to take the replies waiting.</summary>
    Private Sub Round()
        Tick(Form.ConnectionTimer)
        For i As Integer = 1 To 3
            Tick(Form.ReadTimer)
        Next
    End Sub

    ''' <summary>Clicks Connect at this bus speed, then runs rounds until the device is found.</summary>
    Private Sub Connect(Optional speed As String = "Autom.")
        Form.ComboBox3.Text = speed
        Form.Button1.PerformClick()
        ' The cap of 40 rounds leaves room for the automatic search; the search test expects a
        ' 125k device to be found on round 13.
        For i As Integer = 1 To 40
            Round()
            If Form.TextBox1.Text = Found Then Return
        Next
        Assert.Equal(Found, Form.TextBox1.Text)
    End Sub

    ''' <summary>Clicks Send settings and runs a round, after which the device's new status shows.</summary>
    Private Sub SendSettings()
        Form.ButtonSend.PerformClick()
        Round()
    End Sub

    ''' <summary>Sends settings that differ from the Selvilia defaults in all but the bus speed.</summary>
    Private Sub SendOtherThanDefaults()
        Form.RadioButton2.PerformClick()
        Form.RadioButton3.PerformClick()
        Form.NumericUpDownCANID.Value = &H1ABCDEF
        Form.ComboBox2.Text = "25hz"
        Form.ComboBox4.Text = "4"
        Form.ComboBoxTemp.Text = "°F"
        Form.ComboBoxOffset.Text = "-40"
        SendSettings()
    End Sub

    ''' <summary>Ticks ReadTimer until a new reading shows; readings come once a period.</summary>
    Private Function Readings() As String()
        ' Clearing the debug text first stops a message from an earlier reading from ending the
        ' wait at once.
        Form.TextBox2.Text = ""
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until Form.TextBox2.Text = ReadingShown OrElse clock.ElapsedMilliseconds > 10000
            Tick(Form.ReadTimer)
            Threading.Thread.Sleep(2)
        Loop
        Return {Form.TextEGT1.Text, Form.TextEGT2.Text, Form.TextEGT3.Text, Form.TextEGT4.Text}
    End Function

    Private Function SettingsShown() As String()
        Return {Form.ComboBox1.Text, Form.ComboBoxTemp.Text, Form.ComboBoxOffset.Text, Form.ComboBox2.Text, Form.ComboBox4.Text}
    End Function

    Private Function CurrentValues() As String()
        Return {Form.CurrentSpeed.Text, Form.CurrentTemp.Text, Form.CurrentOffset.Text, Form.CurrentIDType.Text, Form.CurrentID.Text, Form.CurrentUpdateSpeed.Text, Form.CurrentFilterValue.Text}
    End Function

    <Fact>
    Public Sub TheStartOpensTheWindowWithItsResources()
        ' The second argument lets Activator use a non-public constructor. OnCreateMainForm sets
        ' MainForm without starting Run, so the window is built but no message loop starts.
        Dim application As Object = Activator.CreateInstance(GetType(FenmeTo).Assembly.GetType("FenmeTo.My.MyApplication"), True)
        application.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(application, Nothing)
        Form = application.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(application)
        Assert.Equal("FenmeTo", Form.Text)
        Assert.NotNull(Form.Icon)
        Assert.NotNull(Form.PictureBox1.Image)
        Assert.NotNull(Form.PictureBox2.Image)
        Assert.Equal({"Connection status", "Disconnected", "Autom.", "Connect", "Please select connection speed"},
                     {Form.Label1.Text, Form.TextBox1.Text, Form.ComboBox3.Text, Form.Button1.Text, Form.Label9.Text})
    End Sub

    <Fact>
    Public Sub ConnectAtAFixedSpeedOpensTheChannel()
        Start(speed:="250k")
        ' The device listens at 250k while the channel opens at 125k. The asserts check that the
        ' status line reports the interface at the chosen speed without any device answering.
        Form.ComboBox3.Text = "125k"
        Form.Button1.PerformClick()
        Tick(Form.ConnectionTimer)
        Assert.Equal("PCAN Interface Connected with 125k", Form.TextBox1.Text)
        Assert.Equal("Disconnect", Form.Button1.Text)
        Assert.Equal("Detecting device type...", Form.Label9.Text)
    End Sub

    <Fact>
    Public Sub AutomaticSpeedFindsADeviceAt250k()
        Start(speed:="250k")
        Connect()
        Assert.Equal("250k", Form.CurrentSpeed.Text)
    End Sub

    <Fact>
    Public Sub ConnectWithNoInterfaceOrNoSpeedShowsTheError()
        Start(absent:="1")
        Form.Button1.PerformClick()
        Tick(Form.ConnectionTimer)
        Assert.Equal("PCAN Interface NOT found: Error", Form.TextBox1.Text)
        ' A speed text that matches no choice opens no channel.
        Start()
        ' An empty speed text matches none of the choices, so no channel is opened; GetStatus
        ' returning not OK below confirms this.
        Form.ComboBox3.Text = ""
        Form.Button1.PerformClick()
        Tick(Form.ConnectionTimer)
        Assert.Equal("PCAN Interface NOT found: Error", Form.TextBox1.Text)
        Assert.NotEqual(TPCANStatus.PCAN_ERROR_OK, PCANBasic.GetStatus(PCANBasic.PCAN_USBBUS1))
    End Sub

    <Fact>
    Public Sub TheFirstStatusFillsSettingsAndCurrentValuesAndOpensTheEgtTab()
        Start()
        ' The device's first status should overwrite this choice with its own 10hz: a period of
        ' 100 ms.
        Form.ComboBox2.Text = "50hz"
        Connect()
        Assert.Equal(1, Form.TabControl1.SelectedIndex)
        Assert.Equal({"500k", "°C", "0", "10hz", "0"}, SettingsShown())
        Assert.True(Form.RadioButton1.Checked AndAlso Form.RadioButton4.Checked)
        ' 2DA comes from status bytes 0-3 (00 00 02 DA), and 500k from speed code 0, the low bits
        ' of 0xC0.
        Assert.Equal({"500k", "°C", "0", "Std.", "2DA", "10hz", "0"}, CurrentValues())
    End Sub

    <Fact>
    Public Sub ReadingsShowOnEgt1To4()
        Start(egt:="650,700,,820")
        Connect()
        ' The default settings have bits 7 and 6 of byte 6 set (°C, zero offset), so each raw
        ' value equals the input in °C. The empty third entry leaves Sensors(2) as Nothing.
        Assert.Equal({"650", "700", "No Sensor", "820"}, Readings())
    End Sub

    <Fact>
    Public Sub SendSettingsChangesTheDevice()
        Start(speed:="250k", egt:="650,700,,820")
        Connect()
        Form.ComboBoxTemp.Text = "°F"
        Form.ComboBoxOffset.Text = "-40"
        SendSettings()
        Assert.Equal({"250k", "°F", "-40", "Std.", "2DA", "10hz", "0"}, CurrentValues())
        ' With °F and the zero-offset bit set, Reading gives 650 * 9 / 5 + 32 = 1202, 700 gives
        ' 1292 and 820 gives 1508, with no +40 added.
        Assert.Equal({"1202", "1292", "No Sensor", "1508"}, Readings())
    End Sub

    <Fact>
    Public Sub ResetSendsTheSelviliaDefaults()
        Start()
        Connect()
        SendOtherThanDefaults()
        Form.ButtonReset.PerformClick()
        Round()
        Assert.Equal({"500k", "°C", "0", "Std.", "2DA", "10hz", "0"}, CurrentValues())
        Assert.Equal({"500k", "°C", "0", "10hz", "1"}, SettingsShown())
        Assert.True(Form.RadioButton1.Checked AndAlso Form.RadioButton4.Checked)
    End Sub

    <Fact>
    Public Sub DisconnectClosesTheChannel()
        Start()
        Connect()
        Form.Button1.PerformClick()
        Assert.Equal({"Connect", "Disconnected", "Please select connection speed"}, {Form.Button1.Text, Form.TextBox1.Text, Form.Label9.Text})
        Assert.Equal(0, Form.TabControl1.SelectedIndex)
        Assert.False(Form.ConnectionTimer.Enabled)
        Assert.NotEqual(TPCANStatus.PCAN_ERROR_OK, PCANBasic.GetStatus(PCANBasic.PCAN_USBBUS1))
        ' Connecting again checks that the closed channel can be reopened.
        Connect()
    End Sub

    <Fact>
    Public Sub TheDebugViewToggles()
        Start()
        Form.DebugToolStripMenuItem.PerformClick()
        Assert.True(Form.DebugEnableText.Visible AndAlso Form.TextBox2.Visible AndAlso Form.DebTXT4.Visible AndAlso Form.DebLBL4.Visible)
        Form.DebugToolStripMenuItem.PerformClick()
        Assert.False(Form.DebugEnableText.Visible OrElse Form.TextBox2.Visible OrElse Form.DebTXT1.Visible OrElse Form.DebLBL1.Visible)
    End Sub

    <Fact>
    Public Sub TheTabShortcutsSwitchTabs()
        Start()
        Dim processCmdKey As MethodInfo = GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each shortcut In {(Keys.D2, 1), (Keys.D3, 2), (Keys.D1, 0)}
            ' &H100 is WM_KEYDOWN. The key data is Ctrl+Shift plus a digit, and each pair gives
            ' the tab index expected afterwards.
            processCmdKey.Invoke(Form, {Message.Create(Form.Handle, &H100, IntPtr.Zero, IntPtr.Zero), Keys.Control Or Keys.Shift Or shortcut.Item1})
            Assert.Equal(shortcut.Item2, Form.TabControl1.SelectedIndex)
        Next
    End Sub

    <Fact>
    Public Sub TheIdTypeSetsTheCustomIdMaximum()
        Start()
        Form.RadioButton2.PerformClick()
        ' 536870911 is 2^29 - 1, the largest 29-bit extended ID; 2047 below is 2^11 - 1, the
        ' largest 11-bit standard ID.
        Assert.Equal(536870911D, Form.NumericUpDownCANID.Maximum)
        Form.NumericUpDownCANID.Value = &H1ABCDEF
        Form.RadioButton1.PerformClick()
        Assert.Equal(2047D, Form.NumericUpDownCANID.Maximum)
        ' Lowering a NumericUpDown's Maximum below its Value clamps the Value, so 0x1ABCDEF
        ' becomes 2047.
        Assert.Equal(2047D, Form.NumericUpDownCANID.Value)
    End Sub

    <Fact>
    Public Sub StatusDecodingFillsSettingsOnTheFirstReplyOnly()
        Start()
        Connect()
        SendOtherThanDefaults()
        Form.Button1.PerformClick()
        ' The device keeps the other-than-default settings across the new window, so the window's
        ' first status reply should load them into the settings controls.
        Reopen()
        Connect()
        Assert.True(Form.RadioButton2.Checked AndAlso Form.RadioButton3.Checked)
        ' An extended ID arrives with bit 7 of status byte 0 set. The window should raise the
        ' maximum to the 29-bit limit before showing 1ABCDEF.
        Assert.Equal({536870911D, &H1ABCDEF}, {Form.NumericUpDownCANID.Maximum, Form.NumericUpDownCANID.Value})
        Assert.Equal({"500k", "°F", "-40", "25hz", "4"}, SettingsShown())
        Assert.Equal({"500k", "°F", "-40", "Ext.", "1ABCDEF", "25hz", "4"}, CurrentValues())
        ' A reply after a reconnect is a first reply for the device, not for the Settings.
        Form.ComboBoxTemp.Text = "°C"
        Form.Button1.PerformClick()
        Connect()
        Assert.Equal({"°C", "°F"}, {Form.ComboBoxTemp.Text, Form.CurrentTemp.Text})
    End Sub

    <Fact>
    Public Sub StatusDecodingOfTheFourSpeedCodes()
        For Each speed As String In {"125k", "250k", "1M", "500k"}
            Start(speed:=speed)
            Connect(speed)
            Assert.Equal({speed, speed}, {Form.ComboBox1.Text, Form.CurrentSpeed.Text})
        Next
    End Sub

    <Fact>
    Public Sub SettingsEncodingOfIdRatesUnitOffsetAndSmoothing()
        Start()
        Connect()
        ' The standard Selvilia ID goes out as 2DA whatever the custom ID holds.
        Form.NumericUpDownCANID.Value = &H123
        Form.RadioButton2.PerformClick()
        SendSettings()
        Assert.Equal({"Ext.", "2DA"}, {Form.CurrentIDType.Text, Form.CurrentID.Text})
        Form.RadioButton1.PerformClick()
        Form.RadioButton3.PerformClick()
        SendSettings()
        Assert.Equal({"Std.", "123"}, {Form.CurrentIDType.Text, Form.CurrentID.Text})
        For Each rate As String In {"25hz", "50hz", "100hz", "10hz"}
            Form.ComboBox2.Text = rate
            SendSettings()
            Assert.Equal(rate, Form.CurrentUpdateSpeed.Text)
        Next
        For Each unitAndOffset As String() In {({"°F", "0"}), ({"°C", "-40"}), ({"°F", "-40"}), ({"°C", "0"})}
            Form.ComboBoxTemp.Text = unitAndOffset(0)
            Form.ComboBoxOffset.Text = unitAndOffset(1)
            SendSettings()
            Assert.Equal(unitAndOffset, {Form.CurrentTemp.Text, Form.CurrentOffset.Text})
        Next
        Form.ComboBox4.Text = "4"
        SendSettings()
        Assert.Equal("4", Form.CurrentFilterValue.Text)
    End Sub

    <Fact>
    Public Sub SettingsEncodingOfTheFourBusSpeeds()
        Start()
        Connect()
        For Each speed As String In {"125k", "250k", "1M", "500k"}
            Form.ComboBox1.Text = speed
            Form.ButtonSend.PerformClick()
            Form.Button1.PerformClick()
            Connect(speed)
            Assert.Equal(speed, Form.CurrentSpeed.Text)
        Next
    End Sub

    <Fact>
    Public Sub ReadingsTakeTheOffsetFromTheCurrentStatusAndMarkMissingSensors()
        Start()
        Connect()
        ' Chosen but not sent: the device still sends with zero offset.
        Form.ComboBoxOffset.Text = "-40"
        Assert.Equal({"No Sensor", "No Sensor", "No Sensor", "No Sensor"}, Readings())
        For Each unit As String In {"°C", "°F"}
            Form.ComboBoxTemp.Text = unit
            SendSettings()
            Assert.Equal({unit, "-40"}, {Form.CurrentTemp.Text, Form.CurrentOffset.Text})
            Assert.Equal({"No Sensor", "No Sensor", "No Sensor", "No Sensor"}, Readings())
        Next
    End Sub

    <Fact>
    Public Sub AutomaticSearchTriesEachSpeedForSixPingsInTurn()
        ' The expected rounds, 1, 7 and 13, follow from six pings per speed in the order 500k, 1M,
        ' 125k.
        For Each speedAndRound In {("500k", 1), ("1M", 7), ("125k", 13)}
            Start(speed:=speedAndRound.Item1)
            Form.Button1.PerformClick()
            Dim rounds As Integer = 0
            Do Until Form.TextBox1.Text = Found OrElse rounds = 30
                Round()
                rounds += 1
            Loop
            Assert.Equal(speedAndRound.Item2, rounds)
        Next
        ' Unanswered at 250k too (no reply is read), the search goes round to 500k again.
        Start(speed:="250k")
        Form.Button1.PerformClick()
        ' Without ReadTimer ticks no reply is ever taken. After the four speeds (24 pings), the
        ' next tick is expected to reopen the channel at 500k.
        For i As Integer = 1 To 25
            Tick(Form.ConnectionTimer)
        Next
        Assert.Equal("PCAN Interface Connected with 500k", Form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub LosingTheDeviceAtAFixedSpeedGoesBackToTheBlankTabAfter50Pings()
        Start()
        Connect("500k")
        Form.ComboBox1.Text = "125k"
        ' The device now listens only at 125k, so the pings on the 500k channel from here on go
        ' unanswered.
        SendSettings()
        For i As Integer = 1 To 49
            Round()
        Next
        Assert.Equal(1, Form.TabControl1.SelectedIndex)
        Round()
        Assert.Equal(0, Form.TabControl1.SelectedIndex)
        Round()
        ' After dropping back to the first tab, the window keeps its fixed speed and reports the
        ' interface connected at 500k again.
        Assert.Equal("PCAN Interface Connected with 500k", Form.TextBox1.Text)
    End Sub
End Class
