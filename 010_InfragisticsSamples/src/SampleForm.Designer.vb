<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.clrYForeground = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.clrXForeground = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblYForeground = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYFontSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYFontSize = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYMargin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.utbYExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.chkYAxisLabels = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.utbYAngle = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblYAngle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblXForeground = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXFontSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXFontSize = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXMargin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXMargin = New Infragistics.Win.Misc.UltraLabel()
        Me.utbXExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXExtent = New Infragistics.Win.Misc.UltraLabel()
        Me.chkXAxisLabels = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbXAngle = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblXAngle = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.clrYForeground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrXForeground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbYExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYAxisLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.utbYAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXAxisLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbXAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sampleInfo
        '
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp")
        Me.sampleInfo.SampleCodeVBasic = Nothing
        Me.sampleInfo.SampleDescription = Nothing
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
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
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'clrYForeground
        '
        resources.ApplyResources(Me.clrYForeground, "clrYForeground")
        Me.clrYForeground.Name = "clrYForeground"
        '
        'clrXForeground
        '
        resources.ApplyResources(Me.clrXForeground, "clrXForeground")
        Me.clrXForeground.Name = "clrXForeground"
        '
        'lblYForeground
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblYForeground.Appearance = Appearance1
        resources.ApplyResources(Me.lblYForeground, "lblYForeground")
        Me.lblYForeground.Name = "lblYForeground"
        '
        'utbYFontSize
        '
        resources.ApplyResources(Me.utbYFontSize, "utbYFontSize")
        Me.utbYFontSize.Name = "utbYFontSize"
        '
        'lblYFontSize
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblYFontSize.Appearance = Appearance2
        resources.ApplyResources(Me.lblYFontSize, "lblYFontSize")
        Me.lblYFontSize.Name = "lblYFontSize"
        '
        'utbYMargin
        '
        resources.ApplyResources(Me.utbYMargin, "utbYMargin")
        Me.utbYMargin.Name = "utbYMargin"
        '
        'lblYMargin
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblYMargin.Appearance = Appearance3
        resources.ApplyResources(Me.lblYMargin, "lblYMargin")
        Me.lblYMargin.Name = "lblYMargin"
        '
        'utbYExtent
        '
        resources.ApplyResources(Me.utbYExtent, "utbYExtent")
        Me.utbYExtent.Name = "utbYExtent"
        '
        'lblYExtent
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblYExtent.Appearance = Appearance4
        resources.ApplyResources(Me.lblYExtent, "lblYExtent")
        Me.lblYExtent.Name = "lblYExtent"
        '
        'chkYAxisLabels
        '
        Me.chkYAxisLabels.Checked = True
        Me.chkYAxisLabels.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkYAxisLabels, "chkYAxisLabels")
        Me.chkYAxisLabels.Name = "chkYAxisLabels"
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
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Caption
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_CardView_UltraFormManager_Dock_Area_Bottom
        '
        Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
        Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
        '
        '_CardView_UltraFormManager_Dock_Area_Left
        '
        Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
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
        Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
        Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.clrYForeground)
        Me.PanelRight.ClientArea.Controls.Add(Me.clrXForeground)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYForeground)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYFontSize)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYFontSize)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYMargin)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYMargin)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYExtent)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYExtent)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkYAxisLabels)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbYAngle)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblYAngle)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXForeground)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXFontSize)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXFontSize)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXMargin)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXMargin)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXExtent)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXExtent)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkXAxisLabels)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbXAngle)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblXAngle)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'utbYAngle
        '
        resources.ApplyResources(Me.utbYAngle, "utbYAngle")
        Me.utbYAngle.Name = "utbYAngle"
        '
        'lblYAngle
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblYAngle.Appearance = Appearance5
        resources.ApplyResources(Me.lblYAngle, "lblYAngle")
        Me.lblYAngle.Name = "lblYAngle"
        '
        'lblXForeground
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblXForeground.Appearance = Appearance6
        resources.ApplyResources(Me.lblXForeground, "lblXForeground")
        Me.lblXForeground.Name = "lblXForeground"
        '
        'utbXFontSize
        '
        resources.ApplyResources(Me.utbXFontSize, "utbXFontSize")
        Me.utbXFontSize.Name = "utbXFontSize"
        '
        'lblXFontSize
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblXFontSize.Appearance = Appearance7
        resources.ApplyResources(Me.lblXFontSize, "lblXFontSize")
        Me.lblXFontSize.Name = "lblXFontSize"
        '
        'utbXMargin
        '
        resources.ApplyResources(Me.utbXMargin, "utbXMargin")
        Me.utbXMargin.Name = "utbXMargin"
        '
        'lblXMargin
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblXMargin.Appearance = Appearance8
        resources.ApplyResources(Me.lblXMargin, "lblXMargin")
        Me.lblXMargin.Name = "lblXMargin"
        '
        'utbXExtent
        '
        resources.ApplyResources(Me.utbXExtent, "utbXExtent")
        Me.utbXExtent.Name = "utbXExtent"
        '
        'lblXExtent
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblXExtent.Appearance = Appearance9
        resources.ApplyResources(Me.lblXExtent, "lblXExtent")
        Me.lblXExtent.Name = "lblXExtent"
        '
        'chkXAxisLabels
        '
        Me.chkXAxisLabels.Checked = True
        Me.chkXAxisLabels.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkXAxisLabels, "chkXAxisLabels")
        Me.chkXAxisLabels.Name = "chkXAxisLabels"
        '
        'utbXAngle
        '
        resources.ApplyResources(Me.utbXAngle, "utbXAngle")
        Me.utbXAngle.Name = "utbXAngle"
        '
        'lblXAngle
        '
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblXAngle.Appearance = Appearance10
        resources.ApplyResources(Me.lblXAngle, "lblXAngle")
        Me.lblXAngle.Name = "lblXAngle"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleForm"
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.clrYForeground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrXForeground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbYExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYAxisLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.utbYAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXAxisLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbXAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
	Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
	Private WithEvents clrYForeground As Infragistics.Win.UltraWinEditors.UltraColorPicker
	Private WithEvents clrXForeground As Infragistics.Win.UltraWinEditors.UltraColorPicker
	Private WithEvents lblYForeground As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbYFontSize As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblYFontSize As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbYMargin As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYMargin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbYExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblYExtent As Infragistics.Win.Misc.UltraLabel
	Private WithEvents chkYAxisLabels As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
	Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
	Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
	Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
	Private WithEvents utbYAngle As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblYAngle As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblXForeground As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbXFontSize As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblXFontSize As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbXMargin As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblXMargin As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbXExtent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblXExtent As Infragistics.Win.Misc.UltraLabel
	Private WithEvents chkXAxisLabels As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents utbXAngle As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblXAngle As Infragistics.Win.Misc.UltraLabel
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
