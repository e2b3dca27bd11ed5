<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolbarNotificationBadges
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToolbarNotificationBadges))
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraFontNameEditor1 = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraColorPicker3 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraColorPicker2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCheckEditor5 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.notificationAreaPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraCheckEditor4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.ultraPanel2.ClientArea.SuspendLayout()
        Me.ultraPanel2.SuspendLayout()
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraColorPicker3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraColorPicker2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.ultraComboEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.notificationAreaPanel.ClientArea.SuspendLayout()
        Me.notificationAreaPanel.SuspendLayout()
        CType(Me.ultraCheckEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RibbonWindow
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_CardView_UltraFormManager_Dock_Area_Left
        '
        Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left")
        Me._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left"
        '
        '_CardView_UltraFormManager_Dock_Area_Right
        '
        Me._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
        Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
        '
        '_CardView_UltraFormManager_Dock_Area_Top
        '
        Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
        Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
        '
        '_CardView_UltraFormManager_Dock_Area_Bottom
        '
        Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 9
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
        Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
        '
        'MainPanel
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.ultraPanel2)
        Me.PanelRight.ClientArea.Controls.Add(Me.ultraPanel1)
        Me.PanelRight.ClientArea.Controls.Add(Me.notificationAreaPanel)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'ultraPanel2
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ultraPanel2.Appearance = Appearance1
        Me.ultraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'ultraPanel2.ClientArea
        '
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel10)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraFontNameEditor1)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel9)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel8)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel7)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraColorPicker3)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraColorPicker2)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraColorPicker1)
        Me.ultraPanel2.ClientArea.Controls.Add(Me.ultraLabel6)
        resources.ApplyResources(Me.ultraPanel2, "ultraPanel2")
        Me.ultraPanel2.Name = "ultraPanel2"
        '
        'ultraLabel10
        '
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'ultraFontNameEditor1
        '
        resources.ApplyResources(Me.ultraFontNameEditor1, "ultraFontNameEditor1")
        Me.ultraFontNameEditor1.Name = "ultraFontNameEditor1"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'ultraColorPicker3
        '
        Me.ultraColorPicker3.Color = System.Drawing.Color.Red
        resources.ApplyResources(Me.ultraColorPicker3, "ultraColorPicker3")
        Me.ultraColorPicker3.Name = "ultraColorPicker3"
        Me.ultraColorPicker3.Tag = "BorderColor"
        '
        'ultraColorPicker2
        '
        Me.ultraColorPicker2.Color = System.Drawing.SystemColors.Control
        Me.ultraColorPicker2.DefaultColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraColorPicker2, "ultraColorPicker2")
        Me.ultraColorPicker2.Name = "ultraColorPicker2"
        Me.ultraColorPicker2.Tag = "ForeColor"
        '
        'ultraColorPicker1
        '
        Me.ultraColorPicker1.Color = System.Drawing.SystemColors.Control
        Me.ultraColorPicker1.DefaultColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.ultraColorPicker1, "ultraColorPicker1")
        Me.ultraColorPicker1.Name = "ultraColorPicker1"
        Me.ultraColorPicker1.Tag = "BackColor"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'ultraPanel1
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.ultraPanel1.Appearance = Appearance19
        Me.ultraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'ultraPanel1.ClientArea
        '
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel5)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraComboEditor3)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel4)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel3)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraComboEditor2)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraComboEditor1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraCheckEditor5)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Me.ultraPanel1.Name = "ultraPanel1"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'ultraComboEditor3
        '
        Me.ultraComboEditor3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditor3, "ultraComboEditor3")
        Me.ultraComboEditor3.Name = "ultraComboEditor3"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'ultraComboEditor2
        '
        Me.ultraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditor2, "ultraComboEditor2")
        Me.ultraComboEditor2.Name = "ultraComboEditor2"
        '
        'ultraComboEditor1
        '
        Me.ultraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'ultraCheckEditor5
        '
        resources.ApplyResources(Me.ultraCheckEditor5, "ultraCheckEditor5")
        Me.ultraCheckEditor5.Name = "ultraCheckEditor5"
        Me.ultraCheckEditor5.Tag = ""
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'notificationAreaPanel
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.notificationAreaPanel.Appearance = Appearance20
        Me.notificationAreaPanel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'notificationAreaPanel.ClientArea
        '
        Me.notificationAreaPanel.ClientArea.Controls.Add(Me.ultraCheckEditor4)
        Me.notificationAreaPanel.ClientArea.Controls.Add(Me.ultraCheckEditor3)
        Me.notificationAreaPanel.ClientArea.Controls.Add(Me.ultraCheckEditor2)
        Me.notificationAreaPanel.ClientArea.Controls.Add(Me.ultraCheckEditor1)
        Me.notificationAreaPanel.ClientArea.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.notificationAreaPanel, "notificationAreaPanel")
        Me.notificationAreaPanel.Name = "notificationAreaPanel"
        '
        'ultraCheckEditor4
        '
        resources.ApplyResources(Me.ultraCheckEditor4, "ultraCheckEditor4")
        Me.ultraCheckEditor4.Name = "ultraCheckEditor4"
        Me.ultraCheckEditor4.Tag = "QAT"
        '
        'ultraCheckEditor3
        '
        resources.ApplyResources(Me.ultraCheckEditor3, "ultraCheckEditor3")
        Me.ultraCheckEditor3.Name = "ultraCheckEditor3"
        Me.ultraCheckEditor3.Tag = "Toolbar"
        '
        'ultraCheckEditor2
        '
        resources.ApplyResources(Me.ultraCheckEditor2, "ultraCheckEditor2")
        Me.ultraCheckEditor2.Name = "ultraCheckEditor2"
        Me.ultraCheckEditor2.Tag = "ApplicationMenu"
        '
        'ultraCheckEditor1
        '
        resources.ApplyResources(Me.ultraCheckEditor1, "ultraCheckEditor1")
        Me.ultraCheckEditor1.Name = "ultraCheckEditor1"
        Me.ultraCheckEditor1.Tag = "RibbonTabs"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
        '
        'ToolbarNotificationBadges
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "ToolbarNotificationBadges"
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.ultraPanel2.ClientArea.ResumeLayout(False)
        Me.ultraPanel2.ClientArea.PerformLayout()
        Me.ultraPanel2.ResumeLayout(False)
        CType(Me.ultraFontNameEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraColorPicker3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraColorPicker2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ClientArea.PerformLayout()
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.ultraComboEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.notificationAreaPanel.ClientArea.ResumeLayout(False)
        Me.notificationAreaPanel.ResumeLayout(False)
        CType(Me.ultraCheckEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents notificationAreaPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ultraCheckEditor4 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditor3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditor2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ultraCheckEditor5 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditor3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraColorPicker3 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ultraColorPicker2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ultraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraFontNameEditor1 As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents ultraLabel10 As Infragistics.Win.Misc.UltraLabel
End Class
