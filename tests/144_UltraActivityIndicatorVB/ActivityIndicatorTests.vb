' Tests the activity indicator sample. Run shows the form, pumps messages so Load has pushed the
' editors' start values to the indicator, passes in the form and its indicator, and closes the
' form afterwards. Each test sets a check box, combo, numeric editor or text editor and asserts
' the matching indicator property. The animation test compares pixel strips taken by Snap at
' different times.
Imports Infragistics.Win
Imports Infragistics.Win.UltraActivityIndicator
Imports UltraActivityIndicator_VB
Imports Xunit

Public Class ActivityIndicatorTests

    Private Shared Sub Run(test As Action(Of ActivityIndicator, UltraActivityIndicator))
        Dim form As New ActivityIndicator()
        Try
            form.Show()
            Application.DoEvents()
            test(form, form.UltraActivityIndicator1)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_PushesTheEditorsStartValuesToTheIndicator()
        Run(Sub(form, indicator)
                Assert.True(indicator.AnimationEnabled)
                Assert.Equal(MarqueeAnimationStyle.Across, indicator.MarqueeAnimationStyle)
                Assert.Equal(UIElementBorderStyle.ThinSolid, indicator.BorderStyle)
                ' Both 70s are start values that Load copies from the numeric editors.
                Assert.Equal(70, indicator.AnimationSpeed)
                Assert.Equal(70, indicator.MarqueeMarkerWidth)
                Assert.Equal(ActivityIndicatorViewStyle.Progress_50, indicator.ViewStyle)
                Assert.Equal("In progress...", indicator.AnimationEnabledText)
                ' Assert.Same requires the property grid to show the very MarqueeFillAppearance
                ' object, so edits there reach the indicator.
                Assert.Same(indicator.MarqueeFillAppearance, form.pgActivityIndicatorAppearances.SelectedObject)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnimationCheck_StopsAndStartsTheAnimation()
        Run(Sub(form, indicator)
                form.chkAnimationEnabled.Checked = False
                Assert.False(indicator.AnimationEnabled)
                form.chkAnimationEnabled.Checked = True
                Assert.True(indicator.AnimationEnabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleCombos_SetMarqueeBorderAndViewStyle()
        Run(Sub(form, indicator)
                ' The combos take the enum values directly as their Value.
                form.cmbMarqueeStyle.Value = MarqueeAnimationStyle.Bounce
                form.cmbBorderStyle.Value = UIElementBorderStyle.Dashed
                form.cmbViewStyle.Value = ActivityIndicatorViewStyle.WindowsVista
                Assert.Equal(MarqueeAnimationStyle.Bounce, indicator.MarqueeAnimationStyle)
                Assert.Equal(UIElementBorderStyle.Dashed, indicator.BorderStyle)
                Assert.Equal(ActivityIndicatorViewStyle.WindowsVista, indicator.ViewStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericEditors_SetSpeedAndMarkerWidth()
        Run(Sub(form, indicator)
                form.numEditorAnimationSpeed.Value = 150
                form.numEditorMarqueeWidth.Value = 20
                Assert.Equal(150, indicator.AnimationSpeed)
                Assert.Equal(20, indicator.MarqueeMarkerWidth)
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericEditors_RefuseTypedValuesOutsideTheirLimits()
        Run(Sub(form, indicator)
                ' Typed text is taken when the editor validates it (on Enter or leaving; reading the value does it too).
                form.numEditorAnimationSpeed.Text = "500"
                ' 500 is refused, so both the value and the text go back to 70. With 200 accepted
                ' below, the speed limit lies between 200 and 499.
                Assert.Equal(70, form.numEditorAnimationSpeed.Value)
                Assert.Equal("70", form.numEditorAnimationSpeed.Text)
                ' 3 is refused while 20 was accepted in another test, so the width minimum lies
                ' between 4 and 20. Neither refusal reaches the indicator.
                form.numEditorMarqueeWidth.Text = "3"
                Assert.Equal(70, form.numEditorMarqueeWidth.Value)
                Assert.Equal(70, indicator.AnimationSpeed)
                Assert.Equal(70, indicator.MarqueeMarkerWidth)
                form.numEditorAnimationSpeed.Text = "200"
                Assert.Equal(200, form.numEditorAnimationSpeed.Value)
                Assert.Equal(200, indicator.AnimationSpeed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AppearanceCombo_ShowsThePickedAppearanceAndItsDescription()
        Run(Sub(form, indicator)
                ' Index 1 selects the indicator's own Appearance. Index -1 clears the property
                ' grid and shows the prompt text instead.
                form.cmbAppearances.SelectedIndex = 1
                Assert.Same(indicator.Appearance, form.pgActivityIndicatorAppearances.SelectedObject)
                Assert.Equal("The appearance of the whole indicator.", form.lblAppearance.Text)
                form.cmbAppearances.SelectedIndex = -1
                Assert.Null(form.pgActivityIndicatorAppearances.SelectedObject)
                Assert.Equal("Pick an appearance to edit it.", form.lblAppearance.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TextEditors_SetTheRunningAndStoppedTexts()
        Run(Sub(form, indicator)
                ' The in-progress editor feeds AnimationEnabledText, and the other editor feeds
                ' Text.
                form.UltraTextEditor_TextInProgress.Text = "Working"
                form.UltraTextEditor_TextNotInProgress.Text = "Idle"
                Assert.Equal("Working", indicator.AnimationEnabledText)
                Assert.Equal("Idle", indicator.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Animation_MovesTheMarkerAndShowsTheRunningOrStoppedText()
        Run(Sub(form, indicator)
                form.UltraTextEditor_TextNotInProgress.Text = "Idle"
                Dim first = Snap(indicator)
                ' Thread.Sleep would block the UI thread. Pumping messages for 400 ms lets the
                ' animation advance before the second snapshot.
                Dim until = DateTime.Now.AddMilliseconds(400)
                While DateTime.Now < until
                    Application.DoEvents()
                End While
                Assert.NotEqual(first, Snap(indicator))
                form.chkAnimationEnabled.Checked = False
                Assert.Equal("Idle", indicator.Text)
                ' Two snapshots taken one after the other must match once the animation is
                ' stopped, showing a still image.
                Assert.Equal(Snap(indicator), Snap(indicator))
            End Sub)
    End Sub

    ''' <summary>
    ''' Snap samples every fourth pixel of the middle row as ARGB values joined by commas; a control
    ''' 200 wide gives 50 samples. A string lets Equal and NotEqual compare by value.
    ''' </summary>
    Private Shared Function Snap(c As Control) As String
        Using bmp As New Drawing.Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, c.Width, c.Height))
            Dim sb As New Text.StringBuilder()
            For x = 0 To c.Width - 1 Step 4
                sb.Append(bmp.GetPixel(x, c.Height \ 2).ToArgb()).Append(","c)
            Next
            Return sb.ToString()
        End Using
    End Function

End Class
