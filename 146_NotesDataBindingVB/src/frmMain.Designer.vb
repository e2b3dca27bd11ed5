Partial Public Class frmMain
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

#Region " Windows Form Designer Generated Code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents optOwners As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lblDivider2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDivider1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHeader1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents optControls As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents grdData As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents ultraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents lblHeader2 As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.optOwners = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.lblDivider2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDivider1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblHeader1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.optControls = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ultraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.ultraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView
        Me.splitter3 = New System.Windows.Forms.Splitter
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.lblHeader2 = New Infragistics.Win.Misc.UltraLabel
        Me.grdData = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnlLeft.SuspendLayout()
        CType(Me.optOwners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.White
        Me.pnlLeft.Controls.Add(Me.optOwners)
        Me.pnlLeft.Controls.Add(Me.lblDivider2)
        Me.pnlLeft.Controls.Add(Me.lblDivider1)
        Me.pnlLeft.Controls.Add(Me.lblHeader1)
        Me.pnlLeft.Controls.Add(Me.ultraMonthViewMulti1)
        Me.pnlLeft.Controls.Add(Me.optControls)
        resources.ApplyResources(Me.pnlLeft, "pnlLeft")
        Me.pnlLeft.Name = "pnlLeft"
        '
        'optOwners
        '
        Me.optOwners.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Default Item"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        Me.optOwners.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1})
        Me.optOwners.ItemSpacingVertical = 1
        resources.ApplyResources(Me.optOwners, "optOwners")
        Me.optOwners.Name = "optOwners"
        '
        'lblDivider2
        '
        resources.ApplyResources(Me.lblDivider2, "lblDivider2")
        Me.lblDivider2.Name = "lblDivider2"
        Me.lblDivider2.Padding = New System.Drawing.Size(4, 0)
        '
        'lblDivider1
        '
        resources.ApplyResources(Me.lblDivider1, "lblDivider1")
        Me.lblDivider1.Name = "lblDivider1"
        Me.lblDivider1.Padding = New System.Drawing.Size(4, 0)
        '
        'lblHeader1
        '
        resources.ApplyResources(Me.lblHeader1, "lblHeader1")
        Me.lblHeader1.Name = "lblHeader1"
        '
        'ultraMonthViewMulti1
        '
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
        Me.ultraMonthViewMulti1.CalendarLook = Me.ultraCalendarLook1
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        Me.ultraCalendarInfo1.SelectTypeActivity = Infragistics.Win.UltraWinSchedule.SelectType.None
        '
        'ultraCalendarLook1
        '
        Me.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
        '
        'optControls
        '
        resources.ApplyResources(Me.optControls, "optControls")
        Me.optControls.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem2.DataValue = "Default Item"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        Me.optControls.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2})
        Me.optControls.ItemSpacingVertical = 2
        Me.optControls.Name = "optControls"
        '
        'splitter1
        '
        Me.splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.pnlRight)
        resources.ApplyResources(Me.pnlControls, "pnlControls")
        Me.pnlControls.Name = "pnlControls"
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.Panel1)
        Me.pnlRight.Controls.Add(Me.splitter3)
        Me.pnlRight.Controls.Add(Me.splitter2)
        Me.pnlRight.Controls.Add(Me.lblHeader2)
        Me.pnlRight.Controls.Add(Me.grdData)
        resources.ApplyResources(Me.pnlRight, "pnlRight")
        Me.pnlRight.Name = "pnlRight"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ultraMonthViewSingle1)
        Me.Panel1.Controls.Add(Me.ultraWeekView1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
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
        'splitter3
        '
        resources.ApplyResources(Me.splitter3, "splitter3")
        Me.splitter3.Name = "splitter3"
        Me.splitter3.TabStop = False
        '
        'splitter2
        '
        Me.splitter2.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'lblHeader2
        '
        resources.ApplyResources(Me.lblHeader2, "lblHeader2")
        Me.lblHeader2.Name = "lblHeader2"
        '
        'grdData
        '
        resources.ApplyResources(Me.grdData, "grdData")
        Me.grdData.Name = "grdData"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Name = "frmMain"
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.optOwners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
