' Tests the form that edits ultraToolTipManager1 through its text boxes, pickers and combos. Run
' shows a new form, passes it and its manager to the test, then hides any tooltip and closes the
' form. Raise calls a protected On method by reflection, so an event fires without real mouse
' input. The tests check that each editor reaches the manager or the label tooltips, how the
' labels show their tooltips, and, through private manager members, how a tooltip is drawn.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolTip
Imports UltraToolTipManager_Basic_Features_VB
Imports Xunit

Public Class FormTests

    Private Shared Sub Run(test As Action(Of frmUltraToolTipsBasicFeatures, UltraToolTipManager))
        Dim form As New frmUltraToolTipsBasicFeatures()
        Try
            form.Show()
            test(form, form.ultraToolTipManager1)
        Finally
            ' Hiding first keeps a tooltip shown by one test from outliving its form.
            form.ultraToolTipManager1.HideToolTip()
            form.Close()
        End Try
    End Sub

    Private Shared Sub Raise(target As Object, onMethod As String, args As EventArgs)
        ' Instance and NonPublic are needed because the On methods are protected.
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    <Fact>
    Public Sub Load_FillsTheCombos_AndStartsWithNoColours()
        Run(Sub(form, manager)
                Assert.Equal(ToolTipDisplayStyle.Standard, form.cboDisplayStyle.Value)
                ' The gradient combo lists every GradientStyle value.
                Assert.Equal([Enum].GetValues(GetType(GradientStyle)).Length, form.cboGradientStyle.Items.Count)
                ' The colour scheme combo stays disabled until the Office 2007 style is chosen.
                Assert.False(form.cboOffice2007ColorScheme.Enabled)
                Assert.Equal(ToolTipDisplayStyle.Standard, manager.DisplayStyle)
                ' No colours are set at load, so the manager's appearance colours are empty.
                Assert.True(manager.Appearance.BackColor.IsEmpty)
                Assert.True(manager.Appearance.ForeColor.IsEmpty)
                Assert.True(form.txtCustomImage.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheSecondLabel_ShowsItsTooltip_WithTheEditorsText()
        Run(Sub(form, manager)
                form.txtText.Text = "Plain words"
                form.fteFormattedToolTipText.Value = "<b>Bold words</b>"
                ' Clicking the second label shows its tooltip, built from the current contents of
                ' the text and formatted text editors.
                Raise(form.lblToolTip2, "OnClick", EventArgs.Empty)
                Dim info = manager.GetUltraToolTip(form.lblToolTip2)
                Assert.Equal("Plain words", info.ToolTipText)
                Assert.Equal("<b>Bold words</b>", info.ToolTipTextFormatted)
                Assert.True(manager.IsToolTipVisible())
            End Sub)
    End Sub

    <Fact>
    Public Sub TextTitleAndFormattedText_GoToTheFirstLabelAndTheManager()
        Run(Sub(form, manager)
                form.txtText.Text = "Tip text"
                form.txtTitle.Text = "Tip title"
                form.fteFormattedToolTipText.Value = "<i>x</i>"
                ' The first label's tooltip follows the editors directly, with no click.
                Dim info = manager.GetUltraToolTip(form.lblToolTip)
                Assert.Equal("Tip text", info.ToolTipText)
                Assert.Equal("<i>x</i>", info.ToolTipTextFormatted)
                ' The title is set on the manager as a whole, not in the label's tooltip info.
                Assert.Equal("Tip title", manager.ToolTipTitle)
            End Sub)
    End Sub

    <Fact>
    Public Sub Delays_SetTheManager()
        Run(Sub(form, manager)
                form.uneInitialDelay.Value = 1200
                form.uneAutoPopDelay.Value = 3000
                ' Both delays reach the manager as the entered millisecond values.
                Assert.Equal(1200, manager.InitialDelay)
                Assert.Equal(3000, manager.AutoPopDelay)
            End Sub)
    End Sub

    <Theory>
    <InlineData(ToolTipImage.Warning, False)>
    <InlineData(ToolTipImage.Custom, True)>
    <InlineData(ToolTipImage.None, False)>
    Public Sub ChoosingAnImage_SetsTheManager_AndOnlyCustomOrDefaultAllowAFile(image As ToolTipImage, fileAllowed As Boolean)
        Run(Sub(form, manager)
                form.cboImage.Value = image
                Assert.Equal(image, manager.ToolTipImage)
                ' Of the images tried here, only Custom enables the file box.
                Assert.Equal(fileAllowed, form.txtCustomImage.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColourPickers_SetTheAppearances()
        Run(Sub(form, manager)
                form.ucpForeColor.Color = Color.Navy
                form.ucpBackColor.Color = Color.Yellow
                form.ucpBackColor2.Color = Color.Orange
                form.ucpToolTipBorderColor.Color = Color.Red
                form.ucpTitleForeColor.Color = Color.Green
                Assert.Equal(Color.Navy, manager.Appearance.ForeColor)
                Assert.Equal(Color.Yellow, manager.Appearance.BackColor)
                Assert.Equal(Color.Orange, manager.Appearance.BackColor2)
                Assert.Equal(Color.Red, manager.Appearance.BorderColor)
                ' The title colour lives in the title appearance, apart from the body colours.
                Assert.Equal(Color.Green, manager.ToolTipTitleAppearance.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickedLabelsTooltip_ShowsInThePickedColours_AsABalloonWithItsIcon()
        Run(Sub(form, manager)
                form.ucpBackColor.Color = Color.Yellow
                form.ucpForeColor.Color = Color.Navy
                form.cboDisplayStyle.Value = ToolTipDisplayStyle.BalloonTip
                form.cboImage.Value = ToolTipImage.Warning
                Raise(form.lblToolTip2, "OnClick", EventArgs.Empty)
                ' The manager's private popup field is a WinForms ToolTip, read so the visible
                ' tooltip's own colours, balloon style and icon can be checked.
                Dim popup = DirectCast(GetType(UltraToolTipManager).GetField("popup", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(manager), System.Windows.Forms.ToolTip)
                Assert.True(manager.IsToolTipVisible())
                Assert.Equal(Color.Yellow, popup.BackColor)
                Assert.Equal(Color.Navy, popup.ForeColor)
                Assert.True(popup.IsBalloon)
                ' The Warning image becomes the ToolTip's Warning icon.
                Assert.Equal(ToolTipIcon.Warning, popup.ToolTipIcon)
            End Sub)
    End Sub

    <Fact>
    Public Sub GradientAndHatch_SetTheAppearance()
        Run(Sub(form, manager)
                form.cboGradientStyle.Value = GradientStyle.Vertical
                form.cboHatchStyle.Value = BackHatchStyle.Cross
                Assert.Equal(GradientStyle.Vertical, manager.Appearance.BackGradientStyle)
                Assert.Equal(BackHatchStyle.Cross, manager.Appearance.BackHatchStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub Office2007Style_EnablesTheColourScheme_WhichSetsTheSharedScheme()
        ' The colour scheme is shared across all forms, so it is saved here and put back after the
        ' test.
        Dim before = Office2007ColorTable.ColorScheme
        Run(Sub(form, manager)
                form.cboDisplayStyle.Value = ToolTipDisplayStyle.Office2007
                Assert.Equal(ToolTipDisplayStyle.Office2007, manager.DisplayStyle)
                Assert.True(form.cboOffice2007ColorScheme.Enabled)
                form.cboOffice2007ColorScheme.Value = Office2007ColorScheme.Silver
                ' The chosen scheme is written to the shared colour table, not to the manager.
                Assert.Equal(Office2007ColorScheme.Silver, Office2007ColorTable.ColorScheme)
                form.cboDisplayStyle.Value = ToolTipDisplayStyle.BalloonTip
                ' Leaving the Office 2007 style disables the scheme combo again.
                Assert.False(form.cboOffice2007ColorScheme.Enabled)
            End Sub)
        Office2007ColorTable.ColorScheme = before
    End Sub

    <Fact>
    Public Sub TextStyle_SetsTheManager()
        Run(Sub(form, manager)
                form.cboToolTipTextStyle.Value = ToolTipTextStyle.Raw
                Assert.Equal(ToolTipTextStyle.Raw, manager.ToolTipTextStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenImageFile_BecomesTheTooltipImage()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "tooltip-image-test.png")
        ' A 4 by 4 image saved to a fixed temp path, so its size proves the file was read.
        Using bitmap As New Bitmap(4, 4)
            bitmap.Save(path, Imaging.ImageFormat.Png)
        End Using
        ' The image is deleted afterwards: Mono's file dialogs make thumbnails of the images in the folder they show (the temp folder), and 247's save dialog can deadlock in that.
        Try
            Run(Sub(form, manager)
                    form.openFileDialog1.FileName = path
                    ' Setting the file name and raising FileOk acts as if a file had been
                    ' confirmed in the dialog, without showing it.
                    Raise(form.openFileDialog1, "OnFileOk", New CancelEventArgs())
                    Assert.Equal(New Size(4, 4), manager.Appearance.Image.Size)
                    Assert.Equal(path, form.txtCustomImage.Text)
                End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub TheCustomImageButton_OpensTheFileDialog()
        Run(Sub(form, manager)
                Dim seen As String = Nothing
                ' Every form except the sample form is taken to be the file dialog; its title is
                ' recorded and it is closed, which counts as a cancel.
                Dim closer As New Timer() With {.Interval = 300}
                AddHandler closer.Tick, Sub()
                                            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                If open IsNot form Then
                                                    seen = open.Text
                                                    open.Close()
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                Try
                    Raise(form.txtCustomImage, "OnEditorButtonClick", New EditorButtonEventArgs())
                Finally
                    closer.Stop()
                End Try
                Assert.Equal("Choose an image for the tooltip", seen)
                ' The cancelled dialog leaves the file box empty.
                Assert.Equal("", form.txtCustomImage.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSecondLabelsTooltip_IsDisabledOnHover()
        Run(Sub(form, manager)
                ' Hovering over the second label shows nothing, while hovering over the first one
                ' shows its tooltip.
                Raise(form.lblToolTip2, "OnMouseHover", EventArgs.Empty)
                Assert.False(manager.IsToolTipVisible())
                Raise(form.lblToolTip, "OnMouseHover", EventArgs.Empty)
                Assert.True(manager.IsToolTipVisible())
            End Sub)
    End Sub

    <Fact>
    Public Sub RestingOnTheFirstLabel_ShowsItsTooltipOnlyAfterTheInitialDelay()
        Run(Sub(form, manager)
                form.uneInitialDelay.Value = 400
                Raise(form.lblToolTip, "OnMouseEnter", EventArgs.Empty)
                ' Entering the label does not show the tooltip at once.
                Assert.False(manager.IsToolTipVisible())
                Dim watch = Stopwatch.StartNew()
                ' Messages are pumped so the delay timer can fire, for at most 2000 ms.
                While Not manager.IsToolTipVisible() AndAlso watch.ElapsedMilliseconds < 2000
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                End While
                Assert.True(manager.IsToolTipVisible())
                ' With the 400 ms delay, the tooltip must not appear before 350 ms; this allows 50
                ' ms of slack.
                Assert.True(watch.ElapsedMilliseconds >= 350)
            End Sub)
    End Sub

    <Fact>
    Public Sub FormattedTextEditor_TakesTypedMarkup_ForTheFirstLabelsTooltip()
        Run(Sub(form, manager)
                Raise(form.fteFormattedToolTipText, "OnClick", EventArgs.Empty)
                ' After the click the editor must hold exactly one TextBox child, and typing into
                ' it goes to the first label's formatted text.
                form.fteFormattedToolTipText.Controls.OfType(Of TextBox)().Single().Text = "<b>Typed</b> words"
                Assert.Equal("<b>Typed</b> words", manager.GetUltraToolTip(form.lblToolTip).ToolTipTextFormatted)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tooltip_DrawsItsImage_InTheChosenBackAndBorderColours()
        Run(Sub(form, manager)
                form.ucpBackColor.Color = Color.Yellow
                form.ucpToolTipBorderColor.Color = Color.Red
                form.cboImage.Value = ToolTipImage.Error
                form.txtTitle.Text = "Title"
                form.txtText.Text = "Words"
                Raise(form.lblToolTip, "OnMouseHover", EventArgs.Empty)
                Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
                ' MeasureShown gives the size of the tooltip now shown, and the tooltip is then
                ' drawn into a bitmap of that size.
                Dim size = DirectCast(GetType(UltraToolTipManager).GetMethod("MeasureShown", flags).Invoke(manager, Nothing), Size)
                Using picture As New Bitmap(size.Width, size.Height), g = Graphics.FromImage(picture)
                    Dim args As New DrawToolTipEventArgs(g, form, form.lblToolTip, New Rectangle(Point.Empty, size), "Words", Color.Empty, Color.Empty, form.Font)
                    GetType(UltraToolTipManager).GetMethod("OnDraw", flags).Invoke(manager, New Object() {Nothing, args})
                    ' The corner pixel is the border colour, and a pixel just inside the opposite
                    ' corner is the back colour.
                    Assert.Equal(Color.Red.ToArgb(), picture.GetPixel(0, 0).ToArgb())
                    Assert.Equal(Color.Yellow.ToArgb(), picture.GetPixel(size.Width - 3, size.Height - 3).ToArgb())
                    ' The error image (32 pixels) at the top left, beside the title.
                    Assert.NotEqual(Color.Yellow.ToArgb(), picture.GetPixel(6 + 16, 6 + 16).ToArgb())
                    ' The height must exceed the 32-pixel image plus one line of text, e.g. more
                    ' than 45 with a 13-pixel line, so title and text are stacked rather than set
                    ' beside the image in one line.
                    Assert.True(size.Height > 32 + TextRenderer.MeasureText("Words", Control.DefaultFont).Height)
                End Using
            End Sub)
    End Sub

End Class
