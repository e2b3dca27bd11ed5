''' <summary>
''' Lets the user inspect and edit, at run time, the appearance objects and style settings of
''' UltraFormManager1. On load, two combo boxes are filled with localized names from the resource
''' manager, two more are bound to enum values, and the first item of each is selected. The two
''' appearance handlers pass the selected index to a Select Case function, which returns the
''' matching appearance object and sets a localized description through a ByRef argument. The
''' handlers then show that object in a property grid and the description in a label. The two style
''' handlers write the selected enum value straight into FormStyleSettings, and the order of items
''' added in Form1_Load must match the Case numbers in both retrieval functions.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shared by every method for all display text; ResourceManager.GetString returns Nothing for a
    ''' key that is not in the resources, and that Nothing would then reach the combo items or
    ''' labels.
    ''' </summary>
    Dim rm As Resources.ResourceManager = My.Resources.ResourceManager

    ' Retrieves appearance instances that control the
    ' Caption Area and Border.
    Private Function RetrieveCaptionBorderAppearance(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        ' Index 0, 1 and 2 follow the order of the three items added to cmbCaptionAreaApp in
        ' Form1_Load. Any other value, such as -1 when nothing is selected, returns Nothing, which
        ' leaves the property grid empty, and gives the default description.
        Select Case index
            Case 0
                description = rm.GetString("DescriptionCaptionAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionAreaAppearance
            Case 1
                description = rm.GetString("DescriptionCaptionActiveAreaAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionAreaActiveAppearance
            Case 2
                description = rm.GetString("DescriptionFormBorderAppearance")
                Return UltraFormManager1.FormStyleSettings.FormBorderAppearance
            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select
    End Function

    ' Retrieves appearance instances that control the
    ' Caption Area buttons.
    Private Function RetrieveCaptionBtnsAppearances(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        ' Fifteen indexes in groups of three, one group per button in the order Close, Maximize,
        ' Minimize, Restore, Default, each group ordered normal, hot-track, pressed. For example,
        ' index 7 gives 7 \ 3 = 2, the Minimize group, and 7 Mod 3 = 1, its hot-track appearance.
        Select Case index
            Case 0
                description = rm.GetString("DescriptionCloseBtnAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance
            Case 1
                description = rm.GetString("DescriptionCloseBtnHotTrackAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.HotTrackAppearance
            Case 2
                description = rm.GetString("DescriptionCloseBtnPressedAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.CloseButtonAppearances.PressedAppearance
            Case 3
                description = rm.GetString("DescriptionMaxBtnAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.Appearance
            Case 4
                description = rm.GetString("DescriptionMaxBtnHotTrackAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.HotTrackAppearance
            Case 5
                description = rm.GetString("DescriptionMaxBtnPressedAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MaximizeButtonAppearances.PressedAppearance
            Case 6
                description = rm.GetString("DescriptionMinBtnAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.Appearance
            Case 7
                description = rm.GetString("DescriptionMinBtnHotTrackAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.HotTrackAppearance
            Case 8
                description = rm.GetString("DescriptionMinBtnPressedAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.MinimizeButtonAppearances.PressedAppearance
            Case 9
                description = rm.GetString("DescriptionResBtnAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.Appearance
            Case 10
                description = rm.GetString("DescriptionResBtnHotTrackAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.HotTrackAppearance
            Case 11
                description = rm.GetString("DescriptionResBtnPressedAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.RestoreButtonAppearances.PressedAppearance
            Case 12
                description = rm.GetString("DescriptionDefBtnsAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.Appearance
            Case 13
                description = rm.GetString("DescriptionDefBtnsHotTrackAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.HotTrackAppearance
            Case 14
                description = rm.GetString("DescriptionDefBtnsPressedAppearance")
                Return UltraFormManager1.FormStyleSettings.CaptionButtonsAppearances.DefaultButtonAppearances.PressedAppearance
            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load Caption Area appearances.
        cmbCaptionAreaApp.Items.Add(rm.GetString("CaptionAreaAppearance"))
        cmbCaptionAreaApp.Items.Add(rm.GetString("CaptionActiveAreaAppearance"))
        cmbCaptionAreaApp.Items.Add(rm.GetString("BorderAppearance"))

        ' Load Caption Area Button appearances.
        cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonHotTrackAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("CloseButtonPressedAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonHotTrackAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MaximizeButtonPressedAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonHotTrackAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("MinimizeButtonPressedAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonHotTrackAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("RestoreButtonPressedAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonHotTrackAppearance"))
        cmbCaptionBtnApp.Items.Add(rm.GetString("DefaultButtonPressedAppearance"))

        ' Load Form Display Style and Style combo boxes.
        cmbFrmDisplayStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinToolbars.FormDisplayStyle))
        cmbStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinForm.UltraFormStyle))

        ' Default the index of the combo boxes to the first item.
        cmbFrmDisplayStyle.SelectedIndex = 0
        cmbStyle.SelectedIndex = 0
        cmbCaptionAreaApp.SelectedIndex = 0
        cmbCaptionBtnApp.SelectedIndex = 0
    End Sub

    ' The value changed event for the Caption Area combo.
    Private Sub cmbCaptionAreaApp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCaptionAreaApp.ValueChanged
        ' The sender is converted implicitly, so this handler only works when it is raised by an
        ' UltraComboEditor.
        Dim ucmCaptionAreaType As Infragistics.Win.UltraWinEditors.UltraComboEditor = sender
        Dim description As String = Nothing

        ' Every Case branch, including Case Else, assigns description through the ByRef argument,
        ' so the label is set from the resources for any index.
        pgCaptionAreaApp.SelectedObject = RetrieveCaptionBorderAppearance(ucmCaptionAreaType.SelectedIndex, description)
        lblCaptionAreaAppearance.Text = description
    End Sub

    ' The value changed event for the Caption Area Buttons combo.
    Private Sub cmbCaptionBtnApp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCaptionBtnApp.ValueChanged
        Dim ucmCaptionBtnType As Infragistics.Win.UltraWinEditors.UltraComboEditor = sender
        Dim description As String = Nothing

        ' Works the same way as the caption area handler, but draws on the fifteen button
        ' appearances, with the selected index choosing both the grid object and the label text.
        pgCaptionBtnApp.SelectedObject = RetrieveCaptionBtnsAppearances(ucmCaptionBtnType.SelectedIndex, description)
        lblBtnAppearanceDescription.Text = description
    End Sub

    Private Sub cmbFrmDisplayStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFrmDisplayStyle.ValueChanged
        Dim cbxType As Infragistics.Win.UltraWinEditors.UltraComboEditor = sender
        ' DataValue is an Object that is converted implicitly to FormDisplayStyle; this assumes an
        ' item is selected, since SelectedItem is dereferenced directly.
        UltraFormManager1.FormStyleSettings.FormDisplayStyle = cbxType.SelectedItem.DataValue
    End Sub

    Private Sub cmbStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStyle.ValueChanged
        Dim cbxType As Infragistics.Win.UltraWinEditors.UltraComboEditor = sender
        ' The selected UltraFormStyle value is written to the manager's Style setting in the same
        ' way, with the same need for a selected item.
        UltraFormManager1.FormStyleSettings.Style = cbxType.SelectedItem.DataValue
    End Sub
End Class
