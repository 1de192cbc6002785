Partial Class ArcGauge
    Inherits System.Windows.Forms.Control

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Starting values are the ones the DefaultValue attributes name, held as the setters hold them.
        myClipMode = GaugeClipMode.Circle
        myClipBorder = 10
        myRange = 100
        myRangeSign = 1
        myDecimalPlaces = 1
        mySweep = 260
        myTickMarks = 26
        myTickScale = 1
        myTickTextFont = New Font("Microsoft Sans Serif", 8.25!)
        myTickStart = 1
        myTickEnd = 0.8
        myTickWidth = 2
        myTickTextTop = 0.8
        myCenterSize = 0.4
        myPointerStart = 0.4
        myPointerEnd = 0.7
        myPointerWidth = 2
        myPointerWidthSign = 1
        myPointerColor = Color.Orange
        myTickColor = Color.Yellow
        myBorderColor = Color.LightGray
        myBorderWidth = 5
        myRedZoneColor = Color.Red
        PointerPen = New Pen(myPointerColor, myPointerWidth)
        BorderPen = New Pen(myBorderColor, myBorderWidth)
        HubBrush = New SolidBrush(myRedZoneColor)
        ArcBrush = New SolidBrush(myPointerColor)
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components Is Nothing)) Then
                If Not (PointerBitmap Is Nothing) Then
                    PointerBitmap = Nothing
                End If
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ArcGauge
        '
        Me.ResumeLayout(False)

    End Sub

End Class
