' On load, the form copies each saved application setting onto the matching ArcGauge1 property,
' then hands the gauge to PropertyGrid1 so its properties can be viewed and changed while the
' program runs.
Imports System.Drawing.Drawing2D

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs after InitializeComponent, so these saved values replace the designer's, e.g.
        ' TextValue False becomes True by default.
        ArcGauge1.RedZone = My.Settings.RedZone
        ArcGauge1.Range = My.Settings.Range
        ArcGauge1.RangeOffset = My.Settings.RangeO
        ArcGauge1.Sweep = My.Settings.DispAngl
        ArcGauge1.SweepOffset = My.Settings.DispOffs
        ArcGauge1.CenterSize = My.Settings.CenterSz
        ArcGauge1.TickMarks = My.Settings.TickMark
        ArcGauge1.TickStart = My.Settings.TickStrt
        ArcGauge1.TickEnd = My.Settings.TickEnds
        ArcGauge1.TickWidth = My.Settings.TickWide
        ArcGauge1.TickTextTop = My.Settings.TickTTop
        ArcGauge1.TickTextFont = My.Settings.TickFont
        ' Pointer properties read settings named Line..., so setting names don't mirror property
        ' names and each pairing must be kept right by hand.
        ArcGauge1.PointerStart = My.Settings.LineStrt
        ArcGauge1.PointerEnd = My.Settings.LineEnds
        ArcGauge1.PointerWidth = My.Settings.LineWide
        ArcGauge1.PointerEndCap = My.Settings.LineType
        ArcGauge1.PointerColor = My.Settings.LineColr
        ArcGauge1.TickColor = My.Settings.TickColr
        ArcGauge1.RedZoneColor = My.Settings.RedZColr
        ArcGauge1.ForeColor = My.Settings.ForeColor
        ArcGauge1.BackColor = My.Settings.BackColr
        ArcGauge1.RedZoneMarker = My.Settings.RedZoneM
        ArcGauge1.TextValue = My.Settings.TextValu

        ' Selecting the gauge after every assignment means the grid first shows the loaded values,
        ' and edits made in the grid set the gauge's properties directly.
        PropertyGrid1.SelectedObject = ArcGauge1

    End Sub
End Class
