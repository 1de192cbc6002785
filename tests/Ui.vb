Imports System.Reflection
Imports SELRETIX.ArcGauge

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the programs' forms and the gauge the way a user does: finds controls by name, raises
''' the events the form handles, answers the dialogs the form opens, and renders the gauge.
''' </summary>
Module Ui
    Function Find(Of T As Control)(owner As Control, name As String) As T
        Return DirectCast(owner.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Moves a slider as a user drag does: Value, then the Scroll event.</summary>
    Sub Slide(bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>Pumps messages until done holds or five seconds pass.</summary>
    Function WaitFor(done As Func(Of Boolean)) As Boolean
        Dim Until As Date = Now.AddSeconds(5)
        While Not done() AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Return done()
    End Function

    ''' <summary>Clicks the button, answering each modal dialog it opens with the next answer.</summary>
    Sub ClickAnswering(button As Button, ParamArray answers() As Action(Of Form))
        Dim Answered As New List(Of Form)
        Dim Failure As Exception = Nothing
        Dim Poll As New Timer With {.Interval = 100}
        AddHandler Poll.Tick, Sub()
                                  Dim Dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso Not Answered.Contains(f))
                                  If Dialog Is Nothing Then Return
                                  Answered.Add(Dialog)
                                  If Answered.Count = answers.Length Then Poll.Dispose()
                                  Try
                                      answers(Answered.Count - 1)(Dialog)
                                  Catch ex As Exception
                                      Failure = ex
                                      Dialog.DialogResult = DialogResult.Cancel
                                  End Try
                              End Sub
        Poll.Start()
        button.PerformClick()
        If Failure IsNot Nothing Then Throw Failure
        Assert.Equal(answers.Length, Answered.Count)
    End Sub

    Sub Press(dialog As Form, text As String)
        dialog.Controls.OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Answers a ColorDialog by clicking one of its base colours and OK; returns that colour.</summary>
    Function PickColor(dialog As Form, index As Integer) As Color
        Dim Palette As Control = dialog.Controls.Cast(Of Control).First(Function(c) c.GetType().Name = "BaseColorControl")
        Dim Swatch As Control = Palette.Controls(index)
        PickColor = CType(Swatch.GetType().GetField("internalcolor", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Swatch), Color)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Swatch, {EventArgs.Empty})
        Press(dialog, "OK")
    End Function

    Sub PickFontSize(dialog As Form, size As String)
        Dim Sizes As ListBox = dialog.Controls.OfType(Of ListBox).First()
        Sizes.SelectedIndex = Sizes.Items.IndexOf(size)
        Press(dialog, "OK")
    End Sub

    Sub PickFile(dialog As Form, path As String)
        dialog.Controls.OfType(Of ComboBox).ElementAt(1).Text = path
        Press(dialog, "Open")
    End Sub

    Function Render(gauge As Control) As Bitmap
        Render = New Bitmap(gauge.Width, gauge.Height)
        gauge.DrawToBitmap(Render, New Rectangle(0, 0, gauge.Width, gauge.Height))
    End Function

    ''' <summary>A 200 x 200 gauge on black with white text, as a caller sets one up.</summary>
    Function NewGauge() As ArcGauge
        NewGauge = New ArcGauge With {.BackColor = Color.Black, .ForeColor = Color.White}
        NewGauge.Size = New Size(200, 200)
    End Function

    ''' <summary>The point at radius r (percent of the 100 pixel radius) and angle a (degrees clockwise from straight up).</summary>
    Function At(r As Double, a As Double) As Point
        Return New Point(CInt(100 + r * Math.Sin(a * Math.PI / 180)), CInt(100 - r * Math.Cos(a * Math.PI / 180)))
    End Function

    ''' <summary>True where a pixel within one of p is near the colour.</summary>
    Function Shows(bmp As Bitmap, p As Point, c As Color) As Boolean
        For x As Integer = p.X - 1 To p.X + 1
            For y As Integer = p.Y - 1 To p.Y + 1
                Dim Px As Color = bmp.GetPixel(x, y)
                If Math.Abs(CInt(Px.R) - c.R) + Math.Abs(CInt(Px.G) - c.G) + Math.Abs(CInt(Px.B) - c.B) < 90 Then Return True
            Next
        Next
        Return False
    End Function

    Function SamePixels(a As Bitmap, b As Bitmap) As Boolean
        For x As Integer = 0 To a.Width - 1
            For y As Integer = 0 To a.Height - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function
End Module
