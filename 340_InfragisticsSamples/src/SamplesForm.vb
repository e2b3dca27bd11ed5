' A demo form whose navigation bar holds one item per appointment range (daily, weekly, monthly).
' Hovering or opening an item shows a peek pop-up with a grid of that range's appointments, and a
' settings pane of editors writes its values straight into the bar's properties. Load applies the
' theme, then InitializeSample sets captions and hooks a one-shot idle handler, and InitializeUI
' builds the items, binds the grid, creates calendar data, seeds the editors and only then
' attaches their handlers. PeekOpening and the Previous/Next buttons call PopulatePeekContent,
' which reads the shared dateRangeOffset and refills the shared appointmentsInRange list;
' PeekClosed resets the offset.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinOfficeNavBar
Imports Infragistics.Win
Imports Infragistics.Win.Peek
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Partial Public Class SamplesForm
    Inherits System.Windows.Forms.Form

#Region " IDE-Created Code "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Pixel extents across the bar that AdjustNavBarSize applies: the wide value when text and
    ''' image are stacked across the bar's thickness, the normal value otherwise.
    ''' </summary>
    Friend Const Constant_NormalItemExtent As Integer = 45
    Friend Const Constant_WideItemExtent As Integer = 65

    ''' <summary>
    ''' The peek grid's data source; PopulatePeekContent clears and refills this same instance
    ''' rather than replacing it, so the grid keeps its binding and updates from the list's change
    ''' notifications.
    ''' </summary>
    Private appointmentsInRange As New BindingList(Of Appointment)()
    ''' <summary>
    ''' Periods away from today for the peek: days, weeks or months, depending on the item's range.
    ''' For example, -1 on the weekly item means last week. Previous/Next change it by one, and
    ''' PeekClosed resets it to 0.
    ''' </summary>
    Private dateRangeOffset As Integer = 0

    ''' <summary>
    ''' Runs on the first idle after InitializeSample hooks it, and unhooks itself first so the grid
    ''' is not made visible again on every later idle.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf Application_Idle
        peekContentControl.Visible = True
    End Sub
    Private Sub cbDisplayPeekOnHover_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Maps the plain checkbox state onto the bar's tri-state setting, so the setting is never
        ' left at its default once the box is toggled.
        Me.ultraOfficeNavBar1.ItemSettings.DisplayPeekOnHover = If(cbDisplayPeekOnHover.Checked, DefaultableBoolean.[True], DefaultableBoolean.[False])
    End Sub
    Private Sub cbeItemAlignment_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.ItemAlignment = CType(cbeItemAlignment.Value, Alignment)
    End Sub
    Private Sub cbeItemDisplayStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.ItemSettings.DisplayStyle = CType(cbeItemDisplayStyle.Value, ItemDisplayStyle)
    End Sub
    Private Sub cbeTextPlacement_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Text placement changes which extent AdjustNavBarSize picks, so the bar is resized after
        ' each change.
        Me.ultraOfficeNavBar1.TextPlacement = CType(cbeTextPlacement.Value, TextPlacement)
        Me.AdjustNavBarSize()
    End Sub
    Private Sub cbeOverflowVisibility_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.OverflowVisibility = CType(cbeOverflowVisibility.Value, OverflowVisibility)
    End Sub
    Private Sub cbeOverflowLocation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.OverflowLocation = CType(cbeOverflowLocation.Value, OverflowLocation)
    End Sub
    Private Sub cbeOrientation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.Orientation = CType(cbeOrientation.Value, NavBarOrientation)
        ' The resolved orientation is used so a default value still docks by the orientation
        ' actually in use: bottom for horizontal, left for vertical. Resizing follows because the
        ' axis being sized changes with it.
        Me.ultraOfficeNavBar1.Dock = If(Me.ultraOfficeNavBar1.OrientationResolved = NavBarOrientation.Horizontal, System.Windows.Forms.DockStyle.Bottom, System.Windows.Forms.DockStyle.Left)
        Me.AdjustNavBarSize()
    End Sub
    Private Sub cbeTextOrientation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.TextOrientation = CType(cbeTextOrientation.Value, TextOrientation)
    End Sub
    Private Sub neAutoHideDelay_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.AutoHideDelay = CInt(neAutoHideDelay.Value)
    End Sub
    Private Sub neAutoShowDelay_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.AutoShowDelay = CInt(neAutoShowDelay.Value)
    End Sub
    Private Sub neMaxVisibleItems_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.MaxVisibleItems = CInt(neMaxVisibleItems.Value)
    End Sub
    Private Sub cbePreferredLocation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.ultraOfficeNavBar1.ItemSettings.PeekPreferredLocation = CType(cbePreferredLocation.Value, PeekLocation)
    End Sub
    Private Sub cbeStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Resizes first because the Office2003 style adds a glyph offset, then gives the calendar
        ' views the matching view style; any style without a matching case falls back to Standard.
        Me.ultraOfficeNavBar1.Style = CType(cbeStyle.Value, NavBarStyle)
        Me.AdjustNavBarSize()

        Select Case Me.ultraOfficeNavBar1.Style
            Case NavBarStyle.Office2007
                Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
            Case NavBarStyle.Office2013
                Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2013
            Case NavBarStyle.Office2010
                Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010
            Case Else
                Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Standard
        End Select

        ' App styling is turned on for the three calendar views only when they use the Standard
        ' view style.
        Dim useAppStyling As Boolean = Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Standard
        Me.ultraDayView1.UseAppStyling = useAppStyling
        Me.ultraWeekView1.UseAppStyling = useAppStyling
        Me.ultraMonthViewSingle1.UseAppStyling = useAppStyling
    End Sub

    ''' <summary>
    ''' Opens the calendar's own appointment dialog for a double-clicked row, letting an appointment
    ''' be edited from inside the peek; rows whose bound object is not an Appointment are ignored.
    ''' </summary>
    Private Sub peekContentControl_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If e.Row IsNot Nothing Then
            Dim appt As Appointment = TryCast(e.Row.ListObject, Appointment)
            If appt IsNot Nothing Then
                ultraCalendarInfo1.DisplayAppointmentDialog(appt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Styles the peek grid as a list of tiles. The handler is attached in InitializeUI before the
    ''' DataSource is set, so it is in place when the grid first builds its layout.
    ''' </summary>
    Private Sub peekContentControl_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        e.Layout.Appearance.BorderAlpha = Alpha.Transparent
        e.Layout.Appearance.FontData.Name = "Segoe UI"
        e.Layout.ScrollBounds = ScrollBounds.ScrollToLastItem


        With e.Layout.Override
            .ActiveAppearancesEnabled = DefaultableBoolean.[False]
            .AllowDelete = DefaultableBoolean.[False]
            .CellClickAction = CellClickAction.RowSelect
            .NoRowsInDataSourceMessageEnabled = DefaultableBoolean.[True]
            ' When the chosen range has no appointments, the grid shows this resource text in
            ' place of rows.
            .NoRowsInDataSourceMessageText = My.Resources.EmptyGridRowText_NoAppointments
            .RowSelectors = DefaultableBoolean.[False]
            .RowSpacingAfter = 10
            .SelectedAppearancesEnabled = DefaultableBoolean.[False]
            .SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        End With

        'Format rows to look like tiles
        With e.Layout.Bands(0)
            ' The subject is shown as a preview line under each row instead of as a column.
            .AutoPreviewEnabled = True
            .AutoPreviewField = "Subject"
            .ColHeadersVisible = False
            ' Only Location and StartDateTime stay visible as read-only cells, and every other
            ' column of the Appointment band is hidden.
            For Each column As UltraGridColumn In .Columns
                Select Case column.Key
                    Case "Location"
                        With column
                            .CellActivation = Activation.NoEdit
                            .CellAppearance.TextVAlign = VAlign.Middle
                            .CellAppearance.TextHAlign = HAlign.Right
                            .CellAppearance.FontData.Italic = DefaultableBoolean.[True]
                        End With
                    Case "StartDateTime"
                        With column
                            .CellActivation = Activation.NoEdit
                            .CellAppearance.FontData.Name = "Segoe UI"
                            .CellAppearance.TextVAlign = VAlign.Middle
                            .CellAppearance.FontData.Bold = DefaultableBoolean.[True]
                            ' Shows the date and time without a drop-down, so the tile cannot be
                            ' used to pick a new start.
                            .Style = ColumnStyle.DateTimeWithoutDropDown
                        End With
                    Case Else
                        column.Hidden = True
                End Select
            Next
        End With
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When no theme stream is found, loading is skipped and default styling stays. The Using
        ' block disposes the stream once the style manager has read it.
        Using strm As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' Set the UltraToolbarsManager (and 2010 form style) Theme
            If strm IsNot Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(strm)
        End Using

        ' InitializeSample runs first so that its idle hook and captions are in place before
        ' InitializeUI fills the bar and wires the handlers.
        InitializeSample()
        InitializeUI()
    End Sub
    Private Sub ultraOfficeNavBar1_PeekButtonClicked(ByVal sender As Object, ByVal e As PeekButtonClickedEventArgs)
        ' Previous and Next move the offset by one period of the item's range, keep the peek open,
        ' and refill it for the same item. Any other button key returns early, so ClosePeek and
        ' the content are left as they are.
        Select Case DirectCast(e.EditorButton, EditorButtonBase).Key
            Case "Previous"
                dateRangeOffset -= 1
            Case "Next"
                dateRangeOffset += 1
            Case Else
                'Don't do anything. This way, a custom PeekCaptionButton can be added to perform 
                ' some custom action without affecting the peek content.
                Return
        End Select

        e.ClosePeek = False
        Me.PopulatePeekContent(e.Item)
    End Sub

    Private Sub ultraOfficeNavBar1_PeekClosed(ByVal sender As Object, ByVal e As PeekClosedEventArgs)
        ' Ensures the next peek, on any item, starts again at the current day, week or month.
        Me.dateRangeOffset = 0
    End Sub

    Private Sub ultraOfficeNavBar1_PeekOpening(ByVal sender As Object, ByVal e As PeekOpeningEventArgs)
        ' The list is filled before the grid is handed to the bar, so the peek opens with the
        ' right appointments already in it.
        Me.PopulatePeekContent(e.Item)
        'Tell the navBar to display our control inside its peek.
        e.PeekContent = Me.peekContentControl
    End Sub

    Private Sub ultraOfficeNavBar1_SelectedItemChanged(ByVal sender As Object, ByVal e As SelectedItemChangedEventArgs)
        ' The tab key must equal the item's Tag as text, which is the enum name (for example
        ' "Daily") that InitializeUI stores.
        Me.ultraTabControl1.SelectedTab = Me.ultraTabControl1.Tabs(e.Item.Tag.ToString())
    End Sub

    ''' <summary>
    ''' Sets only the extent across the bar: height when horizontal, width when vertical. For
    ''' example, a horizontal Office2003 bar with ImageAboveText gets 65 + 8 = 73, and a vertical
    ''' bar in another style with TextToRightOfImage gets a width of 65.
    ''' </summary>
    Private Sub AdjustNavBarSize()
        Dim glyphOffset As Integer = If(Me.ultraOfficeNavBar1.StyleResolved = NavBarStyle.Office2003, 8, 0)
        If Me.ultraOfficeNavBar1.OrientationResolved = NavBarOrientation.Horizontal Then
            Select Case Me.ultraOfficeNavBar1.TextPlacementResolved
                Case TextPlacement.ImageAboveText, TextPlacement.TextAboveImage
                    Me.ultraOfficeNavBar1.Height = Constant_WideItemExtent + glyphOffset
                Case Else
                    Me.ultraOfficeNavBar1.Height = Constant_NormalItemExtent + glyphOffset
            End Select
        Else
            Select Case Me.ultraOfficeNavBar1.TextPlacementResolved
                Case TextPlacement.TextToLeftOfImage, TextPlacement.TextToRightOfImage
                    Me.ultraOfficeNavBar1.Width = Constant_WideItemExtent + glyphOffset
                Case Else
                    Me.ultraOfficeNavBar1.Width = Constant_NormalItemExtent + glyphOffset
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing for any range other than the three handled, which leaves that item without
    ''' an image.
    ''' </summary>
    Private Function GetItemImage(ByVal key As AppointmentRanges) As Image
        Select Case key
            Case AppointmentRanges.Daily
                Return My.Resources.Day
            Case AppointmentRanges.Weekly
                Return My.Resources.Week
            Case AppointmentRanges.Monthly
                Return My.Resources.Month
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns an empty string for any range other than the three handled, which leaves that item
    ''' without text.
    ''' </summary>
    Private Function GetLocalizedItemText(ByVal range As AppointmentRanges) As String
        Select Case range
            Case AppointmentRanges.Daily
                Return My.Resources.ItemText_Daily
            Case AppointmentRanges.Monthly
                Return My.Resources.ItemText_Monthly
            Case AppointmentRanges.Weekly
                Return My.Resources.ItemText_Weekly
            Case Else
                Return String.Empty
        End Select
    End Function

    Public Sub InitializeSample()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        ' load images for splitters
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' Set overview information for sample
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        ' Handled once by Application_Idle, which removes this hook on its first run.
        AddHandler Application.Idle, AddressOf Application_Idle
    End Sub

    Friend Sub InitializeUI()
        ' One item per AppointmentRanges value. Its key is the enum name, and its Tag holds the
        ' enum value that PopulatePeekContent and SelectedItemChanged read back.
        For Each appointmentRange As AppointmentRanges In [Enum].GetValues(GetType(AppointmentRanges))
            Dim navItem As New NavBarItem(appointmentRange.ToString)
            navItem.Tag = appointmentRange
            navItem.Text = GetLocalizedItemText(appointmentRange)

            With navItem.Settings.ItemAppearances.Appearance
                .Image = GetItemImage(appointmentRange)
            End With

            Me.ultraOfficeNavBar1.Items.Add(navItem)
        Next

        'Initialize the peekContentControl grid
        AddHandler peekContentControl.InitializeLayout, AddressOf peekContentControl_InitializeLayout

        ' The list holds one one-hour appointment starting now before it is bound.
        ' PopulatePeekContent clears it on the first peek.
        appointmentsInRange.Add(New Appointment(DateTime.Now, DateTime.Now.AddHours(1)))
        peekContentControl.DataSource = appointmentsInRange

        ' Creates appointments in ultraCalendarInfo1 from three months before today to three
        ' months after, so offsets within that window find data.
        CalendarInfoDataGenerator.GenerateData(ultraCalendarInfo1, 500, 0, DateTime.Today.AddMonths(-3), DateTime.Today.AddMonths(3), DefaultableBoolean.[False], DefaultableBoolean.[False], _
         False, DefaultableBoolean.[False], 60, 0)
        ' All three views and the peek query share this one CalendarInfo, so appointments edited
        ' from the peek are the same objects the views display.
        ultraDayView1.CalendarInfo = ultraCalendarInfo1
        ultraWeekView1.CalendarInfo = ultraCalendarInfo1
        ultraMonthViewSingle1.CalendarInfo = ultraCalendarInfo1

        'Initialize values on configuration pane
        cbeStyle.DataSource = [Enum].GetValues(GetType(NavBarStyle))
        ' Each editor is seeded with the bar's current value before any ValueChanged handler is
        ' attached, so seeding neither writes back to the bar nor runs AdjustNavBarSize.
        cbeStyle.Value = Me.ultraOfficeNavBar1.Style

        cbeItemAlignment.DataSource = [Enum].GetValues(GetType(Alignment))
        cbeItemAlignment.Value = Me.ultraOfficeNavBar1.ItemAlignment

        cbeOrientation.DataSource = [Enum].GetValues(GetType(NavBarOrientation))
        cbeOrientation.Value = Me.ultraOfficeNavBar1.Orientation

        cbeItemDisplayStyle.DataSource = [Enum].GetValues(GetType(ItemDisplayStyle))
        cbeItemDisplayStyle.Value = Me.ultraOfficeNavBar1.ItemSettings.DisplayStyle

        cbeTextOrientation.DataSource = [Enum].GetValues(GetType(TextOrientation))
        cbeTextOrientation.Value = Me.ultraOfficeNavBar1.TextOrientation

        cbeTextPlacement.DataSource = [Enum].GetValues(GetType(TextPlacement))
        cbeTextPlacement.Value = Me.ultraOfficeNavBar1.TextPlacement

        cbeOverflowLocation.DataSource = [Enum].GetValues(GetType(OverflowLocation))
        cbeOverflowLocation.Value = Me.ultraOfficeNavBar1.OverflowLocation

        cbeOverflowVisibility.DataSource = [Enum].GetValues(GetType(OverflowVisibility))
        cbeOverflowVisibility.Value = Me.ultraOfficeNavBar1.OverflowVisibility

        ' The value and maximum both equal the number of items, so the editor cannot ask for more
        ' visible items than exist.
        neMaxVisibleItems.Value = Me.ultraOfficeNavBar1.Items.Count
        neMaxVisibleItems.MaxValue = Me.ultraOfficeNavBar1.Items.Count

        cbePreferredLocation.DataSource = [Enum].GetValues(GetType(PeekLocation))
        cbePreferredLocation.Value = Me.ultraOfficeNavBar1.ItemSettings.PeekPreferredLocation

        neAutoShowDelay.Value = Me.ultraOfficeNavBar1.AutoShowDelay
        neAutoHideDelay.Value = Me.ultraOfficeNavBar1.AutoHideDelay

        'Attach event handlers to the UI components that will update the OfficeNavBar properties 
        ' based on user input
        AddHandler cbeStyle.ValueChanged, AddressOf cbeStyle_ValueChanged
        AddHandler cbeItemAlignment.ValueChanged, AddressOf cbeItemAlignment_ValueChanged
        AddHandler cbeOrientation.ValueChanged, AddressOf cbeOrientation_ValueChanged
        AddHandler cbeItemDisplayStyle.ValueChanged, AddressOf cbeItemDisplayStyle_ValueChanged
        AddHandler cbeTextOrientation.ValueChanged, AddressOf cbeTextOrientation_ValueChanged
        AddHandler cbeTextPlacement.ValueChanged, AddressOf cbeTextPlacement_ValueChanged
        AddHandler cbeOverflowLocation.ValueChanged, AddressOf cbeOverflowLocation_ValueChanged
        AddHandler cbeOverflowVisibility.ValueChanged, AddressOf cbeOverflowVisibility_ValueChanged
        AddHandler neMaxVisibleItems.ValueChanged, AddressOf neMaxVisibleItems_ValueChanged

        AddHandler cbDisplayPeekOnHover.CheckedChanged, AddressOf cbDisplayPeekOnHover_CheckedChanged
        AddHandler cbePreferredLocation.ValueChanged, AddressOf cbePreferredLocation_ValueChanged
        AddHandler neAutoShowDelay.ValueChanged, AddressOf neAutoShowDelay_ValueChanged
        AddHandler neAutoHideDelay.ValueChanged, AddressOf neAutoHideDelay_ValueChanged

        'Attach an event handler to enable editing from within the peek content.
        AddHandler peekContentControl.DoubleClickRow, AddressOf peekContentControl_DoubleClickRow
        'Hook the needed events of the NavBar
        AddHandler ultraOfficeNavBar1.PeekButtonClicked, AddressOf ultraOfficeNavBar1_PeekButtonClicked
        ' Resets the offset when a peek closes, pairing with the Previous/Next handler and
        ' PeekOpening above.
        AddHandler ultraOfficeNavBar1.PeekClosed, AddressOf ultraOfficeNavBar1_PeekClosed
        AddHandler ultraOfficeNavBar1.PeekOpening, AddressOf ultraOfficeNavBar1_PeekOpening
        AddHandler ultraOfficeNavBar1.SelectedItemChanged, AddressOf ultraOfficeNavBar1_SelectedItemChanged

    End Sub

    ''' <summary>
    ''' Works out the start and end of the item's range from today plus dateRangeOffset, sets the
    ''' peek caption, and refills the bound list with that range's appointments. An unrecognised
    ''' range returns before the list is touched, so it keeps its previous contents.
    ''' </summary>
    Private Sub PopulatePeekContent(ByVal item As NavBarItem)
        Dim range As AppointmentRanges = DirectCast(item.Tag, AppointmentRanges)
        Dim currentDate As DateTime = DateTime.Today
        Dim startDate As DateTime
        Dim endDate As DateTime
        Select Case range
            Case AppointmentRanges.Daily
                currentDate = currentDate.AddDays(Me.dateRangeOffset)
                item.PeekCaption = currentDate.ToLongDateString()
                startDate = currentDate
                ' The end is one millisecond before the next midnight, so the range covers the
                ' whole day and nothing from the following day.
                endDate = currentDate.AddDays(1).AddMilliseconds(-1)
            Case AppointmentRanges.Weekly
                currentDate = currentDate.AddDays(Me.dateRangeOffset * 7)
                Dim info As DateTimeFormatInfo = DateTimeFormatInfo.CurrentInfo
                Dim cal As System.Globalization.Calendar = info.Calendar
                ' The week number follows the current culture's week rule and first day of the
                ' week, so the caption can differ between cultures for the same date.
                item.PeekCaption = String.Format(My.Resources.WeekPeekCaption, cal.GetWeekOfYear(currentDate, info.CalendarWeekRule, info.FirstDayOfWeek))

                ' Counts days back to the culture's first day of the week, wrapping negatives by
                ' 7. For example, Wednesday (3) with a Sunday (0) start gives 3, so the range runs
                ' Sunday 00:00 to Saturday 23:59:59.999. Sunday (0) with a Monday (1) start gives
                ' -1, which becomes 6, so the range starts the previous Monday.
                Dim dayOfWeekOffset As Integer = CInt(currentDate.DayOfWeek) - CInt(info.FirstDayOfWeek)
                If dayOfWeekOffset < 0 Then dayOfWeekOffset += 7
                Dim dayOfWeekOffsetFromEnd As Integer = 7 - dayOfWeekOffset
                startDate = currentDate.AddDays(-dayOfWeekOffset)
                endDate = currentDate.AddDays(dayOfWeekOffsetFromEnd).AddMilliseconds(-1)
            Case AppointmentRanges.Monthly
                ' AddMonths clamps the day to the target month's length (31 January plus one month
                ' gives the end of February), so currentDate always falls inside the target month.
                currentDate = currentDate.AddMonths(Me.dateRangeOffset)
                Dim info As DateTimeFormatInfo = DateTimeFormatInfo.CurrentInfo
                Dim cal As System.Globalization.Calendar = info.Calendar
                item.PeekCaption = info.GetMonthName(currentDate.Month)
                startDate = currentDate.AddDays(-cal.GetDayOfMonth(currentDate) + 1)
                ' Steps from currentDate to the first day of the next month, then back one
                ' millisecond. For example, the 15th of a 30-day month adds 30 - 15 + 1 = 16 days,
                ' reaching the 1st of next month.
                endDate = currentDate.AddDays(cal.GetDaysInMonth(currentDate.Year, currentDate.Month) - cal.GetDayOfMonth(currentDate) + 1).AddMilliseconds(-1)
            Case Else
                Return
        End Select

        'Update the bound list
        Me.peekContentControl.SuspendLayout()

        ' Clearing and refilling between SuspendLayout and ResumeLayout keeps the grid from laying
        ' itself out again after every added appointment.
        appointmentsInRange.Clear()
        For Each app As Appointment In Me.ultraCalendarInfo1.GetAppointmentsInRange(startDate, endDate)
            appointmentsInRange.Add(app)
        Next

        ' Column widths are fitted to the newly loaded visible rows, so a range with longer
        ' locations or times is not cut off.
        Me.peekContentControl.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        Me.peekContentControl.ResumeLayout()

    End Sub

End Class
