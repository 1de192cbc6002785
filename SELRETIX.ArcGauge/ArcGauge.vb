' Draws a round or arc-shaped dial as a Windows Forms control, with ticks, numeric labels, a red
' zone and a pointer that follows Value. Refresh renders the parts that change only with settings
' (border, hub arc, ticks, labels and, unless TextValue is set, the Text) into a square bitmap
' held in buffer, shapes the control's Region from ClipMode, then invalidates. OnPaint copies that
' bitmap and draws the moving parts on top: the pointer, the red-zone hub fill and the value text.
' Setters that alter the bitmap's content call Refresh, while those that touch only what OnPaint
' draws call Invalidate. GaugeSize and Center come from Refresh and are read by OnPaint, which
' draws nothing until Refresh has built buffer.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

<DefaultProperty("Value"), DefaultEvent("ValueChanged"), System.Drawing.ToolboxBitmapAttribute(GetType(ArcGauge), "ArcGauge.bmp")> Partial Public Class ArcGauge
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Rebuilds buffer and the control Region from the current property fields, then invalidates so
    ''' OnPaint shows the result. The base Refresh runs first, while buffer still holds the previous
    ''' image.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()
        Dim myRangePerSweep As Single
        ' Value units per degree of arc. For Range 100 and Sweep 260 this is about 0.3846, and
        ' dividing a value by it gives its angle, so 80 maps to 208 degrees.
        myRangePerSweep = myRange / mySweep

        'For a clean and precise graph, we will draw out the graph to a bitmap at the size we require
        'Then draw this bitmap to the control canvas and let Windows scale it for us
        Dim MyGraphics As Graphics
        Dim ClipPath, BorderPath As System.Drawing.Drawing2D.GraphicsPath
        Dim MyMatrix As Drawing2D.Matrix
        Dim MyReg As Region
        Dim MyRedTickPen, MyTickPen As Pen
        Dim MyBrush, MyRedZoneTextBrush As SolidBrush

        ' These pens and brushes are created per call and disposed at the end of the method.
        MyTickPen = New Pen(myTickColor, myTickWidth)
        MyBrush = New SolidBrush(Me.ForeColor)
        MyRedZoneTextBrush = New SolidBrush(myRedZoneColor)
        MyRedTickPen = New Pen(myRedZoneColor, myTickWidth)

        'Determine the size of the drawing
        If ClientRectangle.Width > ClientRectangle.Height Then GaugeSize = ClientRectangle.Width Else GaugeSize = ClientRectangle.Height
        ' GaugeSize starts as the larger client dimension (the Larger mode), then SizeMode may
        ' replace it with the smaller one, the height or the width; a 300 by 200 client gives 300
        ' for Larger and 200 for Smaller.
        If mySizeMode = GaugeSizeMode.Smaller Then
            If ClientRectangle.Width < ClientRectangle.Height Then GaugeSize = ClientRectangle.Width Else GaugeSize = ClientRectangle.Height
        End If
        If mySizeMode = GaugeSizeMode.Height Then
            GaugeSize = ClientRectangle.Height
        End If
        If mySizeMode = GaugeSizeMode.Width Then
            GaugeSize = ClientRectangle.Width
        End If
        ' A floor of 20 pixels keeps Center at 10 or more, so the bitmap is never empty and later
        ' divisions by Center have a non-zero divisor.
        If GaugeSize < 20 Then GaugeSize = 20

        ' PreviousGaugeSize holds the size seen on the previous Refresh; the first call only records
        ' it.
        If PreviousGaugeSize = 0 Then PreviousGaugeSize = GaugeSize
        ' On a size change the custom end cap is scaled by the same ratio so the pointer head
        ' keeps its proportion; going from 200 to 300 pixels multiplies WidthScale by 1.5. A
        ' WidthScale of zero is left alone, and the scaled cap is assigned to PointerPen again.
        If PreviousGaugeSize <> GaugeSize Then 'Force a recalc of all positioning values
            Dim MyScale As Single = GaugeSize / PreviousGaugeSize
            If myPointerEndCap = System.Drawing.Drawing2D.LineCap.Custom AndAlso myCustomPointer IsNot Nothing Then
                If Not myCustomPointer.WidthScale = 0 Then
                    myCustomPointer.WidthScale *= MyScale
                    PointerPen.CustomEndCap = myCustomPointer
                End If
            End If
            PreviousGaugeSize = GaugeSize
        End If

        ' Integer division, so an odd size such as 201 gives a Center of 100.
        Center = GaugeSize \ 2
        MyMatrix = New Drawing2D.Matrix()
        ' The previous bitmap is released before a new square one of GaugeSize pixels replaces it;
        ' its alpha channel lets areas not drawn on stay transparent when OnPaint copies it.
        If buffer IsNot Nothing Then buffer.Dispose()
        buffer = New Bitmap(GaugeSize, GaugeSize, Imaging.PixelFormat.Format32bppArgb)
        MyGraphics = System.Drawing.Graphics.FromImage(buffer)
        MyGraphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        MyGraphics.PixelOffsetMode = PixelOffsetMode.Half
        MyGraphics.SmoothingMode = SmoothingMode.AntiAlias
        BorderPen.Dispose()
        ' BorderWidth is a percentage of the radius: Center 100 and BorderWidth 5 give a 5-pixel
        ' pen. Inset alignment draws the stroke inside the path's outline.
        BorderPen = New Pen(myBorderColor, (Center * myBorderWidth) / 100)
        BorderPen.Alignment = PenAlignment.Inset

        ClipPath = New Drawing2D.GraphicsPath()
        BorderPath = New Drawing2D.GraphicsPath()
        ' MyReg becomes the control's Region after the Select; each clip mode replaces it with a
        ' region built from ClipPath.
        MyReg = New Region()

        ' ClipPath outlines the visible area and BorderPath the stroke that is drawn; both use
        ' buffer coordinates with the gauge centre at (Center, Center).
        Select Case myClipMode
            Case GaugeClipMode.Circle
                ClipPath.AddEllipse(0, 0, GaugeSize, GaugeSize)
                MyReg = New Region(ClipPath)
                ' The border ellipse is one pixel larger on every side than the clip ellipse, so
                ' the inset stroke sits on the edge of the visible circle.
                BorderPath.AddEllipse(-1, -1, GaugeSize + 2, GaugeSize + 2)
                If myBorderWidth <> 0 Then MyGraphics.DrawPath(BorderPen, BorderPath)

            Case GaugeClipMode.None
                ' None keeps the whole square visible but still strokes a circular border.
                ClipPath.AddRectangle(New Rectangle(0, 0, GaugeSize, GaugeSize))
                MyReg = New Region(ClipPath)
                BorderPath.AddEllipse(-1, -1, GaugeSize + 2, GaugeSize + 2)
                If myBorderWidth <> 0 Then MyGraphics.DrawPath(BorderPen, BorderPath)

            Case GaugeClipMode.Rectangle
                Dim X1 As Single
                Dim Y1 As Single
                Dim YStart As Single
                Dim XEnd As Single
                Dim YEnd As Single

                ' ClipBorder widens the pie by that many degrees beyond Sweep. GDI+ angles run
                ' clockwise from the positive x axis, so 270 is straight up and the pie is centred
                ' on the top: Sweep 260 with ClipBorder 10 gives tDeg 270, from 135 degrees (lower
                ' left) round to 45 (lower right).
                Dim tDeg = mySweep + myClipBorder
                ClipPath.AddPie(New Rectangle(0, 0, GaugeSize, GaugeSize), 270 - tDeg / 2, tDeg)
                MyReg = New Region(ClipPath)
                ' Point 0 of a pie path is the centre, so point 1 is where the arc starts and
                ' the last point that is not the centre again (as Mono adds) is where it ends.
                Dim ArcEnd As Integer = ClipPath.PointCount - 1
                If ClipPath.PathPoints(ArcEnd) = ClipPath.PathPoints(0) Then ArcEnd -= 1
                ' X1, Y1 is the arc start and XEnd, YEnd its end; in the 270-degree example with
                ' GaugeSize 200 they are about (29.3, 170.7) and (170.7, 170.7).
                X1 = ClipPath.PathPoints(1).X
                XEnd = ClipPath.PathPoints(ArcEnd).X
                Y1 = ClipPath.PathPoints(1).Y
                YEnd = ClipPath.PathPoints(ArcEnd).Y
                ' Beyond a full circle the start is treated as the bottom edge, so the last branch
                ' below is taken.
                If tDeg > 360 Then Y1 = GaugeSize
                ' YStart is the flat bottom edge, ClipBorder percent of the radius below the
                ' centre; Center 100 and ClipBorder 10 put it at y 110.
                YStart = (Center) * (1 + myClipBorder / 100)
                ' The shape depends on where the arc starts. Above the centre (tDeg under 180),
                ' vertical sides run from the arc ends down to YStart and a bottom edge joins
                ' them, and the rectangle they enclose is added to the region.
                If Y1 < Center Then
                    BorderPath.StartFigure()
                    BorderPath.AddArc(0, 0, GaugeSize, GaugeSize, 270 - tDeg / 2, tDeg)
                    BorderPath.Flatten()
                    BorderPath.AddLine(XEnd, YEnd, XEnd, YStart)
                    BorderPath.AddLine(XEnd, YStart, X1, YStart)
                    BorderPath.CloseFigure()
                    MyReg.Union(New RectangleF(X1, Y1, XEnd - X1, YStart - Y1))
                ElseIf Y1 >= Center And Y1 <= YStart Then
                    BorderPath.StartFigure()
                    BorderPath.AddArc(0, 0, GaugeSize, GaugeSize, 180, 180)
                    BorderPath.Flatten()
                    BorderPath.AddLine(GaugeSize, Center, GaugeSize, YStart)
                    BorderPath.AddLine(GaugeSize, YStart, 0, YStart)
                    BorderPath.CloseFigure()
                    MyReg.Union(New RectangleF(0, Center, GaugeSize, YStart - Center))
                Else
                    ' Start below YStart, as in the 270-degree example: the arc is closed by a
                    ' straight chord, and the rectangle from the centre down to the chord, x 29.3
                    ' to 170.7 and y 100 to 170.7, fills the area under the centre.
                    BorderPath.StartFigure()
                    BorderPath.AddArc(0, 0, GaugeSize, GaugeSize, 270 - tDeg / 2, tDeg)
                    BorderPath.Flatten()
                    BorderPath.CloseFigure()
                    MyReg.Union(New RectangleF(X1, Center, XEnd - X1, YEnd - Center))
                End If

                ' Region and border are built around the top, then turned by SweepOffset about the
                ' centre so they line up with the ticks, which use the same offset.
                MyMatrix.Reset()
                MyMatrix.RotateAt(SweepOffset, New PointF(Center, Center))
                MyReg.Transform(MyMatrix)
                If myBorderWidth <> 0 Then
                    BorderPath.CloseAllFigures()
                    BorderPath.Transform(MyMatrix)
                    ' Round joins soften the corners where the arc meets the straight sides.
                    BorderPen.LineJoin = LineJoin.Round
                    BorderPen.Alignment = PenAlignment.Inset
                    MyGraphics.DrawPath(BorderPen, BorderPath)

                End If
            Case GaugeClipMode.Sector
                Dim X1 As Single
                Dim Y1 As Single
                Dim XEnd As Single
                Dim YEnd As Single
                ' In Sector mode the pie grows by 0.827 degree per unit of ClipBorder, so
                ' ClipBorder 10 adds about 8.3 degrees.
                Dim tDeg = mySweep + myClipBorder * 0.827F
                ClipPath.AddPie(New Rectangle(0, 0, GaugeSize, GaugeSize), 270 - tDeg / 2, tDeg)
                ClipPath.CloseFigure()
                MyReg = New Region(ClipPath)
                Dim ArcEnd As Integer = ClipPath.PointCount - 1
                If ClipPath.PathPoints(ArcEnd) = ClipPath.PathPoints(0) Then ArcEnd -= 1
                X1 = ClipPath.PathPoints(1).X
                XEnd = ClipPath.PathPoints(ArcEnd).X
                Y1 = ClipPath.PathPoints(1).Y
                YEnd = ClipPath.PathPoints(ArcEnd).Y
                ' When the arc start lies at or left of Center times (1 + ClipBorder/100), two
                ' triangles join each arc end to the centre and to a point that far below it,
                ' giving a pointed bottom that the border follows. Otherwise a rectangle from the
                ' centre down to the start height, spanning from X1 to its mirror across the
                ' centre, is added.
                If X1 <= Center * (1 + myClipBorder / 100) Then
                    Dim SliceArea As New Drawing2D.GraphicsPath
                    SliceArea.AddPolygon(New PointF() {New PointF(X1, Y1), New PointF(Center, Center), New PointF(Center, Center * (1 + myClipBorder / 100)), New PointF(X1, Y1)})
                    SliceArea.AddPolygon(New PointF() {New PointF(XEnd, YEnd), New PointF(Center, Center), New PointF(Center, Center * (1 + myClipBorder / 100)), New PointF(XEnd, YEnd)})
                    MyReg.Union(SliceArea)
                    SliceArea.Dispose()
                    BorderPath.AddArc(0, 0, GaugeSize, GaugeSize, 270 - tDeg / 2, tDeg)
                    ' At a full circle or more there are no straight edges, only the arc.
                    If tDeg < 360 Then
                        BorderPath.AddLine(XEnd, YEnd, Center, CSng(Center * (1 + myClipBorder / 100)))
                        BorderPath.AddLine(Center, CSng(Center * (1 + myClipBorder / 100)), X1, Y1)
                    End If
                Else
                    MyReg.Union(New RectangleF(X1, Center, GaugeSize - X1 * 2, Y1 - Center))
                End If
                MyMatrix.Reset()
                MyMatrix.RotateAt(SweepOffset, New PointF(Center, Center))
                MyReg.Transform(MyMatrix)
                If myBorderWidth <> 0 Then
                    BorderPath.CloseAllFigures()
                    BorderPath.Transform(MyMatrix)
                    ' Bevel joins cut the sharp bottom corner flat instead of drawing it as a long
                    ' point.
                    BorderPen.LineJoin = LineJoin.Bevel
                    BorderPen.Alignment = PenAlignment.Inset
                    MyGraphics.DrawPath(BorderPen, BorderPath)
                End If
        End Select
        ' Assigning Region reshapes the control itself, so nothing outside the shape is painted or
        ' receives the mouse.
        Region = MyReg
        MyMatrix.Reset()

        'Draw the hub (center circle)
        Dim MyHub As RectangleF
        ' The hub is outlined, not filled: an arc in the tick pen over the sweep, with a diameter
        ' of CenterSize times GaugeSize. GaugeSize 200 and CenterSize 40 give an 80-pixel circle
        ' at (60, 60); OnPaint fills the same circle while the red zone marker shows.
        If myCenterSize > 0 Then
            Dim MyNewSize As Single = GaugeSize * myCenterSize
            Dim MyNewPos As Single = Center - Center * myCenterSize
            MyHub = New RectangleF(MyNewPos, MyNewPos, MyNewSize, MyNewSize)

            ' The hub arc is turned by SweepOffset like the ticks, and the transform is reset
            ' before the text is drawn.
            MyMatrix.RotateAt(mySweepOffset, New PointF(Center, Center))
            MyGraphics.Transform = MyMatrix
            MyGraphics.DrawArc(MyTickPen, MyHub, 270 - mySweep / 2, mySweep)
            MyMatrix.Reset()
            MyGraphics.Transform = MyMatrix
        End If

        ' With TextValue off, Text is drawn into the bitmap, centred on the gauge; with it on,
        ' OnPaint draws the live Value, which changes without a Refresh.
        If myTextValue = False Then
            Dim TopLeft As PointF
            Dim TextSize As SizeF

            TextSize = MyGraphics.MeasureString(Me.Text, Me.Font)
            TopLeft = New PointF(Center - TextSize.Width / 2, Center - TextSize.Height / 2)
            MyGraphics.DrawString(Me.Text, Font, MyBrush, TopLeft)
        End If

        'Draw the tick marks
        If myTickStart <= 1 Then
            ' Each tick is a vertical line above the centre, rotated into place. StartTick is the
            ' rotation of the first tick from straight up: Sweep 260 and SweepOffset 0 give -130
            ' degrees.
            Dim StartTick As Single
            StartTick = mySweepOffset - mySweep / 2
            Dim TickStart, TickEnd As Single
            Dim RedZoneAngle As Single
            ' RedZoneAngle is the red-zone start as an angle from the sweep start: RedZone 80,
            ' RangeOffset 0 and 0.3846 units per degree give 208 degrees.
            RedZoneAngle = (myRedZone - myRangeOffset) / myRangePerSweep
            ' TickStart and TickEnd are y positions above the centre: radius fractions 1 and 0.8
            ' with Center 100 give 0 (the rim) and 20.
            TickStart = Center - Center * myTickStart
            TickEnd = Center - Center * myTickEnd

            If mySweep > 0 Then
                ' The Single loop reaches Sweep only when it is a whole number of steps away;
                ' TickMarks 26 over 260 gives 11 ticks, at 0, 26 and so on up to 260.
                For MyTick As Single = 0 To mySweep Step myTickMarks
                    ' Without sub-ticks each main tick is drawn directly; ticks from RedZoneAngle
                    ' onward use the red pen, so with the numbers above the ticks at 208, 234 and
                    ' 260 are red.
                    If mySubTicks = 0 Then
                        MyMatrix.Reset()
                        MyMatrix.RotateAt(MyTick + StartTick, New PointF(Center, Center))
                        MyGraphics.Transform = MyMatrix
                        If myRangeSign > 0 Then
                            ' The -0.0001 margin absorbs rounding, so a tick that lands on
                            ' RedZoneAngle counts as red. RedZone 0 means there is no red zone.
                            If MyTick - RedZoneAngle < -0.0001 OrElse myRedZone = 0 Then
                                MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, TickEnd)
                            Else
                                MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, TickEnd)
                            End If
                        Else
                            ' With a negative Range the labels fall from Range at the start to 0
                            ' at the end, so the red part runs from Sweep minus RedZoneAngle to
                            ' the end. RedZone 80 on Range -100 over 260 degrees reddens ticks
                            ' from 52 degrees, whose labels are 80 and lower.
                            If MyTick - (mySweep - RedZoneAngle) < -0.0001 OrElse myRedZone = 0 Then
                                MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, TickEnd)
                            Else
                                MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, TickEnd)
                            End If
                        End If

                    Else

                        MyMatrix.Reset()
                        MyMatrix.RotateAt(MyTick + StartTick, New PointF(Center, Center))
                        MyGraphics.Transform = MyMatrix

                        ' TickD and TickD2 are the inner ends of the sub-ticks. With SubTickSize 0
                        ' the half-way sub-tick reaches 70% of the main tick's length and the
                        ' others 50%; otherwise every sub-tick uses SubTickSize as that fraction.
                        ' With TickStart 0 and TickEnd 20 the defaults give 14 and 10.
                        Dim TickD, TickD2 As Integer
                        If mySubTickSize = 0 Then
                            TickD = CInt(TickStart + 0.7 * (TickEnd - TickStart))
                            TickD2 = CInt(TickStart + 0.5 * (TickEnd - TickStart))
                        Else
                            TickD = CInt(TickStart + mySubTickSize * (TickEnd - TickStart))
                            TickD2 = TickD
                        End If

                        'Draw in Subsidiary ticks
                        Dim SubTick As Single
                        ' Sub-ticks follow every main tick except one standing at the very end of
                        ' the sweep.
                        If MyTick < mySweep Then 'We haven't reached the end of the drawing space
                            For I As Integer = 1 To mySubTicks - 1
                                ' Sub-ticks split the gap evenly: TickMarks 26 and SubTicks 4
                                ' place them 6.5, 13 and 19.5 degrees on, and the one at 13 meets
                                ' TickMarks = SubTick * 2 and gets the longer TickD. An odd count
                                ' has no half-way sub-tick, and a count of 1 or below draws none.
                                SubTick = I * myTickMarks / mySubTicks
                                ' A sub-tick past the end of the sweep is skipped, which happens
                                ' when Sweep is not a whole number of TickMarks.
                                If MyTick + SubTick <= mySweep Then
                                    MyMatrix.Reset()
                                    MyMatrix.RotateAt(StartTick + MyTick + SubTick, New PointF(Center, Center))
                                    MyGraphics.Transform = MyMatrix
                                    If myRangeSign > 0 Then
                                        If MyTick + SubTick - RedZoneAngle < -0.0001 OrElse myRedZone = 0 Then
                                            MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, If(myTickMarks = SubTick * 2, TickD, TickD2))
                                        Else
                                            MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, If(myTickMarks = SubTick * 2, TickD, TickD2))
                                        End If
                                    Else
                                        If MyTick + SubTick - (mySweep - RedZoneAngle) < -0.0001 OrElse myRedZone = 0 Then
                                            MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, If(myTickMarks = SubTick * 2, TickD, TickD2))
                                        Else
                                            MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, If(myTickMarks = SubTick * 2, TickD, TickD2))
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' The main tick is drawn after its sub-ticks, so it lies on top of them.
                        MyMatrix.Reset()
                        MyMatrix.RotateAt(MyTick + StartTick, New PointF(Center, Center))
                        MyGraphics.Transform = MyMatrix
                        If myRangeSign > 0 Then
                            If MyTick < RedZoneAngle OrElse myRedZone = 0 Then
                                MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, TickEnd)
                            Else
                                MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, TickEnd)
                            End If
                        Else
                            If MyTick < mySweep - RedZoneAngle OrElse myRedZone = 0 Then
                                MyGraphics.DrawLine(MyTickPen, Center, TickStart, Center, TickEnd)
                            Else
                                MyGraphics.DrawLine(MyRedTickPen, Center, TickStart, Center, TickEnd)
                            End If
                        End If
                    End If
                Next
            End If
        End If


        ' Labels are drawn only while TickTextTop is below 1, so setting TickTextTop to 100 or
        ' more hides them.
        If myTickTextTop < 1 Then
            'Now draw in the tick values
            MyGraphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
            ' The height of "0" in the tick font is kept in TextHeight, which the PointerEnd
            ' setter reads when given 0.
            Dim TextSize As SizeF = MyGraphics.MeasureString("0", myTickTextFont)
            Me.TextHeight = TextSize.Height
            ' The anchor sits at radius fraction TickTextTop above the centre; with centred,
            ' top-aligned text each label hangs inward from it before the rotation moves it round.
            Dim MyPoint As New PointF(Center, Center - (Center * myTickTextTop))
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Near
            Dim LMT As Single = mySweep
            ' On a full circle the last label would land on the first, so the loop stops one
            ' degree short.
            If mySweep = 360 Then LMT -= 1
            For MyTick As Single = 0 To LMT Step myTickMarks
                MyMatrix.Reset()
                ' Labels use the same rotation as their ticks: the angle from the sweep start,
                ' turned by SweepOffset.
                MyMatrix.RotateAt(mySweepOffset + MyTick - mySweep / 2, New PointF(Center, Center))
                MyGraphics.Transform = MyMatrix
                ' A label value is the angle times units per degree, reversed for a negative
                ' Range, then offset, scaled by TickScale and rounded to the places chosen by the
                ' Range setter. At 26 degrees with Range 100 over 260 this is 10; with RangeOffset
                ' 50 and TickScale 2 it becomes 120.
                Dim ThisTickValue As Single = MyTick * myRangePerSweep
                If myRangeSign < 0 Then ThisTickValue = myRange - ThisTickValue
                Dim DataValueNum As Single = CSng(Math.Round((ThisTickValue + myRangeOffset) * myTickScale, Me.myDecimalPlaces))
                Dim DataValue As String = DataValueNum.ToString
                If myRangeSign > 0 Then
                    ' The label colour uses the value before scaling: for a positive Range a label
                    ' is red when its value plus offset reaches RedZone, for a negative Range when
                    ' it is at or below RedZone.
                    If ThisTickValue < myRedZone - myRangeOffset OrElse myRedZone = 0 Then
                        MyGraphics.DrawString(DataValue, myTickTextFont, MyBrush, MyPoint, sf)
                    Else
                        MyGraphics.DrawString(DataValue, myTickTextFont, MyRedZoneTextBrush, MyPoint, sf)
                    End If
                Else
                    If ThisTickValue > myRedZone - myRangeOffset OrElse myRedZone = 0 Then
                        MyGraphics.DrawString(DataValue, myTickTextFont, MyBrush, MyPoint, sf)
                    Else
                        MyGraphics.DrawString(DataValue, myTickTextFont, MyRedZoneTextBrush, MyPoint, sf)
                    End If

                End If
            Next
            sf.Dispose()
        End If
        ' Objects created in this method are released here; MyReg stays in use as the control's
        ' Region.
        MyGraphics.Dispose()
        MyMatrix.Dispose()
        ClipPath.Dispose()
        BorderPath.Dispose()
        MyTickPen.Dispose()
        MyRedTickPen.Dispose()
        MyBrush.Dispose()
        MyRedZoneTextBrush.Dispose()
        ' Invalidate queues OnPaint, which copies the new bitmap and draws the pointer over it.
        Me.Invalidate()
    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised by the property setters when they store a new value, before the redraw, with the
    ''' property's name.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
    End Sub

    ''' <summary>
    ''' ValueChanged fires on every change of Value; RedZoneEnter and RedZoneLeave fire only when
    ''' Value crosses the red zone boundary.
    ''' </summary>
    Public Event ValueChanged As ValueChangedEventHandler
    Public Event RedZoneEnter As RedZoneEnterEventHandler
    Public Event RedZoneLeave As RedZoneLeaveEventHandler

    ''' <summary>
    ''' Choices for how Refresh derives GaugeSize; the SizeMode setter ignores values outside 0 to
    ''' 3.
    ''' </summary>
    Public Enum GaugeSizeMode
        Larger
        Smaller
        Height
        Width
    End Enum

    ''' <summary>
    ''' Shapes that Refresh applies to the control's Region.
    ''' </summary>
    Public Enum GaugeClipMode
        None
        Circle = 1
        Rectangle = 2
        Sector = 3
    End Enum

    ''' <summary>
    ''' Pointer drawings chosen in OnPaint; Flag draws both a band from the hub and a line.
    ''' </summary>
    Public Enum PointerStyleType
        Line
        Band
        Flag
        ShadedLinear
        ShadedRadial
        Bitmap
    End Enum

    Dim mySizeMode As GaugeSizeMode
    Dim myClipMode As GaugeClipMode
    ''' <summary>
    ''' ClipBorder serves twice: as extra degrees added to the sweep, and as the percentage of the
    ''' radius by which the shape reaches below the centre.
    ''' </summary>
    Dim myClipBorder As Integer
#Region "Behavior"
    Dim myValue As Single
    ''' <summary>
    ''' myRange holds the magnitude and myRangeSign the sign, 1 or -1; a negative Range reverses the
    ''' scale.
    ''' </summary>
    Dim myRange As Single
    Dim myRangeSign As Integer
    Dim myRangeOffset As Single
    ''' <summary>
    ''' Sweep is the arc in degrees, centred on straight up; SweepOffset turns the whole gauge
    ''' clockwise.
    ''' </summary>
    Dim mySweep, mySweepOffset As Single
    Dim myGaugeOffset As Size
    ''' <summary>
    ''' myTickMarks is the angle between main ticks in degrees; myTickScale multiplies label values.
    ''' </summary>
    Dim myTickMarks, myTickScale As Single
    Dim mySubTicks As Integer
    Dim mySubTickSize As Single
    Dim myTickTextFont As Font
    Dim myTickStart, myTickEnd As Single 'Stored as a percentage
    Dim myTickWidth As Integer
    Dim myTickTextTop As Single
    ''' <summary>
    ''' Picks the centre text: the live Value drawn by OnPaint, or Text drawn into the bitmap.
    ''' </summary>
    Dim myTextValue As Boolean
    ''' <summary>
    ''' Zero means no red zone: ticks and labels stay in normal colours and Value raises no red zone
    ''' events.
    ''' </summary>
    Dim myRedZone As Single
    ''' <summary>
    ''' myCenterSize, like the tick, sub-tick, label and pointer positions, holds a fraction of the
    ''' radius; the properties expose it multiplied by 100, so 40 is kept as 0.4.
    ''' </summary>
    Dim myCenterSize As Single

#End Region

#Region "Pointer"
    Dim myPointerEnd, myPointerStart As Single
    ''' <summary>
    ''' The pointer width's size and sign are kept apart: the size is PointerPen's width and the
    ''' sign picks the blend shape of the shaded styles.
    ''' </summary>
    Dim myPointerWidth, myPointerWidthSign As Integer
    Dim myPointerEndCap As System.Drawing.Drawing2D.LineCap
    Dim myPointerStyle As PointerStyleType
    ''' <summary>
    ''' Used as PointerPen's end cap when PointerEndCap is Custom; Refresh rescales it when the
    ''' gauge size changes.
    ''' </summary>
    Dim myCustomPointer As System.Drawing.Drawing2D.CustomLineCap

    Dim myPointerBitmap As Bitmap
#End Region

#Region "Colors"
    Dim myPointerColor, myTickColor, myBorderColor As System.Drawing.Color
    Dim myBorderWidth As Integer
    Dim myRedZoneColor As System.Drawing.Color
    ''' <summary>
    ''' RedZoneActive records whether Value was last inside the red zone, so the enter and leave
    ''' events fire once per crossing; OnPaint fills the hub while it and myRedZoneMarker are both
    ''' set.
    ''' </summary>
    Dim myRedZoneMarker, RedZoneActive As Boolean
#End Region

#Region "Private stuff"

    ''' <summary>
    ''' Zero until the first Refresh, which then records GaugeSize here.
    ''' </summary>
    Dim PreviousGaugeSize As Single
    ''' <summary>
    ''' Rounding places for tick labels, set from the range size by the Range setter.
    ''' </summary>
    Dim myDecimalPlaces As Integer
    ''' <summary>
    ''' The last image rendered by Refresh; OnPaint draws nothing while it is Nothing.
    ''' </summary>
    Dim buffer As Bitmap
    ''' <summary>
    ''' Side of the square drawing in pixels and its half; Refresh sets both and OnPaint reads them.
    ''' </summary>
    Dim GaugeSize As Integer
    Dim Center As Integer
    Dim TextHeight As Single
    ''' <summary>
    ''' PointerPen, HubBrush and ArcBrush are used by OnPaint and recoloured by setters; BorderPen
    ''' is replaced on each Refresh.
    ''' </summary>
    Dim PointerPen, BorderPen As Pen
    Dim HubBrush, ArcBrush As SolidBrush

#End Region

#Region "Gauge properties"
    <Description("Determines how the gauge is sized within the control."), Category("Layout"), Browsable(True), DefaultValue(0)> Public Property SizeMode() As GaugeSizeMode
        Get
            Return mySizeMode
        End Get
        Set(ByVal Value As GaugeSizeMode)
            If mySizeMode <> Value Then
                ' Values outside the enum's range are ignored.
                If Value > -1 And Value < 4 Then
                    mySizeMode = Value
                    NotifyPropertyChanged("SizeMode")
                    Me.Refresh()
                End If
            End If
        End Set
    End Property

    <Description("Determines how the control is shaped."), Category("Layout"), Browsable(True), DefaultValue(1)> Public Property ClipMode() As GaugeClipMode
        Get
            Return myClipMode
        End Get
        Set(ByVal Value As GaugeClipMode)
            If myClipMode <> Value Then
                ' Values outside the enum's range are ignored.
                If Value > -1 And Value < 4 Then
                    myClipMode = Value
                    NotifyPropertyChanged("ClipMode")
                    Me.Refresh()
                End If
            End If
        End Set
    End Property


    ''' <summary>
    ''' Setting Value only invalidates, because the pointer and value text are drawn in OnPaint and
    ''' the bitmap is unaffected.
    ''' </summary>
    <Category("Behavior"), Description("Value of the gauge (pointer position)"), Browsable(True), DefaultValue(0.0F)> Public Property Value() As Single
        Get
            Return myValue
        End Get
        Set(ByVal Value As Single)
            If myValue <> Value Then
                myValue = Value
                NotifyPropertyChanged("Value")
                Invalidate()
                If ValueChangedEvent IsNot Nothing Then
                    RaiseEvent ValueChanged(Me, New System.EventArgs())
                End If
                ' Red zone state is tracked only while RedZone is not zero. For a positive Range
                ' it covers RedZone and above, for a negative Range every value below RedZone.
                ' With RedZone 80 and a positive Range, going from 79 to 80 raises RedZoneEnter,
                ' on to 85 raises nothing, and back to 70 raises RedZoneLeave.
                If myRedZone <> 0 Then
                    If (myRangeSign > 0 AndAlso myValue >= myRedZone) OrElse (myRangeSign < 0 AndAlso myValue < myRedZone) Then
                        If RedZoneActive = False Then
                            RedZoneActive = True
                            If RedZoneEnterEvent IsNot Nothing Then
                                RaiseEvent RedZoneEnter(Me, New System.EventArgs())
                            End If

                        End If
                    Else
                        If RedZoneActive Then
                            RedZoneActive = False
                            If RedZoneLeaveEvent IsNot Nothing Then
                                RaiseEvent RedZoneLeave(Me, New System.EventArgs())
                            End If
                        End If
                    End If
                End If
            End If
        End Set
    End Property
    <Description("Red zone start point."), Browsable(True), DefaultValue(0.0F), Category("Behavior")> Public Property RedZone() As Single
        Get
            Return myRedZone
        End Get
        Set(ByVal Value As Single)
            If myRedZone <> Value Then
                myRedZone = Value
                NotifyPropertyChanged("RedZone")
                ' Refresh recolours ticks and labels; RedZoneActive is recomputed only when Value
                ' next changes.
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Behavior"), Description("Value range (maximum value) of the gauge"), Browsable(True), DefaultValue(100.0F)> Public Property Range() As Single
        Get
            ' Returns the signed range, such as -50.
            Return myRange * myRangeSign
        End Get
        Set(ByVal Value As Single)
            ' Zero is ignored, since Refresh and OnPaint divide by the units per degree derived
            ' from the range.
            If Value = 0 Then Return
            If myRange <> Math.Abs(Value) OrElse myRangeSign <> Math.Sign(Value) Then
                myRange = Math.Abs(Value)
                myRangeSign = Math.Sign(Value)
                ' Decimal places grow as the range shrinks: up to 1 gives 3, up to 10 gives 2,
                ' anything larger gives 1. Range -50 stores 50 with sign -1 and 1 place.
                If myRange <= 1 Then
                    Me.myDecimalPlaces = 3
                Else
                    If myRange <= 10 Then
                        Me.myDecimalPlaces = 2
                    Else
                        Me.myDecimalPlaces = 1
                    End If
                End If
                NotifyPropertyChanged("Range")
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Behavior"), Description("Value range offset of the gauge"), Browsable(True), DefaultValue(0.0F)> Public Property RangeOffset() As Single
        Get
            Return myRangeOffset
        End Get
        Set(ByVal Value As Single)
            If myRangeOffset <> Value Then
                ' RangeOffset is the value at the start of the sweep for a positive Range and at
                ' its end for a negative one; labels, pointer and red zone all measure from it.
                myRangeOffset = Value
                NotifyPropertyChanged("RangeOffset")
                Me.Refresh()
            End If
        End Set
    End Property
#End Region

#Region "Appearance"

    <Description("Display angle (arc) of the gauge"), Category("Appearance"), Browsable(True), DefaultValue(260.0F)> Public Property Sweep() As Single
        Get
            Return mySweep
        End Get
        Set(ByVal Value As Single)
            If mySweep <> Value Then
                ' Sweeps under 10 degrees are raised to 10.
                If Value < 10 Then mySweep = 10 Else mySweep = Value
                NotifyPropertyChanged("Sweep")
                Me.Refresh()
            End If
        End Set
    End Property
    <Description("Display angle offset (rotation) of the gauge"), Category("Appearance"), Browsable(True), DefaultValue(0.0F)> Public Property SweepOffset() As Single
        Get
            Return mySweepOffset
        End Get
        Set(ByVal Value As Single)
            If mySweepOffset <> Value Then
                ' Ticks, labels, hub arc, clip shape and pointer all add mySweepOffset, so they
                ' turn together.
                mySweepOffset = Value
                NotifyPropertyChanged("SweepOffset")
                Me.Refresh()
            End If
        End Set
    End Property

    <Description("Size of the center marker"), Category("Appearance"), Browsable(True), DefaultValue(40)> Public Property CenterSize() As Integer
        Get
            Return CInt(myCenterSize * 100)
        End Get
        Set(ByVal Value As Integer)
            ' CenterSize 40 is stored as 0.4; negative values give 0, which leaves out the hub
            ' arc.
            If myCenterSize <> CSng(Math.Round(Value / 100, 2)) Then
                If Value < 0 Then myCenterSize = 0 Else myCenterSize = CSng(Math.Round(Value / 100, 2))
                NotifyPropertyChanged("CenterSize")
                Me.Refresh()
            End If
        End Set
    End Property

    <Description("Tick text font"), Category("Appearance"), Browsable(True), DefaultValue(GetType(Font), "Microsoft Sans Serif, 8.25pt")> Public Property TickTextFont() As Font
        Get
            Return myTickTextFont
        End Get
        Set(ByVal Value As Font)
            ' Equals is called on the current font, so a font must already be held; a font equal
            ' to it is ignored.
            If Not myTickTextFont.Equals(Value) Then
                myTickTextFont = Value
                NotifyPropertyChanged("TickTextFont")
                Me.Refresh()
            End If
        End Set
    End Property
    <Description("Angular distance between tick marks"), Category("Appearance"), Browsable(True), DefaultValue(26.0F)> Public Property TickMarks() As Single
        Get
            Return myTickMarks
        End Get
        Set(ByVal Value As Single)
            If (myTickMarks <> Value) Then
                ' Spacing under 1 degree is raised to 1, which also keeps the Step of the tick
                ' loops positive.
                If Value < 1 Then myTickMarks = 1 Else myTickMarks = Value
                NotifyPropertyChanged("TickMarks")
                Me.Refresh()
            End If
        End Set
    End Property

    <Category("Behavior"), Description("Tick mark number scaling factor"), Browsable(True), DefaultValue(1.0F)> Public Property TickScale() As Single
        Get
            Return myTickScale
        End Get
        Set(ByVal Value As Single)
            If myTickScale <> Value Then
                myTickScale = Value
                NotifyPropertyChanged("TickScale")
                Me.Refresh()
            End If
        End Set
    End Property

    <Description("Number of sub-tick marks"), Category("Appearance"), Browsable(True), DefaultValue(0)> Public Property SubTicks() As Integer
        Get
            Return mySubTicks
        End Get
        Set(ByVal Value As Integer)
            ' No limits apply: 0 draws main ticks only, while 1 or a negative count takes the
            ' sub-tick path without drawing any sub-ticks.
            If mySubTicks <> Value Then
                mySubTicks = Value
                NotifyPropertyChanged("SubTicks")
                Me.Refresh()
            End If


        End Set
    End Property
    <Description("Width of each tick mark"), Category("Appearance"), Browsable(True), DefaultValue(2)> Public Property TickWidth() As Integer
        Get
            Return myTickWidth
        End Get
        Set(ByVal Value As Integer)
            If myTickWidth <> Value Then
                ' Widths under 1 pixel are raised to 1.
                If Value < 1 Then myTickWidth = 1 Else myTickWidth = Value
                NotifyPropertyChanged("TickWidth")
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Appearance"), Description("Start point of the tick marks"), Browsable(True), DefaultValue(100)> Property TickStart() As Integer
        Get
            Return CInt(myTickStart * 100)
        End Get
        Set(ByVal Value As Integer)
            If myTickStart <> CSng(Math.Round(Value / 100, 2)) Then
                ' 100 and above give the rim (1); there is no lower limit.
                If Value >= 100 Then
                    myTickStart = 1
                Else
                    myTickStart = CSng(Math.Round(Value / 100, 2))
                End If
                NotifyPropertyChanged("TickStart")
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Appearance"), Description("End point of the tick marks"), Browsable(True), DefaultValue(80)> Public Property TickEnd() As Integer
        Get
            Return CInt(myTickEnd * 100)
        End Get
        Set(ByVal Value As Integer)
            If myTickEnd <> CSng(Math.Round(Value / 100, 2)) Then
                ' 0 maps to 0.1 and anything above 100 to 1.
                If Value = 0 Then
                    myTickEnd = 0.1
                ElseIf Value > 100 Then
                    myTickEnd = 1
                Else
                    myTickEnd = CSng(Math.Round(Value / 100, 2))
                End If
                NotifyPropertyChanged("TickEnd")
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Appearance"), Description("Size of the sub-tick marks"), Browsable(True), DefaultValue(0.0F)> Public Property SubTickSize() As Integer
        Get
            Return CInt(mySubTickSize * 100)
        End Get
        Set(ByVal Value As Integer)
            ' 0 selects the two default lengths, 70% and 50%; any other value puts every
            ' sub-tick's inner end at that fraction of the way from TickStart to TickEnd.
            If mySubTickSize <> CSng(Math.Round(Value / 100, 2)) Then
                mySubTickSize = CSng(Math.Round(Value / 100, 2))
                NotifyPropertyChanged("SubTickSize")
                Me.Refresh()
            End If
        End Set
    End Property
    <Category("Appearance"), Description("Position of the tick mark text"), Browsable(True), DefaultValue(80)> Public Property TickTextTop() As Integer
        Get
            Return CInt(myTickTextTop * 100)
        End Get
        Set(ByVal Value As Integer)
            If myTickTextTop <> CSng(Math.Round(Value / 100, 2)) Then
                ' 0 or less puts the labels at the inner end of the ticks; 100 or more stores 1,
                ' which hides the labels because Refresh draws them only below 1.
                If Value <= 0 Then
                    myTickTextTop = myTickEnd
                ElseIf Value >= 100 Then
                    myTickTextTop = 1
                Else
                    myTickTextTop = CSng(Math.Round(Value / 100, 2))
                End If
                NotifyPropertyChanged("TickTextTop")
                Me.Refresh()
            End If
        End Set
    End Property

#Region "Pointer"
    ''' <summary>
    ''' Pointer setters only invalidate: OnPaint draws the pointer, so the bitmap stays valid.
    ''' </summary>
    <Category("Appearance"), Description("Start (innner) point for the indicator pointer"), Browsable(True), DefaultValue(40)> Public Property PointerStart() As Integer
        Get
            Return CInt(myPointerStart * 100)
        End Get
        Set(ByVal Value As Integer)
            If myPointerStart <> CSng(Math.Round(Value / 100, 2)) Then
                ' 0 starts the pointer at the hub edge, using CenterSize as it stands at this
                ' moment.
                If Value = 0 Then
                    myPointerStart = myCenterSize
                Else
                    myPointerStart = CSng(Math.Round(Value / 100, 2))
                End If
                NotifyPropertyChanged("PointerStart")
                Me.Invalidate()
            End If
        End Set
    End Property
    <Category("Appearance"), Description("End point of the indicator pointer."), Browsable(True), DefaultValue(70)> Property PointerEnd() As Integer
        Get
            Return CInt(myPointerEnd * 100)
        End Get
        Set(ByVal Value As Integer)
            If myPointerEnd <> CSng(Math.Round(Value / 100, 2)) Then
                ' 0 ends the pointer just inside the labels: TickTextTop minus one label height as
                ' a fraction of the radius, so 0.8 - 13/100 gives 0.67 for Center 100. TextHeight
                ' comes from the last Refresh that drew labels.
                If Value = 0 Then
                    myPointerEnd = myTickTextTop - TextHeight / Center
                Else
                    myPointerEnd = CSng(Math.Round(Value / 100, 2))
                End If
                NotifyPropertyChanged("PointerEnd")
                Me.Invalidate()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Width of the indicator pointer."), Browsable(True), DefaultValue(2)> Public Property PointerWidth() As Integer
        Get
            Return myPointerWidth * myPointerWidthSign
        End Get
        Set(ByVal Value As Integer)
            ' PointerWidth -3 stores 3 with sign -1. The pen takes the magnitude and the shaded
            ' styles read the sign; 0 hides the line pointer.
            If myPointerWidth <> Math.Abs(Value) OrElse myPointerWidthSign <> Math.Sign(Value) Then
                myPointerWidthSign = Math.Sign(Value)
                myPointerWidth = Math.Abs(Value)
                Me.PointerPen.Width = myPointerWidth
                NotifyPropertyChanged("PointerWidth")
                Me.Invalidate()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Indicator pointer shape."), Browsable(True), DefaultValue(GetType(Drawing2D.LineCap), "Flat")> Public Property PointerEndCap() As System.Drawing.Drawing2D.LineCap
        Get
            Return myPointerEndCap
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.LineCap)
            If Me.myPointerEndCap <> Value Then
                myPointerEndCap = Value
                ' Start and dash caps stay flat; any end cap other than Custom drops the stored
                ' custom cap.
                PointerPen.SetLineCap(LineCap.Flat, myPointerEndCap, DashCap.Flat)
                If myPointerEndCap <> LineCap.Custom Then myCustomPointer = Nothing
                NotifyPropertyChanged("PointerEndCap")
                Me.Invalidate()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Indicator pointer style."), Browsable(True), DefaultValue(GetType(PointerStyleType), "Line")> Public Property PointerStyle() As PointerStyleType
        Get
            Return myPointerStyle
        End Get
        Set(ByVal Value As PointerStyleType)
            If myPointerStyle <> Value Then
                myPointerStyle = Value
                NotifyPropertyChanged("PointerStyle")
                Me.Invalidate()
            End If
        End Set
    End Property


    <Category("Appearance"), Description("Width of gauge border"), Browsable(True), DefaultValue(5)> Public Property BorderWidth() As Integer
        Get
            Return myBorderWidth
        End Get
        Set(ByVal Value As Integer)
            If myBorderWidth <> Value Then
                ' Negative widths become 0, which leaves out every border stroke in Refresh;
                ' Refresh then replaces BorderPen with one sized as a percentage of the radius.
                If Value < 0 Then myBorderWidth = 0 Else myBorderWidth = Value
                BorderPen.Width = myBorderWidth
                NotifyPropertyChanged("BorderWidth")
                Me.Refresh()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Color of the gauge border."), Browsable(True), DefaultValue(GetType(System.Drawing.Color), "LightGray")> Public Property BorderColor() As System.Drawing.Color
        Get
            Return myBorderColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            If myBorderColor <> Value Then
                myBorderColor = Value
                BorderPen.Color = Value
                NotifyPropertyChanged("BorderColor")
                Me.Refresh()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Graphical elements offset."), Browsable(True), DefaultValue(GetType(Size), "0,0")> Public Property GaugeOffset() As Size
        Get
            Return myGaugeOffset
        End Get
        Set(ByVal Value As Size)
            ' OnPaint shifts the bitmap and pointer by this many pixels; the Region built by
            ' Refresh is not moved.
            If myGaugeOffset <> Value Then
                myGaugeOffset = Value
                NotifyPropertyChanged("GaugeOffset")
                Me.Invalidate()
            End If
        End Set

    End Property

    <Category("Appearance"), Description("Border to be allowed when the gauge is clipped."), Browsable(True), DefaultValue(GetType(Integer), "10")> Public Property ClipBorder() As Integer
        Get
            Return myClipBorder
        End Get
        Set(ByVal Value As Integer)
            If myClipBorder <> Value Then
                ' Clamped to 0 through 100.
                If Value < 0 Then Value = 0
                If Value > 100 Then Value = 100
                myClipBorder = Value
                NotifyPropertyChanged("ClipBorder")
                Me.Refresh()
            End If
        End Set
    End Property
    <Browsable(True), Category("Appearance"), Description("Color of the pointer."), DefaultValue(GetType(Color), "Orange")> Public Property PointerColor() As Color
        Get
            Return myPointerColor
        End Get
        Set(ByVal Value As Color)
            If myPointerColor <> Value Then
                myPointerColor = Value
                ' PointerPen draws the line pointer and ArcBrush fills Band and Flag; the shaded
                ' styles read myPointerColor directly.
                PointerPen.Color = Value
                ArcBrush.Color = Value
                NotifyPropertyChanged("PointerColor")
                Me.Invalidate()
            End If
        End Set
    End Property

    <Description("Indicator pointer custom shape."), Browsable(True), DefaultValue(GetType(System.Drawing.Drawing2D.CustomLineCap), Nothing), Category("Appearance")> Public Property CustomPointer() As System.Drawing.Drawing2D.CustomLineCap
        Get
            Return myCustomPointer
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.CustomLineCap)
            ' While no cap is held, any value is taken, Nothing included.
            If myCustomPointer Is Nothing OrElse Not myCustomPointer.Equals(Value) Then
                ' A clone is stored so the size scaling in Refresh changes this copy and not
                ' the caller's cap. Nothing clears it.
                myCustomPointer = If(Value Is Nothing, Nothing, CType(Value.Clone(), CustomLineCap))
                If myCustomPointer IsNot Nothing Then PointerPen.CustomEndCap = myCustomPointer
                NotifyPropertyChanged("CustomPointer")
                Me.Invalidate()
            End If
        End Set
    End Property

    <Category("Appearance"), Description("Bitmap for the Custom pointer."), Browsable(True), DefaultValue(GetType(Bitmap), Nothing)> Public Property PointerBitmap() As Bitmap
        Get
            Return myPointerBitmap
        End Get
        Set(ByVal value As Bitmap)
            myPointerBitmap = value
            If myPointerBitmap IsNot Nothing Then
                ' Magenta pixels become transparent, so they do not show around the pointer image.
                ' The bitmap is stored and the control invalidated even when the same bitmap is
                ' set again.
                myPointerBitmap.MakeTransparent(Color.Magenta)
            End If
            NotifyPropertyChanged("PointerBitmap")
            Me.Invalidate()
        End Set
    End Property

    <Description("Color of the ticks."), Browsable(True), DefaultValue(GetType(Color), "Yellow"), Category("Appearance")> Public Property TickColor() As Color
        Get
            Return myTickColor
        End Get
        Set(ByVal Value As Color)
            If myTickColor <> Value Then
                myTickColor = Value
                NotifyPropertyChanged("TickColor")
                Me.Refresh()
            End If
        End Set
    End Property
    <Description("Color of ticks in the red zone."), Browsable(True), DefaultValue(GetType(Color), "Red"), Category("Appearance")> Public Property RedZoneColor() As Color
        Get
            Return myRedZoneColor
        End Get
        Set(ByVal Value As Color)
            If myRedZoneColor <> Value Then
                myRedZoneColor = Value
                ' HubBrush fills the hub while the red zone marker shows; the Refresh redraws red
                ' ticks and labels.
                HubBrush.Color = myRedZoneColor
                NotifyPropertyChanged("RedZoneColor")
                Me.Refresh()
            End If
        End Set
    End Property
    <Description("Controls whether the gauge center reacts to red zone events."), Browsable(True), DefaultValue(False), Category("Behavior")> Public Property RedZoneMarker() As Boolean
        Get
            Return myRedZoneMarker
        End Get
        Set(ByVal Value As Boolean)
            If myRedZoneMarker <> Value Then
                ' Only OnPaint's hub fill depends on this, so Invalidate suffices.
                myRedZoneMarker = Value
                NotifyPropertyChanged("RedZoneMarker")
                Me.Invalidate()
            End If
        End Set
    End Property
    <Description("Controls whether the display text is the control text or the current Value."), Browsable(True), DefaultValue(False), Category("Behavior")> Public Property TextValue() As Boolean
        Get
            Return myTextValue
        End Get
        Set(ByVal Value As Boolean)
            If myTextValue <> Value Then
                myTextValue = Value
                NotifyPropertyChanged("TextValue")
                ' Refresh is needed because Text is drawn into the bitmap only while TextValue is
                ' off.
                Me.Refresh()
            End If
        End Set
    End Property

#End Region

#End Region

#Region "Readonly properties"

    ''' <summary>
    ''' The smaller client dimension regardless of SizeMode, so it can differ from GaugeSize.
    ''' </summary>
    <Description("Returns the size of the graphical portion of the ArcGauge control."), Browsable(False), Category("Layout"), DefaultValue("Larger")> Public ReadOnly Property DisplaySize() As Integer
        Get

            If ClientSize.Height < ClientSize.Width Then
                Return ClientSize.Height
            Else
                Return ClientSize.Width
            End If
        End Get
    End Property
#End Region

#Region "Stuff that makes it redraw"
    ''' <summary>
    ''' Paints the cached bitmap shifted by GaugeOffset, then the hub fill, the centre text and the
    ''' pointer for the current Value in the same coordinates.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As _
    System.Windows.Forms.PaintEventArgs)

        'We have the stuff in bitmaps, so all we need to do is draw the bitmaps
        Dim myRangePerSweep As Single = myRange / mySweep
        Dim MyGraphics As Graphics = e.Graphics
        Dim MyMatrix As Drawing2D.Matrix
        Dim X, Y As Single
        Dim MyBrush As SolidBrush

        MyBrush = New SolidBrush(Me.ForeColor)
        MyMatrix = New Drawing2D.Matrix()
        MyGraphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        MyGraphics.PixelOffsetMode = PixelOffsetMode.Half
        MyGraphics.SmoothingMode = SmoothingMode.AntiAlias

        ' Nothing is drawn until Refresh has built the bitmap.
        If buffer Is Nothing Then Exit Sub
        MyGraphics.TranslateTransform(myGaugeOffset.Width, myGaugeOffset.Height)
        MyGraphics.DrawImage(buffer, 0, 0)


        'Draw the text at the center
        If RedZoneActive And myRedZoneMarker Then
            ' The same circle as the hub arc from Refresh, filled in the red zone colour.
            Dim MyNewSize As Single = GaugeSize * myCenterSize
            Dim MyNewPos As Single = Center - Center * myCenterSize

            MyGraphics.FillEllipse(HubBrush, New RectangleF(MyNewPos, MyNewPos, MyNewSize, MyNewSize))
        End If

        ' TextValue shows Value's default string form; otherwise a non-empty Text is drawn here.
        If myTextValue Then
            Dim TopLeft As PointF
            Dim TextSize As SizeF
            MyGraphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
            TextSize = MyGraphics.MeasureString(myValue.ToString, Me.Font)
            TopLeft = New PointF(Center - TextSize.Width / 2, Center - TextSize.Height / 2)
            MyGraphics.DrawString(myValue.ToString, Font, MyBrush, TopLeft)
        Else


            If Not Text = "" Then
                Dim TopLeft As PointF
                Dim TextSize As SizeF
                MyGraphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
                Dim TextValue As String = Text
                If myTextValue Then TextValue = myValue.ToString

                TextSize = MyGraphics.MeasureString(TextValue, Me.Font)
                TopLeft = New PointF(Center - TextSize.Width / 2, Center - TextSize.Height / 2)
                MyGraphics.DrawString(TextValue, Font, MyBrush, TopLeft)

            End If
        End If

        'Draw the arc for the pointer...Or just the pointer line
        If myPointerStyle = PointerStyleType.Band Or myPointerStyle = PointerStyleType.Flag Then
            ' Value becomes an angle: (Value - RangeOffset) divided by units per degree, reduced
            ' by Sweep while larger, and mirrored for a negative Range. Value 50 with Range 100
            ' over 260 degrees gives 130; Value 150 gives 390, reduced to 130.
            Dim PointerValue As Single = (Me.Value - myRangeOffset) / myRangePerSweep
            While PointerValue > mySweep
                PointerValue -= mySweep
            End While
            If myRangeSign < 0 Then PointerValue = mySweep - PointerValue
            ' The GDI+ angle of the sweep start, clockwise from the positive x axis: 90 + (360 -
            ' 260) / 2 = 140 for Sweep 260 and no offset, matching the first tick 130 degrees left
            ' of straight up.
            Dim PointerSweepStart As Single = 90 + mySweepOffset + (360 - mySweep) / 2

            Dim MyOtherStart As Single = myPointerStart
            ' Flag's band starts at the hub edge; Band starts at PointerStart.
            If myPointerStyle = PointerStyleType.Flag Then MyOtherStart = myCenterSize
            Dim OMDiameter As Single = GaugeSize * Math.Abs(myPointerEnd)
            Dim IMDiameter As Single = GaugeSize * Math.Abs(MyOtherStart)
            X = Center - Center * Math.Abs(MyOtherStart)
            Y = Center - Center * Math.Abs(myPointerEnd)

            ' Whichever of start and end lies further out becomes the outer circle; X is the
            ' corner offset of the inner circle and Y of the outer. GaugeSize 200 with start 0.4
            ' and end 0.7 gives an outer circle of 140 at 30 and an inner one of 80 at 60.
            If OMDiameter < IMDiameter Then
                OMDiameter = GaugeSize * Math.Abs(MyOtherStart)
                IMDiameter = GaugeSize * Math.Abs(myPointerEnd)
                X = Center - Center * Math.Abs(myPointerEnd)
                Y = Center - Center * Math.Abs(MyOtherStart)
            End If

            Dim Path As New System.Drawing.Drawing2D.GraphicsPath
            Dim ArcMask As New Region

            If OMDiameter > 0 And PointerValue <> 0 Then


                ' The pie from the sweep start to the value, minus the inner disc, forms the band;
                ' an angle of zero draws nothing.
                Path.AddPie(Y, Y, OMDiameter, OMDiameter, PointerSweepStart, PointerValue)
                ArcMask = New Region(Path)
                If IMDiameter > 0 And PointerValue <> 0 Then
                    Path.Reset()
                    Path.AddEllipse(X, X, IMDiameter, IMDiameter)
                    ArcMask.Exclude(Path)
                End If

                'Draw the arc
                MyGraphics.FillRegion(ArcBrush, ArcMask)

            End If
            Path.Dispose()
            ArcMask.Dispose()

        ElseIf myPointerStyle = PointerStyleType.ShadedLinear Then
            Dim PointerValue As Single = (Me.Value - myRangeOffset) / myRangePerSweep
            While PointerValue > mySweep
                PointerValue -= mySweep
            End While
            If myRangeSign < 0 Then PointerValue = mySweep - PointerValue
            Dim PointerSweepStart As Single = 90 + mySweepOffset + (360 - mySweep) / 2
            Dim OMDiameter As Single = GaugeSize * Math.Abs(myPointerEnd)
            Dim IMDiameter As Single = GaugeSize * Math.Abs(myPointerStart)
            Dim StartIsInner As Boolean = True
            X = Center - Center * Math.Abs(myPointerStart)
            Y = Center - Center * Math.Abs(myPointerEnd)

            If OMDiameter < IMDiameter Then
                OMDiameter = GaugeSize * Math.Abs(myPointerStart)
                IMDiameter = GaugeSize * Math.Abs(myPointerEnd)
                X = Center - Center * Math.Abs(myPointerEnd)
                Y = Center - Center * Math.Abs(myPointerStart)
                StartIsInner = False
            End If

            Dim Path As New System.Drawing.Drawing2D.GraphicsPath
            Dim ArcMask As New Region
            Dim SurColor() As Color

            ' Angles at or below 0.0001 draw nothing.
            If OMDiameter > 0 And PointerValue > 0.0001 Then
                'Establish the color range

                Path.AddPie(Y, Y, OMDiameter, OMDiameter, PointerSweepStart, PointerValue)
                Path.Flatten()

                Dim ShadeBrush As New PathGradientBrush(Path)

                Dim StartColor As Drawing.Color = myPointerColor
                ' The contrast colour moves each RGB channel by 128 modulo 256 and keeps alpha, so
                ' Orange (255, 165, 0) becomes (127, 37, 128).
                Dim EndColor As Color = Color.FromArgb(StartColor.A, (myPointerColor.R + 128) Mod 256,
                    (myPointerColor.G + 128) Mod 256, (Me.PointerColor.B + 128) Mod 256)

                ' StartColor is the gradient's centre colour and EndColor the first surround
                ' colour; with the start inside, the centre takes the contrast colour.
                If StartIsInner Then 'Reverse the colors for more pleasing display
                    EndColor = myPointerColor
                    StartColor = Color.FromArgb(EndColor.A, (myPointerColor.R + 128) Mod 256,
                    (myPointerColor.G + 128) Mod 256, (Me.PointerColor.B + 128) Mod 256)
                End If

                ShadeBrush.CenterColor = StartColor
                ' One surround colour per flattened path point, stepping linearly from EndColor at
                ' the first point toward StartColor at the last. For a 50-point path going from
                ' red 255 to 127, the step is -2.56 per point.
                ReDim SurColor(Path.PointCount - 1)
                Dim AStep As Double = (CInt(StartColor.A) - EndColor.A) / Path.PointCount
                Dim RStep As Double = (CInt(StartColor.R) - EndColor.R) / Path.PointCount
                Dim GStep As Double = (CInt(StartColor.G) - EndColor.G) / Path.PointCount
                Dim BStep As Double = (CInt(StartColor.B) - EndColor.B) / Path.PointCount

                For I As Integer = 0 To Path.PointCount - 1
                    SurColor(I) = Color.FromArgb(EndColor.A + AStep * I, EndColor.R + RStep * I,
                     EndColor.G + GStep * I, EndColor.B + BStep * I)
                Next


                ' The gradient's centre is the pie's first point, the gauge centre.
                ShadeBrush.CenterPoint = Path.PathPoints(0)

                ShadeBrush.SurroundColors = SurColor
                ' PointerWidth's last digit sets where the blend peaks: width 2 gives (2 + 1) / 10
                ' = 0.3. A positive width gives a bell curve, a negative one a triangle, and 0
                ' keeps the default blend.
                If myPointerWidthSign > 0 Then
                    ShadeBrush.SetSigmaBellShape((myPointerWidth Mod 10 + 1) / 10)
                ElseIf myPointerWidthSign < 0 Then
                    ShadeBrush.SetBlendTriangularShape((myPointerWidth Mod 10 + 1) / 10)
                End If
                'Draw the arc
                ArcMask = New Region(Path)
                ' The inner disc is removed as in the Band style.
                If IMDiameter > 0 And PointerValue <> 0 Then
                    Path.Reset()
                    Path.AddEllipse(X, X, IMDiameter, IMDiameter)
                    ArcMask.Exclude(Path)
                End If

                MyGraphics.FillRegion(ShadeBrush, ArcMask)
                ShadeBrush.Dispose()
            End If
            Path.Dispose()
            ArcMask.Dispose()
        ElseIf myPointerStyle = PointerStyleType.ShadedRadial Then
            Dim PointerValue As Single = (Me.Value - myRangeOffset) / myRangePerSweep
            While PointerValue > mySweep
                PointerValue -= mySweep
            End While
            If myRangeSign < 0 Then PointerValue = mySweep - PointerValue
            Dim PointerSweepStart As Single = 90 + mySweepOffset + (360 - mySweep) / 2
            Dim OMDiameter As Single = GaugeSize * Math.Abs(myPointerEnd)
            Dim IMDiameter As Single = GaugeSize * Math.Abs(myPointerStart)
            Dim StartIsInner As Boolean = True
            X = Center - Center * Math.Abs(myPointerStart)
            Y = Center - Center * Math.Abs(myPointerEnd)

            If OMDiameter < IMDiameter Then
                StartIsInner = False
                OMDiameter = GaugeSize * Math.Abs(myPointerStart)
                IMDiameter = GaugeSize * Math.Abs(myPointerEnd)
                X = Center - Center * Math.Abs(myPointerEnd)
                Y = Center - Center * Math.Abs(myPointerStart)
            End If

            Dim Path As New System.Drawing.Drawing2D.GraphicsPath
            Dim MyColor As Color
            Dim SurColor() As Color

            If OMDiameter > 0 And PointerValue > 0.0001 Then
                Path.AddPie(Y, Y, OMDiameter, OMDiameter, PointerSweepStart, PointerValue)

                Dim ShadeBrush As New PathGradientBrush(Path)
                If StartIsInner Then
                    'Establish the color range
                    MyColor = Color.FromArgb(myPointerColor.A, (myPointerColor.R + 128) Mod 256, (myPointerColor.G + 128) Mod 256, (Me.PointerColor.B + 128) Mod 256)
                    ' A single surround colour, with FocusScales at the midpoint of start and end:
                    ' 0.4 and 0.7 give 0.55.
                    ReDim SurColor(0)
                    SurColor(0) = MyColor
                    ShadeBrush.CenterPoint = Path.PathPoints(0)
                    ShadeBrush.CenterColor = Me.PointerColor
                    Dim FocusScale As Single = (myPointerEnd - myPointerStart) / 2 + myPointerStart
                    ShadeBrush.FocusScales = New PointF(FocusScale, FocusScale)

                Else
                    MyColor = myPointerColor
                    ReDim SurColor(0)
                    SurColor(0) = MyColor
                    ShadeBrush.CenterPoint = Path.PathPoints(0)
                    ShadeBrush.CenterColor = Color.FromArgb(myPointerColor.A, (myPointerColor.R + 128) Mod 256, (myPointerColor.G + 128) Mod 256, (Me.PointerColor.B + 128) Mod 256)
                    Dim FocusScale As Single = (myPointerStart - myPointerEnd) / 2 + myPointerEnd
                    ShadeBrush.FocusScales = New PointF(FocusScale, FocusScale)
                End If

                ShadeBrush.SurroundColors = SurColor
                If myPointerWidthSign > 0 Then
                    ' Here the peak is the last digit over 10 without the added 1, and a zero sign
                    ' also takes the triangle.
                    ShadeBrush.SetSigmaBellShape((myPointerWidth Mod 10) / 10)
                Else
                    ShadeBrush.SetBlendTriangularShape((myPointerWidth Mod 10) / 10)
                End If
                ' The pen is twice the ring thickness and centred on the outer circle: X - Y is 60
                ' - 30 = 30, so a 60-pixel pen on radius 70 covers radii 40 to 100.
                Dim pn As New Pen(ShadeBrush, (X - Y) * 2)
                pn.Alignment = PenAlignment.Center
                MyGraphics.DrawArc(pn, Y, Y, OMDiameter, OMDiameter, PointerSweepStart, PointerValue)
                pn.Dispose()
                ShadeBrush.Dispose()
            End If
            Path.Dispose()

        ElseIf myPointerStyle = PointerStyleType.Bitmap Then
            ' Antialiasing is switched off for the bitmap pointer.
            MyGraphics.SmoothingMode = SmoothingMode.None
            X = Center - Center * myPointerStart
            Y = Center - Center * myPointerEnd

            Dim PointerSweepStart As Single = mySweepOffset - mySweep / 2
            Dim PointerValue As Single = (Me.Value - myRangeOffset) / myRangePerSweep
            While PointerValue > mySweep
                PointerValue -= mySweep
            End While
            If myRangeSign < 0 Then PointerValue = mySweep - PointerValue

            ' Adding the start angle turns the value angle into a rotation from straight up,
            ' matching the ticks.
            PointerValue += PointerSweepStart
            ' Assigning Transform replaces the earlier TranslateTransform, so the offset goes into
            ' the matrix along with the rotation about the centre.
            MyMatrix.Translate(myGaugeOffset.Width, myGaugeOffset.Height)
            MyMatrix.RotateAt(PointerValue, New PointF(Center, Center))
            MyGraphics.Transform = MyMatrix
            ' The bitmap is stretched to PointerWidth pixels across, between the start and end
            ' radii. Without a bitmap no pointer is drawn.
            Dim MyRect As New RectangleF(Center - myPointerWidth / 2, X, myPointerWidth, Y - X)
            If myPointerBitmap IsNot Nothing Then MyGraphics.DrawImage(myPointerBitmap, MyRect)


        End If
        ' Runs for Flag as well, drawing the needle over the band.
        If myPointerStyle = PointerStyleType.Line Or myPointerStyle = PointerStyleType.Flag Then
            If myPointerWidth <> 0 Then
                X = Center - Center * myPointerStart
                Y = Center - Center * myPointerEnd

                Dim PointerSweepStart As Single = mySweepOffset - mySweep / 2
                Dim PointerValue As Single = (Me.Value - myRangeOffset) / myRangePerSweep
                While PointerValue > mySweep
                    PointerValue -= mySweep
                End While
                If myRangeSign < 0 Then PointerValue = mySweep - PointerValue

                PointerValue += PointerSweepStart
                MyMatrix.Translate(myGaugeOffset.Width, myGaugeOffset.Height)
                MyMatrix.RotateAt(PointerValue, New PointF(Center, Center))
                MyGraphics.Transform = MyMatrix

                ' The needle is a vertical segment above the centre, from the PointerStart radius
                ' to the PointerEnd radius, rotated to the value.
                MyGraphics.DrawLine(PointerPen, Center, X, Center, Y)
                MyMatrix.Reset()
            End If
        End If

        MyGraphics.TranslateTransform(myGaugeOffset.Width, myGaugeOffset.Height)
        MyBrush.Dispose()
        MyMatrix.Dispose()
    End Sub

    ' Occur when the control is resized.
    Protected Overloads Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' The size drives GaugeSize and Center, so the bitmap is rebuilt.
        Me.Refresh()
    End Sub
    Protected Overloads Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        ' Fore colour changes rebuild the bitmap only in the designer; at run time the labels
        ' drawn into it keep their colour until the next Refresh, while the centre text drawn by
        ' OnPaint follows on repaint.
        If Me.DesignMode Then Me.Refresh()
    End Sub
    Protected Overloads Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        MyBase.OnBackColorChanged(e)
        ' Skipped while the client area is empty.
        If Not ClientSize = New Size(0, 0) Then Me.Refresh()
    End Sub
#End Region


    ''' <summary>
    ''' Handlers for the three gauge events, each raised with empty EventArgs.
    ''' </summary>
    Public Delegate Sub ValueChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub RedZoneEnterEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub RedZoneLeaveEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

End Class
