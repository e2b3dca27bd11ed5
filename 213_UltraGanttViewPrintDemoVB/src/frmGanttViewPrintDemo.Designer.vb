Partial Class frmGanttViewPrintDemo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Private ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private pgLegendAppearances As System.Windows.Forms.PropertyGrid
    Private ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private lblAppearance As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel10 As Infragistics.Win.Misc.UltraLabel
    Private richTextBox1 As System.Windows.Forms.RichTextBox
    Private ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private ultraGanttView1 As Infragistics.Win.UltraWinGanttView.UltraGanttView
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbTimelineAutoSize As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents btnPrintPreview As Infragistics.Win.Misc.UltraButton
    Private WithEvents cmbShowLegend As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents editDetailsAreaWidth As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents cmbLegendAppearances As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraGanttViewPrintDocument1 As Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument
    Private WithEvents cmbAutoSize As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbPrintColorStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents edPrintNoOfColumns As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private WithEvents chkExpandTasksonPrint As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents cmbTextCenter As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbTextRight As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGanttViewPrintDemo))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me.btnPrintPreview = New Infragistics.Win.Misc.UltraButton()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ultraGanttViewPrintDocument1 = New Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmbTextRight = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbTextCenter = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblAppearance = New Infragistics.Win.Misc.UltraLabel()
        Me.pgLegendAppearances = New System.Windows.Forms.PropertyGrid()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbLegendAppearances = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.editDetailsAreaWidth = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbShowLegend = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbAutoSize = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbPrintColorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.edPrintNoOfColumns = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.chkExpandTasksonPrint = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.cmbTimelineAutoSize = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGanttView1 = New Infragistics.Win.UltraWinGanttView.UltraGanttView()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.cmbTextRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTextCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLegendAppearances, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.editDetailsAreaWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShowLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrintColorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPrintNoOfColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpandTasksonPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.cmbTimelineAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrintPreview
        '
        resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
        Me.btnPrintPreview.Name = "btnPrintPreview"
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'ultraPrintPreviewDialog1
        '
        resources.ApplyResources(Me.ultraPrintPreviewDialog1, "ultraPrintPreviewDialog1")
        Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.cmbTextRight)
        Me.ultraGroupBox1.Controls.Add(Me.cmbTextCenter)
        Me.ultraGroupBox1.Controls.Add(Me.lblAppearance)
        Me.ultraGroupBox1.Controls.Add(Me.pgLegendAppearances)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel6)
        Me.ultraGroupBox1.Controls.Add(Me.cmbLegendAppearances)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBox1.Controls.Add(Me.editDetailsAreaWidth)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox1.Controls.Add(Me.cmbShowLegend)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'cmbTextRight
        '
        resources.ApplyResources(Me.cmbTextRight, "cmbTextRight")
        Me.cmbTextRight.Name = "cmbTextRight"
        '
        'cmbTextCenter
        '
        resources.ApplyResources(Me.cmbTextCenter, "cmbTextCenter")
        Me.cmbTextCenter.Name = "cmbTextCenter"
        '
        'lblAppearance
        '
        resources.ApplyResources(Me.lblAppearance, "lblAppearance")
        Me.lblAppearance.Name = "lblAppearance"
        '
        'pgLegendAppearances
        '
        resources.ApplyResources(Me.pgLegendAppearances, "pgLegendAppearances")
        Me.pgLegendAppearances.Name = "pgLegendAppearances"
        Me.pgLegendAppearances.ToolbarVisible = False
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'cmbLegendAppearances
        '
        resources.ApplyResources(Me.cmbLegendAppearances, "cmbLegendAppearances")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.cmbLegendAppearances.Appearance = Appearance1
        resources.ApplyResources(ValueListItem1, "valueListItem4")
        ValueListItem1.ForceApplyResources = ""
        resources.ApplyResources(ValueListItem2, "valueListItem5")
        ValueListItem2.ForceApplyResources = ""
        resources.ApplyResources(ValueListItem3, "valueListItem6")
        ValueListItem3.ForceApplyResources = ""
        Me.cmbLegendAppearances.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.cmbLegendAppearances.Name = "cmbLegendAppearances"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'editDetailsAreaWidth
        '
        resources.ApplyResources(Me.editDetailsAreaWidth, "editDetailsAreaWidth")
        Me.editDetailsAreaWidth.Name = "editDetailsAreaWidth"
        Me.editDetailsAreaWidth.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'cmbShowLegend
        '
        resources.ApplyResources(Me.cmbShowLegend, "cmbShowLegend")
        Me.cmbShowLegend.Name = "cmbShowLegend"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'cmbAutoSize
        '
        resources.ApplyResources(Me.cmbAutoSize, "cmbAutoSize")
        Me.cmbAutoSize.Name = "cmbAutoSize"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'cmbPrintColorStyle
        '
        resources.ApplyResources(Me.cmbPrintColorStyle, "cmbPrintColorStyle")
        Me.cmbPrintColorStyle.Name = "cmbPrintColorStyle"
        '
        'edPrintNoOfColumns
        '
        resources.ApplyResources(Me.edPrintNoOfColumns, "edPrintNoOfColumns")
        Me.edPrintNoOfColumns.Name = "edPrintNoOfColumns"
        Me.edPrintNoOfColumns.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        '
        'ultraLabel10
        '
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'richTextBox1
        '
        resources.ApplyResources(Me.richTextBox1, "richTextBox1")
        Me.richTextBox1.Name = "richTextBox1"
        '
        'chkExpandTasksonPrint
        '
        resources.ApplyResources(Me.chkExpandTasksonPrint, "chkExpandTasksonPrint")
        Me.chkExpandTasksonPrint.Name = "chkExpandTasksonPrint"
        '
        'ultraPanel1
        '
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        '
        'ultraPanel1.ClientArea
        '
        resources.ApplyResources(Me.ultraPanel1.ClientArea, "ultraPanel1.ClientArea")
        Me.ultraPanel1.ClientArea.Controls.Add(Me.cmbTimelineAutoSize)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel8)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.edPrintNoOfColumns)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel7)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.richTextBox1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.cmbPrintColorStyle)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.chkExpandTasksonPrint)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel10)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.cmbAutoSize)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel9)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.btnPrintPreview)
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'cmbTimelineAutoSize
        '
        resources.ApplyResources(Me.cmbTimelineAutoSize, "cmbTimelineAutoSize")
        Me.cmbTimelineAutoSize.Name = "cmbTimelineAutoSize"
        '
        'UltraLabel5
        '
        resources.ApplyResources(Me.UltraLabel5, "UltraLabel5")
        Me.UltraLabel5.Name = "UltraLabel5"
        '
        'ultraGanttView1
        '
        resources.ApplyResources(Me.ultraGanttView1, "ultraGanttView1")
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").VisiblePosition = 6
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").VisiblePosition = 7
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").VisiblePosition = 4
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").VisiblePosition = 8
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").VisiblePosition = 1
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").VisiblePosition = 3
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").VisiblePosition = 9
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Name").VisiblePosition = 0
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").VisiblePosition = 10
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").VisiblePosition = 11
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").VisiblePosition = 5
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition = 2
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").VisiblePosition = 12
        Me.ultraGanttView1.Name = "ultraGanttView1"
        Me.ultraGanttView1.VerticalSplitterMinimumResizeWidth = 10
        '
        'frmGanttViewPrintDemo
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraGanttView1)
        Me.Controls.Add(Me.ultraPanel1)
        Me.Name = "frmGanttViewPrintDemo"
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.cmbTextRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTextCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLegendAppearances, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editDetailsAreaWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbShowLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrintColorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPrintNoOfColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpandTasksonPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ClientArea.PerformLayout()
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.cmbTimelineAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
