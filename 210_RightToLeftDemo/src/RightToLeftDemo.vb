''' <summary>
''' Demonstrates right-to-left layout, both for a whole central panel and for single group boxes.
''' The option set switches the RightToLeft of PanelCenter. A hover panel is taken off the form on
''' load, then attached to whichever group box the mouse enters and detached when the pointer truly
''' leaves that box. The Left, Right and Inherit buttons then set the RightToLeft of that box's
''' first child. _currentBox carries the box from the mouse handlers to the click handlers, and
''' _toolTip is recreated on each button hover and disposed on leave.
''' </summary>
Public Class RightToLeftDemo

    ''' <summary>
    ''' The group box most recently entered or left. It is not cleared on leave, so a click after
    ''' leaving still targets it, and it is Nothing until the first enter or leave.
    ''' </summary>
    Private _currentBox As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Holds the tooltip built by the latest btnLeft or btnRight hover, and both buttons' leave
    ''' handlers share it.
    ''' </summary>
    Private _toolTip As Infragistics.Win.ToolTip

    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If the theme resource is absent the stream is Nothing and default styling stays, and
        ' Using closes the stream once StyleManager has read it.
        Using theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        Me.InitializeForm()
        ' Puts the panel 5 pixels from the right edge and 4 from the top, sized to
        ' ultraGroupBox14. For a box width of 300 and a panel width of 80, x = 300 - 85 = 215.
        hoverPanel.Location = New Point(ultraGroupBox14.Width - (hoverPanel.Width + 5), 4)
        ' Detaching it here lets OnMouseEnter give it a group box as its new parent.
        Me.Controls.Remove(hoverPanel)
        Me.btnLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnLeft.Appearance.Image = My.Resources.Left_to_Right
        Me.btnInherit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnInherit.Text = My.Resources.Btn_Inherit

        Me.btnRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnRight.Appearance.Image = My.Resources.Right_to_Left

    End Sub

    Private Sub osRtl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles osRtl.ValueChanged
        Dim optionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet = TryCast(sender, Infragistics.Win.UltraWinEditors.UltraOptionSet)
        If optionSet IsNot Nothing Then
            Dim rtl As String = optionSet.Value.ToString

            ' Only "Yes" and "No" map directly, and every other option value falls through to
            ' Inherit.
            Select Case rtl
                Case "Yes"
                    PanelCenter.RightToLeft = Windows.Forms.RightToLeft.Yes
                Case "No"
                    PanelCenter.RightToLeft = Windows.Forms.RightToLeft.No
                Case Else
                    PanelCenter.RightToLeft = Windows.Forms.RightToLeft.Inherit
            End Select
        End If

    End Sub

    Private Sub OnMouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraGroupBox22.MouseEnter, ultraGroupBox21.MouseEnter, ultraGroupBox20.MouseEnter, _
                                                                                   ultraGroupBox19.MouseEnter, ultraGroupBox18.MouseEnter, ultraGroupBox17.MouseEnter, _
                                                                                   ultraGroupBox16.MouseEnter, ultraGroupBox15.MouseEnter, ultraGroupBox14.MouseEnter, _
                                                                                   ultraGroupBox13.MouseEnter, ultraGroupBox11.MouseEnter, ultraGroupBox9.MouseEnter, _
                                                                                   ultraGroupBox8.MouseEnter, ultraGroupBox7.MouseEnter, ultraGroupBox6.MouseEnter, _
                                                                                   ultraGroupBox5.MouseEnter, ultraGroupBox4.MouseEnter, ultraGroupBox3.MouseEnter, _
                                                                                   ultraGroupBox2.MouseEnter, ultraGroupBox1.MouseEnter

        ' TryCast returns Nothing for a sender that is not a group box, so the handler ignores it.
        Dim groupbox As Infragistics.Win.Misc.UltraGroupBox = TryCast(sender, Infragistics.Win.Misc.UltraGroupBox)
        If groupbox IsNot Nothing Then
            _currentBox = groupbox
            ' Adding the panel to a new Controls collection moves it out of the previous box. It
            ' is appended after the box's existing content, which the click handlers and
            ' OnMouseLeave rely on: the content is at index 0 and the panel at index 1.
            _currentBox.Controls.Add(hoverPanel)
        End If
    End Sub

    Private Sub btnLeft_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeft.MouseEnter

        Dim button As Infragistics.Win.Misc.UltraButton = TryCast(sender, Infragistics.Win.Misc.UltraButton)

        If button IsNot Nothing Then
            ' A new tooltip is built on every hover and the field is overwritten with it.
            _toolTip = New Infragistics.Win.ToolTip(button)
            _toolTip.ToolTipText = My.Resources.LeftToRight
            _toolTip.AutoPopDelay = 0
            _toolTip.Show()
        End If
    End Sub

    Private Sub btnLeft_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeft.MouseLeave
        If _toolTip IsNot Nothing Then
            _toolTip.Dispose()
        End If
    End Sub

    Private Sub btnRight_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.MouseEnter
        Dim button As Infragistics.Win.Misc.UltraButton = TryCast(sender, Infragistics.Win.Misc.UltraButton)

        If button IsNot Nothing Then
            _toolTip = New Infragistics.Win.ToolTip(button)
            _toolTip.ToolTipText = My.Resources.RightToLeft
            _toolTip.AutoPopDelay = 0
            _toolTip.Show()
        End If
    End Sub

    Private Sub btnRight_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.MouseLeave
        If _toolTip IsNot Nothing Then
            _toolTip.Dispose()
        End If
    End Sub

    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeft.Click
        If _currentBox IsNot Nothing Then
            ' Only the box's first child changes direction, while the box itself and the hover
            ' panel keep theirs.
            _currentBox.Controls(0).RightToLeft = Windows.Forms.RightToLeft.No
        End If
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.Click
        If _currentBox IsNot Nothing Then
            _currentBox.Controls(0).RightToLeft = Windows.Forms.RightToLeft.Yes
        End If
    End Sub

    Private Sub btnInherit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInherit.Click
        If _currentBox IsNot Nothing Then
            _currentBox.Controls(0).RightToLeft = Windows.Forms.RightToLeft.Inherit
        End If
    End Sub

    Private Sub OnMouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraGroupBox22.MouseLeave, ultraGroupBox21.MouseLeave, ultraGroupBox20.MouseLeave, _
                                                                                   ultraGroupBox19.MouseLeave, ultraGroupBox11.MouseLeave, ultraGroupBox9.MouseLeave, _
                                                                                   ultraGroupBox18.MouseLeave, ultraGroupBox17.MouseLeave, ultraGroupBox16.MouseLeave, _
                                                                                   ultraGroupBox15.MouseLeave, ultraGroupBox14.MouseLeave, ultraGroupBox13.MouseLeave, _
                                                                                   ultraGroupBox8.MouseLeave, ultraGroupBox7.MouseLeave, ultraGroupBox6.MouseLeave, _
                                                                                   ultraGroupBox5.MouseLeave, ultraGroupBox4.MouseLeave, ultraGroupBox3.MouseLeave, _
                                                                                   ultraGroupBox2.MouseLeave, ultraGroupBox1.MouseLeave

        Dim groupbox As Infragistics.Win.Misc.UltraGroupBox = TryCast(sender, Infragistics.Win.Misc.UltraGroupBox)
        If groupbox IsNot Nothing Then
            _currentBox = groupbox

            ' MouseLeave also fires when the pointer moves onto a child such as the hover panel.
            ' The screen position is therefore checked against the box before the panel is
            ' removed.
            Dim pos As Point = MousePosition

            ' Bounds is in the parent's coordinates, so converting through PanelCenter treats the
            ' box as PanelCenter's child. For example, a box at (10,20) sized 200x100 inside a
            ' panel whose client origin is at screen (500,300) covers (510,320)-(710,420), and a
            ' pointer at (600,350) keeps the panel attached.
            If Not PanelCenter.RectangleToScreen(_currentBox.Bounds).Contains(pos) Then
                ' Removes by index, so this expects the hover panel to be the second child, where
                ' OnMouseEnter placed it.
                _currentBox.Controls.RemoveAt(1)
            End If
        End If
    End Sub

    Public Sub InitializeForm()
        ' The caption, description, title and code-viewer paths all come from the resource file.
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.SampleTitle
        gbxRtl.Font = New Font("Microsoft Sans Serif", 10)
        osRtl.Font = New Font("Microsoft Sans Serif", 10)
    End Sub

End Class
