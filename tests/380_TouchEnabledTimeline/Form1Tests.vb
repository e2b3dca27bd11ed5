Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports TouchEnabledTimeLine
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    <Fact>
    Public Sub Load_BindsTheOwnersAndTheirAppointments()
        Dim calendar = form.UltraCalendarInfo1
        Assert.Equal(4, calendar.Appointments.Count)
        Assert.Equal("Call the customer", calendar.Appointments(1).Subject)
        Assert.Equal("Owner 3", calendar.Owners("Owner3").Name)
        Assert.False(calendar.Owners.UnassignedOwner.Visible)
    End Sub

    <Fact>
    Public Sub Load_SetsTheIntervalsAndSizing()
        Dim view = form.UltraTimelineView1
        Assert.Equal("Minutes", view.PrimaryInterval.LabelText)
        Assert.Equal(2, view.AdditionalIntervals.Count)
        Assert.Equal(120, view.ColumnWidth)
        Assert.Equal(TimelineViewColumnSizing.ExpandToFit, view.ColumnSizing)
        Assert.Equal(TimelineViewOwnerSizing.ShrinkToFit, view.OwnerSizing)
        Assert.Equal(ViewStyle.Standard, form.UltraCalendarLook1.ViewStyle)
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        form.btnEnableTouch.PerformClick()
        Assert.False(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
        form.btnEnableTouch.PerformClick()
        Assert.True(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
    End Sub
End Class
