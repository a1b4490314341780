<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenmeTo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FenmeTo))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ConnectionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabBlankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabEGTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabRPMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabBlank = New System.Windows.Forms.TabPage()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabEGT = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxOffset = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTemp = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownCANID = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextEGT1 = New System.Windows.Forms.TextBox()
        Me.TextEGT2 = New System.Windows.Forms.TextBox()
        Me.TextEGT3 = New System.Windows.Forms.TextBox()
        Me.TextEGT4 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CurrentTemp = New System.Windows.Forms.Label()
        Me.CurrentOffset = New System.Windows.Forms.Label()
        Me.CurrentSpeed = New System.Windows.Forms.Label()
        Me.CurrentIDType = New System.Windows.Forms.Label()
        Me.CurrentID = New System.Windows.Forms.Label()
        Me.CurrentUpdateSpeed = New System.Windows.Forms.Label()
        Me.CurrentFilterValue = New System.Windows.Forms.Label()
        Me.TabRPM = New System.Windows.Forms.TabPage()
        Me.DebTXT3 = New System.Windows.Forms.Label()
        Me.DebTXT2 = New System.Windows.Forms.Label()
        Me.DebLBL3 = New System.Windows.Forms.Label()
        Me.DebTXT4 = New System.Windows.Forms.Label()
        Me.DebLBL4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DebLBL2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.DebTXT1 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DebLBL1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DebugEnableText = New System.Windows.Forms.Label()
        Me.ReadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabBlank.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEGT.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownCANID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.MenuText
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.Info
        Me.TextBox1.Location = New System.Drawing.Point(195, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(430, 35)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "Disconnected"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(9, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Connection status"
        '
        'ConnectionTimer
        '
        Me.ConnectionTimer.Interval = 250
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DebugToolStripMenuItem, Me.TabSelectionToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1281, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DebugToolStripMenuItem.ShowShortcutKeys = False
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.DebugToolStripMenuItem.Text = "debug"
        Me.DebugToolStripMenuItem.Visible = False
        '
        'TabSelectionToolStripMenuItem
        '
        Me.TabSelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabBlankToolStripMenuItem, Me.TabEGTToolStripMenuItem, Me.TabRPMToolStripMenuItem})
        Me.TabSelectionToolStripMenuItem.Name = "TabSelectionToolStripMenuItem"
        Me.TabSelectionToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.TabSelectionToolStripMenuItem.Text = "TabSelection"
        Me.TabSelectionToolStripMenuItem.Visible = False
        '
        'TabBlankToolStripMenuItem
        '
        Me.TabBlankToolStripMenuItem.Name = "TabBlankToolStripMenuItem"
        Me.TabBlankToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.TabBlankToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TabBlankToolStripMenuItem.Text = "TabBlank"
        '
        'TabEGTToolStripMenuItem
        '
        Me.TabEGTToolStripMenuItem.Name = "TabEGTToolStripMenuItem"
        Me.TabEGTToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.TabEGTToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TabEGTToolStripMenuItem.Text = "TabEGT"
        '
        'TabRPMToolStripMenuItem
        '
        Me.TabRPMToolStripMenuItem.Name = "TabRPMToolStripMenuItem"
        Me.TabRPMToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.TabRPMToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TabRPMToolStripMenuItem.Text = "TabRPM"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabBlank)
        Me.TabControl1.Controls.Add(Me.TabEGT)
        Me.TabControl1.Controls.Add(Me.TabRPM)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(12, 124)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1254, 595)
        Me.TabControl1.TabIndex = 3
        '
        'TabBlank
        '
        Me.TabBlank.BackColor = System.Drawing.Color.Black
        Me.TabBlank.Controls.Add(Me.PictureBox2)
        Me.TabBlank.Controls.Add(Me.Label9)
        Me.TabBlank.Location = New System.Drawing.Point(4, 4)
        Me.TabBlank.Name = "TabBlank"
        Me.TabBlank.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBlank.Size = New System.Drawing.Size(1246, 567)
        Me.TabBlank.TabIndex = 0
        Me.TabBlank.Text = "TabBlank"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(140, 134)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(970, 274)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 48.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label9.Location = New System.Drawing.Point(169, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(914, 86)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Please select connection speed"
        '
        'TabEGT
        '
        Me.TabEGT.BackColor = System.Drawing.Color.Black
        Me.TabEGT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabEGT.Controls.Add(Me.GroupBox5)
        Me.TabEGT.Controls.Add(Me.GroupBox4)
        Me.TabEGT.Controls.Add(Me.GroupBox3)
        Me.TabEGT.Location = New System.Drawing.Point(4, 4)
        Me.TabEGT.Name = "TabEGT"
        Me.TabEGT.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEGT.Size = New System.Drawing.Size(1246, 567)
        Me.TabEGT.TabIndex = 1
        Me.TabEGT.Text = "TabEGT"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.ComboBoxOffset)
        Me.GroupBox5.Controls.Add(Me.ComboBoxTemp)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.ComboBox1)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.ComboBox4)
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.ButtonSend)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.ButtonReset)
        Me.GroupBox5.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Location = New System.Drawing.Point(17, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(526, 526)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Settings:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label13.Location = New System.Drawing.Point(45, 365)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 32)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Temperature"
        '
        'ComboBoxOffset
        '
        Me.ComboBoxOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxOffset.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ComboBoxOffset.FormattingEnabled = True
        Me.ComboBoxOffset.Items.AddRange(New Object() {"-40", "0"})
        Me.ComboBoxOffset.Location = New System.Drawing.Point(357, 412)
        Me.ComboBoxOffset.Name = "ComboBoxOffset"
        Me.ComboBoxOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxOffset.Size = New System.Drawing.Size(128, 33)
        Me.ComboBoxOffset.TabIndex = 34
        Me.ComboBoxOffset.Text = "-40"
        '
        'ComboBoxTemp
        '
        Me.ComboBoxTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxTemp.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ComboBoxTemp.FormattingEnabled = True
        Me.ComboBoxTemp.Items.AddRange(New Object() {"°C", "°F"})
        Me.ComboBoxTemp.Location = New System.Drawing.Point(357, 368)
        Me.ComboBoxTemp.Name = "ComboBoxTemp"
        Me.ComboBoxTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBoxTemp.Size = New System.Drawing.Size(128, 33)
        Me.ComboBoxTemp.TabIndex = 32
        Me.ComboBoxTemp.Text = "°C"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label14.Location = New System.Drawing.Point(45, 409)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 32)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Can Offset"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label7.Location = New System.Drawing.Point(45, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(183, 32)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "CAN Bus speed:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"125k", "250k", "500k", "1M"})
        Me.ComboBox1.Location = New System.Drawing.Point(357, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(128, 33)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Text = "500k"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label10.Location = New System.Drawing.Point(45, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 32)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Data speed"
        '
        'ComboBox4
        '
        Me.ComboBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox4.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"1", "2", "4"})
        Me.ComboBox4.Location = New System.Drawing.Point(357, 323)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox4.Size = New System.Drawing.Size(128, 33)
        Me.ComboBox4.TabIndex = 30
        Me.ComboBox4.Text = "1"
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"10hz", "25hz", "50hz", "100hz"})
        Me.ComboBox2.Location = New System.Drawing.Point(357, 279)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(128, 33)
        Me.ComboBox2.TabIndex = 18
        Me.ComboBox2.Text = "25hz"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label12.Location = New System.Drawing.Point(45, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(253, 32)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Data smoothing factor"
        '
        'ButtonSend
        '
        Me.ButtonSend.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.ButtonSend.ForeColor = System.Drawing.Color.Black
        Me.ButtonSend.Location = New System.Drawing.Point(234, 478)
        Me.ButtonSend.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(229, 33)
        Me.ButtonSend.TabIndex = 19
        Me.ButtonSend.Text = "Send settings"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumericUpDownCANID)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 165)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(468, 99)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        '
        'NumericUpDownCANID
        '
        Me.NumericUpDownCANID.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.NumericUpDownCANID.Hexadecimal = True
        Me.NumericUpDownCANID.Location = New System.Drawing.Point(340, 60)
        Me.NumericUpDownCANID.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownCANID.Name = "NumericUpDownCANID"
        Me.NumericUpDownCANID.Size = New System.Drawing.Size(120, 33)
        Me.NumericUpDownCANID.TabIndex = 16
        Me.NumericUpDownCANID.Value = New Decimal(New Integer() {1925, 0, 0, 0})
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RadioButton3.Location = New System.Drawing.Point(217, 63)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(117, 29)
        Me.RadioButton3.TabIndex = 15
        Me.RadioButton3.Text = "Custom ID"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RadioButton4.Location = New System.Drawing.Point(217, 25)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(210, 29)
        Me.RadioButton4.TabIndex = 14
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Standard Selvilia ID"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label8.Location = New System.Drawing.Point(28, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 32)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "CanID:"
        '
        'ButtonReset
        '
        Me.ButtonReset.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.ButtonReset.ForeColor = System.Drawing.Color.Black
        Me.ButtonReset.Location = New System.Drawing.Point(45, 478)
        Me.ButtonReset.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(179, 33)
        Me.ButtonReset.TabIndex = 20
        Me.ButtonReset.Text = "Reset to Selvilia defaults"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 73)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(468, 88)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label6.Location = New System.Drawing.Point(28, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 32)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "CanID type"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RadioButton2.Location = New System.Drawing.Point(221, 52)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(131, 29)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "Extended ID"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RadioButton1.Location = New System.Drawing.Point(221, 21)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(128, 29)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Standard ID"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextEGT1)
        Me.GroupBox4.Controls.Add(Me.TextEGT2)
        Me.GroupBox4.Controls.Add(Me.TextEGT3)
        Me.GroupBox4.Controls.Add(Me.TextEGT4)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox4.Location = New System.Drawing.Point(775, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(442, 526)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sensor values:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(41, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "EGT1 Value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Location = New System.Drawing.Point(41, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 32)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "EGT2 Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label4.Location = New System.Drawing.Point(41, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 32)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "EGT3 Value"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label5.Location = New System.Drawing.Point(41, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 32)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "EGT4 Value"
        '
        'TextEGT1
        '
        Me.TextEGT1.BackColor = System.Drawing.Color.Black
        Me.TextEGT1.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.TextEGT1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextEGT1.Location = New System.Drawing.Point(223, 104)
        Me.TextEGT1.Name = "TextEGT1"
        Me.TextEGT1.Size = New System.Drawing.Size(185, 39)
        Me.TextEGT1.TabIndex = 4
        Me.TextEGT1.Text = "Not Connected"
        Me.TextEGT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextEGT2
        '
        Me.TextEGT2.BackColor = System.Drawing.Color.Black
        Me.TextEGT2.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.TextEGT2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextEGT2.Location = New System.Drawing.Point(223, 157)
        Me.TextEGT2.Name = "TextEGT2"
        Me.TextEGT2.Size = New System.Drawing.Size(185, 39)
        Me.TextEGT2.TabIndex = 5
        Me.TextEGT2.Text = "Not Connected"
        Me.TextEGT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextEGT3
        '
        Me.TextEGT3.BackColor = System.Drawing.Color.Black
        Me.TextEGT3.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.TextEGT3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextEGT3.Location = New System.Drawing.Point(223, 210)
        Me.TextEGT3.Name = "TextEGT3"
        Me.TextEGT3.Size = New System.Drawing.Size(185, 39)
        Me.TextEGT3.TabIndex = 6
        Me.TextEGT3.Text = "Not Connected"
        Me.TextEGT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextEGT4
        '
        Me.TextEGT4.BackColor = System.Drawing.Color.Black
        Me.TextEGT4.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.TextEGT4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextEGT4.Location = New System.Drawing.Point(223, 263)
        Me.TextEGT4.Name = "TextEGT4"
        Me.TextEGT4.Size = New System.Drawing.Size(185, 39)
        Me.TextEGT4.TabIndex = 7
        Me.TextEGT4.Text = "Not Connected"
        Me.TextEGT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CurrentTemp)
        Me.GroupBox3.Controls.Add(Me.CurrentOffset)
        Me.GroupBox3.Controls.Add(Me.CurrentSpeed)
        Me.GroupBox3.Controls.Add(Me.CurrentIDType)
        Me.GroupBox3.Controls.Add(Me.CurrentID)
        Me.GroupBox3.Controls.Add(Me.CurrentUpdateSpeed)
        Me.GroupBox3.Controls.Add(Me.CurrentFilterValue)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox3.Location = New System.Drawing.Point(571, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(179, 526)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Current values:"
        '
        'CurrentTemp
        '
        Me.CurrentTemp.AutoSize = True
        Me.CurrentTemp.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentTemp.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentTemp.Location = New System.Drawing.Point(14, 365)
        Me.CurrentTemp.Name = "CurrentTemp"
        Me.CurrentTemp.Size = New System.Drawing.Size(56, 32)
        Me.CurrentTemp.TabIndex = 28
        Me.CurrentTemp.Text = "N/A"
        '
        'CurrentOffset
        '
        Me.CurrentOffset.AutoSize = True
        Me.CurrentOffset.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentOffset.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentOffset.Location = New System.Drawing.Point(14, 409)
        Me.CurrentOffset.Name = "CurrentOffset"
        Me.CurrentOffset.Size = New System.Drawing.Size(56, 32)
        Me.CurrentOffset.TabIndex = 29
        Me.CurrentOffset.Text = "N/A"
        '
        'CurrentSpeed
        '
        Me.CurrentSpeed.AutoSize = True
        Me.CurrentSpeed.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentSpeed.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentSpeed.Location = New System.Drawing.Point(14, 31)
        Me.CurrentSpeed.Name = "CurrentSpeed"
        Me.CurrentSpeed.Size = New System.Drawing.Size(56, 32)
        Me.CurrentSpeed.TabIndex = 23
        Me.CurrentSpeed.Text = "N/A"
        '
        'CurrentIDType
        '
        Me.CurrentIDType.AutoSize = True
        Me.CurrentIDType.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentIDType.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentIDType.Location = New System.Drawing.Point(14, 106)
        Me.CurrentIDType.Name = "CurrentIDType"
        Me.CurrentIDType.Size = New System.Drawing.Size(56, 32)
        Me.CurrentIDType.TabIndex = 24
        Me.CurrentIDType.Text = "N/A"
        '
        'CurrentID
        '
        Me.CurrentID.AutoSize = True
        Me.CurrentID.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentID.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentID.Location = New System.Drawing.Point(14, 195)
        Me.CurrentID.Name = "CurrentID"
        Me.CurrentID.Size = New System.Drawing.Size(56, 32)
        Me.CurrentID.TabIndex = 25
        Me.CurrentID.Text = "N/A"
        '
        'CurrentUpdateSpeed
        '
        Me.CurrentUpdateSpeed.AutoSize = True
        Me.CurrentUpdateSpeed.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentUpdateSpeed.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentUpdateSpeed.Location = New System.Drawing.Point(14, 276)
        Me.CurrentUpdateSpeed.Name = "CurrentUpdateSpeed"
        Me.CurrentUpdateSpeed.Size = New System.Drawing.Size(56, 32)
        Me.CurrentUpdateSpeed.TabIndex = 26
        Me.CurrentUpdateSpeed.Text = "N/A"
        '
        'CurrentFilterValue
        '
        Me.CurrentFilterValue.AutoSize = True
        Me.CurrentFilterValue.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.CurrentFilterValue.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CurrentFilterValue.Location = New System.Drawing.Point(14, 320)
        Me.CurrentFilterValue.Name = "CurrentFilterValue"
        Me.CurrentFilterValue.Size = New System.Drawing.Size(56, 32)
        Me.CurrentFilterValue.TabIndex = 27
        Me.CurrentFilterValue.Text = "N/A"
        '
        'TabRPM
        '
        Me.TabRPM.BackColor = System.Drawing.Color.Black
        Me.TabRPM.Location = New System.Drawing.Point(4, 4)
        Me.TabRPM.Name = "TabRPM"
        Me.TabRPM.Size = New System.Drawing.Size(1246, 567)
        Me.TabRPM.TabIndex = 2
        Me.TabRPM.Text = "TabRPM"
        '
        'DebTXT3
        '
        Me.DebTXT3.AutoSize = True
        Me.DebTXT3.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebTXT3.ForeColor = System.Drawing.SystemColors.Control
        Me.DebTXT3.Location = New System.Drawing.Point(1071, 80)
        Me.DebTXT3.Name = "DebTXT3"
        Me.DebTXT3.Size = New System.Drawing.Size(24, 30)
        Me.DebTXT3.TabIndex = 9
        Me.DebTXT3.Text = "0"
        Me.DebTXT3.Visible = False
        '
        'DebTXT2
        '
        Me.DebTXT2.AutoSize = True
        Me.DebTXT2.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebTXT2.ForeColor = System.Drawing.SystemColors.Control
        Me.DebTXT2.Location = New System.Drawing.Point(964, 80)
        Me.DebTXT2.Name = "DebTXT2"
        Me.DebTXT2.Size = New System.Drawing.Size(24, 30)
        Me.DebTXT2.TabIndex = 10
        Me.DebTXT2.Text = "0"
        Me.DebTXT2.Visible = False
        '
        'DebLBL3
        '
        Me.DebLBL3.AutoSize = True
        Me.DebLBL3.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebLBL3.ForeColor = System.Drawing.SystemColors.Control
        Me.DebLBL3.Location = New System.Drawing.Point(1019, 80)
        Me.DebLBL3.Name = "DebLBL3"
        Me.DebLBL3.Size = New System.Drawing.Size(61, 30)
        Me.DebLBL3.TabIndex = 8
        Me.DebLBL3.Text = "Recv:"
        Me.DebLBL3.Visible = False
        '
        'DebTXT4
        '
        Me.DebTXT4.AutoSize = True
        Me.DebTXT4.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebTXT4.ForeColor = System.Drawing.SystemColors.Control
        Me.DebTXT4.Location = New System.Drawing.Point(884, 80)
        Me.DebTXT4.Name = "DebTXT4"
        Me.DebTXT4.Size = New System.Drawing.Size(24, 30)
        Me.DebTXT4.TabIndex = 12
        Me.DebTXT4.Text = "0"
        Me.DebTXT4.Visible = False
        '
        'DebLBL4
        '
        Me.DebLBL4.AutoSize = True
        Me.DebLBL4.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebLBL4.ForeColor = System.Drawing.SystemColors.Control
        Me.DebLBL4.Location = New System.Drawing.Point(819, 80)
        Me.DebLBL4.Name = "DebLBL4"
        Me.DebLBL4.Size = New System.Drawing.Size(73, 30)
        Me.DebLBL4.TabIndex = 13
        Me.DebLBL4.Text = "round:"
        Me.DebLBL4.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(936, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 33)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Connect"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DebLBL2
        '
        Me.DebLBL2.AutoSize = True
        Me.DebLBL2.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebLBL2.ForeColor = System.Drawing.SystemColors.Control
        Me.DebLBL2.Location = New System.Drawing.Point(914, 80)
        Me.DebLBL2.Name = "DebLBL2"
        Me.DebLBL2.Size = New System.Drawing.Size(59, 30)
        Me.DebLBL2.TabIndex = 7
        Me.DebLBL2.Text = "Sent:"
        Me.DebLBL2.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.MenuText
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.Info
        Me.TextBox2.Location = New System.Drawing.Point(195, 75)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(350, 35)
        Me.TextBox2.TabIndex = 17
        Me.TextBox2.Visible = False
        '
        'DebTXT1
        '
        Me.DebTXT1.AutoSize = True
        Me.DebTXT1.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebTXT1.ForeColor = System.Drawing.SystemColors.Control
        Me.DebTXT1.Location = New System.Drawing.Point(727, 80)
        Me.DebTXT1.Name = "DebTXT1"
        Me.DebTXT1.Size = New System.Drawing.Size(24, 30)
        Me.DebTXT1.TabIndex = 11
        Me.DebTXT1.Text = "0"
        Me.DebTXT1.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Autom.", "125k", "250k", "500k", "1M"})
        Me.ComboBox3.Location = New System.Drawing.Point(831, 36)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(90, 29)
        Me.ComboBox3.TabIndex = 14
        Me.ComboBox3.Text = "Autom."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.Label11.ForeColor = System.Drawing.SystemColors.Control
        Me.Label11.Location = New System.Drawing.Point(645, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 30)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "CAN Bus speed"
        '
        'DebLBL1
        '
        Me.DebLBL1.AutoSize = True
        Me.DebLBL1.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebLBL1.ForeColor = System.Drawing.SystemColors.Control
        Me.DebLBL1.Location = New System.Drawing.Point(551, 80)
        Me.DebLBL1.Name = "DebLBL1"
        Me.DebLBL1.Size = New System.Drawing.Size(182, 30)
        Me.DebLBL1.TabIndex = 6
        Me.DebLBL1.Text = "connection status:"
        Me.DebLBL1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1108, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(158, 56)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'DebugEnableText
        '
        Me.DebugEnableText.AutoSize = True
        Me.DebugEnableText.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.DebugEnableText.ForeColor = System.Drawing.SystemColors.Control
        Me.DebugEnableText.Location = New System.Drawing.Point(9, 77)
        Me.DebugEnableText.Name = "DebugEnableText"
        Me.DebugEnableText.Size = New System.Drawing.Size(155, 30)
        Me.DebugEnableText.TabIndex = 5
        Me.DebugEnableText.Text = "Debug enabled"
        Me.DebugEnableText.Visible = False
        '
        'ReadTimer
        '
        Me.ReadTimer.Interval = 1
        '
        'FenmeTo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1281, 697)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DebTXT3)
        Me.Controls.Add(Me.DebLBL1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DebTXT2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DebLBL3)
        Me.Controls.Add(Me.DebugEnableText)
        Me.Controls.Add(Me.DebTXT4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DebLBL4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DebLBL2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.DebTXT1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FenmeTo"
        Me.Text = "FenmeTo"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabBlank.ResumeLayout(False)
        Me.TabBlank.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEGT.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownCANID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ConnectionTimer As Timer
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabBlank As TabPage
    Friend WithEvents TabEGT As TabPage
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TabRPM As TabPage
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents TextEGT4 As TextBox
    Friend WithEvents TextEGT3 As TextBox
    Friend WithEvents TextEGT2 As TextBox
    Friend WithEvents TextEGT1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents NumericUpDownCANID As NumericUpDown
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ReadTimer As Timer
    Friend WithEvents ButtonSend As Button
    Friend WithEvents ButtonReset As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DebugToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DebugEnableText As Label
    Friend WithEvents DebLBL1 As Label
    Friend WithEvents DebLBL2 As Label
    Friend WithEvents DebLBL3 As Label
    Friend WithEvents DebTXT3 As Label
    Friend WithEvents DebTXT2 As Label
    Friend WithEvents DebTXT1 As Label
    Friend WithEvents DebTXT4 As Label
    Friend WithEvents DebLBL4 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents CurrentFilterValue As Label
    Friend WithEvents CurrentUpdateSpeed As Label
    Friend WithEvents CurrentID As Label
    Friend WithEvents CurrentIDType As Label
    Friend WithEvents CurrentSpeed As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TabSelectionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabBlankToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabEGTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabRPMToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents ComboBoxOffset As ComboBox
    Friend WithEvents ComboBoxTemp As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CurrentTemp As Label
    Friend WithEvents CurrentOffset As Label
End Class
