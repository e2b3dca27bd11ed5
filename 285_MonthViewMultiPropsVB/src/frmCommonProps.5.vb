' Lets the user edit the look and enabled state of calendar parts shown in a multi-month view. A
' right mouse press hit-tests the view and stores the day, day of week, week and month under the
' cursor in the contextMenu fields. The context menu handlers read those fields to toggle Enabled
' on the matching calendar info objects, or to open an owned PropForm on the matching look object.
' Separately, a list box of appearance property IDs feeds a property grid with every chosen
' appearance at once, so their shared values can be edited together.
Partial Public Class frmCommonProps
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Member Variables"

#End Region

#Region "Event Handlers"

#Region "Look"

    ''' <summary>
    ''' Rebuilds the grid selection from scratch on every change; the appearances are added in this
    ''' fixed order, not in the order they were picked. Picking TodayAppearance and then
    ''' DayAppearance yields [DayAppearance, TodayAppearance], and the grid shows only properties
    ''' common to both.
    ''' </summary>
    Private Sub listBoxLookAppearances_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listBoxLookAppearances.SelectedIndexChanged
        ' Cleared first so that an empty selection leaves the grid blank instead of showing the
        ' previous appearances.
        Me.propertyGridLookAppearance.SelectedObject = Nothing
        If Me.listBoxLookAppearances.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim list As New ArrayList()
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.ActiveDayAppearance) Then
            list.Add(Me.UltraCalendarLook1.ActiveDayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthAppearance) Then
            list.Add(Me.UltraCalendarLook1.AlternateMonthAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthDayAppearance) Then
            list.Add(Me.UltraCalendarLook1.AlternateMonthDayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthHeaderAppearance) Then
            list.Add(Me.UltraCalendarLook1.AlternateMonthHeaderAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.DayAppearance) Then
            list.Add(Me.UltraCalendarLook1.DayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.DayOfWeekHeaderAppearance) Then
            list.Add(Me.UltraCalendarLook1.DayOfWeekHeaderAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.DayWithActivityAppearance) Then
            list.Add(Me.UltraCalendarLook1.DayWithActivityAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthAppearance) Then
            list.Add(Me.UltraCalendarLook1.MonthAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthDayAppearance) Then
            list.Add(Me.UltraCalendarLook1.MonthDayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthHeaderAppearance) Then
            list.Add(Me.UltraCalendarLook1.MonthHeaderAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.SelectedDayAppearance) Then
            list.Add(Me.UltraCalendarLook1.SelectedDayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.TodayAppearance) Then
            list.Add(Me.UltraCalendarLook1.TodayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.TrailingDayAppearance) Then
            list.Add(Me.UltraCalendarLook1.TrailingDayAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.WeekAppearance) Then
            list.Add(Me.UltraCalendarLook1.WeekAppearance)
        End If
        If Me.listBoxLookAppearances.SelectedItems.Contains(Infragistics.Win.UltraWinSchedule.PropertyIds.WeekHeaderAppearance) Then
            list.Add(Me.UltraCalendarLook1.WeekHeaderAppearance)
        End If
        ' SelectedObjects takes an array, so passing several appearances makes the grid edit them
        ' all together.
        Me.propertyGridLookAppearance.SelectedObjects = list.ToArray()
    End Sub

#End Region

#Region "Context Menu"
    ''' <summary>
    ''' Walks the menu tree recursively and makes every descendant visible; when updateCheckedProp
    ''' is True, only leaf items are checked, and parents of submenus keep their Checked value.
    ''' </summary>
    Private Sub ResetMenuChildren(ByVal mi As MenuItem, ByVal updateCheckedProp As Boolean)
        If mi Is Nothing Then
            Exit Sub
        End If
        For Each child As MenuItem In mi.MenuItems
            child.Visible = True
            If child.MenuItems.Count > 0 Then
                Me.ResetMenuChildren(child, updateCheckedProp)
            Else
                If updateCheckedProp Then
                    child.Checked = True
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Resets only the days-of-week collection and leaves the rest of the calendar info alone.
    ''' </summary>
    Private Sub menuItemInfoDOWReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemInfoDOWReset.Click
        Me.UltraCalendarInfo1.DaysOfWeek.Reset()
    End Sub

    Private Sub menuItemInfoReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemInfoReset.Click
        Me.UltraCalendarInfo1.Reset()
    End Sub

    Private Sub menuItemLookReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemLookReset.Click
        Me.UltraCalendarLook1.Reset()
    End Sub

    ''' <summary>
    ''' Shared by all the enable/disable items. The sender decides the target: the Day, Week, Month
    ''' and DayOfWeek items act on the specific object captured at right-click, while the "of" items
    ''' act on the recurring entry indexed by number. Each branch depends on MouseDown having set
    ''' the field it reads, because MouseDown clears all four fields before every hit test.
    ''' </summary>
    Private Sub InfoEnabledChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemInfoDay.Click, menuItemInfoWeek.Click, menuItemInfoMonth.Click, menuItemInfoYear.Click, menuItemInfoDayOfYear.Click, menuItemInfoMonthOfYear.Click, menuItemInfoDayOfMonth.Click, menuItemInfoWeekOfYear.Click, menuItemDOWEnable.Click
        Dim mi As MenuItem = CType(sender, MenuItem)
        If mi Is Nothing Then
            Exit Sub
        End If
        Dim calInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo = Me.UltraCalendarInfo1
        ' Toggled before branching, so each branch writes the new check state into Enabled.
        mi.Checked = Not mi.Checked
        If mi Is Me.menuItemDOWEnable Then
            contextMenuDayOfWeek.Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoDay Then
            contextMenuDay.Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoDayOfMonth Then
            calInfo.DaysOfMonth(contextMenuDay.DayNumber).Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoDayOfYear Then
            ' Indexed by month and day of the captured date; a right-click on March 15 addresses
            ' DaysOfYear(3, 15).
            calInfo.DaysOfYear(contextMenuDay.Date.Month, contextMenuDay.Date.Day).Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoMonth Then
            contextMenuMonth.Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoMonthOfYear Then
            calInfo.MonthsOfYear(contextMenuMonth.MonthNumber).Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoWeek Then
            contextMenuWeek.Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoWeekOfYear Then
            calInfo.WeeksOfYear(contextMenuWeek.WeekNumber).Enabled = mi.Checked
        ElseIf mi Is Me.menuItemInfoYear Then
            ' The year comes from the captured month rather than the captured day, so this branch
            ' needs contextMenuMonth to be set.
            calInfo.GetYear(contextMenuMonth.Year.YearNumber).Enabled = mi.Checked
        End If
    End Sub

    Private Sub menuItemDOWHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemDOWHide.Click
        Me.contextMenuDayOfWeek.Visible = False
    End Sub

    ''' <summary>
    ''' Reuses the first owned PropForm if there is one and otherwise creates one, then loads the
    ''' look object for the clicked scope and shows it. The GetType comparison is exact, so a
    ''' subclass of PropForm would not be reused.
    ''' </summary>
    Private Sub LookAppearanceSelect(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemLookDay.Click, menuItemLookMonth.Click, menuItemLookWeek.Click, menuItemLookYear.Click, menuItemLookDayOfYear.Click, menuItemLookMonthOfYear.Click, menuItemLookWeekOfYear.Click, menuItemLookDayOfMonth.Click, menuItemLookDayOfWeek.Click
        Dim propWindow As PropForm = Nothing
        Dim calLook As Infragistics.Win.UltraWinSchedule.UltraCalendarLook = Me.UltraCalendarLook1
        For Each ownedForm As Form In Me.OwnedForms
            If ownedForm.GetType() Is GetType(PropForm) Then
                propWindow = CType(ownedForm, PropForm)
                Exit For
            End If
        Next
        If propWindow Is Nothing Then
            propWindow = New PropForm()
            ' Setting Owner is what puts the new window into OwnedForms, which lets the next click
            ' find and reuse it.
            propWindow.Owner = Me
        End If
        If sender Is menuItemLookDay Then
            propWindow.Reset(calLook.GetDayLook(contextMenuDay.Date, True))
        ElseIf sender Is menuItemLookDayOfMonth Then
            propWindow.Reset(calLook.DaysOfMonthLook(contextMenuDay.DayNumber))
        ElseIf sender Is menuItemLookDayOfWeek Then
            propWindow.Reset(calLook.DaysOfWeekLook(contextMenuDayOfWeek.DayOfTheWeek))
        ElseIf sender Is menuItemLookDayOfYear Then
            Dim refDate As DateTime = contextMenuDay.Date
            ' Like the info handler, this takes month and day from the captured date: March 15
            ' loads DaysOfYearLook(3, 15).
            propWindow.Reset(calLook.DaysOfYearLook(refDate.Month, refDate.Day))
        ElseIf sender Is menuItemLookMonth Then
            propWindow.Reset(calLook.GetMonthLook(contextMenuMonth.MonthNumber, contextMenuMonth.Year.YearNumber))
        ElseIf sender Is Me.menuItemLookMonthOfYear Then
            propWindow.Reset(calLook.MonthsOfYearLook(contextMenuMonth.MonthNumber))
        ElseIf sender Is menuItemLookWeek Then
            propWindow.Reset(calLook.GetWeekLook(contextMenuWeek.WeekNumber, contextMenuWeek.Year.YearNumber))
        ElseIf sender Is Me.menuItemLookWeekOfYear Then
            propWindow.Reset(calLook.WeeksOfYearLook(contextMenuWeek.WeekNumber))
        ElseIf sender Is Me.menuItemLookYear Then
            propWindow.Reset(calLook.GetYearLook(contextMenuMonth.Year.YearNumber))
        End If
        propWindow.Show()
    End Sub

#End Region

#End Region

#Region "Methods"

#Region "Public"


    ''' <summary>
    ''' The IDs added here are the same ones the SelectedIndexChanged handler tests with Contains.
    ''' An ID added here without a matching branch there would add nothing to the grid.
    ''' </summary>
    Private Sub PopulateLookAppearanceListBox()
        'Add the members of PropertyCategory.Appearances to the Listbox
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.ActiveDayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthDayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.AlternateMonthHeaderAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.DayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.DayOfWeekHeaderAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.DayWithActivityAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthDayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.MonthHeaderAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.SelectedDayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.TodayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.TrailingDayAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.WeekAppearance)
        Me.listBoxLookAppearances.Items.Add(Infragistics.Win.UltraWinSchedule.PropertyIds.WeekHeaderAppearance)
    End Sub

#End Region

#End Region

#Region "Methods"

    ''' <summary>
    ''' Handles right-clicks only. The hit test is tried in a fixed order: a day element sets all
    ''' four context fields from that day; otherwise a day-of-week header sets the day of week and
    ''' its enclosing month; otherwise a week element sets only the week. A click on a week row
    ''' therefore leaves the day, day of week and month as Nothing.
    ''' </summary>
    Private Sub UltraMonthViewMulti1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraMonthViewMulti1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Cleared so that targets from an earlier right-click do not carry over to a click on a
        ' different kind of element.
        Me.contextMenuDay = Nothing
        Me.contextMenuDayOfWeek = Nothing
        Me.contextMenuMonth = Nothing
        Me.contextMenuWeek = Nothing
        Dim p As New Point(e.X, e.Y)
        Dim uiElement As Infragistics.Win.UIElement = Me.UltraMonthViewMulti1.UIElement.ElementFromPoint(p)
        ' The element hit may sit inside a day cell, so the search walks up to the enclosing day
        ' element rather than testing the hit element's own type.
        Dim selectionElement As Infragistics.Win.UIElement = uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement))
        If selectionElement IsNot Nothing Then
            Dim dayElem As Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement = CType(selectionElement, Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)
            If dayElem IsNot Nothing Then
                Me.contextMenuDay = dayElem.Day
                Me.contextMenuDayOfWeek = dayElem.Day.DayOfWeek
                Me.contextMenuMonth = dayElem.Day.Month
                Me.contextMenuWeek = dayElem.Day.Week
            End If
        Else
            selectionElement = uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement))
            If selectionElement Is Nothing Then
                selectionElement = uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement))
                If selectionElement IsNot Nothing Then
                    Dim weekElem As Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement = CType(selectionElement, Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement)
                    If weekElem IsNot Nothing Then
                        Me.contextMenuWeek = weekElem.Week
                    End If
                End If
            Else
                Dim dayOfWeekElem As Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement = CType(selectionElement, Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement)
                If dayOfWeekElem IsNot Nothing Then
                    Me.contextMenuDayOfWeek = dayOfWeekElem.DayOfWeek
                End If
                ' A day-of-week header has no month of its own here, so the month is taken from
                ' the month element that contains the header.
                selectionElement = uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement))
                If selectionElement IsNot Nothing Then
                    Dim monthElem As Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement = CType(selectionElement, Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement)
                    If monthElem IsNot Nothing Then
                        Me.contextMenuMonth = monthElem.VisibleMonth.Month
                    End If
                End If
            End If
        End If

        ' Called after all four fields have their final values for this click.
        Me.UpdateMenuState()
    End Sub

#End Region

End Class
