' A sample form that demonstrates grid draw filters and creation filters on pages spread over two
' inner tab controls, which sit inside an outer tab control. On load, an Init method binds and
' configures each page's grid, and most pages' checkbox handlers call that same Init method again
' to swap their filter in or out. Tab changes and form activation go through ShowArrow, which
' stores an arrow tip in ptArrow and queues OnShowArrow to draw a red cue beside the page's
' checkbox. The arrowsShown list keeps each page to one cue per showing, and it is cleared when a
' user close hides the form instead of closing it.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Namespace SamplesExplorer


Public Class frmFilters

    Implements ISamplesBase

    ''' <summary>
    ''' Set first thing in Load, and most Init methods return early until it is true; ShowArrow also
    ''' records a page only once it is set, so a cue raised before load is not remembered and can
    ''' appear again.
    ''' </summary>
    Private formIsLoaded As Boolean = False
    ''' <summary>
    ''' Arrow tip in client coordinates, written by SetArrowTipPoint and read later by the queued
    ''' OnShowArrow; Point.Empty means the current page gets no arrow.
    ''' </summary>
    Private ptArrow As Point
    Private visualCue As VisualCueForm
    ''' <summary>
    ''' Keys of tabs whose cue has already been queued; ShowArrow checks it to avoid repeating a
    ''' cue.
    ''' </summary>
    Private arrowsShown As New ArrayList


#Region "Constructor"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Both inner tab controls share one handler, so selecting a page in either of them cues
        ' that page.
        AddHandler ultraTabControlDrawFilters.ActiveTabChanged, _
            AddressOf OnActiveSampleTabChanged

        AddHandler ultraTabControlCreationFilters.ActiveTabChanged, _
            AddressOf OnActiveSampleTabChanged
    End Sub

#End Region

#Region "Inherited members from ISamplesBase"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ' Shows the form; pass in the Form to be used as 'Owner', or just pass in Nothing.

    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        ' A Nothing owner leaves any existing Owner in place.
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If

        Me.Show()

        ' Escape now triggers btnTitle, and the form is centred only after it has been shown.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmFilters_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return MyBase.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Reads the file on every call and returns a new Image each time; a missing file makes
            ' FromFile throw.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\Filters.png")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

    Private Sub frmFilters_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Any close that reports a reason other than UserClosing goes ahead; a user close is
        ' cancelled and the form is hidden so ShowMe can show it again, and clearing arrowsShown
        ' lets every cue play again next time.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
        arrowsShown.Clear()
    End Sub

    Private Sub OnActiveSampleTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs)
        Me.ShowArrow(e.Tab)

    End Sub

    Private Sub tabControlMain_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles tabControlMain.ActiveTabChanged

        ' Any outer key other than "drawfilters" is treated as the creation filters page, and the
        ' selected page of the inner control that just became visible is cued.
        If e.Tab.Key = "drawfilters" Then
            Me.ShowArrow(ultraTabControlDrawFilters.SelectedTab)
        Else
            Me.ShowArrow(ultraTabControlCreationFilters.SelectedTab)
        End If
    End Sub

    Private Sub frmFilters_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Repeats the outer tab choice on activation, so the page already selected when the form
        ' first appears still gets its cue; nothing happens while no outer tab is selected.
        If Not Me.tabControlMain.SelectedTab Is Nothing Then
            If Me.tabControlMain.SelectedTab.Key = "drawfilters" Then
                Me.ShowArrow(ultraTabControlDrawFilters.SelectedTab)
            Else
                Me.ShowArrow(ultraTabControlCreationFilters.SelectedTab)
            End If
        End If
    End Sub


    Private Sub ShowArrow(ByVal tab As UltraTab)
        ' A Nothing tab, or a page that has already been cued, ends here.
        If tab Is Nothing OrElse ArrowHasBeenShownForTab(tab.Key) Then
            Return
        End If

        ' Cleared first so that a tip left from an earlier page is never drawn for this one.
        Me.ptArrow = Point.Empty

        Select Case tab.Key
            Case "basicDrawFilter"
                Me.SetArrowTipPoint(Me.chkBasicDrawFilterUseFilter)

            Case "selectedCellForeColor"
                Me.SetArrowTipPoint(Me.chkSelectedCellForeColorUseFilter)

            Case "basicCreationFilter"
                Me.SetArrowTipPoint(Me.chkBasicCreationFilterUseFilter)

            Case "expansionIndicators"
                Me.SetArrowTipPoint(Me.chkExpansionIndicatorsUseFilter)

            Case "checkboxOnColumnHeader"
                Me.SetArrowTipPoint(Me.chkCheckBoxOnColumnHeaderUseFilter)

            ' ptArrow stays empty, so OnShowArrow draws nothing, yet the key is still recorded as
            ' shown.
            Case "sortIndicators"
                ' Do not show a tip on this page.

            Case Else
                ' Unknown keys close any current cue and return without queuing or recording
                ' anything.
                Me.DisposeOfVisualCue()
                Return
        End Select

        ' BeginInvoke posts OnShowArrow to the tab control's thread, so the cue is created after
        ' the current tab-change handling has finished.
        tab.TabControl.BeginInvoke(New EventHandler(AddressOf Me.OnShowArrow))

        If Me.formIsLoaded Then
            ' Before load the key is not stored, so the same page can be cued again later.
            Me.arrowsShown.Add(tab.Key)
        End If
    End Sub

    Private Function ArrowHasBeenShownForTab(ByVal tabKey As String) As Boolean

        Return Me.arrowsShown.Contains(tabKey)
    End Function

    ''' <summary>
    ''' Puts the tip at the checkbox's right edge, halfway down. For example, Location (10, 20) and
    ''' size 120×24 give (130, 32). Height / 2 is a Double that converts to Integer with banker's
    ''' rounding, so a height of 25 yields 12.
    ''' </summary>
    Private Sub SetArrowTipPoint(ByVal chk As CheckBox)
        Me.ptArrow = chk.Location
        Me.ptArrow.Offset(chk.Width, chk.Height / 2)
    End Sub

    ''' <summary>
    ''' Every page's checkbox location is converted through pnlBasicDrawFilterSettings, so the tip
    ''' is read as a point in that panel's client area.
    ''' </summary>
    Private Sub OnShowArrow(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.ptArrow.IsEmpty Then
            ' The point holds client coordinates; its screen coordinates go in a local, so a
            ' second queued call converts the same client point.
            Dim ptScreen As Point = pnlBasicDrawFilterSettings.PointToScreen(Me.ptArrow)
            Me.visualCue = New VisualCueForm(ArrowOrientation.Left, ptScreen, Color.Red, 1500)
            Me.visualCue.Show()
        End If
    End Sub

    ''' <summary>
    ''' Can be called repeatedly: it closes and disposes the form only when one is held and not yet
    ''' disposed, and it always clears the field.
    ''' </summary>
    Private Sub DisposeOfVisualCue()

        If Not Me.visualCue Is Nothing AndAlso Not Me.visualCue.IsDisposed Then
            Me.visualCue.Close()
            Me.visualCue.Dispose()
        End If

        Me.visualCue = Nothing
    End Sub

    ''' <summary>
    ''' Fills the page captions from resources; Load calls it after every grid has been set up.
    ''' </summary>
    Private Sub InitLabels()

        Me.lblBasicDrawFilter.Text = My.Resources.frmFilters_BasicDrawFilter

        Me.lblSortIndicators.Text = My.Resources.frmFilters_SortIndicators

        Me.lblSelectedCellForeColor.Text = My.Resources.frmFilters_SelectedCellForecolor
        'make the label height taller so that it's not covered when the UG is initialized
        Me.lblSelectedCellForeColor.Height += 2

        Me.lblBasicCreationFilter.Text = My.Resources.frmFilters_BasicCreationFilter

        Me.lblExpansionIndicators.Text = My.Resources.frmFilters_ExpansionIndicators

        Me.lblCheckBoxOnColumnHeader.Text = My.Resources.frmFilters_ColumnHeaderCheckbox

    End Sub

    Private Sub frmFilters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the Init calls because most of them do nothing while it is false; checkbox
        ' events raised earlier therefore leave those grids alone.
        Me.formIsLoaded = True

        Me.InitBasicDrawFilterGrid()
        Me.InitSortIndicatorGrid()
        Me.InitSelectedCellForeColorGrid()
        Me.InitBasicCreationFilterGrid()
        Me.InitExpansionIndicatorGrid()
        Me.InitCheckBoxOnColumnHeaderGrid()

        Me.InitLabels()
    End Sub

#Region "Basic Draw Filter"

    ''' <summary>
    ''' Binds only once, so later calls from the checkbox only swap the draw filter. RowSelect makes
    ''' a click select the whole row.
    ''' </summary>
    Private Sub InitBasicDrawFilterGrid()

        If Me.ultraGridBasicDrawFilters.DataSource Is Nothing Then

            Me.ultraGridBasicDrawFilters.DataSource = DataMaker.OneBand
        End If
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

        ' A checked box installs NoFocusRectDrawFilter, and an unchecked one removes any draw
        ' filter.
        If Me.chkBasicDrawFilterUseFilter.Checked = True Then
            Me.ultraGridBasicDrawFilters.DrawFilter = New NoFocusRectDrawFilter
        Else
            Me.ultraGridBasicDrawFilters.DrawFilter = Nothing
        End If
    End Sub

    Private Sub chkBasicDrawFilterUseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBasicDrawFilterUseFilter.CheckedChanged
        Me.InitBasicDrawFilterGrid()
    End Sub

#End Region

#Region "Sort Indicator Draw Filters"

    Private Sub InitSortIndicatorGrid()

        ' Rebinds on every call, and only Load calls this method. It starts with the mini arrow
        ' images and an ascending indicator on band 0's first column, so the custom images show
        ' right away.
        Me.ultraGridSortIndicators.DataSource = DataMaker.TwoBands
        Me.ultraGridSortIndicators.DrawFilter = New SortIndicatorDrawFilter(clsSamplesPath.GraphicsPath + "\Pictures\miniArrow_up.bmp", _
                                                                            clsSamplesPath.GraphicsPath + "\Pictures\miniArrow_down.bmp")
        Me.ultraGridSortIndicators.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        Me.ultraGridSortIndicators.DisplayLayout.Bands(0).Columns(0).SortIndicator = SortIndicator.Ascending
        ' Turns off card scrollbars on the child band for when its card view is switched on.
        Me.ultraGridSortIndicators.DisplayLayout.Bands(1).CardSettings.CardScrollbars = CardScrollbars.Never

        Dim rdo As System.Windows.Forms.RadioButton
        ' The loop variable's type casts every child of the group, so the group must hold only
        ' radio buttons.
        For Each rdo In Me.grpSortIndicatorImages.Controls
            AddHandler rdo.CheckedChanged, AddressOf OnSortIndicatorImageRadioButtonCheckedChanged
        Next
    End Sub

    ''' <summary>
    ''' Chooses images by the sender's caption, not by its Checked state, and it runs for each radio
    ''' button whose state changes.
    ''' </summary>
    Private Sub OnSortIndicatorImageRadioButtonCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pathToImageUp As String = clsSamplesPath.GraphicsPath + "\Pictures\"
        Dim pathToImageDown As String = clsSamplesPath.GraphicsPath + "\Pictures\"

        Select Case CType(sender, System.Windows.Forms.RadioButton).Text
            Case "Arrow"
                pathToImageUp = pathToImageUp + "arrow_up.bmp"
                pathToImageDown = pathToImageDown + "arrow_down.bmp"

            Case "Mini Arrow"
                pathToImageUp = pathToImageUp + "miniArrow_up.bmp"
                pathToImageDown = pathToImageDown + "miniArrow_down.bmp"

            Case "Squiggle"
                pathToImageUp = pathToImageUp + "squiggle_up.bmp"
                pathToImageDown = pathToImageDown + "squiggle_down.bmp"

            Case "Triangle"
                pathToImageUp = pathToImageUp + "triangle_up.bmp"
                pathToImageDown = pathToImageDown + "triangle_down.bmp"

            ' Any caption not listed removes the draw filter, so the default sort indicators come
            ' back.
            Case Else
                Me.ultraGridSortIndicators.DrawFilter = Nothing
                Return
        End Select

        Me.ultraGridSortIndicators.DrawFilter = New SortIndicatorDrawFilter(pathToImageUp, pathToImageDown)
    End Sub

    Private Sub chkSortIndicatorsUseCardView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSortIndicatorsUseCardView.CheckedChanged
        ' Flips the current value instead of reading the checkbox, so card view matches the box
        ' only if both start in agreement.
        Me.ultraGridSortIndicators.DisplayLayout.Bands(1).CardView = Not Me.ultraGridSortIndicators.DisplayLayout.Bands(1).CardView
    End Sub

#End Region

#Region "Selected Cell Forecolor Draw Filters"

    Private Sub InitSelectedCellForeColorGrid()
        If Not Me.formIsLoaded Then
            Return
        End If

        ' Binds and styles only once. Column colours set the base, Rows(1) overrides them for a
        ' whole row, and the Rows(3) and Rows(4) cell colours override both, so the data needs at
        ' least five rows.
        If Me.ultraGridSelectedCellForeColor.DataSource Is Nothing Then

            With Me.ultraGridSelectedCellForeColor
                .DataSource = DataMaker.OneBand

                With .DisplayLayout.Bands(0)
                    .Columns(0).CellAppearance.ForeColor = Color.Red
                    .Columns(1).CellAppearance.ForeColor = Color.Aquamarine
                    .Columns(2).CellAppearance.ForeColor = Color.Goldenrod
                End With

                .Rows(1).CellAppearance.ForeColor = Color.White

                .Rows(3).Cells(1).Appearance.ForeColor = Color.SlateBlue
                .Rows(4).Cells(2).Appearance.ForeColor = Color.Yellow

                .DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText
                .DisplayLayout.Bands(0).Override.CellAppearance.FontData.SizeInPoints = 15
                .DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            End With
        End If


        ' Either installs SelectedCellForeColorDrawFilter or removes any draw filter.
        If Me.chkSelectedCellForeColorUseFilter.Checked = True Then
            Me.ultraGridSelectedCellForeColor.DrawFilter = New SelectedCellForeColorDrawFilter
        Else
            Me.ultraGridSelectedCellForeColor.DrawFilter = Nothing
        End If

    End Sub

    Private Sub chkSelectedCellForeColorUseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectedCellForeColorUseFilter.CheckedChanged
        Me.InitSelectedCellForeColorGrid()
    End Sub

#End Region

#Region "Basic Creation Filter"

    Private Sub InitBasicCreationFilterGrid()

        If Not Me.formIsLoaded Then
            Return
        End If

        If Me.ultraGridBasicCreationFilter.DataSource Is Nothing Then

            ' Binds only the Orders table, in OutlookGroupBy style, and groups it by custID,
            ' ascending. This produces the group-by rows whose expansion indicators the creation
            ' filter acts on.
            Me.ultraGridBasicCreationFilter.DataSource = DataMaker.TwoBands.Tables("Orders")
            Me.ultraGridBasicCreationFilter.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.ultraGridBasicCreationFilter.DisplayLayout.Bands(0).SortedColumns.Add("custID", False, True)
            Me.ultraGridBasicCreationFilter.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        End If

        ' Without the custom indicator the filter is built with no arguments; with it, the filter
        ' receives the down and up image paths followed by True.
        If Me.chkBasicCreationFilterUseFilter.Checked = True Then
            If Me.chkBasicCreationFilterAddCustomIndicator.Checked = False Then
                Me.ultraGridBasicCreationFilter.CreationFilter = New RemoveGroupByRowExpansionIndicatorsCreationFilter
            Else
                Me.ultraGridBasicCreationFilter.CreationFilter = New RemoveGroupByRowExpansionIndicatorsCreationFilter( _
                                clsSamplesPath.GraphicsPath + "\Pictures\miniArrow_down.bmp", _
                                clsSamplesPath.GraphicsPath + "\Pictures\miniArrow_up.bmp", True)
            End If
        Else
            Me.ultraGridBasicCreationFilter.CreationFilter = Nothing
        End If
    End Sub

    Private Sub chkBasicCreationFilterUseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBasicCreationFilterUseFilter.CheckedChanged
        Me.InitBasicCreationFilterGrid()

        ' Marking the child elements dirty makes the grid rebuild them, so a creation filter
        ' change shows at once. The custom-indicator box is enabled only while the filter is on.
        Me.ultraGridBasicCreationFilter.DisplayLayout.UIElement.DirtyChildElements(True)

        Me.chkBasicCreationFilterAddCustomIndicator.Enabled = Me.chkBasicCreationFilterUseFilter.Checked

    End Sub

    Private Sub chkBasicCreationFilterAddCustomIndicator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBasicCreationFilterAddCustomIndicator.CheckedChanged
        Me.InitBasicCreationFilterGrid()

        ' Rebuilds the elements so the new indicator choice appears.
        Me.ultraGridBasicCreationFilter.DisplayLayout.UIElement.DirtyChildElements(True)
    End Sub

#End Region

#Region "Expansion Indicator Draw Filter"

    Private Sub InitExpansionIndicatorGrid()
        If Not Me.formIsLoaded Then
            Return
        End If

        If Me.ultraGridExpansionIndicators.DataSource Is Nothing Then

            Me.ultraGridExpansionIndicators.DataSource = DataMaker.TwoBands

        End If

        ' With the filter on, the creation filter receives a click handler and indicators show
        ' only for rows with children. With it off, indicators are hidden.
        If Me.chkExpansionIndicatorsUseFilter.Checked = True Then
            Dim del As UIElementEventHandler

            del = New UIElementEventHandler(AddressOf OnPreviewRowExpansionButtonClick)
            Me.ultraGridExpansionIndicators.CreationFilter = New PreviewRowButtonCreationFilter(del)

            Me.ultraGridExpansionIndicators.DisplayLayout.Override.ExpansionIndicator = ShowExpansionIndicator.CheckOnDisplay
        Else
            Me.ultraGridExpansionIndicators.DisplayLayout.Override.ExpansionIndicator = ShowExpansionIndicator.Never
        End If
        ' The auto-preview area showing "fname" is enabled only while the filter is on; the grey
        ' row background and spacing of 3 apply in both cases.
        Me.ultraGridExpansionIndicators.DisplayLayout.Bands(0).AutoPreviewEnabled = Me.chkExpansionIndicatorsUseFilter.Checked
        Me.ultraGridExpansionIndicators.DisplayLayout.Bands(0).AutoPreviewField = "fname"

        Me.ultraGridExpansionIndicators.DisplayLayout.Override.RowAppearance.BackColor = Color.Gainsboro

        Me.ultraGridExpansionIndicators.DisplayLayout.Bands(0).Override.RowSpacingBefore = 3
        Me.ultraGridExpansionIndicators.DisplayLayout.Bands(0).Override.RowSpacingAfter = 3


    End Sub

    Private Sub OnPreviewRowExpansionButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' Finds the row from the clicked element's context, and the handler returns when there is
        ' none.
        row = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))

        If row Is Nothing Then
            Return
        End If

        ' Expands or collapses the row together with all its descendants, not just one level.
        If row.IsExpanded Then
            row.CollapseAll()
        Else
            row.ExpandAll()
        End If

    End Sub

    Private Sub chkExpansionIndicatorsUseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpansionIndicatorsUseFilter.CheckedChanged
        Me.InitExpansionIndicatorGrid()
    End Sub

#End Region

#Region "Bool On Header"

    Private Sub InitCheckBoxOnColumnHeaderGrid()
        If Not Me.formIsLoaded Then
            Return
        End If

        ' Binds the Orders table once; each time the filter is installed, a new
        ' HeaderCheckBoxCreationFilter is created and its CheckChanged event is wired to
        ' OnHeaderCheckBoxCheckChanged.
        If Me.ultraGridCheckBoxOnColumnHeader.DataSource Is Nothing Then

            Me.ultraGridCheckBoxOnColumnHeader.DataSource = DataMaker.TwoBands.Tables("Orders")
        End If

        If Me.chkCheckBoxOnColumnHeaderUseFilter.Checked = True Then
            Dim filter As New HeaderCheckBoxCreationFilter()
            AddHandler filter.CheckChanged, AddressOf OnHeaderCheckBoxCheckChanged

            Me.ultraGridCheckBoxOnColumnHeader.CreationFilter = filter
        Else
            Me.ultraGridCheckBoxOnColumnHeader.CreationFilter = Nothing
        End If

        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
    End Sub

    ''' <summary>
    ''' Writes the header checkbox state into that column for every row in the grid's top-level Rows
    ''' collection, then calls UpdateData so the edits are committed to the data source.
    ''' </summary>
    Protected Sub OnHeaderCheckBoxCheckChanged(ByVal sender As Object, ByVal e As HeaderCheckBoxCreationFilter.HeaderCheckBoxEventArgs)
        Dim row As UltraGridRow

        For Each row In Me.ultraGridCheckBoxOnColumnHeader.Rows
            row.Cells(e.Column.Key).Value = e.CurrentCheckState
        Next

        Me.ultraGridCheckBoxOnColumnHeader.UpdateData()

    End Sub


    Private Sub chkCheckBoxOnColumnHeaderUseFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCheckBoxOnColumnHeaderUseFilter.CheckedChanged
        Me.InitCheckBoxOnColumnHeaderGrid()

        ' Rebuilds the header elements so the checkbox appears or disappears right away.
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.UIElement.DirtyChildElements(True)
    End Sub

#End Region

End Class

End Namespace
