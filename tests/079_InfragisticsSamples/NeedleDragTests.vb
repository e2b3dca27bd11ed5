Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' With dragging allowed the needle follows the pointer and takes the value there on the scale; with it off a drag does nothing.
Public Class NeedleDragTests

    Private Shared Sub Mouse(gauge As UltraRadialGauge, name As String, button As MouseButtons, point As PointF)
        Dim args As New MouseEventArgs(button, 1, CInt(point.X), CInt(point.Y), 0)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(gauge, New Object() {args})
    End Sub

    ' Presses halfway along the needle at value 1 (162 degrees: the scale runs clockwise from 135 over the top to 45) and drags it straight up, to 5.
    Private Shared Sub DragNeedleFromOneToTheTop(gauge As UltraRadialGauge)
        Dim center As New PointF(gauge.Width / 2.0F, gauge.Height / 2.0F)
        Dim radius = Math.Min(gauge.Width, gauge.Height) / 2.0F - 4
        Dim angle = 162 * Math.PI / 180
        Mouse(gauge, "OnMouseDown", MouseButtons.Left, New PointF(center.X + CSng(Math.Cos(angle) * radius * 0.3), center.Y + CSng(Math.Sin(angle) * radius * 0.3)))
        Mouse(gauge, "OnMouseMove", MouseButtons.Left, New PointF(center.X - 20, center.Y - radius / 2))
        Mouse(gauge, "OnMouseMove", MouseButtons.Left, New PointF(center.X, center.Y - radius / 2))
        Mouse(gauge, "OnMouseUp", MouseButtons.Left, New PointF(center.X, center.Y - radius / 2))
    End Sub

    <Fact>
    Public Sub DraggingTheNeedle_SetsTheValueUnderThePointer_OnlyWhileAllowed()
        Using form As New SamplesForm()
            form.Show()
            Application.DoEvents()
            Dim gauge = form.Controls.Find("PanelCenter", True).Single().Controls.Cast(Of Control)() _
                .SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of UltraRadialGauge)().Single()
            Assert.Equal(1.0, gauge.Value)
            DirectCast(form.Controls.Find("chkAllowNeedleDragging", True).Single(), UltraCheckEditor).Checked = False
            DragNeedleFromOneToTheTop(gauge)
            Assert.Equal(1.0, gauge.Value)
            DirectCast(form.Controls.Find("chkAllowNeedleDragging", True).Single(), UltraCheckEditor).Checked = True
            DragNeedleFromOneToTheTop(gauge)
            Assert.Equal(5.0, gauge.Value, 6)
        End Using
    End Sub

End Class
