' Tests two helpers. The tooltip builder returns formatted markup that starts with an image tag;
' for properties it then adds bold Class and Property lines before a wrapped description. The
' schedule helper returns one shared data set of owners and appointments and adds holidays to a
' calendar info.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports UltraTimeLineView_VB
Imports Xunit

Public Class UtilsTests

    <Fact>
    Public Sub PropertyTooltip_HasImageClassPropertyAndWrappedDescription()
        ' The text is long enough for the splitter to break it once, and the last assertion
        ' expects that break between "wrapped" and "once".
        Dim description = "This description is long enough to be wrapped once by the splitter here."
        Dim info = FormattedTooltipUtils.GenerateFormattedTooltip(FormattedTooltipUtils.ResourceImageType.Property, "UltraTimelineView", "Owners", description)
        Assert.Equal(ToolTipTextStyle.Formatted, info.ToolTipTextStyle)
        Dim text = info.ToolTipTextFormatted
        Assert.StartsWith("<img data='", text)
        Assert.Contains("<b>Class: </b>UltraTimelineView<br/><b>Property: </b>Owners<p/>", text)
        Assert.Contains("wrapped<br/> once", text)
    End Sub

    <Fact>
    Public Sub PropertyTooltip_EmptyDescription_EndsAfterPropertyLine()
        ' With an empty description nothing follows the Property line, not even the paragraph tag
        ' that comes before a description.
        Dim info = FormattedTooltipUtils.GenerateFormattedTooltip(FormattedTooltipUtils.ResourceImageType.Property, "C", "P", String.Empty)
        Assert.EndsWith("<b>Property: </b>P", info.ToolTipTextFormatted)
    End Sub

    <Fact>
    Public Sub InformationTooltip_ShowsOnlyDescription()
        Dim info = FormattedTooltipUtils.GenerateFormattedTooltip(FormattedTooltipUtils.ResourceImageType.Information, "C", "P", "Short text")
        ' The Information type leaves out the Class and Property lines, so the description comes
        ' straight after the image tag's closing "/>".
        Assert.EndsWith("/>Short text", info.ToolTipTextFormatted)
        Assert.DoesNotContain("Class", info.ToolTipTextFormatted)
    End Sub

    <Fact>
    Public Sub ScheduleData_HasOwnersAndTwoHundredOrderedAppointments()
        Dim ds = WinScheduleDataCreationUtils.ScheduleData
        ' Two reads return the same instance, so the set is built once and every caller shares it.
        Assert.Same(ds, WinScheduleDataCreationUtils.ScheduleData)
        Assert.Equal(26, ds.Tables("Owners").Rows.Count)
        Dim appts = ds.Tables("Appointments")
        Assert.Equal(200, appts.Rows.Count)
        ' Subjects are numbered from 0, so the last of the 200 rows, index 199, reads "Appointment
        ' 199".
        Assert.Equal("Appointment 199", appts.Rows(199)("Subject"))
        For Each row As DataRow In appts.Rows
            Assert.True(CDate(row("EndDateTime")) > CDate(row("StartDateTime")))
            Assert.Contains(CStr(row("OwnerKey")), WinScheduleDataCreationUtils.Owners)
        Next
        ' The rows are expected as Unchanged, so their changes have been accepted after they were
        ' added.
        Assert.Equal(DataRowState.Unchanged, appts.Rows(0).RowState)
    End Sub

    <Fact>
    Public Sub CreateHolidays_AddsNamedHolidaysThisYear()
        Dim info As New UltraCalendarInfo()
        WinScheduleDataCreationUtils.CreateHolidays(info, 5)
        Assert.Equal(5, info.Holidays.Count)
        Assert.Equal("Holiday 4", info.Holidays(4).Name)
        ' Holiday 0 must start in the current year, from January 1 up to January 1 of the next
        ' year.
        Assert.InRange(info.Holidays(0).StartDate, New DateTime(Now.Year, 1, 1), New DateTime(Now.Year + 1, 1, 1))
    End Sub

End Class
