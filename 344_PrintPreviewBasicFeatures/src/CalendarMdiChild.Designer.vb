Imports System.ComponentModel
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class CalendarMdiChild
    Inherits System.Windows.Forms.Form

#Region "Designer Code"

    Private components As System.ComponentModel.IContainer

#Region "Control Declarations"

    Private WithEvents ultraCalendarLook1 As UltraCalendarLook
    Private WithEvents ultraCalendarInfo1 As UltraCalendarInfo
    Private WithEvents ultraMonthViewMulti1 As UltraMonthViewMulti
    Private WithEvents ultraTabControl1 As UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As UltraTabPageControl
    Private WithEvents ultraDayView1 As UltraDayView
    Private WithEvents ultraTabPageControl2 As UltraTabPageControl
    Private WithEvents ultraMonthViewSingle1 As UltraMonthViewSingle
    Private WithEvents ultraTabPageControl3 As UltraTabPageControl
    Private WithEvents ultraWeekView1 As UltraWeekView
    Private WithEvents ultraTabPageControl4 As UltraTabPageControl
    Private WithEvents ultraMonthViewMulti2 As UltraMonthViewMulti
    Private WithEvents ultraSchedulePrintDocument1 As UltraSchedulePrintDocument

#End Region ' Control Declarations

#End Region ' Designer Code

#Region "Base Class Overrides"

    '
    ' Clean up any resources being used.
    '
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

#End Region ' Base Class Overrides

#Region "Windows Form Designer generated code"

    '
    ' Required method for Designer support - do not modify
    ' the contents of this method with the code editor.
    '
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim tab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalendarMdiChild))
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraMonthViewMulti2 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraSchedulePrintDocument1 = New Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument(Me.components)
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.ultraMonthViewMulti2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        ' 
        ' ultraTabPageControl1
        ' 
        Me.ultraTabPageControl1.Controls.Add(Me.ultraDayView1)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        ' 
        ' ultraDayView1
        ' 
        Me.ultraDayView1.AdditionalTimeZoneLabel = "GMT"
        Me.ultraDayView1.AdditionalTimeZoneVisible = True
        Me.ultraDayView1.AutoAppointmentCreate = True
        Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraDayView1.CalendarLook = Me.ultraCalendarLook1
        Me.ultraDayView1.CurrentTimeZoneLabel = "Local"
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.OwnerWithinDate
        Me.ultraDayView1.Name = "ultraDayView1"
        Me.ultraDayView1.PreferredInViewColumnCount = 3
        Me.ultraDayView1.PreferredInViewGroupCount = 3
        ' 
        ' ultraCalendarInfo1
        ' 
        Me.ultraCalendarInfo1.AllowRecurringAppointments = True
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        ' 
        ' ultraCalendarLook1
        ' 
        Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
        ' 
        ' ultraTabPageControl2
        ' 
        Me.ultraTabPageControl2.Controls.Add(Me.ultraMonthViewSingle1)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        ' 
        ' ultraMonthViewSingle1
        ' 
        Me.ultraMonthViewSingle1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewSingle1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewSingle1, "ultraMonthViewSingle1")
        Me.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1"
        ' 
        ' ultraTabPageControl3
        ' 
        Me.ultraTabPageControl3.Controls.Add(Me.ultraWeekView1)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        ' 
        ' ultraWeekView1
        ' 
        Me.ultraWeekView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraWeekView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraWeekView1, "ultraWeekView1")
        Me.ultraWeekView1.Name = "ultraWeekView1"
        ' 
        ' ultraTabPageControl4
        ' 
        Me.ultraTabPageControl4.Controls.Add(Me.ultraMonthViewMulti2)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        ' 
        ' ultraMonthViewMulti2
        ' 
        Me.ultraMonthViewMulti2.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti2.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewMulti2.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewMulti2, "ultraMonthViewMulti2")
        Me.ultraMonthViewMulti2.MonthDimensions = New System.Drawing.Size(2, 3)
        Me.ultraMonthViewMulti2.Name = "ultraMonthViewMulti2"
        Me.ultraMonthViewMulti2.ResizeMode = Infragistics.Win.UltraWinSchedule.ResizeMode.Fixed
        ' 
        ' ultraMonthViewMulti1
        ' 
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewMulti1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(1, 3)
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        Me.ultraMonthViewMulti1.ResizeMode = Infragistics.Win.UltraWinSchedule.ResizeMode.Fixed
        Me.ultraMonthViewMulti1.WeekNumbersVisible = True
        ' 
        ' ultraTabControl1
        ' 
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        tab1.Key = "Day"
        tab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(tab1, "UltraTab1")
        tab1.ForceApplyResources = ""
        tab2.Key = "Month"
        tab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(tab2, "UltraTab2")
        tab2.ForceApplyResources = ""
        tab3.Key = "Week"
        tab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(tab3, "UltraTab3")
        tab3.ForceApplyResources = ""
        tab4.Key = "Year"
        tab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(tab4, "UltraTab4")
        tab4.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tab1, tab2, tab3, tab4})
        ' 
        ' ultraTabSharedControlsPage1
        ' 
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        ' 
        ' ultraSchedulePrintDocument1
        ' 
        Me.ultraSchedulePrintDocument1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraSchedulePrintDocument1.CalendarLook = Me.ultraCalendarLook1
        Me.ultraSchedulePrintDocument1.Footer.TextCenter = "[Page #]"
        Me.ultraSchedulePrintDocument1.TemplateDayView = Me.ultraDayView1
        Me.ultraSchedulePrintDocument1.TemplateMonthViewMulti = Me.ultraMonthViewMulti2
        Me.ultraSchedulePrintDocument1.TemplateMonthViewSingle = Me.ultraMonthViewSingle1
        Me.ultraSchedulePrintDocument1.TemplateWeekView = Me.ultraWeekView1
        ' 
        ' CalendarMdiChild
        ' 
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Controls.Add(Me.ultraMonthViewMulti1)
        Me.Name = "CalendarMdiChild"
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        CType(Me.ultraMonthViewMulti2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub 'InitializeComponent

#End Region ' Windows Form Designer generated code

End Class 'CalendarMdiChild
