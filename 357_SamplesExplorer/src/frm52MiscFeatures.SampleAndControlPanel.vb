' This partial class of frm52MiscFeatures runs a grid sample whose control panel changes with the
' selected tab. On load, the grid is docked and bound to two-band data, and a clone of its layout
' is stored. A loaded flag is then set before Init runs. Init reads the selected tab's key and
' passes it, in turn, to four per-tab initializers. InitControlPanel fills that tab's combo boxes
' with enum names on the first visit and swaps the matching panel into the control-panel group
' box. When the user closes the form, it is hidden instead of disposed, so ShowMe can show the
' same instance again.
Option Strict On

Imports Infragistics.Win
Imports Infragistics.Win.Layout
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Partial Public Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

#Region "Initialization Code"

#End Region

#Region "ISamplesBase Implementation"

#Region "Methods"

    ''' <summary>
    ''' Hides the form without disposing it, so the instance stays usable for a later ShowMe call.
    ''' </summary>
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' The owner is assigned only when one is given, so a Nothing argument leaves any existing
        ' Owner unchanged.
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        Me.Show()
        'Set the Cancel propertry of the form to True so when the user presses Esc, the form will be 
        'hidden.
        Me.CancelButton = Me.btnTitle

        ' center the form on screen
        Me.CenterToScreen()

        ' enable maximize and minimize buttons
        Me.MaximizeBox = True
    End Sub

#End Region ' Methods

#Region "Properties"
    Public ReadOnly Property Description() As String
        Get
            ' The description text is read from the project's resources rather than held in code.
            Return My.Resources.Frm52MiscFeatures_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            ' The sample's name is whatever caption the form currently shows.
            Return MyBase.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new Image from disk, and Image.FromFile throws if the preview file
            ' is missing.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\v52MiscFeatures.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            ' This sample always reports the feature category.
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region ' Properties

#End Region ' ISamplesBase Implementation


#Region "Event Handlers"

    Private Sub frm52MiscFeatures_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.grid.Dock = DockStyle.Fill
        Me.grpBoxGrid.Dock = DockStyle.Fill
        Me.grpBoxGrid.BorderStyle = GroupBoxBorderStyle.HeaderLine
        ' Bringing the group box to the front makes it dock last among its siblings, so its Fill
        ' docking takes only the space the other docked controls leave.
        Me.grpBoxGrid.BringToFront()

        ' Set data source of the grid and add a new layout to the grid
        ' so that the user can save the layout and make modifications 
        ' to it.
        grid.DataSource = DataMaker.TwoBands
        ' The clone is taken after binding, so the stored layout reflects the grid as first bound
        ' to the two-band data.
        grid.Layouts.Add(grid.DisplayLayout.Clone)

        ' The flag must be set before Init, because Init returns without doing anything until it
        ' is True.
        formHasLoaded = True

        ' Initialize the form.
        Me.Init()
    End Sub

    Private Sub frm52MiscFeatures_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only closes started by the user are intercepted, and other close reasons proceed
        ' normally; if e is not a FormClosingEventArgs, the close is always cancelled.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Cancelling the close and hiding the form keeps the instance alive for the next ShowMe.
        e.Cancel = True
        Me.Visible = False
    End Sub

#End Region ' Event Handlers

#Region "Private Methods"

    Private Sub Init()
        ' This guards against calls made before the Load handler has bound the grid.
        If Not Me.formHasLoaded Then
            Return
        End If

        ' With no selected tab there is no key, so none of the initializers run.
        If Me.tabControl.SelectedTab Is Nothing Then
            Return
        End If

        ' Each initializer switches on this key, so keys and Case labels must match exactly,
        ' including case.
        Dim key As [String] = Me.tabControl.SelectedTab.Key
        Me.InitControlPanel(key)
        Me.InitGrid(key)
        Me.InitCodeSnippet(key)
        Me.InitExplanation(key)
    End Sub

    Private Sub InitControlPanel(ByVal tabKey As String)

        ' The variable stays Nothing for an unmatched key, which leaves the current control panel
        ' in place.
        Dim panel As Panel = Nothing

        Select Case tabKey

            Case "doubleClickEvents"
                panel = Me.pnlDoubleClickEvents

            Case "groupByBreakBehavior"
                ' The DataSource check fills the combo only on the first visit, so later visits
                ' keep the user's choice.
                If Me.cmbGroupByBreakBehavior_GroupByMode.DataSource Is Nothing Then
                    Me.cmbGroupByBreakBehavior_GroupByMode.DataSource = [Enum].GetNames(GetType(GroupByMode))
                End If

                ' Unlike the other tabs, this one resets the selection to the first row on every
                ' visit, not just the first.
                If Me.cmbGroupByBreakBehavior_GroupByMode.Rows.Count > 0 Then
                    Me.cmbGroupByBreakBehavior_GroupByMode.SelectedRow = Me.cmbGroupByBreakBehavior_GroupByMode.Rows(0)
                End If

                panel = Me.pnlGroupByBreakBehavior


            Case "wrapHeaderText"

                panel = Me.pnlWrapHeaderText

            Case "buttonStyleProperty"
                If Me.cmbButtonStyleProperty_Styles.DataSource Is Nothing Then
                    Me.cmbButtonStyleProperty_Styles.DataSource = [Enum].GetNames(GetType(UIElementButtonStyle))
                    ' On the first fill, the first enum name becomes the selected row.
                    Me.cmbButtonStyleProperty_Styles.SelectedRow = Me.cmbButtonStyleProperty_Styles.Rows(0)
                End If

                panel = Me.pnlButtonStyleProperty

            Case "indentationOptions"

                panel = Me.pnlIndentationOptions

            Case "logicalOperator"

                If Me.cmbLogicalOperator_LogicalOp.DataSource Is Nothing Then
                    Me.cmbLogicalOperator_LogicalOp.DataSource = [Enum].GetNames(GetType(FilterLogicalOperator))
                    ' The second row is selected here, not the first, which needs the enum to have
                    ' at least two names.
                    Me.cmbLogicalOperator_LogicalOp.SelectedRow = Me.cmbLogicalOperator_LogicalOp.Rows(1)
                End If
                panel = Me.pnlLogicalOperatorProperty

            Case "headerAndRowSelectorStyles"

                If Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DataSource Is Nothing Then
                    Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DataSource = [Enum].GetNames(GetType(HeaderStyle))
                    ' Both combos list the same HeaderStyle names, and the guard tests only the
                    ' first combo, since both are always filled together.
                    Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DataSource = [Enum].GetNames(GetType(HeaderStyle))
                    Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.SelectedRow = Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.Rows(0)
                    Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.SelectedRow = Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.Rows(0)
                End If

                panel = Me.pnlHeaderAndRowSelectorStyles


            Case "expansionOptions"

                If Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DataSource Is Nothing Then
                    Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DataSource = [Enum].GetNames(GetType(GroupByRowExpansionStyle))
                    Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DataSource = [Enum].GetNames(GetType(GroupByRowInitialExpansionState))

                    Me.cmbGroupByRowExpansionOptions_ExpansionStyle.SelectedRow = Me.cmbGroupByRowExpansionOptions_ExpansionStyle.Rows(0)
                    Me.cmbGroupByRowExpansionOptions_InitialExpansionState.SelectedRow = Me.cmbGroupByRowExpansionOptions_InitialExpansionState.Rows(0)
                End If

                panel = Me.pnlGroupByRowExpansionOptions

            Case "hideTheCaption"

                If Me.cmbHideTheCaption_Value.DataSource Is Nothing Then
                    Me.cmbHideTheCaption_Value.DataSource = [Enum].GetNames(GetType(DefaultableBoolean))
                    Me.cmbHideTheCaption_Value.SelectedRow = Me.cmbHideTheCaption_Value.Rows(0)
                End If

                panel = Me.pnlHideTheCaption

            Case "rowNumbers"

                If Me.cmbRowNumbers_RowSelectorNumberStyle.DataSource Is Nothing Then
                    Me.cmbRowNumbers_RowSelectorNumberStyle.DataSource = [Enum].GetNames(GetType(RowSelectorNumberStyle))
                    Me.cmbRowNumbers_RowSelectorNumberStyle.SelectedRow = Me.cmbRowNumbers_RowSelectorNumberStyle.Rows(0)
                End If

                panel = Me.pnlRowNumbers

            Case "columnMovingAndSpanResizing"


                ' Initialize and setup the Label/CellSpanSizing and Column Moving ComboBoxes.
                ' 
                If Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DataSource Is Nothing Then
                    ' The guard tests only the cell-span combo, because all three combos are
                    ' filled in the same block.
                    Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DataSource = [Enum].GetNames(GetType(GridBagLayoutAllowSpanSizing))
                    Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DataSource = [Enum].GetNames(GetType(GridBagLayoutAllowSpanSizing))
                    Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DataSource = [Enum].GetNames(GetType(GridBagLayoutAllowMoving))
                    Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.SelectedRow = Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.Rows(0)
                    Me.cmbColumnMovingAndSpanResizing_ColumnMoving.SelectedRow = Me.cmbColumnMovingAndSpanResizing_ColumnMoving.Rows(0)
                    Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.SelectedRow = Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.Rows(0)
                End If

                panel = Me.pnlColumnMovingAndSpanResizing

            Case "editAndSelectText"

                ' Initialize and setup the CellClickAction ComboBox.
                ' 
                If Me.cmbEditAndSelectText_CellClickAction.DataSource Is Nothing Then
                    Me.cmbEditAndSelectText_CellClickAction.DataSource = [Enum].GetNames(GetType(CellClickAction))
                    Me.cmbEditAndSelectText_CellClickAction.SelectedRow = Me.cmbEditAndSelectText_CellClickAction.Rows(0)
                End If

                panel = Me.pnlEditAndSelectText
            Case "AutoFit_ExtendLastColumn"


                If Me.cmbAutoFitStyle.DataSource Is Nothing Then
                    ' Initialize and setup the AutoFitStyle ComboBox.
                    ' 
                    Me.cmbAutoFitStyle.DataSource() = [Enum].GetNames(GetType(AutoFitStyle))
                    ' The initial choice is ExtendLastColumn rather than the first row.
                    Me.cmbAutoFitStyle.Value = AutoFitStyle.ExtendLastColumn
                End If

                panel = Me.pnlAutoFit_ExtendLastColumn

            Case "SpecialRowSeparator"

                ' The separator height is reset to -1 on every visit, while the border-style combo
                ' is filled only once.
                Me.ultraNumericEditorSeparatorHeight.Value = -1

                ' Initialize and setup the SpecialRowSeparatorBorderStyle ComboBox.
                ' 
                If Me.cmbSpecialRowSeparatorBorderStyle.DataSource Is Nothing Then
                    Me.cmbSpecialRowSeparatorBorderStyle.DataSource = [Enum].GetNames(GetType(UIElementBorderStyle))
                    Me.cmbSpecialRowSeparatorBorderStyle.Value = UIElementBorderStyle.Solid
                End If

                ' All special-row separators are applied each time this tab is selected.
                Me.SetSpecialRowSeparatorValue(SpecialRowSeparator.All) ' sets the separators

                panel = Me.pnlSpecialRowSeparator
            Case Else

        End Select

        ' A panel is swapped in only for recognised keys, so unknown tabs keep the previous panel.
        If (Not panel Is Nothing) Then

            ' The outgoing panel is undocked before removal; only Controls(0) is touched because
            ' this method leaves exactly one control in the group box.
            If (Me.grpBoxControlPanel.Panel.Controls.Count > 0) Then
                Me.grpBoxControlPanel.Panel.Controls(0).Dock = DockStyle.None
            End If

            ' Clear removes the old panel without disposing it, so the same panel instance can be
            ' added again when its tab is revisited.
            Me.grpBoxControlPanel.Panel.Controls.Clear()

            ' Add the new control to the controls collection
            ' of the Panel and set some of its properties appropriately.
            Me.grpBoxControlPanel.Panel.Controls.Add(panel)
            ' Fill is set after the Add so the panel docks inside the group box's panel.
            panel.Dock = DockStyle.Fill
        End If

    End Sub

#End Region ' Private Methods

End Class
End Namespace
