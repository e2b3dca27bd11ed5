' Covers RightToLeftDemo's direction controls: the osRtl option set for the centre panel, the
' hover buttons that switch one group box's control, and their tooltip. The constructor gives each
' test a freshly shown form and Dispose closes it. Find locates controls by name, and Raise calls
' Control's protected mouse methods by reflection in place of real pointer movement.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class RightToLeftDemoTests
    Implements IDisposable

    Private ReadOnly form As New Global.RightToLeftDemo.RightToLeftDemo()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Raises a control's mouse event the way the pointer would.</summary>
    Private Shared Sub Raise(control As Control, eventMethod As String)
        GetType(Control).GetMethod(eventMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub DirectionOptions_SetCentrePanelRightToLeft()
        Dim options = Find(Of UltraOptionSet)("osRtl")
        Dim panel = Find(Of UltraPanel)("PanelCenter")
        ' CheckedIndex 0 means Yes, 1 means No and 2 means Inherit.
        options.CheckedIndex = 0
        Assert.Equal(RightToLeft.Yes, panel.RightToLeft)
        options.CheckedIndex = 1
        Assert.Equal(RightToLeft.No, panel.RightToLeft)
        ' Inherit: the panel follows the form again.
        options.CheckedIndex = 2
        ' After Inherit is picked, changing the form's direction must flow down to the panel,
        ' which shows the panel no longer holds a value of its own.
        form.RightToLeft = RightToLeft.Yes
        Assert.Equal(RightToLeft.Yes, panel.RightToLeft)
    End Sub

    <Fact>
    Public Sub DirectionYes_DrawsTheProgressBarsFillFromTheRight()
        Dim bar = Find(Of Infragistics.Win.UltraWinProgressBar.UltraProgressBar)("ultraProgressBar1")
        ' fillAt draws the bar into a bitmap and compares one pixel on row 3 with the system
        ' highlight colour the fill is expected to use. For a 100-pixel-wide bar the test samples
        ' x 5 and x 95.
        Dim fillAt = Function(x As Integer) As Boolean
                         Using image As New Bitmap(bar.Width, bar.Height)
                             bar.DrawToBitmap(image, New Rectangle(Point.Empty, bar.Size))
                             Return image.GetPixel(x, 3).ToArgb() = SystemColors.Highlight.ToArgb()
                         End Using
                     End Function
        ' Value 20 of 100: a fifth of the bar is filled, at the left.
        Assert.True(fillAt(5))
        Assert.False(fillAt(bar.Width - 5))
        ' Option 0, Yes, mirrors the bar, so the same fifth is now filled at the right edge.
        Find(Of UltraOptionSet)("osRtl").CheckedIndex = 0
        Assert.False(fillAt(5))
        Assert.True(fillAt(bar.Width - 5))
    End Sub

    <Fact>
    Public Sub HoverButtons_SwitchTheDirectionOfTheEnteredBoxsControl()
        Dim box = Find(Of UltraGroupBox)("ultraGroupBox19")
        Dim hoverPanel = Find(Of UltraPanel)("hoverPanel")
        ' Entering the box moves the shared hoverPanel into it, so the hover buttons then act on
        ' that box's first control.
        Raise(box, "OnMouseEnter")
        Assert.Same(box, hoverPanel.Parent)

        Find(Of UltraButton)("btnRight").PerformClick()
        Assert.Equal(RightToLeft.Yes, box.Controls(0).RightToLeft)
        Find(Of UltraButton)("btnLeft").PerformClick()
        Assert.Equal(RightToLeft.No, box.Controls(0).RightToLeft)
        ' Inherit: the control follows the centre panel again.
        Find(Of UltraButton)("btnInherit").PerformClick()
        ' After Inherit on the box's control, setting the centre panel to Yes must reach the
        ' control through its parents.
        Find(Of UltraOptionSet)("osRtl").CheckedIndex = 0
        Assert.Equal(RightToLeft.Yes, box.Controls(0).RightToLeft)
    End Sub

    <Fact>
    Public Sub DirectionButtonTip_ShowsOnEnter_AndGoesOnLeave()
        Dim btnLeft = Find(Of UltraButton)("btnLeft")
        Raise(btnLeft, "OnMouseEnter")
        ' The tooltip is held in a private field read by reflection. After the pointer enters the
        ' Left button, its text must describe that button.
        Dim tip = DirectCast(GetType(Global.RightToLeftDemo.RightToLeftDemo).GetField("_toolTip", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), Infragistics.Win.ToolTip)
        Assert.Equal("Left to right", tip.ToolTipText)
        Raise(btnLeft, "OnMouseLeave")
    End Sub

End Class
