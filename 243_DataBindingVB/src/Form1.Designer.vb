Partial Public Class Form1

	Private components As System.ComponentModel.IContainer

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub 'Dispose

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.AppointmentGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.OwnersGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.splitter3 = New System.Windows.Forms.Splitter
        Me.OwnersDropDown = New Infragistics.Win.UltraWinGrid.UltraDropDown
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnersDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraDayView1
        '
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'ultraMonthViewMulti1
        '
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(1, 2)
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'AppointmentGrid
        '
        resources.ApplyResources(Me.AppointmentGrid, "AppointmentGrid")
        Me.AppointmentGrid.Name = "AppointmentGrid"
        '
        'OwnersGrid
        '
        resources.ApplyResources(Me.OwnersGrid, "OwnersGrid")
        Me.OwnersGrid.Name = "OwnersGrid"
        '
        'ultraCalendarInfo1
        '
        '
        'splitter3
        '
        resources.ApplyResources(Me.splitter3, "splitter3")
        Me.splitter3.Name = "splitter3"
        Me.splitter3.TabStop = False
        '
        'OwnersDropDown
        '
        Me.OwnersDropDown.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OwnersDropDown, "OwnersDropDown")
        Me.OwnersDropDown.Name = "OwnersDropDown"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.OwnersDropDown)
        Me.Controls.Add(Me.ultraDayView1)
        Me.Controls.Add(Me.splitter2)
        Me.Controls.Add(Me.ultraMonthViewMulti1)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.AppointmentGrid)
        Me.Controls.Add(Me.OwnersGrid)
        Me.Controls.Add(Me.splitter3)
        Me.Name = "Form1"
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnersDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ultraDayView1 As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents AppointmentGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents OwnersGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents OwnersDropDown As Infragistics.Win.UltraWinGrid.UltraDropDown
End Class
