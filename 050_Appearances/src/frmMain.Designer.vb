Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents trvHierarchy As System.Windows.Forms.TreeView
    Friend WithEvents spltVert As System.Windows.Forms.Splitter
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents spltHorz As System.Windows.Forms.Splitter
    Private WithEvents UltraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAddAppointment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddHoliday As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddNote As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDayAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAppointmentAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHolidayAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNoteAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWeekHeaderAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDayOfWeekHeaderAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWeekAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDayOfWeekAppearance As System.Windows.Forms.MenuItem
    Friend WithEvents UltraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents mnuDayHeaderAppearance As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuAppointmentAppearance = New System.Windows.Forms.MenuItem
        Me.mnuDayOfWeekAppearance = New System.Windows.Forms.MenuItem
        Me.spltHorz = New System.Windows.Forms.Splitter
        Me.UltraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView
        Me.mnuNoteAppearance = New System.Windows.Forms.MenuItem
        Me.mnuDayOfWeekHeaderAppearance = New System.Windows.Forms.MenuItem
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.trvHierarchy = New System.Windows.Forms.TreeView
        Me.mnuAddHoliday = New System.Windows.Forms.MenuItem
        Me.spltVert = New System.Windows.Forms.Splitter
        Me.mnuWeekHeaderAppearance = New System.Windows.Forms.MenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuAddAppointment = New System.Windows.Forms.MenuItem
        Me.mnuAddNote = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuWeekAppearance = New System.Windows.Forms.MenuItem
        Me.mnuDayAppearance = New System.Windows.Forms.MenuItem
        Me.mnuDayHeaderAppearance = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuHolidayAppearance = New System.Windows.Forms.MenuItem
        Me.UltraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuViewStyle = New System.Windows.Forms.MenuItem
        Me.mnuViewStyle_Standard = New System.Windows.Forms.MenuItem
        Me.mnuViewStyle_Office2003 = New System.Windows.Forms.MenuItem
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuAppointmentAppearance
        '
        Me.mnuAppointmentAppearance.Index = 11
        resources.ApplyResources(Me.mnuAppointmentAppearance, "mnuAppointmentAppearance")
        '
        'mnuDayOfWeekAppearance
        '
        Me.mnuDayOfWeekAppearance.Index = 7
        resources.ApplyResources(Me.mnuDayOfWeekAppearance, "mnuDayOfWeekAppearance")
        '
        'spltHorz
        '
        resources.ApplyResources(Me.spltHorz, "spltHorz")
        Me.spltHorz.Name = "spltHorz"
        Me.spltHorz.TabStop = False
        '
        'UltraWeekView1
        '
        resources.ApplyResources(Me.UltraWeekView1, "UltraWeekView1")
        Me.UltraWeekView1.Name = "UltraWeekView1"
        Me.UltraWeekView1.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.StartAndEndTime
        '
        'mnuNoteAppearance
        '
        Me.mnuNoteAppearance.Index = 13
        resources.ApplyResources(Me.mnuNoteAppearance, "mnuNoteAppearance")
        '
        'mnuDayOfWeekHeaderAppearance
        '
        Me.mnuDayOfWeekHeaderAppearance.Index = 8
        resources.ApplyResources(Me.mnuDayOfWeekHeaderAppearance, "mnuDayOfWeekHeaderAppearance")
        '
        'txtDescription
        '
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        '
        'trvHierarchy
        '
        resources.ApplyResources(Me.trvHierarchy, "trvHierarchy")
        Me.trvHierarchy.Name = "trvHierarchy"
        '
        'mnuAddHoliday
        '
        Me.mnuAddHoliday.Index = 1
        resources.ApplyResources(Me.mnuAddHoliday, "mnuAddHoliday")
        '
        'spltVert
        '
        resources.ApplyResources(Me.spltVert, "spltVert")
        Me.spltVert.Name = "spltVert"
        Me.spltVert.TabStop = False
        '
        'mnuWeekHeaderAppearance
        '
        Me.mnuWeekHeaderAppearance.Index = 9
        resources.ApplyResources(Me.mnuWeekHeaderAppearance, "mnuWeekHeaderAppearance")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddAppointment, Me.mnuAddHoliday, Me.mnuAddNote, Me.MenuItem1, Me.mnuWeekAppearance, Me.mnuDayAppearance, Me.mnuDayHeaderAppearance, Me.mnuDayOfWeekAppearance, Me.mnuDayOfWeekHeaderAppearance, Me.mnuWeekHeaderAppearance, Me.MenuItem2, Me.mnuAppointmentAppearance, Me.mnuHolidayAppearance, Me.mnuNoteAppearance})
        '
        'mnuAddAppointment
        '
        Me.mnuAddAppointment.Index = 0
        resources.ApplyResources(Me.mnuAddAppointment, "mnuAddAppointment")
        '
        'mnuAddNote
        '
        Me.mnuAddNote.Index = 2
        resources.ApplyResources(Me.mnuAddNote, "mnuAddNote")
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        '
        'mnuWeekAppearance
        '
        Me.mnuWeekAppearance.Index = 4
        resources.ApplyResources(Me.mnuWeekAppearance, "mnuWeekAppearance")
        '
        'mnuDayAppearance
        '
        Me.mnuDayAppearance.Index = 5
        resources.ApplyResources(Me.mnuDayAppearance, "mnuDayAppearance")
        '
        'mnuDayHeaderAppearance
        '
        Me.mnuDayHeaderAppearance.Index = 6
        resources.ApplyResources(Me.mnuDayHeaderAppearance, "mnuDayHeaderAppearance")
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 10
        resources.ApplyResources(Me.MenuItem2, "MenuItem2")
        '
        'mnuHolidayAppearance
        '
        Me.mnuHolidayAppearance.Index = 12
        resources.ApplyResources(Me.mnuHolidayAppearance, "mnuHolidayAppearance")
        '
        'UltraMonthViewSingle1
        '
        resources.ApplyResources(Me.UltraMonthViewSingle1, "UltraMonthViewSingle1")
        Me.UltraMonthViewSingle1.Name = "UltraMonthViewSingle1"
        Me.UltraMonthViewSingle1.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.StartAndEndTime
        Me.UltraMonthViewSingle1.WeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekHeaderDisplayStyle.AllWeeks
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewStyle})
        '
        'mnuViewStyle
        '
        Me.mnuViewStyle.Index = 0
        Me.mnuViewStyle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewStyle_Standard, Me.mnuViewStyle_Office2003})
        resources.ApplyResources(Me.mnuViewStyle, "mnuViewStyle")
        '
        'mnuViewStyle_Standard
        '
        Me.mnuViewStyle_Standard.Index = 0
        resources.ApplyResources(Me.mnuViewStyle_Standard, "mnuViewStyle_Standard")
        '
        'mnuViewStyle_Office2003
        '
        Me.mnuViewStyle_Office2003.Checked = True
        Me.mnuViewStyle_Office2003.Index = 1
        resources.ApplyResources(Me.mnuViewStyle_Office2003, "mnuViewStyle_Office2003")
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraWeekView1)
        Me.Controls.Add(Me.UltraMonthViewSingle1)
        Me.Controls.Add(Me.spltHorz)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.spltVert)
        Me.Controls.Add(Me.trvHierarchy)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuViewStyle As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_Standard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStyle_Office2003 As System.Windows.Forms.MenuItem


End Class
