Imports System.Resources
Imports Infragistics.Win.AppStyling

Public Class ActivityIndicator

    ' Retrieve localized text for the application
    Dim rm As ResourceManager = My.Resources.ResourceManager
    
    ' Initialize control properties according to the controls being used
    Private Sub InitializeSampleControls()
        ' Binding to the enum values makes each combo Value an enum member, which the
        ' SelectionChanged handlers cast straight back to the indicator's property type.
        cmbMarqueeStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle))
        cmbBorderStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UIElementBorderStyle))
        cmbViewStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle))
        ' Set some values for the controls
        numEditorAnimationSpeed.MinValue = 0
        ' The ranges are set before the values below, so the starting value of 70 falls inside
        ' them.
        numEditorAnimationSpeed.MaxValue = 200
        numEditorMarqueeWidth.MinValue = 5
        numEditorMarqueeWidth.MaxValue = 250
        ' The CheckedChanged handler turns the indicator's animation on to match.
        chkAnimationEnabled.Checked = True

        ' Each of these values goes through the matching handler, so the indicator picks up the
        ' same settings the editors show.
        cmbMarqueeStyle.Value = Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle.Across
        cmbBorderStyle.Value = Infragistics.Win.UIElementBorderStyle.ThinSolid
        numEditorAnimationSpeed.Value = 70
        numEditorMarqueeWidth.Value = 70
        UltraActivityIndicator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        cmbViewStyle.Value = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.Progress_50

        ' Add items to the combo box
        cmbAppearances.Items.Add(rm.GetString("MarqueeFillAppearance"))
        ' The order of these two Add calls must match the cases in RetrieveAppearanceBasedOnIndex.
        cmbAppearances.Items.Add(rm.GetString("Appearance"))

        ' Set the default item and selected object in the comboboxes
        cmbAppearances.Text = rm.GetString("MarqueeFillAppearance")
        ' The grid starts on the marquee fill appearance to match the default text chosen above.
        pgActivityIndicatorAppearances.SelectedObject = UltraActivityIndicator1.MarqueeFillAppearance

        ' Initialize Text properties to be shown when viewing the activity indicator
        UltraActivityIndicator1.AnimationEnabledText = My.Resources.InProgress
    End Sub

    ' Retrieves the Appearance associated to the selected index
    Private Function RetrieveAppearanceBasedOnIndex(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        ' Index follows the order items were added to cmbAppearances: 0 is the marquee fill, 1 the
        ' overall appearance. Any other index, such as -1 with no selection, returns Nothing and
        ' leaves the grid empty.
        Select Case index
            Case 0
                description = rm.GetString("DescriptionMarqueeFillAppearance")
                Return UltraActivityIndicator1.MarqueeFillAppearance
            Case 1
                description = rm.GetString("DescriptionAppearance")
                Return UltraActivityIndicator1.Appearance
            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select
    End Function

    ' Set the look of the form and add styling to it
    Private Sub ActivityIndicator_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim themeLib As New GetStyleLibrary
        ' The style library is loaded before the controls are set up, so they are initialized
        ' under that styling.
        StyleManager.Load(themeLib.GetIsl())
        InitializeSampleControls()
    End Sub

    ' Start/Stop the animation depending on the state of the check box (checked/unchecked)
    Private Sub chkAnimationEnabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAnimationEnabled.CheckedChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)
        If temp.Checked Then
            UltraActivityIndicator1.AnimationEnabled = True
        End If
        If temp.Checked = False Then
            UltraActivityIndicator1.AnimationEnabled = False
        End If
    End Sub
    
    ' Selects the different types of animation for the Marquee animation style property
    Private Sub cmbMarqueeStyle_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMarqueeStyle.SelectionChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraComboEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        UltraActivityIndicator1.MarqueeAnimationStyle = CType(temp.Value, Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle)
    End Sub

    ' Selects the speed of the activity indicator
    Private Sub numEditorAnimationSpeed_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numEditorAnimationSpeed.ValueChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' The editor's range of 0 to 200 bounds this speed.
        UltraActivityIndicator1.AnimationSpeed = CInt(temp.Value)
    End Sub

    ' Selects the width in pixels of the marquee marker
    Private Sub numEditorMarqueeWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numEditorMarqueeWidth.ValueChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' The editor's range of 5 to 250 bounds this marker width.
        UltraActivityIndicator1.MarqueeMarkerWidth = CInt(temp.Value)
    End Sub

    ' Selects the border style of the activity indicator
    Private Sub cmbBorderStyle_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBorderStyle.SelectionChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraComboEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        UltraActivityIndicator1.BorderStyle = CType(temp.Value, Infragistics.Win.UIElementBorderStyle)
    End Sub

    ' Selects the view style of the activity indicator
    Private Sub cmbViewStyle_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbViewStyle.SelectionChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraComboEditor
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        UltraActivityIndicator1.ViewStyle = CType(temp.Value, Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle)
    End Sub

    ' Control the appearance of the activity indicator	
    Private Sub cmbAppearances_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAppearances.ValueChanged
        Dim temp As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Dim description As String
        temp = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Every branch fills description, so the label always gets a string, even when no
        ' appearance matches.
        pgActivityIndicatorAppearances.SelectedObject = RetrieveAppearanceBasedOnIndex(temp.SelectedIndex, description)
        lblAppearance.Text = description
    End Sub

    'Select a text when the animation is enabled
    Private Sub UltraTextEditor_TextInProgress_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextEditor_TextInProgress.ValueChanged
        ' Only Nothing is skipped. An empty string is still passed on and replaces the running
        ' text.
        If UltraTextEditor_TextInProgress.Text IsNot Nothing Then
            UltraActivityIndicator1.AnimationEnabledText = UltraTextEditor_TextInProgress.Text
        End If
    End Sub
    
    'Select a text when the animation is NOT enabled
    Private Sub UltraTextEditor_TextNotInProgress_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTextEditor_TextNotInProgress.ValueChanged
        ' The stopped text follows the same rule: Nothing is ignored and an empty string clears
        ' it.
        If UltraTextEditor_TextNotInProgress.Text IsNot Nothing Then
            UltraActivityIndicator1.Text = UltraTextEditor_TextNotInProgress.Text
        End If
    End Sub

End Class
