Imports System.Drawing.Drawing2D

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs after InitializeComponent, so these saved values replace the designer's, e.g.
        ' TextValu False becomes True by default.
        ArcGauge1.RedZone = My.Settings.RedZone
        ArcGauge1.Range = My.Settings.Range
        ArcGauge1.RangeO = My.Settings.RangeO
        ArcGauge1.DispAngl = My.Settings.DispAngl
        ArcGauge1.DispOffs = My.Settings.DispOffs
        ArcGauge1.CenterSz = My.Settings.CenterSz
        ArcGauge1.TickMark = My.Settings.TickMark
        ArcGauge1.TickStrt = My.Settings.TickStrt
        ArcGauge1.TickEnds = My.Settings.TickEnds
        ArcGauge1.TickWide = My.Settings.TickWide
        ArcGauge1.TickTTop = My.Settings.TickTTop
        ArcGauge1.TickFont = My.Settings.TickFont
        ArcGauge1.LineStrt = My.Settings.LineStrt
        ArcGauge1.LineEnds = My.Settings.LineEnds
        ArcGauge1.LineWide = My.Settings.LineWide
        ArcGauge1.LineType = My.Settings.LineType
        ArcGauge1.LineColr = My.Settings.LineColr
        ArcGauge1.TickColr = My.Settings.TickColr
        ArcGauge1.RedZColr = My.Settings.RedZColr
        ArcGauge1.ForeColor = My.Settings.ForeColor
        ArcGauge1.BackColr = My.Settings.BackColr
        ArcGauge1.RedZoneM = My.Settings.RedZoneM
        ArcGauge1.TextValu = My.Settings.TextValu

        ' Selected after loading so the grid shows the saved values; edits there change only the
        ' gauge, since nothing here writes them back to the settings.
        PropertyGrid1.SelectedObject = ArcGauge1

    End Sub
End Class
