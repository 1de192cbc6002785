Imports SELRETIX.ArcGauge

Namespace My

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' One shared instance, wrapped by SettingsBase.Synchronized so that reads and writes through
    ''' the indexer are locked. All access through Default goes through this wrapper, and a
    ''' separately constructed MySettings would bypass that lock.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.SettingsBase.Synchronized(New MySettings()), MySettings)

    ''' <summary>
    ''' Only the base constructor runs, and no values are read during construction; the settings
    ''' base loads them when a property is first read.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always returns the single synchronized instance created when the type is first used.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            ' The shared field is set once by its initializer and is never reassigned. Save,
            ' Reload or Reset called through Default therefore all act on the one set of values
            ' that every caller of Default reads.
            Return defaultInstance
        End Get
    End Property

    ' Pointer Properties
    '''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Line"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRSTYL() As SELRETIX.ArcGauge.ArcGauge.PointerStyleType
        Get
            ' The key string must match the property name exactly, because the settings base looks
            ' values up by the name of the property. Renaming one without the other makes the
            ' lookup fail at run time.
            Return CType(Me("PNTRSTYL"), SELRETIX.ArcGauge.ArcGauge.PointerStyleType)
        End Get
        Set(ByVal value As SELRETIX.ArcGauge.ArcGauge.PointerStyleType)
            ' Assigning through the indexer raises SettingChanging, which a handler may cancel,
            ' and then PropertyChanged. The new value reaches the user's settings file only when
            ' Save is called.
            Me("PNTRSTYL") = value
        End Set
    End Property

    ''' <summary>
    ''' Colour defaults are written as colour names and converted by the colour type converter, so
    ''' they must stay names it recognises.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Orange"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRCOLR() As Global.System.Drawing.Color
        Get
            ' The settings base takes this key's type from the property's declared type, Color.
            ' The Object it returns therefore unboxes to Color, and any default or saved text has
            ' already been converted by then.
            Return CType(Me("PNTRCOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            ' On Save the colour is written back through the colour converter. A named colour such
            ' as Orange stays a name in the file, and an unnamed colour is written as its numeric
            ' components.
            Me("PNTRCOLR") = value
        End Set
    End Property

    ''' <summary>
    ''' The defaults of 40 here and 70 in PNTRENDS equal the default gauge described in the tests,
    ''' whose pointer runs from radius 40 to radius 70. Unsaved settings and a new gauge therefore
    ''' agree.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("40"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRSTRT() As Integer
        Get
            ' Any Integer in the user file comes back as stored, because nothing in this class
            ' checks ranges.
            Return CType(Me("PNTRSTRT"), Integer)
        End Get
        Set(ByVal value As Integer)
            ' The gauge's setters apply their own limits; in the tests, for example, PointerStart
            ' turns 0 into 40. A value saved here can therefore differ from what a gauge holds
            ' after being given it.
            Me("PNTRSTRT") = value
        End Set
    End Property

    ''' <summary>
    ''' A stored 0 is kept as 0 here. The gauge's PointerEnd setter turns 0 into a value from 50 to
    ''' 79, inside the label radius of 80.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("70"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRENDS() As Integer
        Get
            Return CType(Me("PNTRENDS"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("PNTRENDS") = value
        End Set
    End Property

    ''' <summary>
    ''' Negative widths are not blocked here, and the gauge's PointerWidth also keeps -2 as set in
    ''' the tests.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("4"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRWIDE() As Integer
        Get
            Return CType(Me("PNTRWIDE"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("PNTRWIDE") = value
        End Set
    End Property

    ''' <summary>
    ''' "Flat" is parsed as a LineCap member name and must match one exactly.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Flat"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property PNTRTYPE() As Global.System.Drawing.Drawing2D.LineCap
        Get
            ' Only the LineCap member is saved, so when it is Custom the cap's shape is held in no
            ' setting here. In the tests the gauge drops its custom cap once the end cap is set
            ' back to Flat.
            Return CType(Me("PNTRTYPE"), Global.System.Drawing.Drawing2D.LineCap)
        End Get
        Set(ByVal value As Global.System.Drawing.Drawing2D.LineCap)
            Me("PNTRTYPE") = value
        End Set
    End Property

    ' Tick Mark Properties
    '''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
   Global.System.Configuration.DefaultSettingValueAttribute("Yellow"), _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
   Public Property TICKCOLR() As Global.System.Drawing.Color
        Get
            ' Yellow is the tick colour the tests look for on a default gauge, so this default
            ' matches it.
            Return CType(Me("TICKCOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("TICKCOLR") = value
        End Set
    End Property

    ''' <summary>
    ''' The default start of 100 is larger than the default end of 80 in TICKENDS, while the pointer
    ''' pair below it (40 and 70) runs the other way. Code that reads these pairs cannot assume
    ''' start is below end.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("100"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TICKSTRT() As Integer
        Get
            ' A value above 100 is stored as given, although the gauge caps TickStart at 100 and
            ' turns 150 into 100 in the tests.
            Return CType(Me("TICKSTRT"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TICKSTRT") = value
        End Set
    End Property

    ''' <summary>
    ''' The default of 80 sits 20 below TICKSTRT's default of 100, which matches ticks drawn from
    ''' radius 100 to 80 on the default gauge. The gauge's TickEnd raises 0 to 10 and caps 150 at
    ''' 100, while this setting keeps either as stored.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("80"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Public Property TICKENDS() As Integer
        Get
            Return CType(Me("TICKENDS"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TICKENDS") = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other tick settings this one is Single, so the default "26" is converted to a
    ''' Single and fractional values can be saved.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("26"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TICKMARK() As Single
        Get
            ' 26 equals the default gauge's tick spacing in the tests. Over the default 260 degree
            ' sweep that gives 260 / 26 = 10 gaps and 11 marks counting both ends, from -130 to
            ' 130 degrees. The gauge's TickMarks setter raises 0.5 to 1.
            Return CType(Me("TICKMARK"), Single)
        End Get
        Set(ByVal value As Single)
            Me("TICKMARK") = value
        End Set
    End Property

    ''' <summary>
    ''' The gauge raises a TickWidth of 0 to 1, but this setting stores 0 unchanged.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("2"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TICKWIDE() As Integer
        Get
            Return CType(Me("TICKWIDE"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TICKWIDE") = value
        End Set
    End Property

    ''' <summary>
    ''' The default is a font family name plus a point size, in the text form the font converter
    ''' reads and writes. A saved font is stored in the same form.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 14.25pt"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TICKFONT() As Global.System.Drawing.Font
        Get
            Return CType(Me("TICKFONT"), Global.System.Drawing.Font)
        End Get
        Set(ByVal value As Global.System.Drawing.Font)
            ' The converter writes the family, the size and any style, so a bold or italic font
            ' survives Save and Reload.
            Me("TICKFONT") = value
        End Set
    End Property

    ''' <summary>
    ''' 80 equals the default label radius in the tests. It is also the value the gauge's
    ''' TickTextTop falls back to when given 0, and that setter caps 120 at 100.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("80"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TICKTTOP() As Integer
        Get
            Return CType(Me("TICKTTOP"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TICKTTOP") = value
        End Set
    End Property

    ' Range indicator Propery ''''''''''''''''''''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("100"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property RANGE() As Single
        Get
            ' A Range of 0 is stored here, though the gauge refuses it and keeps 100. A negative
            ' Range is kept and runs the scale backwards; at -100, value 100 sits at -130 degrees
            ' and 0 sits at 130.
            Return CType(Me("RANGE"), Single)
        End Get
        Set(ByVal value As Single)
            Me("RANGE") = value
        End Set
    End Property

    ''' <summary>
    ''' In the tests an offset shifts the whole scale. With RangeOffset 100, a RedZone of 180
    ''' colours the same ticks as a RedZone of 80 with no offset, and a Value of 150 points at 0
    ''' degrees, half-way through 100 to 200.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property RANGEOFF() As Single
        Get
            Return CType(Me("RANGEOFF"), Single)
        End Get
        Set(ByVal value As Single)
            Me("RANGEOFF") = value
        End Set
    End Property

    ' Red Zone properties
    '''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("60"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property REDZONE() As Single
        Get
            ' Because the type is Single, a boundary such as 62.5 is saved exactly. The default of
            ' 60 equals the boundary in the value-event tests, where setting the value to 60
            ' already counts as entering the zone.
            Return CType(Me("REDZONE"), Single)
        End Get
        Set(ByVal value As Single)
            Me("REDZONE") = value
        End Set
    End Property

    ''' <summary>
    ''' The Boolean converter parses the text False. In the tests the gauge's RedZoneMarker fills
    ''' the hub red only while the value is inside the red zone.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("False"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property REDZONEM() As Boolean
        Get
            Return CType(Me("REDZONEM"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("REDZONEM") = value
        End Set
    End Property

    ''' <summary>
    ''' Red is also the colour the tests expect for red-zone ticks and labels on the default gauge.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Red"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property REDZCOLR() As Global.System.Drawing.Color
        Get
            Return CType(Me("REDZCOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("REDZCOLR") = value
        End Set
    End Property

    ' Center Graphic Properties 
    ''''''''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
     Global.System.Configuration.DefaultSettingValueAttribute("40"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property CNTRSIZE() As Integer
        Get
            ' 40 equals the default hub radius in the tests. The gauge's CenterSize turns -5 into
            ' 0, but this Integer stores negatives as given.
            Return CType(Me("CNTRSIZE"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("CNTRSIZE") = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the value-typed settings, this String holds Nothing if Nothing is assigned, and the
    ''' getter then returns Nothing.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute(""), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property CTRLTEXT() As String
        Get
            Return CType(Me("CTRLTEXT"), String)
        End Get
        Set(ByVal value As String)
            Me("CTRLTEXT") = value
        End Set
    End Property

    ''' <summary>
    ''' White is the colour the tests find for the centre text and for scale labels outside the red
    ''' zone.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property FORECOLR() As Global.System.Drawing.Color
        Get
            Return CType(Me("FORECOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("FORECOLR") = value
        End Set
    End Property

    ''' <summary>
    ''' Desktop is a system colour, so this default follows the current Windows colour scheme rather
    ''' than a fixed RGB value.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Desktop"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property BACKCOLR() As Global.System.Drawing.Color
        Get
            Return CType(Me("BACKCOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BACKCOLR") = value
        End Set
    End Property

    ' Text readout Properties
    ''''''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("False"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TXTVALUE() As Boolean
        Get
            ' In the tests, turning on the gauge's TextValue replaces the control text with the
            ' current value, so long text no longer reaches the left of the centre area.
            Return CType(Me("TXTVALUE"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("TXTVALUE") = value
        End Set
    End Property

    ''' <summary>
    ''' The default is the same family as TICKFONT at 20.25pt, 6pt larger than its 14.25pt, and it
    ''' is stored in the same text form.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 20.25pt"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TEXTFONT() As Global.System.Drawing.Font
        Get
            Return CType(Me("TEXTFONT"), Global.System.Drawing.Font)
        End Get
        Set(ByVal value As Global.System.Drawing.Font)
            Me("TEXTFONT") = value
        End Set
    End Property

    ''' <summary>
    ''' In the tests four sub-ticks split each 26 degree gap into 6.5 degree steps, which puts a
    ''' sub-tick at -123.5 beside the tick at -130. This setting defaults to 0 and is not limited.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SUBTICKS() As Integer
        Get
            Return CType(Me("SUBTICKS"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("SUBTICKS") = value
        End Set
    End Property
    ''' <summary>
    ''' In the tests a SubTickSize of 30 lengthens the sub-ticks so that they show at radius 97. The
    ''' default here is 0, and no limit is applied.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SUBTSIZE() As Integer
        Get
            Return CType(Me("SUBTSIZE"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("SUBTSIZE") = value
        End Set
    End Property
    ''' <summary>
    ''' "0, 0" is read by the Size converter as width, then height.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("0, 0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property GAUGEOFF() As Global.System.Drawing.Size
        Get
            ' Width is the horizontal shift and Height the vertical one. In the tests an offset of
            ' (30, 0) moves the drawing 30 pixels right and leaves nothing at the old position.
            Return CType(Me("GAUGEOFF"), Global.System.Drawing.Size)
        End Get
        Set(ByVal value As Global.System.Drawing.Size)
            Me("GAUGEOFF") = value
        End Set
    End Property


    ' Sweep Properties
    ''''''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("260"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SWEEP() As Single
        Get
            ' On the default gauge the 260 degrees are split evenly around 0, from -130 to 130,
            ' which leaves 100 degrees of the circle unswept.
            Return CType(Me("SWEEP"), Single)
        End Get
        Set(ByVal value As Single)
            Me("SWEEP") = value
        End Set
    End Property

    ' Ticmark Scale Property 
    '''''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("1"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TICSCALE() As Single
        Get
            ' Because the type is Single, scales such as 0.1 keep their fraction. The tests show
            ' the gauge multiplying labels by its TickScale: a range of 2.6 with scale 0.1 draws
            ' the same labels as 0.26 with scale 1.
            Return CType(Me("TICSCALE"), Single)
        End Get
        Set(ByVal value As Single)
            Me("TICSCALE") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("0"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SWEEPOFF() As Single
        Get
            Return CType(Me("SWEEPOFF"), Single)
        End Get
        Set(ByVal value As Single)
            Me("SWEEPOFF") = value
        End Set
    End Property

    ''' <summary>
    ''' Larger must name a GaugeSizeMode member. In the tests a 300 by 200 gauge in Larger mode
    ''' includes the point (280, 150), which Smaller and Height exclude.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Larger"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SIZEMODE() As SELRETIX.ArcGauge.ArcGauge.GaugeSizeMode
        Get
            Return CType(Me("SIZEMODE"), SELRETIX.ArcGauge.ArcGauge.GaugeSizeMode)
        End Get
        Set(ByVal value As SELRETIX.ArcGauge.ArcGauge.GaugeSizeMode)
            Me("SIZEMODE") = value
        End Set
    End Property

    ''' <summary>
    ''' LightGray is the border colour the tests find at radius 98 on the default gauge.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
     Global.System.Configuration.DefaultSettingValueAttribute("LightGray"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property BRDRCOLR() As Global.System.Drawing.Color
        Get
            Return CType(Me("BRDRCOLR"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("BRDRCOLR") = value
        End Set
    End Property

    ''' <summary>
    ''' The border width has no limit here; any Integer is saved as given.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("5"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property BRDRWIDE() As Integer
        Get
            Return CType(Me("BRDRWIDE"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("BRDRWIDE") = value
        End Set
    End Property

    ' Clipmode borde property 
    '''''''''''''''''''''''''' 
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("10"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property CLIPBRDR() As Integer
        Get
            ' The gauge clamps ClipBorder to the range 0 through 100, so -5 becomes 0 and 150
            ' becomes 100. The value stored here is not clamped.
            Return CType(Me("CLIPBRDR"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("CLIPBRDR") = value
        End Set
    End Property

    ' Checkbox properties
    ''''''''''''''''''''''' 
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property TrnsPntr() As Global.System.Windows.Forms.CheckState
        Get
            ' The checkbox settings store CheckState rather than Boolean, so Indeterminate can be
            ' saved and restored as well as Checked and Unchecked.
            Return CType(Me("TrnsPntr"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            ' The default text Unchecked in each of the eight checkbox settings is parsed as a
            ' CheckState member name, so all eight start unchecked.
            Me("TrnsPntr") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property MvRdZone() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("MvRdZone"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("MvRdZone") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property FixdPntr() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("FixdPntr"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("FixdPntr") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property DynamicR() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("DynamicR"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("DynamicR") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property SweepM() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("SweepM"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("SweepM") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property ZoneWarn() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("ZoneWarn"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("ZoneWarn") = value
        End Set
    End Property
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property ShowInnr() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("ShowInnr"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("ShowInnr") = value
        End Set
    End Property
    ''' <summary>
    ''' ValuText stores a CheckState while TXTVALUE stores a Boolean. They are separate keys, and
    ''' nothing in this class keeps them in step.
    ''' </summary>
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Unchecked"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property ValuText() As Global.System.Windows.Forms.CheckState
        Get
            Return CType(Me("ValuText"), Global.System.Windows.Forms.CheckState)
        End Get
        Set(ByVal value As Global.System.Windows.Forms.CheckState)
            Me("ValuText") = value
        End Set
    End Property

    ' Mask Cut property 
    '''''''''''''''''''''''
    <Global.System.Configuration.UserScopedSetting(), _
    Global.System.Configuration.DefaultSettingValueAttribute("Circle"), _
    Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property CLIPMODE() As SELRETIX.ArcGauge.ArcGauge.GaugeClipMode
        Get
            ' "Circle" is parsed as a GaugeClipMode member name and must match one exactly.
            Return CType(Me("CLIPMODE"), SELRETIX.ArcGauge.ArcGauge.GaugeClipMode)
        End Get
        Set(ByVal value As SELRETIX.ArcGauge.ArcGauge.GaugeClipMode)
            ' In the tests the gauge turns an undefined ClipMode such as 9 into 1, and an
            ' undefined SizeMode into 0. An out-of-range enum value assigned here is stored as it
            ' is.
            Me("CLIPMODE") = value
        End Set
    End Property

End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' HelpKeyword ties this property to the My.Settings help topic in the designer.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SELRETIX.ArcGaugeTest.My.MySettings
            Get
                ' Returns the same synchronized instance as MySettings.Default, so both access
                ' paths read and change the same values.
                Return Global.SELRETIX.ArcGaugeTest.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
