Partial Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    '''Required designer variable.
    ''' </summary>
	Private components As System.ComponentModel.IContainer

#Region "Disposing Method"

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Remove all event handlers
            Me.HookEvents(False)

            ' Dispose components
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

#End Region ' Disposing Method

    ''' <summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim dateInterval1 As Infragistics.Win.UltraWinSchedule.DateInterval = New Infragistics.Win.UltraWinSchedule.DateInterval()
        Dim timeInterval1 As Infragistics.Win.UltraWinSchedule.TimeInterval = New Infragistics.Win.UltraWinSchedule.TimeInterval()
        Me.mnuWeek = New System.Windows.Forms.MenuItem()
        Me.mnuViewStyle_VisualStudio2005 = New System.Windows.Forms.MenuItem()
        Me.mnuDay = New System.Windows.Forms.MenuItem()
        Me.mnuMonth = New System.Windows.Forms.MenuItem()
        Me.mnuViewStyle_Main = New System.Windows.Forms.MenuItem()
        Me.mnuViewStyle_Standard = New System.Windows.Forms.MenuItem()
        Me.mnuViewStyle_Office2003 = New System.Windows.Forms.MenuItem()
        Me.tmrCurrentTime = New System.Windows.Forms.Timer(Me.components)
        Me.sbPanelCurrentDate = New System.Windows.Forms.StatusBarPanel()
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.ultraTimelineView1 = New Infragistics.Win.UltraWinSchedule.UltraTimelineView()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.splitterMain = New System.Windows.Forms.Splitter()
        Me.splitterTop = New System.Windows.Forms.Splitter()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.cmdOptions = New System.Windows.Forms.Button()
        Me.fraLogicalDayDuration = New System.Windows.Forms.GroupBox()
        Me.cboLogicalDayDuration_Minutes = New System.Windows.Forms.ComboBox()
        Me.cboLogicalDayDuration_Hours = New System.Windows.Forms.ComboBox()
        Me.lblLogicalDayDuration_Minutes = New System.Windows.Forms.Label()
        Me.lblLogicalDayDuration_Hours = New System.Windows.Forms.Label()
        Me.fraLogicalDayOffset = New System.Windows.Forms.GroupBox()
        Me.cboLogicalDayOffset_Minutes = New System.Windows.Forms.ComboBox()
        Me.cboLogicalDayOffset_Hours = New System.Windows.Forms.ComboBox()
        Me.lblLogicalDayOffset_Minutes = New System.Windows.Forms.Label()
        Me.lblLogicalDayOffset_Hours = New System.Windows.Forms.Label()
        Me.splitterHorz = New System.Windows.Forms.Splitter()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuTimeline = New System.Windows.Forms.MenuItem()
        Me.sbPanelLogicalDay = New System.Windows.Forms.StatusBarPanel()
        Me.statusBar1 = New System.Windows.Forms.StatusBar()
        CType(Me.sbPanelCurrentDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.ultraTimelineView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.fraLogicalDayDuration.SuspendLayout()
        Me.fraLogicalDayOffset.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbPanelLogicalDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuWeek
        '
        Me.mnuWeek.Index = 2
        resources.ApplyResources(Me.mnuWeek, "mnuWeek")
        '
        'mnuViewStyle_VisualStudio2005
        '
        Me.mnuViewStyle_VisualStudio2005.Index = 2
        resources.ApplyResources(Me.mnuViewStyle_VisualStudio2005, "mnuViewStyle_VisualStudio2005")
        '
        'mnuDay
        '
        Me.mnuDay.Index = 1
        resources.ApplyResources(Me.mnuDay, "mnuDay")
        '
        'mnuMonth
        '
        Me.mnuMonth.Index = 3
        resources.ApplyResources(Me.mnuMonth, "mnuMonth")
        '
        'mnuViewStyle_Main
        '
        Me.mnuViewStyle_Main.Index = 0
        Me.mnuViewStyle_Main.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewStyle_Standard, Me.mnuViewStyle_Office2003, Me.mnuViewStyle_VisualStudio2005})
        resources.ApplyResources(Me.mnuViewStyle_Main, "mnuViewStyle_Main")
        '
        'mnuViewStyle_Standard
        '
        Me.mnuViewStyle_Standard.Index = 0
        resources.ApplyResources(Me.mnuViewStyle_Standard, "mnuViewStyle_Standard")
        '
        'mnuViewStyle_Office2003
        '
        Me.mnuViewStyle_Office2003.Index = 1
        resources.ApplyResources(Me.mnuViewStyle_Office2003, "mnuViewStyle_Office2003")
        '
        'tmrCurrentTime
        '
        Me.tmrCurrentTime.Interval = 1000
        '
        'sbPanelCurrentDate
        '
        resources.ApplyResources(Me.sbPanelCurrentDate, "sbPanelCurrentDate")
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.ultraTimelineView1)
        Me.pnlMain.Controls.Add(Me.ultraMonthViewSingle1)
        Me.pnlMain.Controls.Add(Me.ultraWeekView1)
        Me.pnlMain.Controls.Add(Me.ultraDayView1)
        resources.ApplyResources(Me.pnlMain, "pnlMain")
        Me.pnlMain.Name = "pnlMain"
        '
        'ultraTimelineView1
        '
        Me.ultraTimelineView1.AdditionalIntervals.Add(dateInterval1)
        Me.ultraTimelineView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraTimelineView1.CalendarLook = Me.ultraCalendarLook1
        Me.ultraTimelineView1.ColumnWidth = 0
        resources.ApplyResources(Me.ultraTimelineView1, "ultraTimelineView1")
        Me.ultraTimelineView1.Name = "ultraTimelineView1"
        Me.ultraTimelineView1.PrimaryInterval = timeInterval1
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'ultraMonthViewSingle1
        '
        Me.ultraMonthViewSingle1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewSingle1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewSingle1, "ultraMonthViewSingle1")
        Me.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1"
        '
        'ultraWeekView1
        '
        Me.ultraWeekView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraWeekView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraWeekView1, "ultraWeekView1")
        Me.ultraWeekView1.Name = "ultraWeekView1"
        '
        'ultraDayView1
        '
        Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraDayView1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'splitterMain
        '
        resources.ApplyResources(Me.splitterMain, "splitterMain")
        Me.splitterMain.Name = "splitterMain"
        Me.splitterMain.TabStop = False
        '
        'splitterTop
        '
        resources.ApplyResources(Me.splitterTop, "splitterTop")
        Me.splitterTop.Name = "splitterTop"
        Me.splitterTop.TabStop = False
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.Controls.Add(Me.cmdOptions)
        Me.panel1.Controls.Add(Me.fraLogicalDayDuration)
        Me.panel1.Controls.Add(Me.fraLogicalDayOffset)
        Me.panel1.Controls.Add(Me.splitterHorz)
        Me.panel1.Controls.Add(Me.panel2)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'cmdOptions
        '
        Me.cmdOptions.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.cmdOptions, "cmdOptions")
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.UseVisualStyleBackColor = False
        '
        'fraLogicalDayDuration
        '
        Me.fraLogicalDayDuration.Controls.Add(Me.cboLogicalDayDuration_Minutes)
        Me.fraLogicalDayDuration.Controls.Add(Me.cboLogicalDayDuration_Hours)
        Me.fraLogicalDayDuration.Controls.Add(Me.lblLogicalDayDuration_Minutes)
        Me.fraLogicalDayDuration.Controls.Add(Me.lblLogicalDayDuration_Hours)
        resources.ApplyResources(Me.fraLogicalDayDuration, "fraLogicalDayDuration")
        Me.fraLogicalDayDuration.Name = "fraLogicalDayDuration"
        Me.fraLogicalDayDuration.TabStop = False
        '
        'cboLogicalDayDuration_Minutes
        '
        resources.ApplyResources(Me.cboLogicalDayDuration_Minutes, "cboLogicalDayDuration_Minutes")
        Me.cboLogicalDayDuration_Minutes.Name = "cboLogicalDayDuration_Minutes"
        '
        'cboLogicalDayDuration_Hours
        '
        resources.ApplyResources(Me.cboLogicalDayDuration_Hours, "cboLogicalDayDuration_Hours")
        Me.cboLogicalDayDuration_Hours.Name = "cboLogicalDayDuration_Hours"
        '
        'lblLogicalDayDuration_Minutes
        '
        resources.ApplyResources(Me.lblLogicalDayDuration_Minutes, "lblLogicalDayDuration_Minutes")
        Me.lblLogicalDayDuration_Minutes.Name = "lblLogicalDayDuration_Minutes"
        '
        'lblLogicalDayDuration_Hours
        '
        resources.ApplyResources(Me.lblLogicalDayDuration_Hours, "lblLogicalDayDuration_Hours")
        Me.lblLogicalDayDuration_Hours.Name = "lblLogicalDayDuration_Hours"
        '
        'fraLogicalDayOffset
        '
        Me.fraLogicalDayOffset.Controls.Add(Me.cboLogicalDayOffset_Minutes)
        Me.fraLogicalDayOffset.Controls.Add(Me.cboLogicalDayOffset_Hours)
        Me.fraLogicalDayOffset.Controls.Add(Me.lblLogicalDayOffset_Minutes)
        Me.fraLogicalDayOffset.Controls.Add(Me.lblLogicalDayOffset_Hours)
        resources.ApplyResources(Me.fraLogicalDayOffset, "fraLogicalDayOffset")
        Me.fraLogicalDayOffset.Name = "fraLogicalDayOffset"
        Me.fraLogicalDayOffset.TabStop = False
        '
        'cboLogicalDayOffset_Minutes
        '
        resources.ApplyResources(Me.cboLogicalDayOffset_Minutes, "cboLogicalDayOffset_Minutes")
        Me.cboLogicalDayOffset_Minutes.Name = "cboLogicalDayOffset_Minutes"
        '
        'cboLogicalDayOffset_Hours
        '
        resources.ApplyResources(Me.cboLogicalDayOffset_Hours, "cboLogicalDayOffset_Hours")
        Me.cboLogicalDayOffset_Hours.Name = "cboLogicalDayOffset_Hours"
        '
        'lblLogicalDayOffset_Minutes
        '
        resources.ApplyResources(Me.lblLogicalDayOffset_Minutes, "lblLogicalDayOffset_Minutes")
        Me.lblLogicalDayOffset_Minutes.Name = "lblLogicalDayOffset_Minutes"
        '
        'lblLogicalDayOffset_Hours
        '
        resources.ApplyResources(Me.lblLogicalDayOffset_Hours, "lblLogicalDayOffset_Hours")
        Me.lblLogicalDayOffset_Hours.Name = "lblLogicalDayOffset_Hours"
        '
        'splitterHorz
        '
        resources.ApplyResources(Me.splitterHorz, "splitterHorz")
        Me.splitterHorz.Name = "splitterHorz"
        Me.splitterHorz.TabStop = False
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.ultraMonthViewMulti1)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'ultraMonthViewMulti1
        '
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewMulti1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        Me.ultraMonthViewMulti1.TabStop = False
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewStyle_Main, Me.mnuDay, Me.mnuWeek, Me.mnuMonth, Me.mnuTimeline})
        '
        'mnuTimeline
        '
        Me.mnuTimeline.Index = 4
        resources.ApplyResources(Me.mnuTimeline, "mnuTimeline")
        '
        'sbPanelLogicalDay
        '
        Me.sbPanelLogicalDay.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        resources.ApplyResources(Me.sbPanelLogicalDay, "sbPanelLogicalDay")
        '
        'statusBar1
        '
        resources.ApplyResources(Me.statusBar1, "statusBar1")
        Me.statusBar1.Name = "statusBar1"
        Me.statusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbPanelCurrentDate, Me.sbPanelLogicalDay})
        Me.statusBar1.ShowPanels = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.splitterMain)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.splitterTop)
        Me.Controls.Add(Me.statusBar1)
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        CType(Me.sbPanelCurrentDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.ultraTimelineView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.fraLogicalDayDuration.ResumeLayout(False)
        Me.fraLogicalDayDuration.PerformLayout()
        Me.fraLogicalDayOffset.ResumeLayout(False)
        Me.fraLogicalDayOffset.PerformLayout()
        Me.panel2.ResumeLayout(False)
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbPanelLogicalDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	#Region "Control Definitions"

    Friend WithEvents mnuWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_VisualStudio2005 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDay As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMonth As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_Main As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_Standard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_Office2003 As System.Windows.Forms.MenuItem
    Friend WithEvents tmrCurrentTime As System.Windows.Forms.Timer
    Friend WithEvents sbPanelCurrentDate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents ultraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents ultraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents splitterMain As System.Windows.Forms.Splitter
    Friend WithEvents splitterTop As System.Windows.Forms.Splitter
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOptions As System.Windows.Forms.Button
    Friend WithEvents fraLogicalDayDuration As System.Windows.Forms.GroupBox
    Friend WithEvents cboLogicalDayDuration_Minutes As System.Windows.Forms.ComboBox
    Friend WithEvents cboLogicalDayDuration_Hours As System.Windows.Forms.ComboBox
    Friend WithEvents lblLogicalDayDuration_Minutes As System.Windows.Forms.Label
    Friend WithEvents lblLogicalDayDuration_Hours As System.Windows.Forms.Label
    Friend WithEvents fraLogicalDayOffset As System.Windows.Forms.GroupBox
    Friend WithEvents cboLogicalDayOffset_Minutes As System.Windows.Forms.ComboBox
    Friend WithEvents cboLogicalDayOffset_Hours As System.Windows.Forms.ComboBox
    Friend WithEvents lblLogicalDayOffset_Minutes As System.Windows.Forms.Label
    Friend WithEvents lblLogicalDayOffset_Hours As System.Windows.Forms.Label
    Friend WithEvents splitterHorz As System.Windows.Forms.Splitter
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents sbPanelLogicalDay As System.Windows.Forms.StatusBarPanel
    Private WithEvents ultraTimelineView1 As Infragistics.Win.UltraWinSchedule.UltraTimelineView
    Friend WithEvents mnuTimeline As System.Windows.Forms.MenuItem
    Friend WithEvents statusBar1 As System.Windows.Forms.StatusBar
    #End Region 'Control Definitions
End Class
