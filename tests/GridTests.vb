Imports SELRETIX.ArcGauge
Imports GridForm = ArcGaugeTest.Form1

' ArcGaugeTest: the gauge beside a PropertyGrid, started as a new user starts it.
Public Class GridTests
    Implements IDisposable

    ''' <summary>
    ''' A new form is built for each test, since xUnit creates a fresh instance of the class per
    ''' test and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Window As New GridForm()
    Private ReadOnly Gauge As ArcGauge
    Private ReadOnly Grid As PropertyGrid

    Public Sub New()
        Window.Show()
        Gauge = Find(Of ArcGauge)(Window, "ArcGauge1")
        Grid = Find(Of PropertyGrid)(Window, "PropertyGrid1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub

    ''' <summary>The grid's row for a property, found from the grid's root as a user finds it.</summary>
    Private Function Row(label As String) As GridItem
        ' Walks up from the selected row to the root, then searches only the root's grandchildren,
        ' the rows under each top-level row; First throws if no row has the label.
        Dim Root As GridItem = Grid.SelectedGridItem
        While Root.Parent IsNot Nothing
            Root = Root.Parent
        End While
        Return Root.GridItems.Cast(Of GridItem).SelectMany(Function(c) c.GridItems.Cast(Of GridItem)).First(Function(i) i.Label = label)
    End Function

    ''' <summary>Types text into a row as the grid takes it: through the row's type converter.</summary>
    Private Sub Edit(label As String, text As String)
        Dim Prop = Row(label).PropertyDescriptor
        ' The text is parsed as typed grid input would be, by the property's converter: "150" as a
        ' number, "Navy" as a colour name, "Band" as an enum member. Refresh then makes the rows
        ' show the new value.
        Prop.SetValue(Grid.SelectedObject, Prop.Converter.ConvertFromInvariantString(text))
        Grid.Refresh()
    End Sub

    <Fact>
    Public Sub StartShowsTheGaugeFromTheSettingsInTheGrid()
        Assert.Equal(200.0F, Gauge.Range)
        Assert.Equal(100.0F, Gauge.RedZone)
        Assert.Equal(270.0F, Gauge.Sweep)
        Assert.True(Gauge.RedZoneMarker)
        Assert.True(Gauge.TextValue)
        Assert.Equal(Color.FromArgb(255, 192, 128).ToArgb, Gauge.BackColor.ToArgb)
        Assert.Equal(9.75F, Gauge.TickTextFont.Size)
        ' The grid must be editing this very gauge, or the Edit calls in the next test would
        ' change some other object.
        Assert.Same(Gauge, Grid.SelectedObject)
        Assert.Equal(200.0F, Row("Range").Value)
        Assert.True(Shows(Render(Gauge), New Point(40, 110), Color.FromArgb(255, 192, 128)))
    End Sub

    <Fact>
    Public Sub EditingInTheGridChangesTheGaugeAtOnce()
        Edit("Value", "150")
        Assert.Equal(150.0F, Gauge.Value)
        ' Centre is half the larger side, so for a 200 by 150 gauge it is 100 and red is looked
        ' for around (100, 88), within the 3 by 3 block that Shows checks.
        Dim Centre As Integer = Math.Max(Gauge.Width, Gauge.Height) \ 2
        Assert.True(Shows(Render(Gauge), New Point(Centre, Centre - 12), Color.Red))
        ' This only checks that drawing with the Bitmap style raises no exception before the style
        ' is switched to Band.
        Edit("PointerStyle", "Bitmap")
        Render(Gauge)
        Edit("PointerStyle", "Band")
        Assert.Equal(ArcGauge.PointerStyleType.Band, Gauge.PointerStyle)
        Edit("BackColor", "Navy")
        Assert.True(Shows(Render(Gauge), New Point(40, 110), Color.Navy))
    End Sub
End Class
