<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents monthViewMulti As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tpDayView As System.Windows.Forms.TabPage
    Private WithEvents dayView As Infragistics.Win.UltraWinSchedule.UltraDayView
    Private WithEvents tpTimelineView As System.Windows.Forms.TabPage
    Private WithEvents timelineView As Infragistics.Win.UltraWinSchedule.UltraTimelineView

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim timeInterval2 As Infragistics.Win.UltraWinSchedule.TimeInterval = New Infragistics.Win.UltraWinSchedule.TimeInterval()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.monthViewMulti = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDayView = New System.Windows.Forms.TabPage()
        Me.dayView = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.tpTimelineView = New System.Windows.Forms.TabPage()
        Me.timelineView = New Infragistics.Win.UltraWinSchedule.UltraTimelineView()
        CType(Me.monthViewMulti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl1.SuspendLayout()
        Me.tpDayView.SuspendLayout()
        CType(Me.dayView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTimelineView.SuspendLayout()
        CType(Me.timelineView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'lblDescription
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        'monthViewMulti
        Me.monthViewMulti.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.monthViewMulti, "monthViewMulti")
        Me.monthViewMulti.Name = "monthViewMulti"
        'tabControl1
        resources.ApplyResources(Me.tabControl1, "tabControl1")
        Me.tabControl1.Controls.Add(Me.tpDayView)
        Me.tabControl1.Controls.Add(Me.tpTimelineView)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        'tpDayView
        Me.tpDayView.Controls.Add(Me.dayView)
        resources.ApplyResources(Me.tpDayView, "tpDayView")
        Me.tpDayView.Name = "tpDayView"
        Me.tpDayView.UseVisualStyleBackColor = True
        'dayView
        resources.ApplyResources(Me.dayView, "dayView")
        Me.dayView.Name = "dayView"
        'tpTimelineView
        Me.tpTimelineView.Controls.Add(Me.timelineView)
        resources.ApplyResources(Me.tpTimelineView, "tpTimelineView")
        Me.tpTimelineView.Name = "tpTimelineView"
        Me.tpTimelineView.UseVisualStyleBackColor = True
        'timelineView
        Me.timelineView.ColumnWidth = 0
        resources.ApplyResources(Me.timelineView, "timelineView")
        Me.timelineView.Name = "timelineView"
        Me.timelineView.PrimaryInterval = timeInterval2
        'frmMain
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.monthViewMulti)
        Me.Name = "frmMain"
        CType(Me.monthViewMulti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl1.ResumeLayout(False)
        Me.tpDayView.ResumeLayout(False)
        CType(Me.dayView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTimelineView.ResumeLayout(False)
        CType(Me.timelineView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
