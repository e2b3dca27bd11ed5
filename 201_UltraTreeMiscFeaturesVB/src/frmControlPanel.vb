' Implements a modal control panel that edits the Override settings of an UltraTree handed in by
' another form. ShowMe stores the tree, its owning form and the feature item. InitializeDialog
' then fills cboOverrides with the control-level and level 0 to 2 overrides, plus two node
' overrides when a node is active, reads the chosen override into the controls and shows the one
' panel that matches the feature type. Each check box, trackbar and combo handler writes its value
' back to whichever override cboOverrides currently selects, so that selection is the shared state
' every edit goes through. Buttons also cut, copy and paste nodes and save or load the tree layout
' as XML or binary files.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTree


Public Class frmControlPanel

	''' <summary>
	''' Width and height applied by SetBounds in ShowMe; every feature panel is placed at (8, 76)
	''' inside this size.
	''' </summary>
	Private Const FORM_WIDTH As Integer = 312
	Private Const FORM_HEIGHT As Integer = 440

	''' <summary>
	''' Feature being shown; set by ShowMe and read by InitializeDialog and cmdClose_Click, so it is
	''' Nothing until ShowMe runs.
	''' </summary>
	Private featureItemVal As NewFeatureItem = Nothing

	''' <summary>
	''' Tree whose overrides and nodes the handlers edit; only ShowMe assigns it, so the handlers
	''' rely on the form being opened through ShowMe.
	''' </summary>
	Private treeControl As UltraTree = Nothing
	''' <summary>
	''' Form whose direct child controls PopulateEditorControlComboBox scans for embeddable editor
	''' providers.
	''' </summary>
	Private owningForm As Form = Nothing

	Private Sub frmControlPanel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
	End Sub

	''' <summary>
	''' Checks its arguments, stores them in the fields and opens the dialog modally at location, so
	''' the call returns only after the dialog closes. Any Nothing argument or a feature type of
	''' None throws before any field is changed. InitializeDialog must run before ShowDialog because
	''' the handlers read the override selection it sets up.
	''' </summary>
	Public Sub ShowMe(ByVal owningForm As Form, ByVal treeControl As UltraTree, ByVal featureItem As NewFeatureItem, ByVal location As Point)
		If treeControl Is Nothing OrElse featureItem Is Nothing OrElse owningForm Is Nothing OrElse featureItem.FeatureType = NewFeatureType.None Then
               Throw New Exception("Can't show ControlPanel.")
		Else
			Me.featureItemVal = featureItem
			Me.treeControl = treeControl
			Me.owningForm = owningForm
			Me.Text = "ControlPanel - " & featureItem.Description

			' hide the control panels for each tab...
			Me.InitializeDialog()

			Me.SetBounds(location.X, location.Y, FORM_WIDTH, FORM_HEIGHT)
			Me.ShowDialog()
		End If
	End Sub

	''' <summary>
	''' Hides each direct child that is a Panel; DirectCast throws for any other control type and
	''' the empty Catch skips it. Controls nested inside other containers are not visited.
	''' </summary>
	Private Sub HideAllPanels()
           For Each c As Control In Me.Controls
               Try
                   Dim p As Panel = DirectCast(c, Panel)
                   If p IsNot Nothing Then
                       p.Visible = False
                   End If
               Catch
               End Try
           Next
	End Sub

	''' <summary>
	''' Rebuilds the override list, syncs the controls to it and shows the feature's panel. With an
	''' active node the list holds six entries, otherwise four, and index 0, the control-level
	''' Override, is always selected.
	''' </summary>
	Private Sub InitializeDialog()
			' Clearing leaves SelectedIndex at -1, so setting it to 0 below changes the index and
			' raises cboOverrides_SelectedIndexChanged, which syncs the controls before the
			' explicit call that follows.
			Me.cboOverrides.Items.Clear()
           Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.Override, My.Resources.ControlLevel))
           Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.NodeLevelOverrides(0), My.Resources.LevelX & " 0"))
           Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.NodeLevelOverrides(1), My.Resources.LevelX & " 1"))
           Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.NodeLevelOverrides(2), My.Resources.LevelX & " 2"))
           If Me.treeControl.ActiveNode IsNot Nothing Then
               ' These two entries depend on ActiveNode, so opening the dialog again after the
               ' active node changes yields a different list.
               Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.ActiveNode.Nodes.Override, My.Resources.NodesCollection))
               Me.cboOverrides.Items.Add(New OverrideWrapper(Me.treeControl.ActiveNode.Override, "ActiveNode"))
		End If
           Me.cboOverrides.SelectedIndex = 0

		Me.SynchronizeOverrideProperties()
		Me.HideAllPanels()
		' Saving and loading layouts uses no override, so the override group is disabled for that
		' feature only.
		If Me.featureItemVal.FeatureType = NewFeatureType.SavingLoadingLayouts Then
			Me.grpOverride.Enabled = False
		Else
			Me.grpOverride.Enabled = True
		End If

		Select Case Me.featureItemVal.FeatureType
			Case NewFeatureType.CutCopyPaste
				' Each feature panel is moved to the same point (8, 76), and HideAllPanels ran
				' first, so only this panel shows there.
				Me.pnlCutCopyPaste.Location = New Point(8, 76)
				Me.pnlCutCopyPaste.Visible = True
				Return

			Case NewFeatureType.EmbeddableEditors
				' Syncs the editor combo and button style again after the panels are hidden; both
				' were already set once by SynchronizeOverrideProperties above.
				Me.SynchronizeOverrideProperty(PropertyIds.EditorControl)
				Me.SynchronizeOverrideProperty(PropertyIds.ShowEditorButtons)


				Me.pnlEditorControl.Location = New Point(8, 76)
				Me.pnlEditorControl.Visible = True
				Return

			Case NewFeatureType.InterNodeSpacing
				Me.pnlInterNodeSpacing.Location = New Point(8, 76)
				Me.pnlInterNodeSpacing.Visible = True
				Return

			Case NewFeatureType.MultilineNodes
				Me.pnlMultiline.Location = New Point(8, 76)
				Me.pnlMultiline.Visible = True
				Return

			' Max label sizing shares pnlMultiline with the multiline feature, so its trackbars
			' live on that panel.
			Case NewFeatureType.MaxLabelSizing
				Me.pnlMultiline.Location = New Point(8, 76)
				Me.pnlMultiline.Visible = True
				Return

			Case NewFeatureType.SavingLoadingLayouts
				' Save and Load start disabled; a change of Checked on either format option
				' enables both buttons through optBinary_CheckedChanged or optXml_CheckedChanged.
				Me.cmdSave.Enabled = False
				Me.cmdLoad.Enabled = False
				Me.optBinary.Checked = False
				Me.optXml.Checked = False
				Me.pnlSaveLoadLayout.Location = New Point(8, 76)
				Me.pnlSaveLoadLayout.Visible = True
				Return
		End Select

	End Sub

#Region " Synchronize Override Properties "

	''' <summary>
	''' Passing 0 makes every propertyId test in SynchronizeOverrideProperty true, so one call syncs
	''' all properties.
	''' </summary>
	Private Sub SynchronizeOverrideProperties()
           ' This method calls the SynchronizeOverrideProperty() method for EVERY property!
           Me.SynchronizeOverrideProperty(0)
       End Sub

	''' <summary>
	''' Copies one property, or all of them when propertyId is 0, from the selected override into
	''' its control. Setting a check box or combo raises its change handler, which writes the same
	''' value back to the override, so values round-trip unchanged. Setting a TrackBar's Value in
	''' code raises no Scroll event, so the trackbars here only update the display.
	''' </summary>
	Private Sub SynchronizeOverrideProperty(ByVal propertyId As PropertyIds)
		' Sets the value of the UI elements to match the value of the object's Override property - facilitates debugging...
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		' Nothing when cboOverrides has no selection, in which case no control is touched.
		If ow IsNot Nothing Then
			' ##### AllowCut #####
			If propertyId = 0 Or propertyId = PropertyIds.AllowCut Then
				' ********** AllowCut **********
				If ow.Override.AllowCut = Infragistics.Win.DefaultableBoolean.True Then
					Me.chkAllowCut.CheckState = CheckState.Checked
				ElseIf ow.Override.AllowCut = Infragistics.Win.DefaultableBoolean.False Then
					Me.chkAllowCut.CheckState = CheckState.Unchecked
				Else
					' Any value other than True or False, such as Default, shows as Indeterminate,
					' which the CheckStateChanged handlers turn back into Default.
					Me.chkAllowCut.CheckState = CheckState.Indeterminate
				End If
				' ********** AllowCut **********
			End If
			' ##### AllowCut #####

			' ##### AllowCopy #####
			If propertyId = 0 Or propertyId = PropertyIds.AllowCopy Then
				' ********** AllowCopy **********
				If ow.Override.AllowCopy = Infragistics.Win.DefaultableBoolean.True Then
					Me.chkAllowCopy.CheckState = CheckState.Checked
				ElseIf ow.Override.AllowCopy = Infragistics.Win.DefaultableBoolean.False Then
					Me.chkAllowCopy.CheckState = CheckState.Unchecked
				Else
					Me.chkAllowCopy.CheckState = CheckState.Indeterminate
				End If
				' ********** AllowCopy **********
			End If
			' ##### AllowCopy #####

			' ##### AllowPaste #####
			If propertyId = 0 Or propertyId = PropertyIds.AllowPaste Then
				' ********** AllowPaste **********
				If ow.Override.AllowPaste = Infragistics.Win.DefaultableBoolean.True Then
					Me.chkAllowPaste.CheckState = CheckState.Checked
				ElseIf ow.Override.AllowPaste = Infragistics.Win.DefaultableBoolean.False Then
					Me.chkAllowPaste.CheckState = CheckState.Unchecked
				Else
					Me.chkAllowPaste.CheckState = CheckState.Indeterminate
				End If
				' ********** AllowPaste **********
			End If
			' ##### AllowPaste #####

			' ##### Multiline #####
			If propertyId = 0 Or propertyId = PropertyIds.Multiline Then
				' ********** Multiline **********
				If ow.Override.Multiline = Infragistics.Win.DefaultableBoolean.True Then
					Me.chkMultiline.CheckState = CheckState.Checked
				ElseIf ow.Override.Multiline = Infragistics.Win.DefaultableBoolean.False Then
					Me.chkMultiline.CheckState = CheckState.Unchecked
				Else
					Me.chkMultiline.CheckState = CheckState.Indeterminate
				End If
				' ********** Multiline **********
			End If
			' ##### Multiline #####

			' ##### MaxLabelWidth #####
			If propertyId = 0 Or propertyId = PropertyIds.MaxLabelWidth Then
				' ********** MaxLabelWidth **********
				If ow.Override.MaxLabelWidth > -1 Then
					' Example: a MaxLabelWidth of 150 sets the trackbar to 150 and the label to
					' "MaxLabelWidth (150)"; the value must lie within the trackbar's Minimum to
					' Maximum or the Value setter throws.
					Me.tbMaxLabelWidth.Value = ow.Override.MaxLabelWidth
                       Me.lblMaxLabelWidth.Text = "MaxLabelWidth (" + Me.tbMaxLabelWidth.Value.ToString() + ")"
                   Else
                       ' A value of -1 or less is shown as Default; the trackbar moves to 0 but
                       ' the override keeps its value because no Scroll event fires.
                       Me.tbMaxLabelWidth.Value = 0
                       Me.lblMaxLabelWidth.Text = "MaxLabelWidth (Default)"
                   End If
                   ' ********** MaxLabelWidth **********
               End If
               ' ##### MaxLabelWidth #####

               ' ##### MaxLabelHeight #####
               If propertyId = 0 Or propertyId = PropertyIds.MaxLabelHeight Then
                   ' ********** MaxLabelHeight **********
                   If ow.Override.MaxLabelHeight > -1 Then
                       Me.tbMaxLabelHeight.Value = ow.Override.MaxLabelHeight
                       Me.lblMaxLabelHeight.Text = "MaxLabelHeight (" + Me.tbMaxLabelHeight.Value.ToString() + ")"
                   Else
                       Me.tbMaxLabelHeight.Value = 0
                       Me.lblMaxLabelHeight.Text = "MaxLabelHeight (Default)"
				End If
                   ' ********** MaxLabelHeight **********
               End If
               ' ##### MaxLabelHeight #####

               ' ##### NodeSpacingBefore #####
               If propertyId = 0 Or propertyId = PropertyIds.NodeSpacingBefore Then
                   ' ********** NodeSpacingBefore **********
                   If ow.Override.NodeSpacingBefore > -1 Then
                       ' Same mapping as the label sizes: values of 0 and up are shown as numbers,
                       ' anything below as Default.
                       Me.tbNodeSpacingBefore.Value = ow.Override.NodeSpacingBefore
                       Me.lblNodeSpacingBefore.Text = "NodeSpacingBefore (" + Me.tbNodeSpacingBefore.Value.ToString() + ")"
                   Else
                       Me.tbNodeSpacingBefore.Value = 0
                       Me.lblNodeSpacingBefore.Text = "NodeSpacingBefore (Default)"
                   End If
                   ' ********** NodeSpacingBefore **********
               End If
               ' ##### NodeSpacingBefore #####

               ' ##### NodeSpacingAfter #####
               If propertyId = 0 Or propertyId = PropertyIds.NodeSpacingAfter Then
                   ' ********** NodeSpacingAfter **********
                   If ow.Override.NodeSpacingAfter > -1 Then
                       Me.tbNodeSpacingAfter.Value = ow.Override.NodeSpacingAfter
                       Me.lblNodeSpacingAfter.Text = "NodeSpacingAfter (" + Me.tbNodeSpacingAfter.Value.ToString() + ")"
                   Else
                       Me.tbNodeSpacingAfter.Value = 0
                       Me.lblNodeSpacingAfter.Text = "NodeSpacingAfter (Default)"
                   End If
                   ' ********** NodeSpacingAfter **********
               End If
               ' ##### NodeSpacingAfter #####

               ' ##### EditorControl #####
               If propertyId = 0 Or propertyId = PropertyIds.EditorControl Then
                   ' ********** EditorControl **********
                   If Me.cboEditorControl.Items.Count < 2 Then
                       ' The combo box doesn't contain the items it should contain - populate it...
                       Me.PopulateEditorControlComboBox()
                   End If
                   ' Setting SelectedItem raises cboEditorControl_SelectedIndexChanged, which
                   ' assigns the selected control back to the override and marks the tree's child
                   ' elements dirty.
                   If ow.Override.EditorControl IsNot Nothing Then
                       Me.cboEditorControl.SelectedItem = ow.Override.EditorControl
                       ' No item is the override's editor control, so selection falls back to
                       ' index 0, the "None" entry.
                       If Me.cboEditorControl.SelectedIndex = -1 Then
                           Me.cboEditorControl.SelectedIndex = 0
                       End If
                       ' Select the current editor
                       Me.propertyGrid1.SelectedObject = Me.cboEditorControl.SelectedItem
                   Else
                       ' Index 0 is the None entry, which makes
                       ' cboEditorControl_SelectedIndexChanged call ResetEditorControl on the
                       ' override.
                       Me.cboEditorControl.SelectedIndex = 0 ' "none"
                       Me.propertyGrid1.SelectedObject = Nothing
                   End If
                   ' ********** EditorControl **********
               End If
               ' ##### EditorControl #####

               ' ##### UseEditor #####
               If propertyId = 0 Or propertyId = PropertyIds.UseEditor Then
                   ' ********** UseEditor **********
                   If ow.Override.UseEditor = Infragistics.Win.DefaultableBoolean.True Then
                       Me.chkUseEditor.CheckState = CheckState.Checked
                   ElseIf ow.Override.UseEditor = Infragistics.Win.DefaultableBoolean.False Then
                       Me.chkUseEditor.CheckState = CheckState.Unchecked
                   Else
                       Me.chkUseEditor.CheckState = CheckState.Indeterminate
                   End If
                   ' ********** UseEditor **********
               End If
               ' ##### UseEditor #####

               ' ##### ShowEditorButtons #####
               If propertyId = 0 Or propertyId = PropertyIds.ShowEditorButtons Then
                   ' ********** ShowEditorButtons **********
                   If Me.cboShowEditorButtons.Items.Count = 0 Then
                       ' The combo box is emptied - populate it...
                       Me.PopulateShowEditorButtonsComboBox()
                   End If
                   ' Items are boxed enum values, so matching by equality selects the entry for
                   ' the override's current value and raises
                   ' cboShowEditorButtons_SelectedIndexChanged.
                   Me.cboShowEditorButtons.SelectedItem = ow.Override.ShowEditorButtons
                   ' ********** ShowEditorButtons **********
               End If
               ' ##### ShowEditorButtons #####

           End If
       End Sub

	''' <summary>
	''' Fills the combo with every ShowEditorButtons value, one item per value, in the order
	''' Enum.GetValues returns them.
	''' </summary>
	Private Sub PopulateShowEditorButtonsComboBox()
           Me.cboShowEditorButtons.Items.Clear()
           Dim ar As Array = [Enum].GetValues(GetType(ShowEditorButtons))
           Dim upperBound As Integer = ar.GetLength(0) - 1
           Dim index As Integer = 0
           Do While index <= upperBound
               Me.cboShowEditorButtons.Items.Add(ar.GetValue(index))
               index = index + 1
           Loop
       End Sub

	''' <summary>
	''' Puts the None entry at index 0, then each direct child of the owning form that implements
	''' IProvidesEmbeddableEditor. Any other control makes DirectCast throw and the empty Catch
	''' skips it, so with no providers the list keeps one item and is rebuilt on every sync.
	''' </summary>
	Private Sub PopulateEditorControlComboBox()
		Me.cboEditorControl.Items.Clear()
		Me.cboEditorControl.Items.Add(My.Resources.None)

		Dim p As Infragistics.Win.IProvidesEmbeddableEditor = Nothing
		For Each c As Control In Me.owningForm.Controls
			Try
				p = DirectCast(c, Infragistics.Win.IProvidesEmbeddableEditor)
				If p IsNot Nothing Then
					Me.cboEditorControl.Items.Add(p)
				End If
			Catch
			End Try
		Next
	End Sub

#End Region ' Synchronize Override Properties

	''' <summary>
	''' Maps Checked to True, Unchecked to False and Indeterminate to Default on the override
	''' selected in cboOverrides. It also runs while SynchronizeOverrideProperty sets the check box,
	''' writing back the value just read.
	''' </summary>
	Private Sub chkMultiline_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMultiline.CheckStateChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			If Me.chkMultiline.CheckState = CheckState.Checked Then
				ow.Override.Multiline = Infragistics.Win.DefaultableBoolean.True
			ElseIf Me.chkMultiline.CheckState = CheckState.Unchecked Then
				ow.Override.Multiline = Infragistics.Win.DefaultableBoolean.False
			Else
				ow.Override.Multiline = Infragistics.Win.DefaultableBoolean.Default
			End If
		End If
	End Sub

	''' <summary>
	''' Same three-state mapping as chkMultiline_CheckStateChanged, applied to AllowCut.
	''' </summary>
	Private Sub chkAllowCut_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowCut.CheckStateChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			If Me.chkAllowCut.CheckState = CheckState.Checked Then
				ow.Override.AllowCut = Infragistics.Win.DefaultableBoolean.True
			ElseIf Me.chkAllowCut.CheckState = CheckState.Unchecked Then
				ow.Override.AllowCut = Infragistics.Win.DefaultableBoolean.False
			Else
				ow.Override.AllowCut = Infragistics.Win.DefaultableBoolean.Default
			End If
		End If
	End Sub

	''' <summary>
	''' Same three-state mapping, applied to AllowCopy.
	''' </summary>
	Private Sub chkAllowCopy_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowCopy.CheckStateChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			If Me.chkAllowCopy.CheckState = CheckState.Checked Then
				ow.Override.AllowCopy = Infragistics.Win.DefaultableBoolean.True
			ElseIf Me.chkAllowCopy.CheckState = CheckState.Unchecked Then
				ow.Override.AllowCopy = Infragistics.Win.DefaultableBoolean.False
			Else
				ow.Override.AllowCopy = Infragistics.Win.DefaultableBoolean.Default
			End If
		End If
	End Sub

	''' <summary>
	''' Same three-state mapping, applied to AllowPaste.
	''' </summary>
	Private Sub chkAllowPaste_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllowPaste.CheckStateChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			If Me.chkAllowPaste.CheckState = CheckState.Checked Then
				ow.Override.AllowPaste = Infragistics.Win.DefaultableBoolean.True
			ElseIf Me.chkAllowPaste.CheckState = CheckState.Unchecked Then
				ow.Override.AllowPaste = Infragistics.Win.DefaultableBoolean.False
			Else
				ow.Override.AllowPaste = Infragistics.Win.DefaultableBoolean.Default
			End If
		End If
	End Sub

	''' <summary>
	''' Same three-state mapping, applied to UseEditor.
	''' </summary>
	Private Sub chkUseEditor_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseEditor.CheckStateChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			If Me.chkUseEditor.CheckState = CheckState.Checked Then
				ow.Override.UseEditor = Infragistics.Win.DefaultableBoolean.True
			ElseIf Me.chkUseEditor.CheckState = CheckState.Unchecked Then
				ow.Override.UseEditor = Infragistics.Win.DefaultableBoolean.False
			Else
				ow.Override.UseEditor = Infragistics.Win.DefaultableBoolean.Default
			End If
		End If
	End Sub

	''' <summary>
	''' Scroll fires only when the user moves the trackbar, so the override is written only then and
	''' never while syncing or resetting.
	''' </summary>
	Private Sub tbMaxLabelWidth_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbMaxLabelWidth.Scroll
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.MaxLabelWidth = Me.tbMaxLabelWidth.Value
			Me.lblMaxLabelWidth.Text = "MaxLabelWidth (" + Me.tbMaxLabelWidth.Value.ToString() + ")"
		End If
	End Sub

	''' <summary>
	''' Same as tbMaxLabelWidth_Scroll, applied to MaxLabelHeight.
	''' </summary>
	Private Sub tbMaxLabelHeight_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbMaxLabelHeight.Scroll
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.MaxLabelHeight = Me.tbMaxLabelHeight.Value
               Me.lblMaxLabelHeight.Text = "MaxLabelHeight (" + Me.tbMaxLabelHeight.Value.ToString() + ")"
		End If
	End Sub

	''' <summary>
	''' Same as tbMaxLabelWidth_Scroll, applied to NodeSpacingBefore.
	''' </summary>
	Private Sub tbNodeSpacingBefore_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbNodeSpacingBefore.Scroll
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.NodeSpacingBefore = Me.tbNodeSpacingBefore.Value
               Me.lblNodeSpacingBefore.Text = "NodeSpacingBefore (" + Me.tbNodeSpacingBefore.Value.ToString() + ")"
		End If
	End Sub

	''' <summary>
	''' Same as tbMaxLabelWidth_Scroll, applied to NodeSpacingAfter.
	''' </summary>
	Private Sub tbNodeSpacingAfter_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbNodeSpacingAfter.Scroll
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.NodeSpacingAfter = Me.tbNodeSpacingAfter.Value
               Me.lblNodeSpacingAfter.Text = "NodeSpacingAfter (" + Me.tbNodeSpacingAfter.Value.ToString() + ")"
		End If
	End Sub

	Private Sub cboShowEditorButtons_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowEditorButtons.SelectedIndexChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		' And evaluates both sides; the SelectedItem check stops a write when the combo has no
		' selection, so CType never gets Nothing.
		If ow IsNot Nothing And Me.cboShowEditorButtons.SelectedItem IsNot Nothing Then
			ow.Override.ShowEditorButtons = CType(Me.cboShowEditorButtons.SelectedItem, ShowEditorButtons)
		End If
	End Sub

	''' <summary>
	''' With nothing selected and a non-empty tree, the first root node is selected so the cut has a
	''' target; on an empty tree the cut runs with no selection.
	''' </summary>
	Private Sub cmdCutSelectedNodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCutSelectedNodes.Click
		If Me.treeControl.SelectedNodes.Count = 0 And Me.treeControl.Nodes.Count > 0 Then
			Me.treeControl.Nodes(0).Selected = True
		End If
		Me.treeControl.CutSelectedNodes()
	End Sub

	''' <summary>
	''' Uses the same first-node fallback as cut, but an empty tree shows a message instead of
	''' copying.
	''' </summary>
	Private Sub cmdCopySelectedNodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCopySelectedNodes.Click
		If Me.treeControl.Nodes.Count > 0 Then
			If Me.treeControl.SelectedNodes.Count = 0 Then
				Me.treeControl.Nodes(0).Selected = True
			End If
			Me.treeControl.CopySelectedNodes()
		Else
               MessageBox.Show(My.Resources.NoNodesToCopy, My.Resources.CannotCopyNodes, MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If
	End Sub

	''' <summary>
	''' Pastes into the active node, so a paste needs an active node; without one only a message box
	''' is shown.
	''' </summary>
	Private Sub cmdPasteSelectedNodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPasteNodes.Click
		If Me.treeControl.ActiveNode Is Nothing Then
               MessageBox.Show(Me, My.Resources.CannotPaste)
		Else
			Me.treeControl.PasteNodes(Me.treeControl.ActiveNode)
		End If
	End Sub

	''' <summary>
	''' Only the embeddable editors feature calls RefreshMetrics on the tree before the dialog
	''' closes.
	''' </summary>
	Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
		If Me.featureItemVal.FeatureType = NewFeatureType.EmbeddableEditors Then
			Me.treeControl.RefreshMetrics()
		End If
		Me.Close()
	End Sub

	''' <summary>
	''' Switching the edited override reads all its values into the controls, so later edits go to
	''' the newly selected override.
	''' </summary>
	Private Sub cboOverrides_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboOverrides.SelectedIndexChanged
		Me.SynchronizeOverrideProperties()
	End Sub

	''' <summary>
	''' Resets the override, then shows Default; setting the trackbar to 0 in code raises no Scroll,
	''' so the reset is not overwritten with 0.
	''' </summary>
	Private Sub cmdResetMaxLabelWidth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetMaxLabelWidth.Click
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.ResetMaxLabelWidth()
               Me.lblMaxLabelWidth.Text = "MaxLabelWidth (Default)"
			Me.tbMaxLabelWidth.Value = 0
		End If
	End Sub

	''' <summary>
	''' Same reset pattern as cmdResetMaxLabelWidth_Click, applied to MaxLabelHeight.
	''' </summary>
	Private Sub cmdResetMaxLabelHeight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetMaxLabelHeight.Click
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.ResetMaxLabelHeight()
               Me.lblMaxLabelHeight.Text = "MaxLabelHeight (Default)"
               Me.tbMaxLabelHeight.Value = 0
		End If
	End Sub

	''' <summary>
	''' Same reset pattern, applied to NodeSpacingBefore.
	''' </summary>
	Private Sub cmdResetNodeSpacingBefore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetNodeSpacingBefore.Click
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.ResetNodeSpacingBefore()
               Me.lblNodeSpacingBefore.Text = "NodeSpacingBefore (Default)"
               Me.tbNodeSpacingBefore.Value = 0
		End If
	End Sub

	''' <summary>
	''' Same reset pattern, applied to NodeSpacingAfter.
	''' </summary>
	Private Sub cmdResetNodeSpacingAfter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdResetNodeSpacingAfter.Click
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			ow.Override.ResetNodeSpacingAfter()
               Me.lblNodeSpacingAfter.Text = "NodeSpacingAfter (Default)"
               Me.tbNodeSpacingAfter.Value = 0
		End If
	End Sub

	''' <summary>
	''' Binary is used only when optBinary is checked; in every other case the layout goes to XML.
	''' An empty file name comes back on cancel, and then nothing is saved.
	''' </summary>
	Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
		Dim fileName As String = String.Empty
		If Me.optBinary.Checked Then
			fileName = Me.ShowFileDialog(SaveLoadLayoutType.Binary Or SaveLoadLayoutType.Save)
			If fileName.Length > 0 Then
				Me.treeControl.SaveAsBinary(fileName)
			End If
		Else
			fileName = Me.ShowFileDialog(SaveLoadLayoutType.Xml Or SaveLoadLayoutType.Save)
			If fileName.Length > 0 Then
				Me.treeControl.SaveAsXml(fileName)
			End If
		End If
	End Sub

	''' <summary>
	''' The format option only picks the dialog's extension and filter; loading always tries XML
	''' first, falls back to binary and shows the error message only when both loads throw.
	''' </summary>
	Private Sub cmdLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLoad.Click
		Dim fileName As String = String.Empty
		If Me.optBinary.Checked Then
			fileName = Me.ShowFileDialog(SaveLoadLayoutType.Binary Or SaveLoadLayoutType.Load)
		Else
			fileName = Me.ShowFileDialog(SaveLoadLayoutType.Xml Or SaveLoadLayoutType.Load)
		End If

		If fileName.Length > 0 Then
			Try
				Me.treeControl.LoadFromXml(fileName)
			Catch
				Try
					Me.treeControl.LoadFromBinary(fileName)
				Catch
                       MessageBox.Show(My.Resources.LoadErrorMessage, My.Resources.LoadErrorTitle)
				End Try
			End Try
		End If
	End Sub

	''' <summary>
	''' layoutType combines one format bit and one action bit, e.g. Binary Or Save. The format bit
	''' picks the extension and filter, the action bit picks the dialog, and the result is the
	''' chosen path, or an empty string on cancel or when neither action bit is set.
	''' </summary>
	Private Function ShowFileDialog(ByVal layoutType As SaveLoadLayoutType) As String
		Dim fileFilter As String = "*." & "xml" & " | *.*"
		Dim defaultExt As String = "xml"
		' XML is the default; only a set Binary bit switches the extension and filter to bin.
		If (layoutType And SaveLoadLayoutType.Binary) = SaveLoadLayoutType.Binary Then
			fileFilter = "*." & "bin" & " | *.*"
			defaultExt = "bin"
		End If

		If (layoutType And SaveLoadLayoutType.Save) = SaveLoadLayoutType.Save Then
			' show saveFileDialog
			Me.saveFileDialog1.DefaultExt = defaultExt
			Me.saveFileDialog1.Filter = fileFilter
			Me.saveFileDialog1.InitialDirectory = Application.StartupPath
               Me.saveFileDialog1.Title = My.Resources.SaveLayout
               ' Suggests UltraTreeLayout.bin or UltraTreeLayout.xml in the application's startup
               ' folder.
               Me.saveFileDialog1.FileName = "UltraTreeLayout." & defaultExt
               If Me.saveFileDialog1.ShowDialog() = DialogResult.OK Then
                   Return Me.saveFileDialog1.FileName
               Else
                   Return String.Empty
			End If
		ElseIf (layoutType And SaveLoadLayoutType.Load) = SaveLoadLayoutType.Load Then
			' show open file dialog
			Me.openFileDialog1.DefaultExt = defaultExt
			Me.openFileDialog1.Filter = fileFilter
			Me.openFileDialog1.InitialDirectory = Application.StartupPath
               Me.openFileDialog1.Title = My.Resources.LoadLayout
               ' The open dialog starts with no file name, so the user must pick an existing file.
               Me.openFileDialog1.FileName = String.Empty
               If Me.openFileDialog1.ShowDialog() = DialogResult.OK Then
                   Return Me.openFileDialog1.FileName
               Else
                   Return String.Empty
			End If
		Else
			Return String.Empty
		End If
	End Function

	''' <summary>
	''' Any change of Checked, including the unchecking done in InitializeDialog, enables both
	''' buttons.
	''' </summary>
	Private Sub optBinary_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optBinary.CheckedChanged
		Me.cmdSave.Enabled = True
		Me.cmdLoad.Enabled = True
	End Sub

	''' <summary>
	''' Same as optBinary_CheckedChanged: any change of Checked enables both buttons.
	''' </summary>
	Private Sub optXml_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optXml.CheckedChanged
		Me.cmdSave.Enabled = True
		Me.cmdLoad.Enabled = True
	End Sub

	''' <summary>
	''' Applies the chosen editor to the selected override. Only a Control item is assigned; the
	''' None string at index 0 makes DirectCast throw, leaving c as Nothing, so the override's
	''' editor control is reset instead.
	''' </summary>
	Private Sub cboEditorControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboEditorControl.SelectedIndexChanged
		Dim ow As OverrideWrapper = DirectCast(Me.cboOverrides.SelectedItem, OverrideWrapper)
		If ow IsNot Nothing Then
			Dim c As Control = Nothing
			Try
				c = DirectCast(Me.cboEditorControl.SelectedItem, Control)
			Catch
               End Try
			If c IsNot Nothing Then
				Me.propertyGrid1.SelectedObject = Me.cboEditorControl.SelectedItem
				ow.Override.EditorControl = c
				' Marks the tree's child UI elements dirty so they are rebuilt with the new
				' editor; this is skipped while the tree has no UI element.
				If Me.treeControl.UIElement IsNot Nothing Then
					Me.treeControl.UIElement.DirtyChildElements(True)
				End If
			ElseIf Me.cboEditorControl.SelectedIndex = 0 Then
				' Remove editor control
				ow.Override.ResetEditorControl()
			End If
		End If
	End Sub

End Class
