<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtValue = New System.Windows.Forms.TextBox()
        Me.trackBarValue = New System.Windows.Forms.TrackBar()
        Me.txtRedZone = New System.Windows.Forms.TextBox()
        Me.TrackBarRedZone = New System.Windows.Forms.TrackBar()
        Me.txtRange = New System.Windows.Forms.TextBox()
        Me.TrackBarRange = New System.Windows.Forms.TrackBar()
        Me.txtSweep = New System.Windows.Forms.TextBox()
        Me.TrackBarSweep = New System.Windows.Forms.TrackBar()
        Me.txtRangeOffset = New System.Windows.Forms.TextBox()
        Me.TrackBarRangeOffset = New System.Windows.Forms.TrackBar()
        Me.txtSweepOffset = New System.Windows.Forms.TextBox()
        Me.TrackBarSweepOffset = New System.Windows.Forms.TrackBar()
        Me.lstPointerEndCap = New System.Windows.Forms.ListBox()
        Me.cmdFont = New System.Windows.Forms.Button()
        Me.cmdTickFont = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.txtPropGet = New System.Windows.Forms.TextBox()
        Me.txtControlText = New System.Windows.Forms.TextBox()
        Me.lblGauge2 = New System.Windows.Forms.Label()
        Me.cmdForecolor = New System.Windows.Forms.Button()
        Me.cmdRedzone = New System.Windows.Forms.Button()
        Me.cmdPointer = New System.Windows.Forms.Button()
        Me.cmdTicks = New System.Windows.Forms.Button()
        Me.cmdBackColor = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.nudTextTop = New System.Windows.Forms.NumericUpDown()
        Me.nudTickAngle = New System.Windows.Forms.NumericUpDown()
        Me.nudSubTicks = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudcenterSize = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudTickStart = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudTickEnd = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudTickWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudPointerStart = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudPointerEnd = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudPointerWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudSubTickSize = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdBitmap = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nudXoffs = New System.Windows.Forms.NumericUpDown()
        Me.nudYoffs = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudTickScale = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lstClipMode = New System.Windows.Forms.ListBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lstSizeMode = New System.Windows.Forms.ListBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudClipBorder = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmdBorderColor = New System.Windows.Forms.Button()
        Me.nudBorderWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ArcGauge2 = New SELRETIX.ArcGauge.ArcGauge()
        Me.ArcGauge1 = New SELRETIX.ArcGauge.ArcGauge()
        Me.chkTickScale = New System.Windows.Forms.CheckBox()
        Me.chkTransparent = New System.Windows.Forms.CheckBox()
        Me.ChkSweepMode = New System.Windows.Forms.CheckBox()
        Me.chkShowInner = New System.Windows.Forms.CheckBox()
        Me.chkAutoOffset = New System.Windows.Forms.CheckBox()
        Me.chkAutoRedZone = New System.Windows.Forms.CheckBox()
        Me.chkRMarker = New System.Windows.Forms.CheckBox()
        Me.chkTextValue = New System.Windows.Forms.CheckBox()
        CType(Me.trackBarValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarRedZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSweep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarRangeOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSweepOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTextTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTicks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudcenterSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPointerStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPointerEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPointerWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTickSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudXoffs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYoffs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudClipBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBorderWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 363)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Property Read"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(365, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "&Range"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(466, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Red &Zone"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(365, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "&Sweep"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(574, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Tick An&gle"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(365, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "&Value"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(576, 289)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Text Top"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(466, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "&Offset"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(647, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "Pointer Style"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(466, 139)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "O&ffset"
        '
        'TxtValue
        '
        Me.TxtValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtValue.Location = New System.Drawing.Point(402, 3)
        Me.TxtValue.Name = "TxtValue"
        Me.TxtValue.ReadOnly = True
        Me.TxtValue.Size = New System.Drawing.Size(51, 20)
        Me.TxtValue.TabIndex = 2
        Me.TxtValue.TabStop = False
        '
        'trackBarValue
        '
        Me.trackBarValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trackBarValue.LargeChange = 100
        Me.trackBarValue.Location = New System.Drawing.Point(368, 21)
        Me.trackBarValue.Maximum = 500
        Me.trackBarValue.Minimum = -50
        Me.trackBarValue.Name = "trackBarValue"
        Me.trackBarValue.Size = New System.Drawing.Size(91, 45)
        Me.trackBarValue.TabIndex = 1
        Me.trackBarValue.TickFrequency = 100
        Me.trackBarValue.Value = 1
        '
        'txtRedZone
        '
        Me.txtRedZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRedZone.Location = New System.Drawing.Point(525, 6)
        Me.txtRedZone.Name = "txtRedZone"
        Me.txtRedZone.ReadOnly = True
        Me.txtRedZone.Size = New System.Drawing.Size(39, 20)
        Me.txtRedZone.TabIndex = 5
        Me.txtRedZone.TabStop = False
        '
        'TrackBarRedZone
        '
        Me.TrackBarRedZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarRedZone.LargeChange = 10
        Me.TrackBarRedZone.Location = New System.Drawing.Point(466, 21)
        Me.TrackBarRedZone.Maximum = 500
        Me.TrackBarRedZone.Minimum = -100
        Me.TrackBarRedZone.Name = "TrackBarRedZone"
        Me.TrackBarRedZone.Size = New System.Drawing.Size(96, 45)
        Me.TrackBarRedZone.TabIndex = 4
        Me.TrackBarRedZone.TickFrequency = 100
        Me.TrackBarRedZone.Value = 200
        '
        'txtRange
        '
        Me.txtRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRange.Location = New System.Drawing.Point(409, 66)
        Me.txtRange.Name = "txtRange"
        Me.txtRange.ReadOnly = True
        Me.txtRange.Size = New System.Drawing.Size(51, 20)
        Me.txtRange.TabIndex = 8
        Me.txtRange.TabStop = False
        '
        'TrackBarRange
        '
        Me.TrackBarRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarRange.LargeChange = 100
        Me.TrackBarRange.Location = New System.Drawing.Point(368, 92)
        Me.TrackBarRange.Maximum = 1000
        Me.TrackBarRange.Minimum = -100
        Me.TrackBarRange.Name = "TrackBarRange"
        Me.TrackBarRange.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarRange.TabIndex = 7
        Me.TrackBarRange.TickFrequency = 100
        Me.TrackBarRange.Value = 350
        '
        'txtSweep
        '
        Me.txtSweep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSweep.Location = New System.Drawing.Point(414, 132)
        Me.txtSweep.Name = "txtSweep"
        Me.txtSweep.ReadOnly = True
        Me.txtSweep.Size = New System.Drawing.Size(51, 20)
        Me.txtSweep.TabIndex = 14
        Me.txtSweep.TabStop = False
        '
        'TrackBarSweep
        '
        Me.TrackBarSweep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarSweep.LargeChange = 10
        Me.TrackBarSweep.Location = New System.Drawing.Point(368, 158)
        Me.TrackBarSweep.Maximum = 600
        Me.TrackBarSweep.Name = "TrackBarSweep"
        Me.TrackBarSweep.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarSweep.TabIndex = 13
        Me.TrackBarSweep.TickFrequency = 80
        Me.TrackBarSweep.Value = 260
        '
        'txtRangeOffset
        '
        Me.txtRangeOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRangeOffset.Location = New System.Drawing.Point(507, 66)
        Me.txtRangeOffset.Name = "txtRangeOffset"
        Me.txtRangeOffset.ReadOnly = True
        Me.txtRangeOffset.Size = New System.Drawing.Size(57, 20)
        Me.txtRangeOffset.TabIndex = 11
        Me.txtRangeOffset.TabStop = False
        '
        'TrackBarRangeOffset
        '
        Me.TrackBarRangeOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarRangeOffset.LargeChange = 10
        Me.TrackBarRangeOffset.Location = New System.Drawing.Point(466, 91)
        Me.TrackBarRangeOffset.Maximum = 100
        Me.TrackBarRangeOffset.Minimum = -100
        Me.TrackBarRangeOffset.Name = "TrackBarRangeOffset"
        Me.TrackBarRangeOffset.Size = New System.Drawing.Size(96, 45)
        Me.TrackBarRangeOffset.TabIndex = 10
        Me.TrackBarRangeOffset.TickFrequency = 50
        Me.TrackBarRangeOffset.Value = 1
        '
        'txtSweepOffset
        '
        Me.txtSweepOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSweepOffset.Location = New System.Drawing.Point(507, 132)
        Me.txtSweepOffset.Name = "txtSweepOffset"
        Me.txtSweepOffset.ReadOnly = True
        Me.txtSweepOffset.Size = New System.Drawing.Size(57, 20)
        Me.txtSweepOffset.TabIndex = 17
        Me.txtSweepOffset.TabStop = False
        '
        'TrackBarSweepOffset
        '
        Me.TrackBarSweepOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarSweepOffset.LargeChange = 10
        Me.TrackBarSweepOffset.Location = New System.Drawing.Point(466, 155)
        Me.TrackBarSweepOffset.Maximum = 200
        Me.TrackBarSweepOffset.Minimum = -200
        Me.TrackBarSweepOffset.Name = "TrackBarSweepOffset"
        Me.TrackBarSweepOffset.Size = New System.Drawing.Size(96, 45)
        Me.TrackBarSweepOffset.TabIndex = 16
        Me.TrackBarSweepOffset.TickFrequency = 80
        Me.TrackBarSweepOffset.Value = 100
        '
        'lstPointerEndCap
        '
        Me.lstPointerEndCap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPointerEndCap.FormattingEnabled = True
        Me.lstPointerEndCap.Location = New System.Drawing.Point(646, 170)
        Me.lstPointerEndCap.Name = "lstPointerEndCap"
        Me.lstPointerEndCap.Size = New System.Drawing.Size(122, 147)
        Me.lstPointerEndCap.TabIndex = 56
        '
        'cmdFont
        '
        Me.cmdFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFont.Location = New System.Drawing.Point(787, 225)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(69, 29)
        Me.cmdFont.TabIndex = 51
        Me.cmdFont.Text = "Text Font"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'cmdTickFont
        '
        Me.cmdTickFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTickFont.Location = New System.Drawing.Point(787, 260)
        Me.cmdTickFont.Name = "cmdTickFont"
        Me.cmdTickFont.Size = New System.Drawing.Size(69, 29)
        Me.cmdTickFont.TabIndex = 52
        Me.cmdTickFont.Text = "TickFont"
        Me.cmdTickFont.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        '
        'txtPropGet
        '
        Me.txtPropGet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPropGet.Location = New System.Drawing.Point(99, 360)
        Me.txtPropGet.Name = "txtPropGet"
        Me.txtPropGet.ReadOnly = True
        Me.txtPropGet.Size = New System.Drawing.Size(228, 20)
        Me.txtPropGet.TabIndex = 30
        '
        'txtControlText
        '
        Me.txtControlText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtControlText.Location = New System.Drawing.Point(462, 360)
        Me.txtControlText.Name = "txtControlText"
        Me.txtControlText.Size = New System.Drawing.Size(169, 20)
        Me.txtControlText.TabIndex = 61
        Me.txtControlText.Text = "Test"
        '
        'lblGauge2
        '
        Me.lblGauge2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGauge2.BackColor = System.Drawing.Color.Transparent
        Me.lblGauge2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGauge2.ForeColor = System.Drawing.Color.White
        Me.lblGauge2.Location = New System.Drawing.Point(145, 148)
        Me.lblGauge2.Name = "lblGauge2"
        Me.lblGauge2.Size = New System.Drawing.Size(59, 32)
        Me.lblGauge2.TabIndex = 64
        Me.lblGauge2.Text = "0 m"
        Me.lblGauge2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGauge2.Visible = False
        '
        'cmdForecolor
        '
        Me.cmdForecolor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdForecolor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdForecolor.FlatAppearance.BorderSize = 2
        Me.cmdForecolor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdForecolor.Location = New System.Drawing.Point(567, 6)
        Me.cmdForecolor.Name = "cmdForecolor"
        Me.cmdForecolor.Size = New System.Drawing.Size(68, 23)
        Me.cmdForecolor.TabIndex = 18
        Me.cmdForecolor.Text = "ForeColor"
        Me.cmdForecolor.UseVisualStyleBackColor = True
        '
        'cmdRedzone
        '
        Me.cmdRedzone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRedzone.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdRedzone.FlatAppearance.BorderSize = 2
        Me.cmdRedzone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRedzone.Location = New System.Drawing.Point(567, 90)
        Me.cmdRedzone.Name = "cmdRedzone"
        Me.cmdRedzone.Size = New System.Drawing.Size(68, 23)
        Me.cmdRedzone.TabIndex = 19
        Me.cmdRedzone.Text = "RedZone"
        Me.cmdRedzone.UseVisualStyleBackColor = True
        '
        'cmdPointer
        '
        Me.cmdPointer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPointer.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdPointer.FlatAppearance.BorderSize = 2
        Me.cmdPointer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPointer.Location = New System.Drawing.Point(567, 118)
        Me.cmdPointer.Name = "cmdPointer"
        Me.cmdPointer.Size = New System.Drawing.Size(68, 23)
        Me.cmdPointer.TabIndex = 20
        Me.cmdPointer.Text = "Pointer"
        Me.cmdPointer.UseVisualStyleBackColor = True
        '
        'cmdTicks
        '
        Me.cmdTicks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTicks.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdTicks.FlatAppearance.BorderSize = 2
        Me.cmdTicks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTicks.Location = New System.Drawing.Point(567, 146)
        Me.cmdTicks.Name = "cmdTicks"
        Me.cmdTicks.Size = New System.Drawing.Size(68, 23)
        Me.cmdTicks.TabIndex = 21
        Me.cmdTicks.Text = "TickMarks"
        Me.cmdTicks.UseVisualStyleBackColor = True
        '
        'cmdBackColor
        '
        Me.cmdBackColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBackColor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdBackColor.FlatAppearance.BorderSize = 2
        Me.cmdBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBackColor.Location = New System.Drawing.Point(567, 34)
        Me.cmdBackColor.Name = "cmdBackColor"
        Me.cmdBackColor.Size = New System.Drawing.Size(68, 23)
        Me.cmdBackColor.TabIndex = 22
        Me.cmdBackColor.Text = "BackColor"
        Me.cmdBackColor.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'nudTextTop
        '
        Me.nudTextTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTextTop.Location = New System.Drawing.Point(580, 305)
        Me.nudTextTop.Name = "nudTextTop"
        Me.nudTextTop.Size = New System.Drawing.Size(56, 20)
        Me.nudTextTop.TabIndex = 44
        '
        'nudTickAngle
        '
        Me.nudTickAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTickAngle.Location = New System.Drawing.Point(580, 258)
        Me.nudTickAngle.Name = "nudTickAngle"
        Me.nudTickAngle.Size = New System.Drawing.Size(56, 20)
        Me.nudTickAngle.TabIndex = 38
        '
        'nudSubTicks
        '
        Me.nudSubTicks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudSubTicks.Location = New System.Drawing.Point(368, 305)
        Me.nudSubTicks.Name = "nudSubTicks"
        Me.nudSubTicks.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTicks.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(365, 289)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Sub-Ticks"
        '
        'nudcenterSize
        '
        Me.nudcenterSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudcenterSize.Location = New System.Drawing.Point(580, 216)
        Me.nudcenterSize.Name = "nudcenterSize"
        Me.nudcenterSize.Size = New System.Drawing.Size(56, 20)
        Me.nudcenterSize.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(574, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "&Center Size"
        '
        'nudTickStart
        '
        Me.nudTickStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTickStart.Location = New System.Drawing.Point(368, 258)
        Me.nudTickStart.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudTickStart.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudTickStart.Name = "nudTickStart"
        Me.nudTickStart.Size = New System.Drawing.Size(56, 20)
        Me.nudTickStart.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(365, 241)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "&Tick Start"
        '
        'nudTickEnd
        '
        Me.nudTickEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTickEnd.Location = New System.Drawing.Point(437, 258)
        Me.nudTickEnd.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudTickEnd.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudTickEnd.Name = "nudTickEnd"
        Me.nudTickEnd.Size = New System.Drawing.Size(62, 20)
        Me.nudTickEnd.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(441, 241)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Tick E&nd"
        '
        'nudTickWidth
        '
        Me.nudTickWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTickWidth.Location = New System.Drawing.Point(505, 258)
        Me.nudTickWidth.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudTickWidth.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudTickWidth.Name = "nudTickWidth"
        Me.nudTickWidth.Size = New System.Drawing.Size(63, 20)
        Me.nudTickWidth.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(505, 241)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Tick W&idth"
        '
        'nudPointerStart
        '
        Me.nudPointerStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudPointerStart.Location = New System.Drawing.Point(368, 216)
        Me.nudPointerStart.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudPointerStart.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPointerStart.Name = "nudPointerStart"
        Me.nudPointerStart.Size = New System.Drawing.Size(56, 20)
        Me.nudPointerStart.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(365, 199)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "&Pointer Start"
        '
        'nudPointerEnd
        '
        Me.nudPointerEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudPointerEnd.Location = New System.Drawing.Point(437, 216)
        Me.nudPointerEnd.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudPointerEnd.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPointerEnd.Name = "nudPointerEnd"
        Me.nudPointerEnd.Size = New System.Drawing.Size(62, 20)
        Me.nudPointerEnd.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(441, 199)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Pointer &End"
        '
        'nudPointerWidth
        '
        Me.nudPointerWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudPointerWidth.Location = New System.Drawing.Point(505, 216)
        Me.nudPointerWidth.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudPointerWidth.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPointerWidth.Name = "nudPointerWidth"
        Me.nudPointerWidth.Size = New System.Drawing.Size(63, 20)
        Me.nudPointerWidth.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(509, 199)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Ptr &Width"
        '
        'nudSubTickSize
        '
        Me.nudSubTickSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudSubTickSize.Location = New System.Drawing.Point(437, 305)
        Me.nudSubTickSize.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudSubTickSize.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.nudSubTickSize.Name = "nudSubTickSize"
        Me.nudSubTickSize.Size = New System.Drawing.Size(62, 20)
        Me.nudSubTickSize.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(438, 289)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "S-Tick Size"
        '
        'cmdBitmap
        '
        Me.cmdBitmap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBitmap.Location = New System.Drawing.Point(787, 293)
        Me.cmdBitmap.Name = "cmdBitmap"
        Me.cmdBitmap.Size = New System.Drawing.Size(73, 29)
        Me.cmdBitmap.TabIndex = 53
        Me.cmdBitmap.Text = "Pntr Image"
        Me.cmdBitmap.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(787, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 29)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Back Image"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'nudXoffs
        '
        Me.nudXoffs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudXoffs.Location = New System.Drawing.Point(505, 331)
        Me.nudXoffs.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudXoffs.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudXoffs.Name = "nudXoffs"
        Me.nudXoffs.Size = New System.Drawing.Size(55, 20)
        Me.nudXoffs.TabIndex = 58
        '
        'nudYoffs
        '
        Me.nudYoffs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudYoffs.Location = New System.Drawing.Point(580, 331)
        Me.nudYoffs.Maximum = New Decimal(New Integer() {101, 0, 0, 0})
        Me.nudYoffs.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudYoffs.Name = "nudYoffs"
        Me.nudYoffs.Size = New System.Drawing.Size(56, 20)
        Me.nudYoffs.TabIndex = 59
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(413, 333)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "Gauge Offset"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(486, 333)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "X"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(562, 333)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "Y"
        '
        'nudTickScale
        '
        Me.nudTickScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTickScale.Location = New System.Drawing.Point(505, 305)
        Me.nudTickScale.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTickScale.Minimum = New Decimal(New Integer() {3, 0, 0, -2147483648})
        Me.nudTickScale.Name = "nudTickScale"
        Me.nudTickScale.Size = New System.Drawing.Size(63, 20)
        Me.nudTickScale.TabIndex = 69
        Me.nudTickScale.ThousandsSeparator = True
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(506, 289)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 13)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "Tick Scale"
        '
        'lstClipMode
        '
        Me.lstClipMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstClipMode.FormattingEnabled = True
        Me.lstClipMode.Location = New System.Drawing.Point(774, 126)
        Me.lstClipMode.Name = "lstClipMode"
        Me.lstClipMode.Size = New System.Drawing.Size(103, 95)
        Me.lstClipMode.TabIndex = 71
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(775, 109)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 13)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "Clip Mode"
        '
        'lstSizeMode
        '
        Me.lstSizeMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSizeMode.FormattingEnabled = True
        Me.lstSizeMode.Location = New System.Drawing.Point(774, 21)
        Me.lstSizeMode.Name = "lstSizeMode"
        Me.lstSizeMode.Size = New System.Drawing.Size(103, 82)
        Me.lstSizeMode.TabIndex = 73
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(775, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 13)
        Me.Label25.TabIndex = 72
        Me.Label25.Text = "Size Mode"
        '
        'nudClipBorder
        '
        Me.nudClipBorder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudClipBorder.Location = New System.Drawing.Point(650, 342)
        Me.nudClipBorder.Name = "nudClipBorder"
        Me.nudClipBorder.Size = New System.Drawing.Size(56, 20)
        Me.nudClipBorder.TabIndex = 75
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(644, 325)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 13)
        Me.Label26.TabIndex = 74
        Me.Label26.Text = "Clip Border"
        '
        'cmdBorderColor
        '
        Me.cmdBorderColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBorderColor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdBorderColor.FlatAppearance.BorderSize = 2
        Me.cmdBorderColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBorderColor.Location = New System.Drawing.Point(567, 62)
        Me.cmdBorderColor.Name = "cmdBorderColor"
        Me.cmdBorderColor.Size = New System.Drawing.Size(68, 23)
        Me.cmdBorderColor.TabIndex = 76
        Me.cmdBorderColor.Text = "Border"
        Me.cmdBorderColor.UseVisualStyleBackColor = True
        '
        'nudBorderWidth
        '
        Me.nudBorderWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudBorderWidth.Location = New System.Drawing.Point(719, 342)
        Me.nudBorderWidth.Name = "nudBorderWidth"
        Me.nudBorderWidth.Size = New System.Drawing.Size(56, 20)
        Me.nudBorderWidth.TabIndex = 78
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(713, 325)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 77
        Me.Label27.Text = "Border Width"
        '
        'ArcGauge2
        '
        Me.ArcGauge2.BackColor = System.Drawing.Color.Black
        Me.ArcGauge2.BorderColor = System.Drawing.Color.IndianRed
        Me.ArcGauge2.BorderWidth = 4
        Me.ArcGauge2.ClipMode = SELRETIX.ArcGauge.ArcGauge.GaugeClipMode.Circle
        Me.ArcGauge2.ForeColor = System.Drawing.Color.White
        Me.ArcGauge2.Location = New System.Drawing.Point(107, 107)
        Me.ArcGauge2.Name = "ArcGauge2"
        Me.ArcGauge2.PointerBitmap = CType(resources.GetObject("ArcGauge2.PointerBitmap"), System.Drawing.Bitmap)
        Me.ArcGauge2.PointerEnd = 60
        Me.ArcGauge2.PointerWidth = 5
        Me.ArcGauge2.Range = 20.0!
        Me.ArcGauge2.RedZone = 18.0!
        Me.ArcGauge2.Size = New System.Drawing.Size(147, 143)
        Me.ArcGauge2.SizeMode = SELRETIX.ArcGauge.ArcGauge.GaugeSizeMode.Larger
        Me.ArcGauge2.SubTickSize = 50
        Me.ArcGauge2.Sweep = 270.0!
        Me.ArcGauge2.TabIndex = 80
        Me.ArcGauge2.TickMarks = 27.0!
        Me.ArcGauge2.TickTextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArcGauge2.Visible = False
        '
        'ArcGauge1
        '
        Me.ArcGauge1.BackColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.BACKCOLR
        Me.ArcGauge1.BorderColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.BRDRCOLR
        Me.ArcGauge1.BorderWidth = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.BRDRWIDE
        Me.ArcGauge1.CenterSize = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.CNTRSIZE
        Me.ArcGauge1.ClipBorder = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.CLIPBRDR
        Me.ArcGauge1.ClipMode = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.CLIPMODE
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "BACKCOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("BorderColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "BRDRCOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("BorderWidth", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "BRDRWIDE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("CenterSize", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "CNTRSIZE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("ClipBorder", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "CLIPBRDR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("ClipMode", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "CLIPMODE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("Font", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TEXTFONT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "FORECOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("GaugeOffset", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "GAUGEOFF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRCOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerEnd", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRENDS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerEndCap", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRTYPE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerStart", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRSTRT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerWidth", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRWIDE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("Range", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "RANGE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("RangeOffset", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "RANGEOFF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("RedZone", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "REDZONE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("RedZoneColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "REDZCOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("RedZoneMarker", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "REDZONEM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("SizeMode", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SIZEMODE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("SubTicks", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SUBTICKS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("SubTickSize", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SUBTSIZE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("Sweep", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SWEEP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("SweepOffset", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SWEEPOFF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TextValue", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TXTVALUE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickColor", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKCOLR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickEnd", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKENDS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickMarks", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKMARK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickScale", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICSCALE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickStart", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKSTRT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickTextFont", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKFONT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickTextTop", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKTTOP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("TickWidth", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TICKWIDE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.DataBindings.Add(New System.Windows.Forms.Binding("PointerStyle", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "PNTRSTYL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ArcGauge1.Font = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TEXTFONT
        Me.ArcGauge1.ForeColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.FORECOLR
        Me.ArcGauge1.GaugeOffset = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.GAUGEOFF
        Me.ArcGauge1.Location = New System.Drawing.Point(4, 4)
        Me.ArcGauge1.Name = "ArcGauge1"
        Me.ArcGauge1.PointerBitmap = CType(resources.GetObject("ArcGauge1.PointerBitmap"), System.Drawing.Bitmap)
        Me.ArcGauge1.PointerColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRCOLR
        Me.ArcGauge1.PointerEnd = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRENDS
        Me.ArcGauge1.PointerEndCap = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRTYPE
        Me.ArcGauge1.PointerStart = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRSTRT
        Me.ArcGauge1.PointerStyle = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRSTYL
        Me.ArcGauge1.PointerWidth = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.PNTRWIDE
        Me.ArcGauge1.Range = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.RANGE
        Me.ArcGauge1.RangeOffset = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.RANGEOFF
        Me.ArcGauge1.RedZone = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.REDZONE
        Me.ArcGauge1.RedZoneColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.REDZCOLR
        Me.ArcGauge1.RedZoneMarker = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.REDZONEM
        Me.ArcGauge1.Size = New System.Drawing.Size(350, 350)
        Me.ArcGauge1.SizeMode = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SIZEMODE
        Me.ArcGauge1.SubTicks = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SUBTICKS
        Me.ArcGauge1.SubTickSize = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SUBTSIZE
        Me.ArcGauge1.Sweep = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SWEEP
        Me.ArcGauge1.SweepOffset = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SWEEPOFF
        Me.ArcGauge1.TabIndex = 79
        Me.ArcGauge1.Text = "ArcGauge1"
        Me.ArcGauge1.TextValue = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TXTVALUE
        Me.ArcGauge1.TickColor = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKCOLR
        Me.ArcGauge1.TickEnd = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKENDS
        Me.ArcGauge1.TickMarks = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKMARK
        Me.ArcGauge1.TickScale = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICSCALE
        Me.ArcGauge1.TickStart = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKSTRT
        Me.ArcGauge1.TickTextFont = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKFONT
        Me.ArcGauge1.TickTextTop = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKTTOP
        Me.ArcGauge1.TickWidth = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TICKWIDE
        '
        'chkTickScale
        '
        Me.chkTickScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTickScale.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.DynamicR
        Me.chkTickScale.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "DynamicR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkTickScale.Location = New System.Drawing.Point(646, 66)
        Me.chkTickScale.Name = "chkTickScale"
        Me.chkTickScale.Size = New System.Drawing.Size(122, 17)
        Me.chkTickScale.TabIndex = 65
        Me.chkTickScale.Text = "Dynamic Ranging"
        Me.chkTickScale.UseVisualStyleBackColor = True
        '
        'chkTransparent
        '
        Me.chkTransparent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTransparent.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.TrnsPntr
        Me.chkTransparent.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "TrnsPntr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkTransparent.Location = New System.Drawing.Point(646, 5)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(129, 17)
        Me.chkTransparent.TabIndex = 45
        Me.chkTransparent.Text = "Transparent Pointer"
        Me.chkTransparent.UseVisualStyleBackColor = True
        '
        'ChkSweepMode
        '
        Me.ChkSweepMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkSweepMode.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.SweepM
        Me.ChkSweepMode.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "SweepM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkSweepMode.Location = New System.Drawing.Point(646, 86)
        Me.ChkSweepMode.Name = "ChkSweepMode"
        Me.ChkSweepMode.Size = New System.Drawing.Size(102, 17)
        Me.ChkSweepMode.TabIndex = 49
        Me.ChkSweepMode.Text = "Sweep Mode"
        Me.ChkSweepMode.UseVisualStyleBackColor = True
        '
        'chkShowInner
        '
        Me.chkShowInner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowInner.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.ShowInnr
        Me.chkShowInner.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "ShowInnr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowInner.Location = New System.Drawing.Point(646, 126)
        Me.chkShowInner.Name = "chkShowInner"
        Me.chkShowInner.Size = New System.Drawing.Size(91, 17)
        Me.chkShowInner.TabIndex = 48
        Me.chkShowInner.Text = "Show Inner"
        Me.chkShowInner.UseVisualStyleBackColor = True
        '
        'chkAutoOffset
        '
        Me.chkAutoOffset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutoOffset.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.FixdPntr
        Me.chkAutoOffset.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "FixdPntr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoOffset.Location = New System.Drawing.Point(646, 45)
        Me.chkAutoOffset.Name = "chkAutoOffset"
        Me.chkAutoOffset.Size = New System.Drawing.Size(129, 17)
        Me.chkAutoOffset.TabIndex = 47
        Me.chkAutoOffset.Text = "Fixed Pointer"
        Me.chkAutoOffset.UseVisualStyleBackColor = True
        '
        'chkAutoRedZone
        '
        Me.chkAutoRedZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutoRedZone.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.MvRdZone
        Me.chkAutoRedZone.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "MvRdZone", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkAutoRedZone.Location = New System.Drawing.Point(646, 25)
        Me.chkAutoRedZone.Name = "chkAutoRedZone"
        Me.chkAutoRedZone.Size = New System.Drawing.Size(122, 18)
        Me.chkAutoRedZone.TabIndex = 46
        Me.chkAutoRedZone.Text = "Moving Red Zone"
        Me.chkAutoRedZone.UseVisualStyleBackColor = True
        '
        'chkRMarker
        '
        Me.chkRMarker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRMarker.AutoSize = True
        Me.chkRMarker.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.ZoneWarn
        Me.chkRMarker.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "ZoneWarn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRMarker.Location = New System.Drawing.Point(646, 106)
        Me.chkRMarker.Name = "chkRMarker"
        Me.chkRMarker.Size = New System.Drawing.Size(94, 17)
        Me.chkRMarker.TabIndex = 50
        Me.chkRMarker.Text = "Zone Warning"
        Me.chkRMarker.UseVisualStyleBackColor = True
        '
        'chkTextValue
        '
        Me.chkTextValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTextValue.AutoSize = True
        Me.chkTextValue.CheckState = Global.SELRETIX.ArcGaugeTest.My.MySettings.Default.ValuText
        Me.chkTextValue.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Global.SELRETIX.ArcGaugeTest.My.MySettings.Default, "ValuText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkTextValue.Location = New System.Drawing.Point(365, 362)
        Me.chkTextValue.Name = "chkTextValue"
        Me.chkTextValue.Size = New System.Drawing.Size(91, 17)
        Me.chkTextValue.TabIndex = 60
        Me.chkTextValue.Text = "Value as Text"
        Me.chkTextValue.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(883, 390)
        Me.Controls.Add(Me.ArcGauge2)
        Me.Controls.Add(Me.ArcGauge1)
        Me.Controls.Add(Me.nudBorderWidth)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.cmdBorderColor)
        Me.Controls.Add(Me.nudClipBorder)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lstSizeMode)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lstClipMode)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.nudTickScale)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmdFont)
        Me.Controls.Add(Me.chkTickScale)
        Me.Controls.Add(Me.txtControlText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.nudYoffs)
        Me.Controls.Add(Me.nudXoffs)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdBitmap)
        Me.Controls.Add(Me.chkTransparent)
        Me.Controls.Add(Me.ChkSweepMode)
        Me.Controls.Add(Me.chkShowInner)
        Me.Controls.Add(Me.chkAutoOffset)
        Me.Controls.Add(Me.chkAutoRedZone)
        Me.Controls.Add(Me.chkRMarker)
        Me.Controls.Add(Me.nudSubTickSize)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.nudPointerWidth)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.nudPointerEnd)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.nudPointerStart)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.nudTickWidth)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.nudTickEnd)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.nudTickStart)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nudcenterSize)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.nudSubTicks)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.nudTickAngle)
        Me.Controls.Add(Me.nudTextTop)
        Me.Controls.Add(Me.cmdBackColor)
        Me.Controls.Add(Me.cmdTicks)
        Me.Controls.Add(Me.cmdPointer)
        Me.Controls.Add(Me.cmdRedzone)
        Me.Controls.Add(Me.cmdForecolor)
        Me.Controls.Add(Me.cmdTickFont)
        Me.Controls.Add(Me.chkTextValue)
        Me.Controls.Add(Me.lstPointerEndCap)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtSweepOffset)
        Me.Controls.Add(Me.TrackBarSweepOffset)
        Me.Controls.Add(Me.TxtValue)
        Me.Controls.Add(Me.trackBarValue)
        Me.Controls.Add(Me.txtRedZone)
        Me.Controls.Add(Me.TrackBarRedZone)
        Me.Controls.Add(Me.txtRange)
        Me.Controls.Add(Me.TrackBarRange)
        Me.Controls.Add(Me.txtRangeOffset)
        Me.Controls.Add(Me.TrackBarRangeOffset)
        Me.Controls.Add(Me.txtSweep)
        Me.Controls.Add(Me.TrackBarSweep)
        Me.Controls.Add(Me.txtPropGet)
        Me.Controls.Add(Me.lblGauge2)
        Me.Name = "Form1"
        CType(Me.trackBarValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarRedZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSweep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarRangeOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSweepOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTextTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTicks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudcenterSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPointerStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPointerEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPointerWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTickSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudXoffs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYoffs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudClipBorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBorderWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkRMarker As System.Windows.Forms.CheckBox
    Friend WithEvents chkTextValue As System.Windows.Forms.CheckBox
    Private Label1 As System.Windows.Forms.Label
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private Label6 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label11 As System.Windows.Forms.Label
    Private Label16 As System.Windows.Forms.Label
    Private Label17 As System.Windows.Forms.Label
    Friend WithEvents trackBarValue As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarRedZone As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarRange As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSweep As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarRangeOffset As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarSweepOffset As System.Windows.Forms.TrackBar
    Private txtRange As System.Windows.Forms.TextBox
    Friend WithEvents txtControlText As System.Windows.Forms.TextBox
    Private txtSweep As System.Windows.Forms.TextBox
    Private txtPropGet As System.Windows.Forms.TextBox
    Private txtRangeOffset As System.Windows.Forms.TextBox
    Private txtRedZone As System.Windows.Forms.TextBox
    Private TxtValue As System.Windows.Forms.TextBox
    Private txtSweepOffset As System.Windows.Forms.TextBox
    Private WithEvents lstPointerEndCap As System.Windows.Forms.ListBox
    Private WithEvents chkAutoOffset As System.Windows.Forms.CheckBox
    Private WithEvents chkAutoRedZone As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTickFont As System.Windows.Forms.Button
    Private WithEvents cmdFont As System.Windows.Forms.Button
    Private WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Private WithEvents chkTransparent As System.Windows.Forms.CheckBox
    Private WithEvents chkShowInner As System.Windows.Forms.CheckBox
    Private lblGauge2 As System.Windows.Forms.Label
    Friend WithEvents cmdForecolor As System.Windows.Forms.Button
    Friend WithEvents cmdRedzone As System.Windows.Forms.Button
    Friend WithEvents cmdPointer As System.Windows.Forms.Button
    Friend WithEvents cmdTicks As System.Windows.Forms.Button
    Friend WithEvents cmdBackColor As System.Windows.Forms.Button
    Private WithEvents ChkSweepMode As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents nudTextTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTickAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSubTicks As System.Windows.Forms.NumericUpDown
    Private Label21 As System.Windows.Forms.Label
    Friend WithEvents nudcenterSize As System.Windows.Forms.NumericUpDown
    Private Label13 As System.Windows.Forms.Label
    Friend WithEvents nudTickStart As System.Windows.Forms.NumericUpDown
    Private Label4 As System.Windows.Forms.Label
    Friend WithEvents nudTickEnd As System.Windows.Forms.NumericUpDown
    Private Label20 As System.Windows.Forms.Label
    Friend WithEvents nudTickWidth As System.Windows.Forms.NumericUpDown
    Private Label12 As System.Windows.Forms.Label
    Friend WithEvents nudPointerStart As System.Windows.Forms.NumericUpDown
    Private Label14 As System.Windows.Forms.Label
    Friend WithEvents nudPointerEnd As System.Windows.Forms.NumericUpDown
    Private Label10 As System.Windows.Forms.Label
    Friend WithEvents nudPointerWidth As System.Windows.Forms.NumericUpDown
    Private Label15 As System.Windows.Forms.Label
    Friend WithEvents nudSubTickSize As System.Windows.Forms.NumericUpDown
    Private Label5 As System.Windows.Forms.Label
    Private WithEvents cmdBitmap As System.Windows.Forms.Button
    Private WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nudXoffs As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYoffs As System.Windows.Forms.NumericUpDown
    Private WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkTickScale As System.Windows.Forms.CheckBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudTickScale As System.Windows.Forms.NumericUpDown
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents lstClipMode As System.Windows.Forms.ListBox
    Private WithEvents Label24 As System.Windows.Forms.Label
    Private WithEvents lstSizeMode As System.Windows.Forms.ListBox
    Private WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents nudClipBorder As System.Windows.Forms.NumericUpDown
    Private WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmdBorderColor As System.Windows.Forms.Button
    Friend WithEvents nudBorderWidth As System.Windows.Forms.NumericUpDown
    Private WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ArcGauge1 As SELRETIX.ArcGauge.ArcGauge
    Friend WithEvents ArcGauge2 As SELRETIX.ArcGauge.ArcGauge
End Class
