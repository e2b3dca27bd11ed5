' Keeps two checked-list drop-downs, a grid combo and a combo editor, in step with a panel of
' selector controls, and lists which of their items are checked. Each selector's ValueChanged
' handler writes its value into the matching CheckedListSettings property. Each PropertyChanged
' handler copies a changed setting back into its selector, so a change made on either side shows
' in both. Form1_Load fills the selectors from enum values and attaches the CheckStateChanged
' handlers; after that, each change in check state rebuilds the result lists. Buttons check,
' uncheck or reset all items through ICheckedItemList, addressed by row or item index.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.Drawing

Public Class Form1

    ''' <summary>
    ''' Runs for any property change on the grid combo, but only changes under CheckedListSettings
    ''' pass the first test. The Trigger then names which nested setting changed, so only that
    ''' selector is refreshed. The list separator is shown as its resolved value, not the raw
    ''' property.
    ''' </summary>
    Private Sub ultraCombo_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles ultraCombo.PropertyChanged

        ' PropId can belong to other enum types, so its type is tested before the cast.
        If TypeOf e.ChangeInfo.PropId Is Infragistics.Win.UltraWinGrid.PropertyIds AndAlso _
            CType(e.ChangeInfo.PropId, Infragistics.Win.UltraWinGrid.PropertyIds) = Infragistics.Win.UltraWinGrid.PropertyIds.CheckedListSettings Then

            Dim cls As UltraWinGrid.CheckedListSettings = Me.ultraCombo.CheckedListSettings

            Select Case CType(e.ChangeInfo.Trigger.PropId, Infragistics.Win.EditorCheckedListSettingsPropIds)

                Case Infragistics.Win.EditorCheckedListSettingsPropIds.EditorValueSource

                    Me.cmbComboEditorValueSource.Value = cls.EditorValueSource

                Case Infragistics.Win.EditorCheckedListSettingsPropIds.ItemCheckArea

                    Me.cmbComboItemCheckArea.Value = cls.ItemCheckArea

                Case Infragistics.Win.EditorCheckedListSettingsPropIds.ListSeparator

                    Me.txtComboListSeparator.Value = cls.ListSeparatorResolved

            End Select

        End If

    End Sub

    ''' <summary>
    ''' A value is written only when it is not Nothing; while the box holds Nothing, the setting
    ''' keeps its previous separator.
    ''' </summary>
    Private Sub txtComboListSeparator_ValueChanged(sender As Object, e As EventArgs) Handles txtComboListSeparator.ValueChanged

        If txtComboListSeparator.Value IsNot Nothing Then

            Me.ultraCombo.CheckedListSettings.ListSeparator = DirectCast(Me.txtComboListSeparator.Value, String)

        End If

    End Sub

    ''' <summary>
    ''' This selector's data source is the ItemCheckArea enum values set in Form1_Load, so its Value
    ''' can be cast straight to that enum.
    ''' </summary>
    Private Sub cmbComboItemCheckArea_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboItemCheckArea.ValueChanged

        Me.ultraCombo.CheckedListSettings.ItemCheckArea = DirectCast(Me.cmbComboItemCheckArea.Value, Infragistics.Win.ItemCheckArea)

    End Sub

    Private Sub cmbComboEditorValueSource_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboEditorValueSource.ValueChanged

        Me.ultraCombo.CheckedListSettings.EditorValueSource = DirectCast(Me.cmbComboEditorValueSource.Value, Infragistics.Win.EditorWithComboValueSource)

    End Sub

    Private Sub btnCheckAllCombo_Click(sender As Object, e As EventArgs) Handles btnCheckAllCombo.Click

        CheckAllComboItems()

    End Sub

    ''' <summary>
    ''' Items are unchecked first, then Reset runs. CheckStateMember is set again after Reset so it
    ''' still points at the Selected column that InitializeLayout created.
    ''' </summary>
    Private Sub btnResetCombo_Click(sender As Object, e As EventArgs) Handles btnResetCombo.Click

        UncheckAllComboItems()
        Me.ultraCombo.CheckedListSettings.Reset()
        Me.ultraCombo.CheckedListSettings.CheckStateMember = "Selected"
    End Sub

    Private Sub btnUncheckAllCombo_Click(sender As Object, e As EventArgs) Handles btnUncheckAllCombo.Click

        UncheckAllComboItems()

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. Form1_Load attaches it to the combo's
    ''' ICheckedItemList.CheckStateChanged event, so it runs on each check-state change.
    ''' </summary>
    Private Sub ultraCombo_CheckStateChanged(ByVal sender As Object, ByVal e As EditorCheckedListSettings.CheckStateChangedEventArgs)

        UpdateSelectedComboItems()

    End Sub

    Private Sub ultraCombo_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles ultraCombo.InitializeLayout

        'create the "Selected" boolean column
        Dim column As UltraGridColumn = Me.ultraCombo.DisplayLayout.Bands(0).Columns.Add("Selected")

        ' The Boolean type gives each row a true/false value, which CheckStateMember ties to its
        ' check box. VisiblePosition 0 puts the column first.
        column.DataType = GetType(Boolean)
        column.Header.VisiblePosition = 0

        'set the checked list settings properties to use the new column
        Me.ultraCombo.CheckedListSettings.CheckStateMember = column.Key


        ' Values reported by the combo come from the column keyed "Exclamation".
        ' UpdateSelectedComboItems casts each one to String, so that column must hold strings.
        Me.ultraCombo.ValueMember = "Exclamation"

    End Sub

    ''' <summary>
    ''' Like the grid combo handler, this is attached in Form1_Load, here to the editor's ValueList
    ''' check-state event.
    ''' </summary>
    Private Sub ultraComboEditor_CheckStateChanged(ByVal sender As Object, ByVal e As EditorCheckedListSettings.CheckStateChangedEventArgs)

        UpdateSelectedComboEditorItems()

    End Sub

    ''' <summary>
    ''' The trigger here can come from two enum types: shared checked-list settings (value source,
    ''' check area, separator) or editor-specific ones (check box style and alignment). Each type is
    ''' tested before its Select Case, and triggers of any other type change nothing.
    ''' </summary>
    Private Sub ultraComboEditor_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Handles ultraComboEditor.PropertyChanged

        If TypeOf (e.ChangeInfo.PropId) Is UltraWinEditors.PropertyID AndAlso DirectCast(e.ChangeInfo.PropId, UltraWinEditors.PropertyID) = UltraWinEditors.PropertyID.CheckedListSettings Then

            ' Square brackets let the keyword Enum serve as a variable name.
            Dim [enum] As System.Enum = e.ChangeInfo.Trigger.PropId

            Dim cls As Infragistics.Win.UltraWinEditors.CheckedListSettings = Me.ultraComboEditor.CheckedListSettings

            If TypeOf [enum] Is EditorCheckedListSettingsPropIds Then
                Select Case DirectCast([enum], EditorCheckedListSettingsPropIds)

                    Case Infragistics.Win.EditorCheckedListSettingsPropIds.EditorValueSource

                        Me.cmbComboEditorEditorValueSource.Value = cls.EditorValueSource

                    Case Infragistics.Win.EditorCheckedListSettingsPropIds.ItemCheckArea

                        Me.cmbComboEditorItemCheckArea.Value = cls.ItemCheckArea

                    Case Infragistics.Win.EditorCheckedListSettingsPropIds.ListSeparator

                        Me.txtComboEditorListSeparator.Value = cls.ListSeparatorResolved

                End Select

            ElseIf (TypeOf [enum] Is UltraWinEditors.PropertyID) Then

                Select Case DirectCast([enum], UltraWinEditors.PropertyID)

                    Case Infragistics.Win.UltraWinEditors.PropertyID.CheckBoxStyle

                        Me.cmbComboEditorCheckBoxStyle.Value = cls.CheckBoxStyle

                    Case Infragistics.Win.UltraWinEditors.PropertyID.CheckedListSettingsCheckBoxAlignment

                        Me.cmbComboEditorCheckBoxAlignment.Value = cls.CheckBoxAlignment

                End Select

            End If

        End If

    End Sub

    ''' <summary>
    ''' Uses the same Nothing guard as the grid combo's separator box.
    ''' </summary>
    Private Sub txtComboEditorListSeparator_ValueChanged(sender As Object, e As EventArgs) Handles txtComboEditorListSeparator.ValueChanged

        If txtComboEditorListSeparator.Value IsNot Nothing Then

            Me.ultraComboEditor.CheckedListSettings.ListSeparator = DirectCast(Me.txtComboEditorListSeparator.Value, String)

        End If

    End Sub

    Private Sub cmbComboEditorItemCheckArea_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboEditorItemCheckArea.ValueChanged

        Me.ultraComboEditor.CheckedListSettings.ItemCheckArea = DirectCast(Me.cmbComboEditorItemCheckArea.Value, Infragistics.Win.ItemCheckArea)

    End Sub

    Private Sub cmbComboEditorEditorValueSource_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboEditorEditorValueSource.ValueChanged

        Me.ultraComboEditor.CheckedListSettings.EditorValueSource = DirectCast(Me.cmbComboEditorEditorValueSource.Value, Infragistics.Win.EditorWithComboValueSource)

    End Sub

    Private Sub btnCheckAllComboEditor_Click(sender As Object, e As EventArgs) Handles btnCheckAllComboEditor.Click

        CheckAllComboEditorItems()

    End Sub

    ''' <summary>
    ''' The editor never sets CheckStateMember, because its check states are read and written
    ''' through its ValueList. So nothing is reassigned after Reset here.
    ''' </summary>
    Private Sub btnResetComboEditor_Click(sender As Object, e As EventArgs) Handles btnResetComboEditor.Click

        UncheckAllComboEditorItems()

        Me.ultraComboEditor.CheckedListSettings.Reset()

    End Sub

    Private Sub btnUncheckAllComboEditor_Click(sender As Object, e As EventArgs) Handles btnUncheckAllComboEditor.Click

        UncheckAllComboEditorItems()

    End Sub

    Private Sub cmbComboEditorCheckBoxStyle_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboEditorCheckBoxStyle.ValueChanged

        Me.ultraComboEditor.CheckedListSettings.CheckBoxStyle = DirectCast(Me.cmbComboEditorCheckBoxStyle.Value, Infragistics.Win.CheckStyle)

    End Sub

    Private Sub cmbComboEditorCheckBoxAlignment_ValueChanged(sender As Object, e As EventArgs) Handles cmbComboEditorCheckBoxAlignment.ValueChanged

        Me.ultraComboEditor.CheckedListSettings.CheckBoxAlignment = DirectCast(Me.cmbComboEditorCheckBoxAlignment.Value, System.Drawing.ContentAlignment)

    End Sub

    ''' <summary>
    ''' Walks row indices 0 to Rows.Count - 1 through the ICheckedItemList view of the combo. With
    ''' no rows, the loop runs zero times.
    ''' </summary>
    Private Sub CheckAllComboItems()

        Dim i As Integer

        Dim clist As Infragistics.Win.ICheckedItemList

        clist = Me.ultraCombo

        For i = 0 To Me.ultraCombo.Rows.Count - 1

            clist.SetCheckState(i, CheckState.Checked)

        Next i

    End Sub

    Private Sub UncheckAllComboItems()

        Dim i As Integer

        Dim clist As Infragistics.Win.ICheckedItemList

        clist = Me.ultraCombo

        For i = 0 To Me.ultraCombo.Rows.Count - 1

            clist.SetCheckState(i, CheckState.Unchecked)

        Next i

    End Sub
    ''' <summary>
    ''' Rebuilds the result list from scratch on each check change. When EditorValueSource is
    ''' CheckedItems, the combo's own Value holds the checked values; otherwise the checked values
    ''' are read from the ICheckedItemList view instead. TryCast leaves coll as Nothing when Value
    ''' is not a list, and the result list then stays empty.
    ''' </summary>
    Private Sub UpdateSelectedComboItems()

        Dim idx As Integer
        Dim text As String
        Dim coll As System.Collections.IList

        Me.lstSelectedComboItems.Items.Clear()

        coll = Nothing

        If (Me.ultraCombo.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems) Then

            coll = TryCast(Me.ultraCombo.Value, System.Collections.IList)

        Else

            coll = CType(Me.ultraCombo, Infragistics.Win.ICheckedItemList).Value

        End If

        If (coll IsNot Nothing) Then

            For idx = 0 To coll.Count - 1

                ' DirectCast throws if an item is not a String, which ties this loop to the string
                ' values of the Exclamation column.
                text = DirectCast(coll(idx), String)

                ' The text is passed as both arguments of Add.
                Me.lstSelectedComboItems.Items.Add(text, text)
            Next idx

        End If

    End Sub

    ''' <summary>
    ''' The ValueList and Items are indexed by the same position, so index i names the same item in
    ''' both. With no items, nothing is checked.
    ''' </summary>
    Private Sub CheckAllComboEditorItems()
        Dim clist As Infragistics.Win.ICheckedItemList
        clist = Me.ultraComboEditor.Items.ValueList
        For i As Integer = 0 To ultraComboEditor.Items.Count - 1
            clist.SetCheckState(i, CheckState.Checked)
        Next
    End Sub

    Private Sub UncheckAllComboEditorItems()
        Dim clist As Infragistics.Win.ICheckedItemList

        clist = Me.ultraComboEditor.Items.ValueList

        For i As Integer = 0 To ultraComboEditor.Items.Count - 1
            clist.SetCheckState(i, CheckState.Unchecked)
        Next

    End Sub


    ''' <summary>
    ''' Sorts each item by its three-state value: Checked goes to the selected list, Indeterminate
    ''' to the indeterminate list, and Unchecked to neither. For three items in states Checked,
    ''' Indeterminate and Unchecked, each list ends with one entry and the third item appears in
    ''' neither.
    ''' </summary>
    Private Sub UpdateSelectedComboEditorItems()

        Dim idx As Integer
        Dim clist As Infragistics.Win.ICheckedItemList
        Dim item As Infragistics.Win.ValueListItem
        Dim state As CheckState

        Me.lstComboEditorIndeterminateItems.Items.Clear()
        Me.lstComboEditorSelectedItems.Items.Clear()

        clist = Me.ultraComboEditor.Items.ValueList

        ' Both lists were cleared above, so each run shows only the current states.
        For idx = 0 To Me.ultraComboEditor.Items.Count - 1

            item = Me.ultraComboEditor.Items(idx)

            state = clist.GetCheckState(idx)

            If (state = System.Windows.Forms.CheckState.Checked) Then

                Me.lstComboEditorSelectedItems.Items.Add(item.DisplayText, item.DisplayText)

            ElseIf state = System.Windows.Forms.CheckState.Indeterminate Then
                Me.lstComboEditorIndeterminateItems.Items.Add(item.DisplayText, item.DisplayText)
            End If
        Next idx

    End Sub

    ''' <summary>
    ''' The style library is loaded first. Each selector then gets its enum's values as DataSource
    ''' before its Value is set to the current setting. Because the Handles wiring is already live,
    ''' setting Value can raise ValueChanged, which writes the same value back into the settings.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim styleLibrary As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

        Dim csl As UltraWinGrid.CheckedListSettings = Me.ultraCombo.CheckedListSettings

        Me.txtComboListSeparator.Value = csl.ListSeparatorResolved

        Me.cmbComboEditorValueSource.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.EditorWithComboValueSource))
        Me.cmbComboEditorValueSource.Value = csl.EditorValueSource

        Me.cmbComboItemCheckArea.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.ItemCheckArea))
        Me.cmbComboItemCheckArea.Value = csl.ItemCheckArea

        ' CheckStateChanged is reached through the ICheckedItemList cast, so it is attached here
        ' rather than with Handles. This happens after the selectors are filled.
        AddHandler CType(Me.ultraCombo, Infragistics.Win.ICheckedItemList).CheckStateChanged, AddressOf Me.ultraCombo_CheckStateChanged

        Dim csl2 As Infragistics.Win.UltraWinEditors.CheckedListSettings = Me.ultraComboEditor.CheckedListSettings

        Me.txtComboEditorListSeparator.Value = csl2.ListSeparatorResolved

        Me.cmbComboEditorCheckBoxAlignment.DataSource = System.Enum.GetValues(GetType(System.Drawing.ContentAlignment))
        Me.cmbComboEditorCheckBoxAlignment.Value = csl2.CheckBoxAlignment

        Me.cmbComboEditorCheckBoxStyle.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.CheckStyle))
        Me.cmbComboEditorCheckBoxStyle.Value = csl2.CheckBoxStyle

        Me.cmbComboEditorEditorValueSource.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.EditorWithComboValueSource))
        Me.cmbComboEditorEditorValueSource.Value = csl2.EditorValueSource

        Me.cmbComboEditorItemCheckArea.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.ItemCheckArea))
        Me.cmbComboEditorItemCheckArea.Value = csl2.ItemCheckArea

        ' The editor's check-state event belongs to its ValueList, not to the editor itself, so
        ' the cast is applied to Items.ValueList.
        AddHandler CType(Me.ultraComboEditor.Items.ValueList, Infragistics.Win.ICheckedItemList).CheckStateChanged, AddressOf Me.ultraComboEditor_CheckStateChanged

    End Sub

End Class
