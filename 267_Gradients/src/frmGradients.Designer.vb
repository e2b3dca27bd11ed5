Partial Class frmGradients
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents lblBackGradientStyle As System.Windows.Forms.Label
    Friend WithEvents cboBackGradientStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cmdColor1 As System.Windows.Forms.Button
    Friend WithEvents txtColor1 As System.Windows.Forms.TextBox
    Friend WithEvents lblColor1 As System.Windows.Forms.Label
    Friend WithEvents lblColor2 As System.Windows.Forms.Label
    Friend WithEvents txtColor2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdColor2 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Month As System.Windows.Forms.TabPage
    Friend WithEvents Week As System.Windows.Forms.TabPage
    Friend WithEvents Day As System.Windows.Forms.TabPage
    Friend WithEvents UltraMonthViewSingle1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents UltraWeekView1 As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents UltraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents cboAppearance As System.Windows.Forms.ComboBox
    Friend WithEvents lblAppearance As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGradients))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cboAppearance = New System.Windows.Forms.ComboBox()
        Me.lblAppearance = New System.Windows.Forms.Label()
        Me.lblColor2 = New System.Windows.Forms.Label()
        Me.txtColor2 = New System.Windows.Forms.TextBox()
        Me.cmdColor2 = New System.Windows.Forms.Button()
        Me.lblColor1 = New System.Windows.Forms.Label()
        Me.txtColor1 = New System.Windows.Forms.TextBox()
        Me.cmdColor1 = New System.Windows.Forms.Button()
        Me.cboBackGradientStyle = New System.Windows.Forms.ComboBox()
        Me.lblBackGradientStyle = New System.Windows.Forms.Label()
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Month = New System.Windows.Forms.TabPage()
        Me.UltraMonthViewSingle1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.Week = New System.Windows.Forms.TabPage()
        Me.UltraWeekView1 = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.Day = New System.Windows.Forms.TabPage()
        Me.UltraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.Month.SuspendLayout()
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Week.SuspendLayout()
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Day.SuspendLayout()
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdApply)
        Me.Panel2.Controls.Add(Me.cboAppearance)
        Me.Panel2.Controls.Add(Me.lblAppearance)
        Me.Panel2.Controls.Add(Me.lblColor2)
        Me.Panel2.Controls.Add(Me.txtColor2)
        Me.Panel2.Controls.Add(Me.cmdColor2)
        Me.Panel2.Controls.Add(Me.lblColor1)
        Me.Panel2.Controls.Add(Me.txtColor1)
        Me.Panel2.Controls.Add(Me.cmdColor1)
        Me.Panel2.Controls.Add(Me.cboBackGradientStyle)
        Me.Panel2.Controls.Add(Me.lblBackGradientStyle)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'cmdApply
        '
        resources.ApplyResources(Me.cmdApply, "cmdApply")
        Me.cmdApply.Name = "cmdApply"
        '
        'cboAppearance
        '
        resources.ApplyResources(Me.cboAppearance, "cboAppearance")
        Me.cboAppearance.Name = "cboAppearance"
        '
        'lblAppearance
        '
        resources.ApplyResources(Me.lblAppearance, "lblAppearance")
        Me.lblAppearance.Name = "lblAppearance"
        '
        'lblColor2
        '
        resources.ApplyResources(Me.lblColor2, "lblColor2")
        Me.lblColor2.Name = "lblColor2"
        '
        'txtColor2
        '
        resources.ApplyResources(Me.txtColor2, "txtColor2")
        Me.txtColor2.Name = "txtColor2"
        '
        'cmdColor2
        '
        resources.ApplyResources(Me.cmdColor2, "cmdColor2")
        Me.cmdColor2.Name = "cmdColor2"
        '
        'lblColor1
        '
        resources.ApplyResources(Me.lblColor1, "lblColor1")
        Me.lblColor1.Name = "lblColor1"
        '
        'txtColor1
        '
        resources.ApplyResources(Me.txtColor1, "txtColor1")
        Me.txtColor1.Name = "txtColor1"
        '
        'cmdColor1
        '
        resources.ApplyResources(Me.cmdColor1, "cmdColor1")
        Me.cmdColor1.Name = "cmdColor1"
        '
        'cboBackGradientStyle
        '
        resources.ApplyResources(Me.cboBackGradientStyle, "cboBackGradientStyle")
        Me.cboBackGradientStyle.Name = "cboBackGradientStyle"
        '
        'lblBackGradientStyle
        '
        resources.ApplyResources(Me.lblBackGradientStyle, "lblBackGradientStyle")
        Me.lblBackGradientStyle.Name = "lblBackGradientStyle"
        '
        'UltraMonthViewMulti1
        '
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.UltraMonthViewMulti1, "UltraMonthViewMulti1")
        Me.UltraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(1, 3)
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Month)
        Me.TabControl1.Controls.Add(Me.Week)
        Me.TabControl1.Controls.Add(Me.Day)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'Month
        '
        Me.Month.Controls.Add(Me.UltraMonthViewSingle1)
        resources.ApplyResources(Me.Month, "Month")
        Me.Month.Name = "Month"
        '
        'UltraMonthViewSingle1
        '
        resources.ApplyResources(Me.UltraMonthViewSingle1, "UltraMonthViewSingle1")
        Me.UltraMonthViewSingle1.Name = "UltraMonthViewSingle1"
        '
        'Week
        '
        Me.Week.Controls.Add(Me.UltraWeekView1)
        resources.ApplyResources(Me.Week, "Week")
        Me.Week.Name = "Week"
        '
        'UltraWeekView1
        '
        resources.ApplyResources(Me.UltraWeekView1, "UltraWeekView1")
        Me.UltraWeekView1.Name = "UltraWeekView1"
        '
        'Day
        '
        Me.Day.Controls.Add(Me.UltraDayView1)
        resources.ApplyResources(Me.Day, "Day")
        Me.Day.Name = "Day"
        '
        'UltraDayView1
        '
        resources.ApplyResources(Me.UltraDayView1, "UltraDayView1")
        Me.UltraDayView1.Name = "UltraDayView1"
        '
        'frmGradients
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.UltraMonthViewMulti1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmGradients"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Month.ResumeLayout(False)
        CType(Me.UltraMonthViewSingle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Week.ResumeLayout(False)
        CType(Me.UltraWeekView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Day.ResumeLayout(False)
        CType(Me.UltraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
