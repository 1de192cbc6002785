Imports SELRETIX.ArcGauge

Public Class GaugeTests
    <Fact>
    Public Sub Smoke()
        Dim g As New ArcGauge()
        g.Size = New Size(200, 200)
        Assert.Equal(100.0F, g.Range)
    End Sub
End Class
