' A sample form that shows three grid features, each on its own tab: hot-tracking appearances,
' non-repeating headers across bands, and tooltips on headers, rows and summaries. On load the
' grid's starting layout is cloned into Layouts(0). Each tab change then runs Init, which takes
' the selected tab's key to swap the control panel, rebuild the grid and set the explanation
' label. InitGrid first reloads that saved layout, so settings made on one tab do not carry into
' the next. The appearance buttons open one picker form at a time, passing it an appearance object
' taken from the grid's Override.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDataSource

Namespace SamplesExplorer
Public Class frm53MiscFeatures
    Implements ISamplesBase

    ''' <summary>
    ''' Set only after the load handler has filled the grid and saved Layouts(0). Until then Init
    ''' does nothing, because InitGrid reads Layouts(0).
    ''' </summary>
    Private formHasLoaded As Boolean = False

    ''' <summary>
    ''' Each tab's data source is built on the first visit to that tab and kept here, so later
    ''' visits rebind the same data.
    ''' </summary>
    Private hotTrackingAppearancesDataSource As UltraDataSource = Nothing
    Private nonRepeatingHeadersDataSource As UltraDataSource = Nothing
    Private toolTipAppearancesDataSource As UltraDataSource = Nothing

    ''' <summary>
    ''' The single open appearance picker, replaced by CreateAppearancePicker whenever an appearance
    ''' button is clicked.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm53MiscFeatures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grid.Dock = DockStyle.Fill
        grpBoxGrid.Dock = DockStyle.Fill
        grpBoxGrid.BorderStyle = GroupBoxBorderStyle.RectangularSolid
        grpBoxGrid.BringToFront()
        grid.DataSource = DataMaker.TwoBands
        ' Layouts(0) becomes the baseline layout. InitGrid reloads it on every tab change to undo
        ' the previous tab's overrides, summaries, sorting and tooltips.
        grid.Layouts.Add(grid.DisplayLayout.Clone())
        ' This flag must be set before Init is called, or Init would return early and leave the
        ' first tab uninitialised.
        formHasLoaded = True
        Init()
    End Sub

#Region "ControlPanel Group"

    Private Sub frm53MiscFeatures_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only closes the user starts are turned into a hide. Any other close reason lets the form
        ' close normally.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        ' Hiding keeps this instance and its state, so ShowMe can display it again.
        Me.Visible = False
    End Sub

    Private Sub Init()
        If Not formHasLoaded Then Return

        If tabControl.SelectedTab Is Nothing Then
            Return
        End If

        ' The tab key chooses the branch in each of the three Init methods. A key that matches no
        ' case hides the control panel, leaves the grid bound to its previous data with only the
        ' baseline layout, and blanks the explanation.
        Dim key As String = tabControl.SelectedTab.Key
        InitControlPanel(key)
        InitGrid(key)
        InitExplanation(key)
    End Sub

    Private Sub InitControlPanel(ByVal tabKey As String)
        Dim panelContent As Panel = Nothing
        Select Case tabKey
            Case "HotTrackingAppearances" : panelContent = pnlHotTrackingAppearances
            Case "NonRepeatingHeaders" : panelContent = pnlNonRepeatingHeaders
            ' This case leaves panelContent as Nothing, so the control panel group box is hidden
            ' for this tab.
            Case "HeaderRowSummaryTooltips" ' No content need for this 

        End Select

        ' Use the grpBoxControlPanel's Panel instead of the Self property and 
        ' set the control's dock/visible properties as needed.
        If Not panelContent Is Nothing Then
            ' The panel being replaced is undocked before Clear detaches it, so it can be docked
            ' again when its tab comes back.
            If grpBoxControlPanel.Panel.Controls.Count > 0 Then
                grpBoxControlPanel.Panel.Controls(0).Dock = DockStyle.None
            End If
            grpBoxControlPanel.Panel.Controls.Clear()
            grpBoxControlPanel.Panel.Controls.Add(panelContent)
            panelContent.Dock = DockStyle.Fill
            grpBoxControlPanel.Visible = True
        Else
            grpBoxControlPanel.Visible = False
        End If
    End Sub

#End Region

#Region "Grid Group"

    Private Sub InitGrid(ByVal tabKey As String)
        ' The baseline is loaded with all property categories, so every override set by an earlier
        ' tab is reset before this tab adds its own.
        grid.DisplayLayout.Load(grid.Layouts(0).Clone, PropertyCategories.All)

        Select Case tabKey

            Case "HotTrackingAppearances"

                If hotTrackingAppearancesDataSource Is Nothing Then
                    hotTrackingAppearancesDataSource = Utilities.CreateSampleDataSource(1, New Integer() {10}, New Integer() {100})
                End If

                grid.SetDataBinding(hotTrackingAppearancesDataSource, Nothing)

                grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
                grid.DisplayLayout.Override.HotTrackCellAppearance.BackColor = Color.LightBlue
                grid.DisplayLayout.Override.HotTrackRowCellAppearance.BackColor = Color.LightYellow
                grid.DisplayLayout.Override.HotTrackRowSelectorAppearance.BackColor = Color.Silver
                grid.DisplayLayout.Override.HotTrackRowSelectorAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
                grid.DisplayLayout.Override.HotTrackHeaderAppearance.BackColor = Color.DarkRed
                grid.DisplayLayout.Override.HotTrackHeaderAppearance.ForeColor = Color.White

                grid.DisplayLayout.Override.GroupByRowHotTrackAppearance.BackColor = Color.Violet

            Case "NonRepeatingHeaders"

                If nonRepeatingHeadersDataSource Is Nothing Then
                    ' The code below styles Bands(0) through Bands(2), so this data source must
                    ' yield at least three bands.
                    nonRepeatingHeadersDataSource = Utilities.CreateSampleDataSource(3, New Integer() {10, 10, 10}, New Integer() {100, 5, 3})
                End If

                grid.SetDataBinding(nonRepeatingHeadersDataSource, Nothing)

                grid.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = Color.LightYellow
                grid.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = Color.LightYellow

                grid.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = Color.LightBlue
                grid.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = Color.LightBlue

                grid.DisplayLayout.Bands(2).Override.HeaderAppearance.BackColor = Color.LightGreen
                grid.DisplayLayout.Bands(2).Override.RowAppearance.BackColor = Color.LightGreen

                ' Band 0 is sorted on its first column, ascending (False), as a group-by column
                ' (True).
                grid.DisplayLayout.Bands(0).SortedColumns.Add(grid.DisplayLayout.Bands(0).Columns(0), False, True)

                ' Expanding all rows, including nested ones, makes the child bands' headers
                ' visible, which is what the header placement setting changes.
                grid.Rows.ExpandAll(True)

                ' The combo's DataSource is Nothing only on the first visit. That visit fills the
                ' combo with the enum names and shows the grid's current placement. Later visits
                ' apply the combo's text again, because the layout reload above reset
                ' HeaderPlacement.
                If Not Me.cmbHeaderPlacement.DataSource Is Nothing Then
                    ' Parsing ignores case. The text comes from the enum names, and the
                    ' DropDownList style stops free typing.
                    Dim l As HeaderPlacement = CType([Enum].Parse(GetType(HeaderPlacement), cmbHeaderPlacement.Text, True), HeaderPlacement)
                    grid.DisplayLayout.Override.HeaderPlacement = l
                Else
                    cmbHeaderPlacement.DataSource = [Enum].GetNames(GetType(HeaderPlacement))
                    cmbHeaderPlacement.Value = grid.DisplayLayout.Override.HeaderPlacement
                    cmbHeaderPlacement.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList

                End If

            Case "HeaderRowSummaryTooltips"

                If toolTipAppearancesDataSource Is Nothing Then
                    toolTipAppearancesDataSource = Utilities.CreateSampleDataSource(1, New Integer() {4}, New Integer() {5})
                End If

                grid.SetDataBinding(toolTipAppearancesDataSource, Nothing)

                ' Clearing leaves exactly one summary keyed "sum", which the SummaryValues lookup
                ' below finds by that key.
                grid.DisplayLayout.Bands(0).Summaries.Clear()
                Dim summary As SummarySettings = grid.DisplayLayout.Bands(0).Summaries.Add("sum", SummaryType.Sum, grid.DisplayLayout.Bands(0).Columns(0), SummaryPosition.UseSummaryPositionColumn)
                ' This tooltip goes on the summary settings. The next statement puts the same text
                ' on the summary value shown for the top-level rows.
                summary.ToolTipText = String.Format(My.Resources.Frm53MiscFeatures_SumOfColumn, summary.SourceColumn.Header.Caption)

                grid.Rows.SummaryValues("sum").ToolTipText = String.Format(My.Resources.Frm53MiscFeatures_SumOfColumn, summary.SourceColumn.Header.Caption)

                Dim col As UltraGridColumn
                For Each col In grid.DisplayLayout.Bands(0).Columns
                    col.Header.ToolTipText = String.Format(My.Resources.Frm53MiscFeatures_TooltipColumn, col.Header.Caption)
                Next

                Dim r As UltraGridRow
                ' Only the top-level rows collection is walked. Each row's tooltip shows its
                ' Index, so the first row shows 0.
                For Each r In grid.Rows
                    r.ToolTipText = String.Format(My.Resources.Frm53MiscFeatures_TooltipIndexRow, r.Index)
                Next

        End Select

    End Sub

#End Region

#Region "Explanation Group"

    Private Sub InitExplanation(ByVal tabKey As String)
        Dim explanationText As String = ""

        Select Case tabKey

            Case "HotTrackingAppearances"
                ' Two resource strings are joined with two newlines, which leaves a blank line
                ' between them.
                explanationText = My.Resources.Frm53_HotTrackingAppearances_Description_Updated _
                    & Environment.NewLine _
                    & Environment.NewLine _
                    & My.Resources.Frm53_HotTrackingAppearances_Description

            Case "NonRepeatingHeaders"
                explanationText = My.Resources.Frm53_NonRepeatingHeaders_Description

            Case "HeaderRowSummaryTooltips"
                explanationText = My.Resources.Frm53_HeaderRowSummaryTooltips_Description

        End Select

        ' If no case matched, the label is cleared to the empty string.
        lblExplanation.Text = explanationText
    End Sub

#End Region

#Region "Non-Repeating Headers Group "

    Private Sub CmbHeaderPlacement_RowSelected(ByVal sender As Object, ByVal e As RowSelectedEventArgs) Handles cmbHeaderPlacement.RowSelected
        ' The combo's text is read rather than the selected row's data. The result goes to the
        ' layout-wide Override, the same property InitGrid sets.
        Dim placement As HeaderPlacement = CType([Enum].Parse(GetType(HeaderPlacement), cmbHeaderPlacement.Text, True), HeaderPlacement)
        grid.DisplayLayout.Override.HeaderPlacement = placement
    End Sub

#End Region

#Region "Sandbox Group"

    Private Sub TabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles tabControl.SelectedTabChanged
        ' Every tab switch rebuilds the control panel, grid and explanation from the baseline
        ' layout.
        Init()
    End Sub

#End Region

#Region "Add'l Appearances Group"

    ''' <summary>
    ''' Any picker already open is closed and disposed before a new one is made, so at most one
    ''' picker exists.
    ''' </summary>
    Private Sub CreateAppearancePicker()
        If appearancePickerForm IsNot Nothing Then
            appearancePickerForm.Close()
            appearancePickerForm.Dispose()
        End If
        appearancePickerForm = New frmAppearancePicker
    End Sub

    Private Sub BtnHotTrackRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackRowAppearance.Click
        CreateAppearancePicker()
        ' The grid's own Override appearance object is passed in, together with a resource caption
        ' that names it.
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.HotTrackRowAppearance, My.Resources.Frm53MiscFeatures_HotTrackRowAppearance)
    End Sub

    Private Sub BtnHotTrackRowSelectorAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackRowSelectorAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.HotTrackRowSelectorAppearance, My.Resources.Frm53MiscFeatures_HotTrackRowSelectorAppearance)
    End Sub

    Private Sub BtnHotTrackCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackCellAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.HotTrackCellAppearance, My.Resources.Frm53MiscFeatures_HotTrackCellAppearance)
    End Sub

    Private Sub BtnHotTrackRowCellAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackRowCellAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.HotTrackRowCellAppearance, My.Resources.Frm53MiscFeatures_HotTrackRowCellAppearance)
    End Sub

    Private Sub BtnHotTrackHeaderAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackHeaderAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.HotTrackHeaderAppearance, My.Resources.Frm53MiscFeatures_HotTrackHeaderAppearance)
    End Sub

    Private Sub btnHotTrackGroupByRowAppearance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotTrackGroupByRowAppearance.Click
        CreateAppearancePicker()
        appearancePickerForm.ShowMe(Me.grid.DisplayLayout.Override.GroupByRowHotTrackAppearance, My.Resources.Frm53MiscFeatures_HotTrackGroupByRowAppearance)
    End Sub

#End Region

#Region "ISamplesBase Members"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Hide()
    End Sub

    ''' <summary>
    ''' Owner is assigned only when one is supplied. Otherwise the current owner stays.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        Show()
        ' Pressing Escape on the form now clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True

    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.Frm53MiscFeatures_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            ' The form's caption text doubles as the sample's name.
            Return Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' The image is read from disk on every call. Image.FromFile throws if the file is
            ' missing, and the caller holds the returned image.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\v53MiscFeatures.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region 'ISamplesBase Members

End Class
End Namespace
