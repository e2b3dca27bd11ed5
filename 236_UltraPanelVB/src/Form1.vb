''' <summary>
''' Sets up a demo form that edits the look of one UltraPanel, ultraPanel1, through combo editors,
''' color pickers and check editors. The constructor loads an application style library, fills the
''' combos with every value of the relevant Infragistics enums and copies the panel's current
''' settings into the editors. After that, each change event writes the editor's new value back to
''' one panel property. Handlers shared by several editors choose the target property from the
''' sending control's Name, so the designer names must match the Case strings exactly. Data flows
''' only from the editors to the panel; nothing reads the panel back after construction.
''' </summary>
Public Class Form1

    '<Snippet1>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim gsl As New GetStyleLibrary
        ' The style library is loaded before any editor is seeded, so the resolved values read
        ' below already reflect the loaded styles.
        Infragistics.Win.AppStyling.StyleManager.Load(gsl.GetIsl())

        ' Set the list of style enums
        Dim gradStyleList As Array = [Enum].GetValues(GetType(Infragistics.Win.GradientStyle))
        ' One enum array serves as DataSource for all four gradient combos, so they offer the same
        ' choices in the same order.
        uceBackGradientStyle.DataSource = gradStyleList
        uceHorizontalBackGradientStyle.DataSource = gradStyleList
        uceVerticalBackGradientStyle.DataSource = gradStyleList
        uceThumbBackGradientStyle.DataSource = gradStyleList

        Dim pAppearance As Infragistics.Win.AppearanceBase = ultraPanel1.Appearance

        ' Handlers are already wired by Handles once InitializeComponent runs, so seeding a Value
        ' here may raise its change event and write that same value back to the panel.
        ucpBackColor.Value = pAppearance.BackColor
        ucpBackColor2.Value = pAppearance.BackColor2
        uceBackGradientStyle.Value = pAppearance.BackGradientStyle

        Dim borderList As Array = [Enum].GetValues(GetType(Infragistics.Win.UIElementBorderStyle))
        uceBorderStyle.DataSource = borderList
        ' BorderStyleResolved is read rather than BorderStyle, so the combo shows the style in
        ' effect, not an unset default.
        uceBorderStyle.Value = ultraPanel1.BorderStyleResolved

        Dim viewList As Array = [Enum].GetValues(GetType(Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle))
        uceViewStyle.DataSource = viewList
        uceViewStyle.Value = ultraPanel1.ScrollBarLook.ViewStyle

        Dim arrowList As Array = [Enum].GetValues(GetType(Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle))
        uceScrollBarArrowStyle.DataSource = arrowList
        uceScrollBarArrowStyle.Value = ultraPanel1.ScrollBarLook.ScrollBarArrowStyle

        chkAutoScroll.Checked = ultraPanel1.AutoScroll
        ' Only DefaultableBoolean.True checks the box; both False and Default leave it unchecked.
        chkShowMinMax.Checked = ultraPanel1.ScrollBarLook.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.True
        ' The resolved Boolean gives a plain true or false even while UseOsThemes itself is still
        ' Default.
        chkUseOSThemes.Checked = ultraPanel1.UseOsThemesResolved
    End Sub
    '</Snippet1>

    Private Sub backGradientStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uceBackGradientStyle.ValueChanged, uceThumbBackGradientStyle.ValueChanged, uceHorizontalBackGradientStyle.ValueChanged, uceVerticalBackGradientStyle.ValueChanged
        ' CType throws if the sender is not an UltraComboEditor; only the four combos named in
        ' Handles raise this event.
        Dim editor As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim gradStyle As Infragistics.Win.GradientStyle = DirectCast(editor.Value, Infragistics.Win.GradientStyle)

        ' With no Case Else, a combo whose Name matches no case changes nothing.
        Select Case editor.Name
            Case "uceBackGradientStyle"
                ultraPanel1.Appearance.BackGradientStyle = gradStyle
            Case "uceThumbBackGradientStyle"
                ultraPanel1.ScrollBarLook.ThumbAppearance.BackGradientStyle = gradStyle
            Case "uceHorizontalBackGradientStyle"
                ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackGradientStyle = gradStyle
            Case "uceVerticalBackGradientStyle"
                ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackGradientStyle = gradStyle
        End Select
    End Sub

    Private Sub checkbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoScroll.CheckedChanged, chkUseOSThemes.CheckedChanged, chkShowMinMax.CheckedChanged
        Dim checkEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)
        Dim isChecked As Boolean = checkEditor.Checked

        ' Dispatch is by control Name, so renaming a check editor in the designer breaks its link
        ' to the panel without any error.
        Select Case checkEditor.Name
            Case "chkAutoScroll"
                ultraPanel1.AutoScroll = isChecked
            Case "chkUseOSThemes"
                ' IIf returns Object, so CType turns it back into the enum: checked gives True,
                ' unchecked gives False, and Default is never assigned.
                ultraPanel1.UseOsThemes = CType(IIf(isChecked, Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False), Infragistics.Win.DefaultableBoolean)
            Case "chkShowMinMax"
                ultraPanel1.ScrollBarLook.ShowMinMaxButtons = CType(IIf(isChecked, Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False), Infragistics.Win.DefaultableBoolean)
        End Select
    End Sub

    Private Sub colorPicker_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucpBackColor.ColorChanged, ucpBackColor2.ColorChanged, ucpThumbBackColor.ColorChanged, ucpThumbBackColor2.ColorChanged, ucpHorizontalBackColor.ColorChanged, ucpHorizontalBackColor2.ColorChanged, ucpVerticalBackColor.ColorChanged, ucpVerticalBackColor2.ColorChanged
        Dim picker As Infragistics.Win.UltraWinEditors.UltraColorPicker = CType(sender, Infragistics.Win.UltraWinEditors.UltraColorPicker)

        ' Each pair of pickers, such as ucpThumbBackColor and ucpThumbBackColor2, sets the two
        ' colors that one appearance blends between according to its gradient style.
        Select Case picker.Name
            Case "ucpBackColor"
                ultraPanel1.Appearance.BackColor = picker.Color
            Case "ucpBackColor2"
                ultraPanel1.Appearance.BackColor2 = picker.Color
            Case "ucpThumbBackColor"
                ultraPanel1.ScrollBarLook.ThumbAppearance.BackColor = picker.Color
            Case "ucpThumbBackColor2"
                ultraPanel1.ScrollBarLook.ThumbAppearance.BackColor2 = picker.Color
            Case "ucpHorizontalBackColor"
                ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackColor = picker.Color
            Case "ucpHorizontalBackColor2"
                ultraPanel1.ScrollBarLook.ButtonAppearanceHorizontal.BackColor2 = picker.Color
            Case "ucpVerticalBackColor"
                ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackColor = picker.Color
            Case "ucpVerticalBackColor2"
                ultraPanel1.ScrollBarLook.ButtonAppearanceVertical.BackColor2 = picker.Color
        End Select
    End Sub

    Private Sub uceBorderStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uceBorderStyle.ValueChanged
        ' DirectCast works because the DataSource holds boxed UIElementBorderStyle values, so
        ' Value carries that exact enum type.
        ultraPanel1.BorderStyle = DirectCast(uceBorderStyle.Value, Infragistics.Win.UIElementBorderStyle)
    End Sub

    Private Sub uceScrollBarArrowStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uceScrollBarArrowStyle.ValueChanged
        Dim arrowStyle As Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle = DirectCast(uceScrollBarArrowStyle.Value, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        ultraPanel1.ScrollBarLook.ScrollBarArrowStyle = arrowStyle
    End Sub

    Private Sub uceViewStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uceViewStyle.ValueChanged
        Dim viewStyle As Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle = DirectCast(uceViewStyle.Value, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        ultraPanel1.ScrollBarLook.ViewStyle = viewStyle
    End Sub

End Class
