Partial Class ArcGauge
    Inherits System.Windows.Forms.Control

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
