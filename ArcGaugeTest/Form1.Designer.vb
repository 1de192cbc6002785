<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.ArcGauge1 = New SELRETIX.ArcGauge.ArcGauge()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.SuspendLayout()
        '
        'ArcGauge1
        '
        Me.ArcGauge1.SweepOffset = 0.0!
        Me.ArcGauge1.RedZoneMarker = True
        Me.ArcGauge1.Location = New System.Drawing.Point(12, 12)
        Me.ArcGauge1.Name = "ArcGauge1"
        Me.ArcGauge1.Range = 200.0!
        Me.ArcGauge1.Size = New System.Drawing.Size(214, 226)
        Me.ArcGauge1.Sweep = 0.0!
        Me.ArcGauge1.TabIndex = 1
        Me.ArcGauge1.Text = "My"
        Me.ArcGauge1.TextValue = False
        Me.ArcGauge1.RedZone = 100.0!
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Location = New System.Drawing.Point(232, 12)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(241, 226)
        Me.PropertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Categorized
        Me.PropertyGrid1.TabIndex = 5
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 247)
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Controls.Add(Me.ArcGauge1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ArcGauge1 As SELRETIX.ArcGauge.ArcGauge
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid

End Class
