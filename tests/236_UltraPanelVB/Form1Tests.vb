' Opens the sample form and checks, through controls found by name, that its editors both show and
' change the UltraPanel's settings. Each test builds a fresh Form1, shows it, and closes it in
' Finally, so a failed assertion still closes the window. The checks that follow each editor
' assignment pump no messages. The panel must therefore already be updated when the editor's
' setter returns.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinScrollBar
Imports UltraPanel_VB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Controls.Find with True searches nested containers as well. Single throws on zero or several
    ''' matches, and DirectCast throws if the control is not a T, so a renamed or duplicated control
    ''' fails at the lookup rather than at an assertion.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Open_ShowsThePanelsSettingsInTheEditors()
        Dim form As New Form1()
        Try
            Dim panel = Find(Of UltraPanel)(form, "ultraPanel1")
            form.Show()
            ' Pumps the messages queued by Show so the form's startup work has run before the
            ' editors are compared with the panel.
            Application.DoEvents()
            Assert.Equal(panel.ScrollBarLook.ViewStyle, Find(Of UltraComboEditor)(form, "uceViewStyle").Value)
            Assert.Equal(panel.AutoScroll, Find(Of UltraCheckEditor)(form, "chkAutoScroll").Checked)
            ' Compares with UseOsThemesResolved, a plain boolean, because UseOsThemes is a
            ' DefaultableBoolean, as the next test shows.
            Assert.Equal(panel.UseOsThemesResolved, Find(Of UltraCheckEditor)(form, "chkUseOSThemes").Checked)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Editors_SetThePanelsAppearanceBorderAndScrollBars()
        Dim form As New Form1()
        Try
            form.Show()
            Dim panel = Find(Of UltraPanel)(form, "ultraPanel1")

            Find(Of UltraColorPicker)(form, "ucpBackColor").Color = Color.Red
            Assert.Equal(Color.Red, panel.Appearance.BackColor)
            Find(Of UltraColorPicker)(form, "ucpThumbBackColor2").Color = Color.Blue
            Assert.Equal(Color.Blue, panel.ScrollBarLook.ThumbAppearance.BackColor2)
            Find(Of UltraColorPicker)(form, "ucpVerticalBackColor").Color = Color.Green
            Assert.Equal(Color.Green, panel.ScrollBarLook.ButtonAppearanceVertical.BackColor)

            Find(Of UltraComboEditor)(form, "uceHorizontalBackGradientStyle").Value = GradientStyle.Vertical
            Assert.Equal(GradientStyle.Vertical, panel.ScrollBarLook.ButtonAppearanceHorizontal.BackGradientStyle)
            Find(Of UltraComboEditor)(form, "uceBorderStyle").Value = UIElementBorderStyle.None
            Assert.Equal(UIElementBorderStyle.None, panel.BorderStyle)
            Find(Of UltraComboEditor)(form, "uceScrollBarArrowStyle").Value = ScrollBarArrowStyle.BothAtLeftTop
            Assert.Equal(ScrollBarArrowStyle.BothAtLeftTop, panel.ScrollBarLook.ScrollBarArrowStyle)

            Find(Of UltraCheckEditor)(form, "chkShowMinMax").Checked = True
            Assert.Equal(DefaultableBoolean.True, panel.ScrollBarLook.ShowMinMaxButtons)
            Find(Of UltraCheckEditor)(form, "chkUseOSThemes").Checked = False
            Assert.Equal(DefaultableBoolean.False, panel.UseOsThemes)
            ' Toggles relative to the current value so the assignment is a real change whatever
            ' AutoScroll starts as. Setting an editor to the value it already holds might raise no
            ' change at all.
            Find(Of UltraCheckEditor)(form, "chkAutoScroll").Checked = Not panel.AutoScroll
            Assert.Equal(Find(Of UltraCheckEditor)(form, "chkAutoScroll").Checked, panel.AutoScroll)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Panel_ScrollsItsContent_AndIsFilledWithTheGradientTowardBackColor2()
        Dim form As New Form1()
        Try
            Dim panel = Find(Of UltraPanel)(form, "ultraPanel1")
            form.Show()
            Application.DoEvents()
            ' The panel's content is expected to overflow its client area at startup, so the
            ' horizontal scrollbar shows.
            Assert.True(panel.ClientArea.HorizontalScroll.Visible)
            Find(Of UltraCheckEditor)(form, "chkAutoScroll").Checked = False
            Assert.False(panel.ClientArea.AutoScroll)
            Find(Of UltraColorPicker)(form, "ucpBackColor2").Color = Color.Red
            ' Renders the client area off-screen and samples a pixel 5 in from the right and 3 up
            ' from the bottom. That is near the far end of the fill, where a gradient toward
            ' BackColor2 should be closest to red.
            Using bmp As New Bitmap(panel.ClientArea.Width, panel.ClientArea.Height)
                panel.ClientArea.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                Dim bottom = bmp.GetPixel(bmp.Width - 5, bmp.Height - 3)
                ' Strong red with little green means the red BackColor2 reached that pixel; the
                ' color's text is the failure message.
                Assert.True(bottom.R > 200 AndAlso bottom.G < 60, bottom.ToString())
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
