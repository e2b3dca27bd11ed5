<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SamplesForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.panel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.flowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.uLabInnerExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.uTracInnerExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.uLabRadiusFactor = New Infragistics.Win.Misc.UltraLabel()
        Me.uTracRadiusFactor = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.uLabLabelsPosition = New Infragistics.Win.Misc.UltraLabel()
        Me.uComLabelsPosition = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.uLabLabelExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.uTracLabelExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.uLabStartAngle = New Infragistics.Win.Misc.UltraLabel()
        Me.uTracStartAngle = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.uLabOthersCategoryThreshold = New Infragistics.Win.Misc.UltraLabel()
        Me.uTracOthersCategoryThreshold = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.uPanLegend = New System.Windows.Forms.Panel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.panel.ClientArea.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.flowLayoutPanel1.SuspendLayout()
        CType(Me.uTracInnerExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uTracRadiusFactor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uComLabelsPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uTracLabelExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uTracStartAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uTracOthersCategoryThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'MainPanel
        '
        '
        'MainPanel.ClientArea
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.panel)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'panel
        '
        '
        'panel.ClientArea
        '
        Me.panel.ClientArea.Controls.Add(Me.PanelRight)
        resources.ApplyResources(Me.panel, "panel")
        Me.panel.Name = "panel"
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.flowLayoutPanel1)
        Me.PanelRight.ClientArea.Controls.Add(Me.uPanLegend)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'flowLayoutPanel1
        '
        resources.ApplyResources(Me.flowLayoutPanel1, "flowLayoutPanel1")
        Me.flowLayoutPanel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.flowLayoutPanel1.Controls.Add(Me.uLabInnerExtent)
        Me.flowLayoutPanel1.Controls.Add(Me.uTracInnerExtent)
        Me.flowLayoutPanel1.Controls.Add(Me.uLabRadiusFactor)
        Me.flowLayoutPanel1.Controls.Add(Me.uTracRadiusFactor)
        Me.flowLayoutPanel1.Controls.Add(Me.uLabLabelsPosition)
        Me.flowLayoutPanel1.Controls.Add(Me.uComLabelsPosition)
        Me.flowLayoutPanel1.Controls.Add(Me.uLabLabelExtent)
        Me.flowLayoutPanel1.Controls.Add(Me.uTracLabelExtent)
        Me.flowLayoutPanel1.Controls.Add(Me.uLabStartAngle)
        Me.flowLayoutPanel1.Controls.Add(Me.uTracStartAngle)
        Me.flowLayoutPanel1.Controls.Add(Me.uLabOthersCategoryThreshold)
        Me.flowLayoutPanel1.Controls.Add(Me.uTracOthersCategoryThreshold)
        Me.flowLayoutPanel1.Name = "flowLayoutPanel1"
        '
        'uLabInnerExtent
        '
        resources.ApplyResources(Me.uLabInnerExtent, "uLabInnerExtent")
        Me.uLabInnerExtent.Name = "uLabInnerExtent"
        '
        'uTracInnerExtent
        '
        resources.ApplyResources(Me.uTracInnerExtent, "uTracInnerExtent")
        Me.uTracInnerExtent.MaxValue = 9000
        Me.uTracInnerExtent.Name = "uTracInnerExtent"
        Me.uTracInnerExtent.Value = 4000
        Me.uTracInnerExtent.ValueObject = 4000
        '
        'uLabRadiusFactor
        '
        resources.ApplyResources(Me.uLabRadiusFactor, "uLabRadiusFactor")
        Me.uLabRadiusFactor.Name = "uLabRadiusFactor"
        '
        'uTracRadiusFactor
        '
        resources.ApplyResources(Me.uTracRadiusFactor, "uTracRadiusFactor")
        Me.uTracRadiusFactor.MaxValue = 1000
        Me.uTracRadiusFactor.MinValue = 500
        Me.uTracRadiusFactor.Name = "uTracRadiusFactor"
        Me.uTracRadiusFactor.Value = 800
        Me.uTracRadiusFactor.ValueObject = 800
        '
        'uLabLabelsPosition
        '
        resources.ApplyResources(Me.uLabLabelsPosition, "uLabLabelsPosition")
        Me.uLabLabelsPosition.Name = "uLabLabelsPosition"
        '
        'uComLabelsPosition
        '
        Me.uComLabelsPosition.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.uComLabelsPosition, "uComLabelsPosition")
        Me.uComLabelsPosition.Name = "uComLabelsPosition"
        '
        'uLabLabelExtent
        '
        resources.ApplyResources(Me.uLabLabelExtent, "uLabLabelExtent")
        Me.uLabLabelExtent.Name = "uLabLabelExtent"
        '
        'uTracLabelExtent
        '
        resources.ApplyResources(Me.uTracLabelExtent, "uTracLabelExtent")
        Me.uTracLabelExtent.MaxValue = 6000
        Me.uTracLabelExtent.Name = "uTracLabelExtent"
        Me.uTracLabelExtent.Value = 2000
        Me.uTracLabelExtent.ValueObject = 2000
        '
        'uLabStartAngle
        '
        resources.ApplyResources(Me.uLabStartAngle, "uLabStartAngle")
        Me.uLabStartAngle.Name = "uLabStartAngle"
        '
        'uTracStartAngle
        '
        resources.ApplyResources(Me.uTracStartAngle, "uTracStartAngle")
        Me.uTracStartAngle.MaxValue = 360
        Me.uTracStartAngle.Name = "uTracStartAngle"
        '
        'uLabOthersCategoryThreshold
        '
        resources.ApplyResources(Me.uLabOthersCategoryThreshold, "uLabOthersCategoryThreshold")
        Me.uLabOthersCategoryThreshold.Name = "uLabOthersCategoryThreshold"
        '
        'uTracOthersCategoryThreshold
        '
        resources.ApplyResources(Me.uTracOthersCategoryThreshold, "uTracOthersCategoryThreshold")
        Me.uTracOthersCategoryThreshold.MaxValue = 5000
        Me.uTracOthersCategoryThreshold.Name = "uTracOthersCategoryThreshold"
        Me.uTracOthersCategoryThreshold.Value = 3500
        Me.uTracOthersCategoryThreshold.ValueObject = 3500
        '
        'uPanLegend
        '
        resources.ApplyResources(Me.uPanLegend, "uPanLegend")
        Me.uPanLegend.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.uPanLegend.Name = "uPanLegend"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.White
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = ""
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SamplesForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SamplesForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.panel.ClientArea.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        Me.flowLayoutPanel1.ResumeLayout(False)
        Me.flowLayoutPanel1.PerformLayout()
        CType(Me.uTracInnerExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uTracRadiusFactor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uComLabelsPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uTracLabelExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uTracStartAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uTracOthersCategoryThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Friend WithEvents panel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents flowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents uLabInnerExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uTracInnerExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents uLabRadiusFactor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uTracRadiusFactor As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents uLabLabelsPosition As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uComLabelsPosition As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents uLabLabelExtent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uTracLabelExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents uLabStartAngle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uTracStartAngle As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents uLabOthersCategoryThreshold As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uTracOthersCategoryThreshold As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents uPanLegend As System.Windows.Forms.Panel
End Class
