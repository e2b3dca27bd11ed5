''' <summary>
''' A form that lets the user change an UltraColorPalette's display settings through combo editors
''' and check editors. On load it applies an application style theme when one is found, then
''' InitializeForm sets the caption and sample information and fills each combo with the values of
''' one palette enumeration. Change events from the combos and check boxes go through two shared
''' handlers, which pick the palette property to set from the sending control's Name.
''' </summary>
Public Class SamplesForm

    Private Sub SamplesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The Using block disposes the theme stream. If GetTheme returns Nothing, no style is
        ' loaded and the form keeps its default look.
        Using m_ThemeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If m_ThemeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(m_ThemeStream)
            End If
        End Using

        Me.InitializeForm()

    End Sub

    Private Sub ComboBox_ValueChanged(sender As Object, e As EventArgs) _
        Handles uceViewStyle.ValueChanged, uceColorComponents.ValueChanged, uceColorGrabberZoomAreaLocation.ValueChanged

        Dim combo As Win.UltraWinEditors.UltraComboEditor = TryCast(sender, Win.UltraWinEditors.UltraComboEditor)
        If combo Is Nothing Then
            Return
        End If

        ' The index is cast straight to the enum. For example, list position 2 becomes the member
        ' whose underlying value is 2, which lines up when the members are numbered 0, 1, 2 in
        ' order.
        Dim index As Integer = combo.SelectedIndex

        ' Controls are matched by Name string. A control renamed in the designer needs its Case
        ' label changed too, or its changes are silently ignored.
        Select Case combo.Name
            Case "uceViewStyle"
                Me.ultraColorPalette1.PaletteInfo.ViewStyle = CType(index, Win.UltraColorPalette.ColorPaletteViewStyle)

            Case "uceColorComponents"
                Me.ultraColorPalette1.PaletteInfo.ColorComponents = CType(index, Win.UltraColorPalette.ColorComponents)

            Case "uceColorGrabberZoomAreaLocation"
                Me.ultraColorPalette1.PaletteInfo.ColorGrabberZoomAreaLocation = CType(index, Win.UltraColorPalette.ColorGrabberZoomAreaLocation)
        End Select

    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkAllowAlpha.CheckedChanged, _
                chkShowSwapButton.CheckedChanged, _
                chkShowCustomColors.CheckedChanged, _
                chkShowSecondaryColor.CheckedChanged, _
                chkShowColorGrabber.CheckedChanged, _
                chkShowOptionsButton.CheckedChanged

        Dim uce As Win.UltraWinEditors.UltraCheckEditor = TryCast(sender, Win.UltraWinEditors.UltraCheckEditor)
        If uce Is Nothing Then
            Return
        End If

        ' A checked box sets True and an unchecked one sets False, so DefaultableBoolean.Default
        ' is never assigned from here.
        Dim value As Win.DefaultableBoolean = If(uce.Checked, Win.DefaultableBoolean.True, Win.DefaultableBoolean.False)
        Select Case uce.Name
            Case "chkAllowAlpha"
                Me.ultraColorPalette1.PaletteInfo.AllowAlpha = value

            Case "chkShowColorGrabber"
                Me.ultraColorPalette1.PaletteInfo.ShowColorGrabber = value

            Case "chkShowCustomColors"
                Me.ultraColorPalette1.PaletteInfo.ShowCustomColors = value

            Case "chkShowOptionsButton"
                Me.ultraColorPalette1.PaletteInfo.ShowOptionsButton = value

            Case "chkShowSecondaryColor"
                Me.ultraColorPalette1.PaletteInfo.ShowSecondaryColor = value

            Case "chkShowSwapButton"
                Me.ultraColorPalette1.PaletteInfo.ShowSwapButton = value
        End Select

    End Sub

    Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        Me.SetupCombo(Me.uceViewStyle, GetType(Win.UltraColorPalette.ColorPaletteViewStyle))
        Me.SetupCombo(Me.uceColorComponents, GetType(Win.UltraColorPalette.ColorComponents))
        Me.SetupCombo(Me.uceColorGrabberZoomAreaLocation, GetType(Win.UltraColorPalette.ColorGrabberZoomAreaLocation))
    End Sub

    Private Sub SetupCombo(combo As Win.UltraWinEditors.UltraComboEditor, enumerationType As Type)
        ' GetValues returns the members sorted by underlying value, so list positions follow value
        ' order for the casts in ComboBox_ValueChanged.
        Dim enumerations As Array = [Enum].GetValues(enumerationType)
        combo.DataSource = enumerations
        ' DropDownList stops typed text from entering the combo, so the selection comes only from
        ' the listed enum values.
        combo.DropDownStyle = Win.DropDownStyle.DropDownList
        ' Index 0 starts each combo on the lowest-valued member.
        combo.SelectedIndex = 0
    End Sub
End Class
