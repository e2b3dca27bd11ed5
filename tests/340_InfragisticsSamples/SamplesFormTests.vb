' Checks the nav bar sample form: the items and settings it loads, how each settings editor
' changes the bar, how the bar paints, and the peek, whose handlers fill a grid with appointments.
' Each test goes through Run, which shows a new form, lets it load, passes the check the form and
' its bar, and closes the form even when an assertion fails. Controls and fields are read by
' reflection with Member. Peek handlers are called directly through Raise, while peeks that must
' really appear are opened by a synthetic mouse move and found by polling the open forms. The
' grid's rows are read back through Rows.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Peek
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinOfficeNavBar
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' Tries a property first and falls back to a non-public instance field. A name that matches
    ''' neither leads to a NullReferenceException.
    ''' </summary>
    Private Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
        Dim p = form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If p IsNot Nothing Then Return CType(p.GetValue(form, Nothing), T)
        Return CType(form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
    End Function

    Private Shared Sub Raise(ByVal form As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        ' Calls a private event handler by name with a sender and args pair, so the form's logic
        ' runs without the control raising the event. Callers keep the args in order to read back
        ' what the handler set, such as PeekContent or ClosePeek.
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {sender, e})
    End Sub

    Private Shared Sub Run(ByVal check As Action(Of SamplesForm, UltraOfficeNavBar))
        Dim form As New SamplesForm()
        Try
            form.Show()
            ' Lets Load and the first layout run before the check reads sizes or pixels.
            Application.DoEvents()
            check(form, Member(Of UltraOfficeNavBar)(form, "ultraOfficeNavBar1"))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Rows(ByVal form As SamplesForm) As BindingList(Of Appointment)
        ' The form's list of appointments for the range that the current peek shows.
        Return Member(Of BindingList(Of Appointment))(form, "appointmentsInRange")
    End Function

    <Fact>
    Public Sub Load_AddsTheThreeItems_AndFillsTheCalendarAndTheSettings()
        Run(Sub(form, bar)
                ' Items are keyed by range name, but the weekly item's caption is Week. Each
                ' item's Tag holds its AppointmentRanges value. The calendar starts with 500
                ' appointments after load.
                Assert.Equal({"Daily", "Weekly", "Monthly"}, bar.Items.Select(Function(i) i.Key).ToArray())
                Assert.Equal("Week", bar.Items(1).Text)
                Assert.Equal(AppointmentRanges.Monthly, bar.Items(2).Tag)
                Assert.Equal(500, Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1").Appointments.Count)
                Assert.Equal(3, CInt(Member(Of UltraNumericEditor)(form, "neMaxVisibleItems").Value))
                Assert.Equal(NavBarStyle.Default, Member(Of UltraComboEditor)(form, "cbeStyle").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ControlSettings_ChangeTheBar()
        Run(Sub(form, bar)
                ' Vertical orientation docks the bar left at the normal width, and text to the
                ' right of the image needs the wide width. Back to horizontal, it docks at the
                ' bottom, and text above the image uses the wide extent for the height instead.
                Member(Of UltraComboEditor)(form, "cbeOrientation").Value = NavBarOrientation.Vertical
                Assert.Equal(DockStyle.Left, bar.Dock)
                Assert.Equal(SamplesForm.Constant_NormalItemExtent, bar.Width)
                Member(Of UltraComboEditor)(form, "cbeTextPlacement").Value = TextPlacement.TextToRightOfImage
                Assert.Equal(SamplesForm.Constant_WideItemExtent, bar.Width)
                Member(Of UltraComboEditor)(form, "cbeOrientation").Value = NavBarOrientation.Horizontal
                Assert.Equal(DockStyle.Bottom, bar.Dock)
                Member(Of UltraComboEditor)(form, "cbeTextPlacement").Value = TextPlacement.ImageAboveText
                Assert.Equal(SamplesForm.Constant_WideItemExtent, bar.Height)
                ' Each of the remaining editors passes its value straight to the matching bar
                ' property.
                Member(Of UltraComboEditor)(form, "cbeItemAlignment").Value = Alignment.Center
                Assert.Equal(Alignment.Center, bar.ItemAlignment)
                Member(Of UltraComboEditor)(form, "cbeItemDisplayStyle").Value = ItemDisplayStyle.Image
                Assert.Equal(ItemDisplayStyle.Image, bar.ItemSettings.DisplayStyle)
                Member(Of UltraComboEditor)(form, "cbeTextOrientation").Value = TextOrientation.Vertical
                Assert.Equal(TextOrientation.Vertical, bar.TextOrientation)
                Member(Of UltraComboEditor)(form, "cbeOverflowLocation").Value = OverflowLocation.Far
                Assert.Equal(OverflowLocation.Far, bar.OverflowLocation)
                Member(Of UltraComboEditor)(form, "cbeOverflowVisibility").Value = OverflowVisibility.Never
                Assert.Equal(OverflowVisibility.Never, bar.OverflowVisibility)
                Member(Of UltraNumericEditor)(form, "neMaxVisibleItems").Value = 2
                Assert.Equal(2, bar.MaxVisibleItems)
            End Sub)
    End Sub

    ' The colours of the control's pixels in the rectangle, as it paints itself.
    Private Shared Function Drawn(ByVal control As Control, ByVal area As Drawing.Rectangle) As Integer()
        Using bitmap As New Drawing.Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Drawing.Rectangle(Drawing.Point.Empty, control.Size))
            ' Pixels are read row by row: index i maps to column i Mod width and row i \ width.
            ' For a 24-pixel-wide area, i = 50 is column 2 of row 2. The bitmap is disposed before
            ' the function returns, so only the ARGB values leave it.
            Return Enumerable.Range(0, area.Width * area.Height).Select(Function(i) bitmap.GetPixel(area.X + i Mod area.Width, area.Y + i \ area.Width).ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub MaxVisibleItems_ShowsTheOverflowButton_UnlessItIsNever()
        Run(Sub(form, bar)
                ' A strip 24 pixels wide at the bar's far end. With three items and a maximum of
                ' three visible it is one flat colour. Capping visible items at 2 draws something
                ' there, and Never brings back exactly the plain pixels.
                Dim farEnd As New Drawing.Rectangle(bar.Width - 24, 0, 24, bar.Height)
                Dim plain = Drawn(bar, farEnd)
                Assert.Single(plain.Distinct())
                Member(Of UltraNumericEditor)(form, "neMaxVisibleItems").Value = 2
                Assert.True(Drawn(bar, farEnd).Distinct().Count() > 1)
                Member(Of UltraComboEditor)(form, "cbeOverflowVisibility").Value = OverflowVisibility.Never
                Assert.Equal(plain, Drawn(bar, farEnd))
            End Sub)
    End Sub

    <Fact>
    Public Sub TextPlacementAndOrientation_ChangeHowTheItemsAreDrawn()
        Run(Sub(form, bar)
                ' whole renders the entire bar on each call, so each comparison sees the bar after
                ' the latest setting. Only inequality is checked.
                Dim whole = Function() Drawn(bar, New Drawing.Rectangle(0, 0, bar.Width, bar.Height))
                Dim textOnly = whole()
                Member(Of UltraComboEditor)(form, "cbeTextPlacement").Value = TextPlacement.TextToLeftOfImage
                Dim beside = whole()
                Assert.NotEqual(textOnly, beside)
                Member(Of UltraComboEditor)(form, "cbeTextOrientation").Value = TextOrientation.Vertical
                Assert.NotEqual(beside, whole())
            End Sub)
    End Sub

    <Fact>
    Public Sub PreferredLocation_OpensThePeekBelowItsItem()
        Run(Sub(form, bar)
                Member(Of UltraNumericEditor)(form, "neAutoShowDelay").Value = 1
                Member(Of UltraComboEditor)(form, "cbePreferredLocation").Value = PeekLocation.BelowItem
                ' x = 10 falls on the first item. Polling is limited to 50 × 10 ms.
                GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.None, 0, 10, 10, 0)})
                Dim peek As Form = Nothing
                For i = 1 To 50
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                    peek = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                    If peek IsNot Nothing Then Exit For
                Next
                Assert.NotNull(peek)
                ' Below the item, the peek's top edge sits at the bar's bottom edge. Converting
                ' the point (0, bar.Height) gives that edge's screen Y.
                Assert.Equal(bar.PointToScreen(New Drawing.Point(0, bar.Height)).Y, peek.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub PeekClosedByItsCloseBox_OpensAgainWithTheGrid()
        Run(Sub(form, bar)
                Member(Of UltraNumericEditor)(form, "neAutoShowDelay").Value = 1
                Dim hover = Function(x As Integer) As Form
                                ' Moves the pointer to x over the bar and polls up to 50 × 10 ms
                                ' for a visible form other than the main form, returning Nothing
                                ' if none appears.
                                GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.None, 0, x, 10, 0)})
                                For i = 1 To 50
                                    Application.DoEvents()
                                    Threading.Thread.Sleep(10)
                                    Dim open = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                    If open IsNot Nothing Then Return open
                                Next
                                Return Nothing
                            End Function
                Dim peek = hover(100)
                Assert.NotNull(peek)
                peek.Close()
                Application.DoEvents()
                Dim grid = Member(Of UltraGrid)(form, "peekContentControl")
                ' Closing the peek by its own close must not dispose the grid, because the next
                ' peek reuses it.
                Assert.False(grid.IsDisposed)
                ' OnMouseLeave clears the bar's hover state, so a second move over the same item
                ' opens a new peek, and the assertions check that its form hosts the same grid.
                GetType(Control).GetMethod("OnMouseLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {EventArgs.Empty})
                peek = hover(100)
                Assert.NotNull(peek)
                Assert.Same(peek, grid.FindForm())
                ' x = 100 falls on the weekly item. Its caption is Week plus the current week
                ' number under the culture's week rule and first day, for example Week 12.
                Assert.Equal("Week " & Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.GetWeekOfYear(DateTime.Today, Globalization.DateTimeFormatInfo.CurrentInfo.CalendarWeekRule, Globalization.DateTimeFormatInfo.CurrentInfo.FirstDayOfWeek), bar.Items("Weekly").PeekCaption)
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleCombo_SetsTheBarAndTheCalendarLook()
        Run(Sub(form, bar)
                Dim style = Member(Of UltraComboEditor)(form, "cbeStyle")
                ' Office2003 gives the calendar the Standard view style with app styling on, and
                ' makes the bar 8 pixels taller than the normal extent. Office2013 uses the
                ' Office2013 view style, turns app styling off and restores the normal height.
                style.Value = NavBarStyle.Office2003
                Assert.Equal(NavBarStyle.Office2003, bar.Style)
                Assert.Equal(Infragistics.Win.UltraWinSchedule.ViewStyle.Standard, Member(Of UltraCalendarLook)(form, "ultraCalendarLook1").ViewStyle)
                Assert.True(Member(Of UltraDayView)(form, "ultraDayView1").UseAppStyling)
                Assert.Equal(SamplesForm.Constant_NormalItemExtent + 8, bar.Height)
                style.Value = NavBarStyle.Office2013
                Assert.Equal(Infragistics.Win.UltraWinSchedule.ViewStyle.Office2013, Member(Of UltraCalendarLook)(form, "ultraCalendarLook1").ViewStyle)
                Assert.False(Member(Of UltraMonthViewSingle)(form, "ultraMonthViewSingle1").UseAppStyling)
                Assert.Equal(SamplesForm.Constant_NormalItemExtent, bar.Height)
            End Sub)
    End Sub

    <Fact>
    Public Sub PeekSettings_ChangeTheBar()
        Run(Sub(form, bar)
                Member(Of UltraCheckEditor)(form, "cbDisplayPeekOnHover").Checked = False
                ' Unchecking the box sets the item setting to DefaultableBoolean.False rather than
                ' leaving it at Default.
                Assert.Equal(DefaultableBoolean.False, bar.ItemSettings.DisplayPeekOnHover)
                Member(Of UltraComboEditor)(form, "cbePreferredLocation").Value = PeekLocation.AboveItem
                Assert.Equal(PeekLocation.AboveItem, bar.ItemSettings.PeekPreferredLocation)
                Member(Of UltraNumericEditor)(form, "neAutoShowDelay").Value = 900
                Assert.Equal(900, bar.AutoShowDelay)
                Member(Of UltraNumericEditor)(form, "neAutoHideDelay").Value = 100
                Assert.Equal(100, bar.AutoHideDelay)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAnItem_ShowsItsTab()
        Run(Sub(form, bar)
                ' Setting SelectedItem from code runs the form's selection handling, which selects
                ' the tab with the same key.
                bar.SelectedItem = bar.Items("Weekly")
                Assert.Equal("Weekly", Member(Of UltraTabControl)(form, "ultraTabControl1").SelectedTab.Key)
                bar.SelectedItem = bar.Items("Monthly")
                Assert.Equal("Monthly", Member(Of UltraTabControl)(form, "ultraTabControl1").SelectedTab.Key)
            End Sub)
    End Sub

    <Fact>
    Public Sub PeekOpening_ShowsTheDaysAppointmentsInTheGrid()
        Run(Sub(form, bar)
                Dim e As New PeekOpeningEventArgs(bar.Items("Daily"))
                Raise(form, "ultraOfficeNavBar1_PeekOpening", bar, e)
                Assert.Same(Member(Of UltraGrid)(form, "peekContentControl"), e.PeekContent)
                Assert.Equal(DateTime.Today.ToLongDateString(), bar.Items("Daily").PeekCaption)
                ' Today's range runs from midnight to one millisecond before the next midnight,
                ' 00:00 to 23:59:59.999. That matches the day the handler loads into the grid, so
                ' the counts agree.
                Dim expected = Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1").GetAppointmentsInRange(DateTime.Today, DateTime.Today.AddDays(1).AddMilliseconds(-1)).Count
                Assert.Equal(expected, Rows(form).Count)
                For Each appointment In Rows(form)
                    Assert.Equal(DateTime.Today, appointment.StartDateTime.Date)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PeekButtons_StepTheRange_AndClosingStartsAgainAtToday()
        Run(Sub(form, bar)
                Dim month = bar.Items("Monthly")
                Raise(form, "ultraOfficeNavBar1_PeekOpening", bar, New PeekOpeningEventArgs(month))
                ' The first right-hand caption button acts as next. It moves the month range
                ' forward by one, keeps the peek open and sets the caption to the new month's
                ' name.
                Dim nextButton = bar.ItemSettings.PeekCaptionButtonsRight(0)
                Dim e As New PeekButtonClickedEventArgs(month, nextButton)
                Raise(form, "ultraOfficeNavBar1_PeekButtonClicked", bar, e)
                Assert.False(e.ClosePeek)
                Dim nextMonth = DateTime.Today.AddMonths(1)
                Assert.Equal(Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(nextMonth.Month), month.PeekCaption)
                For Each appointment In Rows(form)
                    Assert.Equal(nextMonth.Month, appointment.StartDateTime.Month)
                Next
                ' A caption button of another key leaves the peek to close as usual.
                Dim other As New PeekButtonClickedEventArgs(month, New PeekCaptionEditorButton("Other"))
                Raise(form, "ultraOfficeNavBar1_PeekButtonClicked", bar, other)
                Assert.True(other.ClosePeek)
                ' The test name states the rule: after PeekClosed, the next peek starts again at
                ' today, so the weekly peek opens on the current week. The left button then steps
                ' back 7 days, for example from week 12 to week 11.
                Raise(form, "ultraOfficeNavBar1_PeekClosed", bar, New PeekClosedEventArgs(month))
                Dim week = bar.Items("Weekly")
                Raise(form, "ultraOfficeNavBar1_PeekOpening", bar, New PeekOpeningEventArgs(week))
                Dim info = Globalization.DateTimeFormatInfo.CurrentInfo
                Assert.Equal("Week " & info.Calendar.GetWeekOfYear(DateTime.Today, info.CalendarWeekRule, info.FirstDayOfWeek), week.PeekCaption)
                Raise(form, "ultraOfficeNavBar1_PeekButtonClicked", bar, New PeekButtonClickedEventArgs(week, bar.ItemSettings.PeekCaptionButtonsLeft(0)))
                Dim weekAgo = DateTime.Today.AddDays(-7)
                Assert.Equal("Week " & info.Calendar.GetWeekOfYear(weekAgo, info.CalendarWeekRule, info.FirstDayOfWeek), week.PeekCaption)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingAPeekRow_OpensTheAppointmentDialog()
        Run(Sub(form, bar)
                Raise(form, "ultraOfficeNavBar1_PeekOpening", bar, New PeekOpeningEventArgs(bar.Items("Monthly")))
                Dim grid = Member(Of UltraGrid)(form, "peekContentControl")
                Assert.True(grid.Rows.Count > 0)
                Dim shown As Form = Nothing
                Dim close As EventHandler = Nothing
                ' The appointment dialog is modal, so Raise blocks until it closes. This Idle
                ' handler runs in the dialog's loop, closes the first visible modal form other
                ' than the main form and keeps it.
                close = Sub(s, e)
                            For Each open As Form In Application.OpenForms
                                If open IsNot form AndAlso open.Visible AndAlso open.Modal Then
                                    RemoveHandler Application.Idle, close
                                    shown = open
                                    open.Close()
                                    Exit For
                                End If
                            Next
                        End Sub
                AddHandler Application.Idle, close
                Raise(form, "peekContentControl_DoubleClickRow", grid, New DoubleClickRowEventArgs() With {.Row = grid.Rows(0)})
                ' Removing the handler again covers the case where no modal form appeared.
                RemoveHandler Application.Idle, close
                Assert.NotNull(shown)
            End Sub)
    End Sub

End Class
