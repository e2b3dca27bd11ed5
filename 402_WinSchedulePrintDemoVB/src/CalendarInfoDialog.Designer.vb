Partial Class CalendarInfoDialog
    Inherits System.Windows.Forms.Form

#Region "Dispose"
    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "InitializeComponent"

    '''<summary>
    '''  Component Designer generated code. Do not modify.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalendarInfoDialog))
        Dim UltraTab1 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim OptionSet1 As New Infragistics.Win.UltraWinToolbars.OptionSet("CalendarView")
        Dim OptionSet2 As New Infragistics.Win.UltraWinToolbars.OptionSet("DayViewTimeSlotInterval")
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard")
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("GoToToday")
        Dim StateButtonTool1 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarSingleDay", "CalendarView")
        Dim StateButtonTool2 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWorkWeek", "CalendarView")
        Dim StateButtonTool3 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWeek", "CalendarView")
        Dim StateButtonTool4 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarMonth", "CalendarView")
        Dim UltraToolbar2 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar")
        Dim PopupMenuTool1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile")
        Dim PopupMenuTool2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView")
        Dim PopupMenuTool3 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions")
        Dim StateButtonTool5 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarSingleDay", "CalendarView")
        Dim StateButtonTool6 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWorkWeek", "CalendarView")
        Dim StateButtonTool7 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWeek", "CalendarView")
        Dim StateButtonTool8 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarMonth", "CalendarView")
        Dim PopupMenuTool4 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile")
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCalendarData")
        Dim PopupMenuTool5 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuExport")
        Dim PopupMenuTool6 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuPageSetup")
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("CalendarPrintPreview")
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("CalendarPrint")
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCalendarData")
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCalendarData")
        Dim PopupMenuTool7 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView")
        Dim StateButtonTool9 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarSingleDay", "CalendarView")
        Dim StateButtonTool10 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWorkWeek", "CalendarView")
        Dim StateButtonTool11 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarWeek", "CalendarView")
        Dim StateButtonTool12 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("CalendarMonth", "CalendarView")
        Dim StateButtonTool13 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionMergeOwnerData", "")
        Dim StateButtonTool14 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewShowWeekNumbers", "")
        Dim PopupMenuTool8 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions")
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAppointment")
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAllDayEvent")
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddNote")
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAppointment")
        Dim PopupMenuTool9 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuPageSetup")
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupDailyStyle")
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupWeeklyStyle")
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupMonthlyStyle")
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupYearlyStyle")
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupTriFoldStyle")
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupCalendarDetailsStyle")
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupMemoStyle")
        Dim ButtonTool18 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupDefinePrintStyles")
        Dim ButtonTool19 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupDailyStyle")
        Dim ButtonTool20 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupWeeklyStyle")
        Dim ButtonTool21 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupMonthlyStyle")
        Dim ButtonTool22 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupYearlyStyle")
        Dim ButtonTool23 As New Infragistics.Win.UltraWinToolbars.ButtonTool("CalendarPrintPreview")
        Dim ButtonTool24 As New Infragistics.Win.UltraWinToolbars.ButtonTool("CalendarPrint")
        Dim ButtonTool25 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAllDayEvent")
        Dim PopupMenuTool10 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuDayView")
        Dim ButtonTool26 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAppointment")
        Dim ButtonTool27 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddAllDayEvent")
        Dim StateButtonTool15 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot60Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool16 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot30Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool17 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot20Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool18 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot15Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool19 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot12Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool20 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot10Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool21 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot6Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool22 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot5Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool23 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot4Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool24 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot3Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool25 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot2Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool26 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot1Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool27 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot60Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool28 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot30Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool29 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot20Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool30 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot15Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool31 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot12Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool32 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot10Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool33 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot6Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool34 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot5Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool35 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot4Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool36 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot3Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool37 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot2Minutes", "DayViewTimeSlotInterval")
        Dim StateButtonTool38 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionTimeSlot1Minutes", "DayViewTimeSlotInterval")
        Dim ButtonTool28 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ActionAddNote")
        Dim ButtonTool29 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupTriFoldStyle")
        Dim StateButtonTool39 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ActionMergeOwnerData", "")
        Dim ButtonTool30 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupCalendarDetailsStyle")
        Dim ButtonTool31 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupMemoStyle")
        Dim ButtonTool32 As New Infragistics.Win.UltraWinToolbars.ButtonTool("GoToToday")
        Dim ButtonTool33 As New Infragistics.Win.UltraWinToolbars.ButtonTool("PageSetupDefinePrintStyles")
        Dim ButtonTool34 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCalendarDataToICalendar")
        Dim PopupMenuTool11 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuExport")
        Dim ButtonTool35 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCalendarData")
        Dim ButtonTool36 As New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCalendarDataToICalendar")
        Dim StateButtonTool40 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewShowWeekNumbers", "")
        Me.tabPageDayView = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.tabPageWeekView = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView
        Me.tabPageMonthViewSingle = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.sfdCalendar = New System.Windows.Forms.SaveFileDialog
        Me.sfdICalendarInfo = New System.Windows.Forms.SaveFileDialog
        Me.ultraSchedulePrintDocument1 = New Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument(Me.components)
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.pnlMainCalendarArea = New System.Windows.Forms.Panel
        Me.pnlCalendarContents = New System.Windows.Forms.Panel
        Me.tabCalendarControls = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabPageSharedCalendar = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.splitterCalendarContentsRight = New System.Windows.Forms.Splitter
        Me.pnlCalendarContentsRight = New System.Windows.Forms.Panel
        Me.pnlBelowMonthViewMulti = New System.Windows.Forms.Panel
        Me.treListWorkDays = New Infragistics.Win.UltraWinTree.UltraTree
        Me.lblWorkDays = New Infragistics.Win.Misc.UltraLabel
        Me.splitterMonthViewMulti = New System.Windows.Forms.Splitter
        Me.lblMainCalendarAreaHeader = New Infragistics.Win.Misc.UltraLabel
        Me.ofdCalendar = New System.Windows.Forms.OpenFileDialog
        Me.printDialog1 = New System.Windows.Forms.PrintDialog
        Me.tbMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainDialog_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainDialog_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainDialog_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainDialog_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.tabPageDayView.SuspendLayout()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageWeekView.SuspendLayout()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageMonthViewSingle.SuspendLayout()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMainCalendarArea.SuspendLayout()
        Me.pnlCalendarContents.SuspendLayout()
        CType(Me.tabCalendarControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCalendarControls.SuspendLayout()
        Me.pnlCalendarContentsRight.SuspendLayout()
        Me.pnlBelowMonthViewMulti.SuspendLayout()
        CType(Me.treListWorkDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPageDayView
        '
        Me.tabPageDayView.Controls.Add(Me.ultraDayView1)
        resources.ApplyResources(Me.tabPageDayView, "tabPageDayView")
        Me.tabPageDayView.Name = "tabPageDayView"
        '
        'ultraDayView1
        '
        Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraDayView1.CalendarLook = Me.ultraCalendarLook1
        Me.tbMain.SetContextMenuUltra(Me.ultraDayView1, "MenuDayView")
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'ultraCalendarLook1
        '
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Me.ultraCalendarLook1.OwnerHeaderAppearance = Appearance1
        Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003
        '
        'tabPageWeekView
        '
        Me.tabPageWeekView.Controls.Add(Me.ultraWeekView1)
        resources.ApplyResources(Me.tabPageWeekView, "tabPageWeekView")
        Me.tabPageWeekView.Name = "tabPageWeekView"
        '
        'ultraWeekView1
        '
        Me.ultraWeekView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraWeekView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraWeekView1, "ultraWeekView1")
        Me.ultraWeekView1.Name = "ultraWeekView1"
        Me.ultraWeekView1.OwnerNavigationStyle = Infragistics.Win.UltraWinSchedule.OwnerNavigationStyle.TwoLine
        '
        'tabPageMonthViewSingle
        '
        Me.tabPageMonthViewSingle.Controls.Add(Me.ultraMonthViewSingle1)
        resources.ApplyResources(Me.tabPageMonthViewSingle, "tabPageMonthViewSingle")
        Me.tabPageMonthViewSingle.Name = "tabPageMonthViewSingle"
        '
        'ultraMonthViewSingle1
        '
        Me.ultraMonthViewSingle1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewSingle1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewSingle1, "ultraMonthViewSingle1")
        Me.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1"
        Me.ultraMonthViewSingle1.OwnerNavigationStyle = Infragistics.Win.UltraWinSchedule.OwnerNavigationStyle.TwoLine
        '
        'sfdCalendar
        '
        Me.sfdCalendar.DefaultExt = "uws"
        Me.sfdCalendar.FileName = "WinScheduleData.uws"
        resources.ApplyResources(Me.sfdCalendar, "sfdCalendar")
        '
        'sfdICalendarInfo
        '
        Me.sfdICalendarInfo.DefaultExt = "ics"
        Me.sfdICalendarInfo.FileName = "WinScheduleData.ics"
        resources.ApplyResources(Me.sfdICalendarInfo, "sfdICalendarInfo")
        '
        'ultraSchedulePrintDocument1
        '
        Me.ultraSchedulePrintDocument1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraSchedulePrintDocument1.CalendarLook = Me.ultraCalendarLook1
        Me.ultraSchedulePrintDocument1.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.CalendarDetails
        Me.ultraSchedulePrintDocument1.TemplateDayView = Me.ultraDayView1
        Me.ultraSchedulePrintDocument1.TemplateMonthViewMulti = Me.ultraMonthViewMulti1
        Me.ultraSchedulePrintDocument1.TemplateMonthViewSingle = Me.ultraMonthViewSingle1
        Me.ultraSchedulePrintDocument1.TemplateWeekView = Me.ultraWeekView1
        Me.ultraSchedulePrintDocument1.TriFoldLayoutStyle = Infragistics.Win.UltraWinSchedule.TriFoldLayoutStyle.ThreeDayViewWeekViewMonthView
        Me.ultraSchedulePrintDocument1.TriFoldStyleCenter = Infragistics.Win.UltraWinSchedule.TriFoldSectionStyle.WeekView
        '
        'ultraMonthViewMulti1
        '
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewMulti1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        Me.ultraMonthViewMulti1.ResizeMode = Infragistics.Win.UltraWinSchedule.ResizeMode.Height
        '
        'pnlMainCalendarArea
        '
        Me.pnlMainCalendarArea.Controls.Add(Me.pnlCalendarContents)
        Me.pnlMainCalendarArea.Controls.Add(Me.lblMainCalendarAreaHeader)
        resources.ApplyResources(Me.pnlMainCalendarArea, "pnlMainCalendarArea")
        Me.pnlMainCalendarArea.Name = "pnlMainCalendarArea"
        '
        'pnlCalendarContents
        '
        Me.pnlCalendarContents.Controls.Add(Me.tabCalendarControls)
        Me.pnlCalendarContents.Controls.Add(Me.splitterCalendarContentsRight)
        Me.pnlCalendarContents.Controls.Add(Me.pnlCalendarContentsRight)
        resources.ApplyResources(Me.pnlCalendarContents, "pnlCalendarContents")
        Me.pnlCalendarContents.Name = "pnlCalendarContents"
        '
        'tabCalendarControls
        '
        Me.tabCalendarControls.Controls.Add(Me.tabPageSharedCalendar)
        Me.tabCalendarControls.Controls.Add(Me.tabPageDayView)
        Me.tabCalendarControls.Controls.Add(Me.tabPageWeekView)
        Me.tabCalendarControls.Controls.Add(Me.tabPageMonthViewSingle)
        resources.ApplyResources(Me.tabCalendarControls, "tabCalendarControls")
        Me.tabCalendarControls.Name = "tabCalendarControls"
        Me.tabCalendarControls.SharedControlsPage = Me.tabPageSharedCalendar
        Me.tabCalendarControls.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        UltraTab1.Key = "DayView"
        UltraTab1.TabPage = Me.tabPageDayView
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "WeekView"
        UltraTab2.TabPage = Me.tabPageWeekView
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "MonthViewSingle"
        UltraTab3.TabPage = Me.tabPageMonthViewSingle
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        Me.tabCalendarControls.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tabCalendarControls.TabStop = False
        '
        'tabPageSharedCalendar
        '
        resources.ApplyResources(Me.tabPageSharedCalendar, "tabPageSharedCalendar")
        Me.tabPageSharedCalendar.Name = "tabPageSharedCalendar"
        '
        'splitterCalendarContentsRight
        '
        resources.ApplyResources(Me.splitterCalendarContentsRight, "splitterCalendarContentsRight")
        Me.splitterCalendarContentsRight.Name = "splitterCalendarContentsRight"
        Me.splitterCalendarContentsRight.TabStop = False
        '
        'pnlCalendarContentsRight
        '
        Me.pnlCalendarContentsRight.Controls.Add(Me.pnlBelowMonthViewMulti)
        Me.pnlCalendarContentsRight.Controls.Add(Me.splitterMonthViewMulti)
        Me.pnlCalendarContentsRight.Controls.Add(Me.ultraMonthViewMulti1)
        resources.ApplyResources(Me.pnlCalendarContentsRight, "pnlCalendarContentsRight")
        Me.pnlCalendarContentsRight.Name = "pnlCalendarContentsRight"
        '
        'pnlBelowMonthViewMulti
        '
        Me.pnlBelowMonthViewMulti.Controls.Add(Me.treListWorkDays)
        Me.pnlBelowMonthViewMulti.Controls.Add(Me.lblWorkDays)
        resources.ApplyResources(Me.pnlBelowMonthViewMulti, "pnlBelowMonthViewMulti")
        Me.pnlBelowMonthViewMulti.Name = "pnlBelowMonthViewMulti"
        '
        'treListWorkDays
        '
        resources.ApplyResources(Me.treListWorkDays, "treListWorkDays")
        Me.treListWorkDays.Name = "treListWorkDays"
        '
        'lblWorkDays
        '
        resources.ApplyResources(Me.lblWorkDays, "lblWorkDays")
        Me.lblWorkDays.Name = "lblWorkDays"
        '
        'splitterMonthViewMulti
        '
        resources.ApplyResources(Me.splitterMonthViewMulti, "splitterMonthViewMulti")
        Me.splitterMonthViewMulti.Name = "splitterMonthViewMulti"
        Me.splitterMonthViewMulti.TabStop = False
        '
        'lblMainCalendarAreaHeader
        '
        resources.ApplyResources(Me.lblMainCalendarAreaHeader, "lblMainCalendarAreaHeader")
        Me.lblMainCalendarAreaHeader.Name = "lblMainCalendarAreaHeader"
        '
        'ofdCalendar
        '
        Me.ofdCalendar.DefaultExt = "uws"
        Me.ofdCalendar.FileName = "WinScheduleData.uws"
        resources.ApplyResources(Me.ofdCalendar, "ofdCalendar")
        '
        'printDialog1
        '
        Me.printDialog1.Document = Me.ultraSchedulePrintDocument1
        '
        'tbMain
        '
        Me.tbMain.DesignerFlags = 1
        Me.tbMain.DockWithinContainer = Me
        Me.tbMain.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        Me.tbMain.OptionSets.Add(OptionSet1)
        Me.tbMain.OptionSets.Add(OptionSet2)
        Me.tbMain.ShowFullMenusDelay = 500
        Me.tbMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        StateButtonTool1.Checked = True
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool2.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool3.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool4.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4})
        resources.ApplyResources(UltraToolbar1, "UltraToolbar1")
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3})
        resources.ApplyResources(UltraToolbar2, "UltraToolbar2")
        Me.tbMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        StateButtonTool5.Checked = True
        StateButtonTool5.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool5.OptionSetKey = "CalendarView"
        resources.ApplyResources(StateButtonTool5.SharedPropsInternal, "StateButtonTool5.SharedPropsInternal")
        StateButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool5.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool6.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool6.OptionSetKey = "CalendarView"
        resources.ApplyResources(StateButtonTool6.SharedPropsInternal, "StateButtonTool6.SharedPropsInternal")
        StateButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool6.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool7.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool7.OptionSetKey = "CalendarView"
        resources.ApplyResources(StateButtonTool7.SharedPropsInternal, "StateButtonTool7.SharedPropsInternal")
        StateButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool7.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool8.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool8.OptionSetKey = "CalendarView"
        resources.ApplyResources(StateButtonTool8.SharedPropsInternal, "StateButtonTool8.SharedPropsInternal")
        StateButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool8.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool4.SharedPropsInternal, "PopupMenuTool4.SharedPropsInternal")
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, PopupMenuTool5, PopupMenuTool6, ButtonTool6, ButtonTool7})
        PopupMenuTool4.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool8.SharedPropsInternal, "ButtonTool5.SharedPropsInternal")
        ButtonTool8.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool9.SharedPropsInternal, "ButtonTool6.SharedPropsInternal")
        ButtonTool9.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool7.SharedPropsInternal, "PopupMenuTool7.SharedPropsInternal")
        StateButtonTool9.Checked = True
        StateButtonTool9.InstanceProps.IsFirstInGroup = True
        StateButtonTool9.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool10.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool11.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool12.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool13.Checked = True
        StateButtonTool13.InstanceProps.IsFirstInGroup = True
        StateButtonTool13.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool14.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool9, StateButtonTool10, StateButtonTool11, StateButtonTool12, StateButtonTool13, StateButtonTool14})
        PopupMenuTool7.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool8.SharedPropsInternal, "PopupMenuTool8.SharedPropsInternal")
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool5})
        PopupMenuTool8.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool10.SharedPropsInternal, "ButtonTool10.SharedPropsInternal")
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        ButtonTool10.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool9.SharedPropsInternal, "PopupMenuTool9.SharedPropsInternal")
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
        PopupMenuTool9.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool19.SharedPropsInternal, "ButtonTool19.SharedPropsInternal")
        ButtonTool19.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool20.SharedPropsInternal, "ButtonTool20.SharedPropsInternal")
        ButtonTool20.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool21.SharedPropsInternal, "ButtonTool21.SharedPropsInternal")
        ButtonTool21.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool22.SharedPropsInternal, "ButtonTool22.SharedPropsInternal")
        ButtonTool22.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool23.SharedPropsInternal, "ButtonTool23.SharedPropsInternal")
        ButtonTool23.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool24.SharedPropsInternal, "ButtonTool24.SharedPropsInternal")
        ButtonTool24.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        ButtonTool24.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool25.SharedPropsInternal, "ButtonTool25.SharedPropsInternal")
        ButtonTool25.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool10.SharedPropsInternal, "PopupMenuTool10.SharedPropsInternal")
        StateButtonTool15.InstanceProps.IsFirstInGroup = True
        StateButtonTool15.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool16.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool17.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool18.Checked = True
        StateButtonTool18.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool19.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool20.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool21.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool22.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool23.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool24.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool25.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool26.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26, ButtonTool27, StateButtonTool15, StateButtonTool16, StateButtonTool17, StateButtonTool18, StateButtonTool19, StateButtonTool20, StateButtonTool21, StateButtonTool22, StateButtonTool23, StateButtonTool24, StateButtonTool25, StateButtonTool26})
        PopupMenuTool10.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool27.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool27.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool27.SharedPropsInternal, "StateButtonTool27.SharedPropsInternal")
        StateButtonTool27.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool28.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool28.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool28.SharedPropsInternal, "StateButtonTool28.SharedPropsInternal")
        StateButtonTool28.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool29.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool29.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool29.SharedPropsInternal, "StateButtonTool29.SharedPropsInternal")
        StateButtonTool29.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool30.Checked = True
        StateButtonTool30.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool30.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool30.SharedPropsInternal, "StateButtonTool30.SharedPropsInternal")
        StateButtonTool30.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool31.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool31.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool31.SharedPropsInternal, "StateButtonTool31.SharedPropsInternal")
        StateButtonTool31.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool32.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool32.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool32.SharedPropsInternal, "StateButtonTool32.SharedPropsInternal")
        StateButtonTool32.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool33.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool33.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool33.SharedPropsInternal, "StateButtonTool33.SharedPropsInternal")
        StateButtonTool33.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool34.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool34.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool34.SharedPropsInternal, "StateButtonTool34.SharedPropsInternal")
        StateButtonTool34.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool35.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool35.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool35.SharedPropsInternal, "StateButtonTool35.SharedPropsInternal")
        StateButtonTool35.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool36.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool36.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool36.SharedPropsInternal, "StateButtonTool36.SharedPropsInternal")
        StateButtonTool36.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool37.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool37.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool37.SharedPropsInternal, "StateButtonTool37.SharedPropsInternal")
        StateButtonTool37.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool38.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool38.OptionSetKey = "DayViewTimeSlotInterval"
        resources.ApplyResources(StateButtonTool38.SharedPropsInternal, "StateButtonTool38.SharedPropsInternal")
        StateButtonTool38.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool28.SharedPropsInternal, "ButtonTool28.SharedPropsInternal")
        ButtonTool28.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool29.SharedPropsInternal, "ButtonTool29.SharedPropsInternal")
        ButtonTool29.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool39.Checked = True
        StateButtonTool39.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        resources.ApplyResources(StateButtonTool39.SharedPropsInternal, "StateButtonTool39.SharedPropsInternal")
        StateButtonTool39.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool30.SharedPropsInternal, "ButtonTool30.SharedPropsInternal")
        ButtonTool30.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool31.SharedPropsInternal, "ButtonTool31.SharedPropsInternal")
        ButtonTool31.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool32.SharedPropsInternal, "ButtonTool32.SharedPropsInternal")
        ButtonTool32.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool32.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool33.SharedPropsInternal, "ButtonTool33.SharedPropsInternal")
        ButtonTool33.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool34.SharedPropsInternal, "ButtonTool34.SharedPropsInternal")
        ButtonTool34.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool11.SharedPropsInternal, "PopupMenuTool11.SharedPropsInternal")
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool35, ButtonTool36})
        PopupMenuTool11.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool40.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        resources.ApplyResources(StateButtonTool40.SharedPropsInternal, "StateButtonTool40.SharedPropsInternal")
        StateButtonTool40.ForceApplyResources = "SharedPropsInternal"
        Me.tbMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, PopupMenuTool4, ButtonTool8, ButtonTool9, PopupMenuTool7, PopupMenuTool8, ButtonTool10, PopupMenuTool9, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, PopupMenuTool10, StateButtonTool27, StateButtonTool28, StateButtonTool29, StateButtonTool30, StateButtonTool31, StateButtonTool32, StateButtonTool33, StateButtonTool34, StateButtonTool35, StateButtonTool36, StateButtonTool37, StateButtonTool38, ButtonTool28, ButtonTool29, StateButtonTool39, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, PopupMenuTool11, StateButtonTool40})
        '
        '_MainDialog_Toolbars_Dock_Area_Top
        '
        Me._MainDialog_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainDialog_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Top, "_MainDialog_Toolbars_Dock_Area_Top")
        Me._MainDialog_Toolbars_Dock_Area_Top.Name = "_MainDialog_Toolbars_Dock_Area_Top"
        Me._MainDialog_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Bottom
        '
        Me._MainDialog_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainDialog_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Bottom, "_MainDialog_Toolbars_Dock_Area_Bottom")
        Me._MainDialog_Toolbars_Dock_Area_Bottom.Name = "_MainDialog_Toolbars_Dock_Area_Bottom"
        Me._MainDialog_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Left
        '
        Me._MainDialog_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainDialog_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Left, "_MainDialog_Toolbars_Dock_Area_Left")
        Me._MainDialog_Toolbars_Dock_Area_Left.Name = "_MainDialog_Toolbars_Dock_Area_Left"
        Me._MainDialog_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Right
        '
        Me._MainDialog_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainDialog_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Right, "_MainDialog_Toolbars_Dock_Area_Right")
        Me._MainDialog_Toolbars_Dock_Area_Right.Name = "_MainDialog_Toolbars_Dock_Area_Right"
        Me._MainDialog_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbMain
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.ultraSchedulePrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'CalendarInfoDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlMainCalendarArea)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Top)
        Me.Name = "CalendarInfoDialog"
        Me.tabPageDayView.ResumeLayout(False)
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageWeekView.ResumeLayout(False)
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageMonthViewSingle.ResumeLayout(False)
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMainCalendarArea.ResumeLayout(False)
        Me.pnlCalendarContents.ResumeLayout(False)
        CType(Me.tabCalendarControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCalendarControls.ResumeLayout(False)
        Me.pnlCalendarContentsRight.ResumeLayout(False)
        Me.pnlBelowMonthViewMulti.ResumeLayout(False)
        CType(Me.treListWorkDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents sfdCalendar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sfdICalendarInfo As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ultraSchedulePrintDocument1 As Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument
    Friend WithEvents pnlMainCalendarArea As System.Windows.Forms.Panel
    Friend WithEvents pnlCalendarContents As System.Windows.Forms.Panel
    Friend WithEvents tabCalendarControls As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabPageSharedCalendar As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageDayView As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents tabPageWeekView As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents tabPageMonthViewSingle As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents splitterCalendarContentsRight As System.Windows.Forms.Splitter
    Friend WithEvents pnlCalendarContentsRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBelowMonthViewMulti As System.Windows.Forms.Panel
    Friend WithEvents treListWorkDays As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents lblWorkDays As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents splitterMonthViewMulti As System.Windows.Forms.Splitter
    Friend WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents lblMainCalendarAreaHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ofdCalendar As System.Windows.Forms.OpenFileDialog
    Friend WithEvents printDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents tbMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class 'CalendarInfoDialog
