Imports SELRETIX.ArcGauge
Imports System.Drawing.Drawing2D

' The default gauge: Range 100 over a 260 degree sweep from -130 to 130 degrees, a tick every 26
' degrees from radius 100 to 80, labels inside them, a hub arc at radius 40, a pointer from radius
' 40 to 70 and a border just inside the edge.
Public Class ScaleTests
    ''' <summary>
    ''' Returns the square of side 2r + 1 centred on p. With r = 5, Has scans p.X - 5 through p.X +
    ''' 5 and p.Y - 5 through p.Y + 5.
    ''' </summary>
    Private Shared Function Around(p As Point, r As Integer) As Rectangle
        Return New Rectangle(p.X - r, p.Y - r, 2 * r + 1, 2 * r + 1)
    End Function

    ''' <summary>
    ''' Scans column by column, with the left and top edges included and the right and bottom edges
    ''' excluded, and returns at the first pixel Shows accepts. An empty area returns False.
    ''' </summary>
    Friend Shared Function Has(bmp As Bitmap, area As Rectangle, c As Color) As Boolean
        For x As Integer = area.Left To area.Right - 1
            For y As Integer = area.Top To area.Bottom - 1
                If Shows(bmp, New Point(x, y), c) Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub DrawsTicksLabelsRedZoneHubBorderAndText()
        Dim g = NewGauge()
        g.RedZone = 80
        g.Text = "MMMM"
        Dim b = Render(g)
        Assert.True(Shows(b, At(88, -130), Color.Yellow))
        Assert.True(Shows(b, At(88, 130), Color.Red))
        Assert.True(Shows(b, At(88, 52), Color.Yellow))
        Assert.True(Shows(b, At(88, 78), Color.Red))
        Assert.True(Has(b, Around(At(72, -130), 5), Color.White))
        Assert.True(Has(b, Around(At(72, 130), 6), Color.Red))
        ' The hub arc is checked at 0 degrees, where it is drawn, and at 180 degrees, where it is
        ' not.
        Assert.True(Shows(b, At(40, 0), Color.Yellow))
        Assert.False(Shows(b, At(40, 180), Color.Yellow))
        Assert.True(Shows(b, At(98, 90), Color.LightGray))
        Assert.True(Has(b, New Rectangle(82, 94, 8, 12), Color.White))
        ' Changing only BorderColor is enough for the next render to use the new colour.
        g.BorderColor = Color.Blue
        Assert.True(Shows(Render(g), At(98, 90), Color.Blue))
    End Sub

    <Fact>
    Public Sub SubTicksSitBetweenTicksAtTheirSize()
        Dim g = NewGauge()
        g.SubTicks = 4
        Dim b = Render(g)
        Assert.True(Shows(b, At(88, -117), Color.Yellow))
        Assert.False(Shows(b, At(88, -123.5), Color.Yellow))
        Assert.True(Shows(b, At(93, -123.5), Color.Yellow))
        ' A larger SubTickSize moves the sub-ticks outward: -117 no longer shows at 90, but both
        ' sub-ticks show at 97.
        g.SubTickSize = 30
        b = Render(g)
        Assert.False(Shows(b, At(90, -117), Color.Yellow))
        Assert.True(Shows(b, At(97, -117), Color.Yellow))
        Assert.True(Shows(b, At(97, -123.5), Color.Yellow))
    End Sub

    <Fact>
    Public Sub LabelsTakeTickScaleAndTheDecimalPlacesOfTheRange()
        ' Each call builds and renders a new gauge, so the two bitmaps being compared share no
        ' state.
        Dim Labels = Function(range As Single, scale As Single)
                         Dim g = NewGauge()
                         ' TickMarks 10 gives 260 / 10 = 26 steps, so the labels step by the range
                         ' divided by 26.
                         g.TickMarks = 10
                         g.Range = range
                         g.TickScale = scale
                         Return Render(g)
                     End Function
        ' 0, 0.01, ... 0.26 each way; a range of 26 keeps one decimal place, so 0.01 prints as 0.
        Assert.True(SamePixels(Labels(0.26, 1), Labels(2.6, 0.1)))
        Assert.False(SamePixels(Labels(0.26, 1), Labels(26, 0.01)))
    End Sub

    <Fact>
    Public Sub NegativeRangeRunsTheScaleAndRedZoneBackwards()
        Dim g = NewGauge()
        g.RedZone = 80
        g.Range = -100
        Dim b = Render(g)
        Assert.True(Shows(b, At(88, -104), Color.Yellow))
        Assert.True(Shows(b, At(88, -78), Color.Red))
        Assert.True(Shows(b, At(55, 130), Color.Orange))
        Assert.True(Has(b, Around(At(72, 130), 6), Color.Red))
        Assert.False(Has(b, Around(At(72, -130), 6), Color.Red))
    End Sub

    <Fact>
    Public Sub RangeOffsetShiftsRedZoneAndPointer()
        Dim g = NewGauge()
        g.RangeOffset = 100
        g.RedZone = 180
        g.Value = 150
        Dim b = Render(g)
        Assert.True(Shows(b, At(88, 52), Color.Yellow))
        Assert.True(Shows(b, At(88, 78), Color.Red))
        Assert.True(Shows(b, At(55, 0), Color.Orange))
    End Sub

    <Fact>
    Public Sub RegionFollowsSizeModeAndClipMode()
        Dim g = NewGauge()
        g.Size = New Size(300, 200)
        Assert.True(g.Region.IsVisible(280, 150))
        g.SizeMode = ArcGauge.GaugeSizeMode.Smaller
        Assert.False(g.Region.IsVisible(280, 150))
        g.SizeMode = ArcGauge.GaugeSizeMode.Width
        Assert.True(g.Region.IsVisible(280, 150))
        g.SizeMode = ArcGauge.GaugeSizeMode.Height
        Assert.False(g.Region.IsVisible(280, 150))

        ' The clip-mode checks that follow all run with SizeMode still set to Height.
        Assert.False(g.Region.IsVisible(3, 3))
        Assert.True(g.Region.IsVisible(100, 190))
        g.ClipMode = ArcGauge.GaugeClipMode.None
        Assert.True(g.Region.IsVisible(3, 3))
        g.ClipMode = ArcGauge.GaugeClipMode.Rectangle
        Assert.True(g.Region.IsVisible(100, 150))
        Assert.False(g.Region.IsVisible(100, 190))
        g.ClipMode = ArcGauge.GaugeClipMode.Sector
        Assert.False(g.Region.IsVisible(100, 150))
        Assert.True(g.Region.IsVisible(95, 109))
        Assert.True(g.Region.IsVisible(105, 109))
    End Sub

    <Fact>
    Public Sub GaugeOffsetMovesTheDrawing()
        Dim g = NewGauge()
        g.GaugeOffset = New Size(30, 0)
        Dim b = Render(g)
        Assert.True(Shows(b, At(88, 0) + New Size(30, 0), Color.Yellow))
        Assert.False(Shows(b, At(88, 0), Color.Yellow))
    End Sub
End Class

Public Class PointerTests
    ''' <summary>
    ''' Value 50 puts the pointer at 0 degrees. Line lights only the pointer angle; the filled
    ''' styles light -60, on the way from the start, but not 60, past the value; Flag lights both
    ''' -60 and 0.
    ''' </summary>
    <Theory>
    <InlineData(ArcGauge.PointerStyleType.Line, 0, True, -60, False)>
    <InlineData(ArcGauge.PointerStyleType.Band, -60, True, 60, False)>
    <InlineData(ArcGauge.PointerStyleType.Flag, -60, True, 0, True)>
    <InlineData(ArcGauge.PointerStyleType.ShadedLinear, -60, True, 60, False)>
    <InlineData(ArcGauge.PointerStyleType.ShadedRadial, -60, True, 60, False)>
    Public Sub DrawsEachPointerStyleUpToTheValue(style As ArcGauge.PointerStyleType, angle1 As Integer, lit1 As Boolean, angle2 As Integer, lit2 As Boolean)
        Dim g = NewGauge()
        g.PointerStyle = style
        g.Value = 50
        Dim b = Render(g)
        ' A pixel counts as lit when its ARGB value differs from that of Color.Black.
        Assert.Equal(lit1, b.GetPixel(At(55, angle1).X, At(55, angle1).Y).ToArgb <> Color.Black.ToArgb)
        Assert.Equal(lit2, b.GetPixel(At(55, angle2).X, At(55, angle2).Y).ToArgb <> Color.Black.ToArgb)
    End Sub

    <Fact>
    Public Sub BitmapPointerTurnsMagentaTransparent()
        Dim g = NewGauge()
        g.PointerStyle = ArcGauge.PointerStyleType.Bitmap
        g.PointerWidth = 10
        g.Value = 50
        Dim Green As New Bitmap(4, 4)
        Graphics.FromImage(Green).Clear(Color.Lime)
        g.PointerBitmap = Green
        Assert.True(Shows(Render(g), At(55, 0), Color.Lime))
        Dim Magenta As New Bitmap(4, 4)
        Graphics.FromImage(Magenta).Clear(Color.Magenta)
        g.PointerBitmap = Magenta
        Assert.True(Shows(Render(g), At(55, 0), Color.Black))
        Assert.False(Shows(Render(g), At(55, 0), Color.Magenta))
    End Sub

    <Fact>
    Public Sub CustomCapIsACopyRescaledWithTheControl()
        Dim g = NewGauge()
        Dim Shape As New GraphicsPath()
        Shape.AddPolygon(New Point() {New Point(-2, 0), New Point(2, 0), New Point(0, 4)})
        Dim Cap As New CustomLineCap(Shape, Nothing) With {.WidthScale = 2}
        g.CustomPointer = Cap
        g.PointerEndCap = LineCap.Custom
        g.Size = New Size(400, 400)
        Assert.Equal(4.0F, g.CustomPointer.WidthScale)
        Assert.Equal(2.0F, Cap.WidthScale)
        g.PointerEndCap = LineCap.Flat
        Assert.Null(g.CustomPointer)
        g.CustomPointer = Cap
        g.CustomPointer = Nothing
        Assert.Null(g.CustomPointer)
    End Sub
End Class

Public Class ValueTests
    <Fact>
    Public Sub ValueRaisesChangedAndRedZoneEventsOncePerCrossing()
        Dim g = NewGauge()
        g.RedZone = 60
        Dim Seen As New List(Of String)
        AddHandler g.ValueChanged, Sub() Seen.Add("changed")
        AddHandler g.RedZoneEnter, Sub() Seen.Add("enter")
        AddHandler g.RedZoneLeave, Sub() Seen.Add("leave")
        AddHandler g.PropertyChanged, Sub(s, e) Seen.Add(e.PropertyName)
        For Each v As Single In {50, 60, 70, 70, 40, 30}
            g.Value = v
        Next
        Assert.Equal({"Value", "changed", "Value", "changed", "enter", "Value", "changed", "Value", "changed", "leave", "Value", "changed"}, Seen)
    End Sub

    <Fact>
    Public Sub NegativeRangeEntersBelowTheRedZone()
        Dim g = NewGauge()
        g.Range = -100
        g.RedZone = 20
        Dim Seen As New List(Of String)
        AddHandler g.RedZoneEnter, Sub() Seen.Add("enter")
        AddHandler g.RedZoneLeave, Sub() Seen.Add("leave")
        For Each v As Single In {50, 10, 5, 30}
            g.Value = v
        Next
        Assert.Equal({"enter", "leave"}, Seen)
    End Sub

    <Fact>
    Public Sub RedZoneMarkerFillsTheHubInTheRedZone()
        Dim g = NewGauge()
        g.RedZone = 50
        g.RedZoneMarker = True
        g.Value = 60
        Assert.True(Shows(Render(g), New Point(100, 115), Color.Red))
        g.Value = 40
        Assert.True(Shows(Render(g), New Point(100, 115), Color.Black))
    End Sub

    <Fact>
    Public Sub TextValueShowsTheValueInsteadOfTheText()
        Dim g = NewGauge()
        g.Text = "MMMMMMMM"
        g.Refresh()
        g.Value = 7
        Dim TextLeft As New Rectangle(70, 92, 20, 16)
        Dim Middle As New Rectangle(94, 92, 12, 16)
        Assert.True(ScaleTests.Has(Render(g), TextLeft, Color.White))
        g.TextValue = True
        Assert.False(ScaleTests.Has(Render(g), TextLeft, Color.White))
        Assert.True(ScaleTests.Has(Render(g), Middle, Color.White))
    End Sub
End Class

Public Class PropertyRuleTests
    ''' <summary>
    ''' Each row sets a property by name through late binding, reads it back and compares to 3
    ''' decimal places. Rejected values keep the default (Range 0 stays 100, TickTextTop 0 becomes
    ''' 80); others are clamped (TickStart 150 becomes 100) or raised to a minimum (Sweep 5 becomes
    ''' 10).
    ''' </summary>
    <Theory>
    <InlineData("Range", 0, 100)>
    <InlineData("Range", -50, -50)>
    <InlineData("Sweep", 5, 10)>
    <InlineData("TickMarks", 0.5, 1)>
    <InlineData("TickWidth", 0, 1)>
    <InlineData("CenterSize", -5, 0)>
    <InlineData("TickStart", 150, 100)>
    <InlineData("TickEnd", 0, 10)>
    <InlineData("TickEnd", 150, 100)>
    <InlineData("TickTextTop", 0, 80)>
    <InlineData("TickTextTop", 120, 100)>
    <InlineData("PointerStart", 0, 40)>
    <InlineData("PointerWidth", -2, -2)>
    <InlineData("ClipBorder", -5, 0)>
    <InlineData("ClipBorder", 150, 100)>
    <InlineData("SizeMode", 9, 0)>
    <InlineData("ClipMode", 9, 1)>
    Public Sub SettersKeepTheirRules(name As String, value As Double, expected As Double)
        Dim g = NewGauge()
        CallByName(g, name, CallType.Let, value)
        Assert.Equal(expected, CDbl(CallByName(g, name, CallType.Get)), 3)
    End Sub

    <Fact>
    Public Sub ZeroPointerEndStopsInsideTheLabels()
        Dim g = NewGauge()
        g.PointerEnd = 0
        Assert.InRange(g.PointerEnd, 50, 79)
    End Sub
End Class
