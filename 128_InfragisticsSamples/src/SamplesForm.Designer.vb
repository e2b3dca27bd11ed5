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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraColorPalette1 = New Infragistics.Win.UltraColorPalette.UltraColorPalette()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.uceColorGrabberZoomAreaLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblColorGrabberZoomAreaLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowSwapButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkShowSecondaryColor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblShowSwapButton = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowOptionsButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblAllowAlpha = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowSecondaryColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowOptionsButton = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowCustomColors = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.uceColorComponents = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkShowColorGrabber = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblShowCustomColors = New Infragistics.Win.Misc.UltraLabel()
        Me.lblViewStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAllowAlpha = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblColorComponents = New Infragistics.Win.Misc.UltraLabel()
        Me.uceViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblShowColorGrabber = New Infragistics.Win.Misc.UltraLabel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.uceColorGrabberZoomAreaLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowSwapButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowSecondaryColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowOptionsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowCustomColors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceColorComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowColorGrabber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowAlpha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Custom
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Custom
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
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraColorPalette1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraColorPalette1
        '
        Me.ultraColorPalette1.Color = System.Drawing.Color.Red
        resources.ApplyResources(Me.ultraColorPalette1, "ultraColorPalette1")
        Me.ultraColorPalette1.Name = "ultraColorPalette1"
        Me.ultraColorPalette1.SecondaryColor = System.Drawing.Color.Blue
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.uceColorGrabberZoomAreaLocation, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblColorGrabberZoomAreaLocation, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowSwapButton, 3, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowSecondaryColor, 3, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowSwapButton, 1, 17)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowOptionsButton, 3, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.lblAllowAlpha, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowSecondaryColor, 1, 15)
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowOptionsButton, 1, 13)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowCustomColors, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.uceColorComponents, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.chkShowColorGrabber, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowCustomColors, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblViewStyle, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkAllowAlpha, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblColorComponents, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.uceViewStyle, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblShowColorGrabber, 1, 9)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'uceColorGrabberZoomAreaLocation
        '
        resources.ApplyResources(Me.uceColorGrabberZoomAreaLocation, "uceColorGrabberZoomAreaLocation")
        Me.uceColorGrabberZoomAreaLocation.Name = "uceColorGrabberZoomAreaLocation"
        '
        'lblColorGrabberZoomAreaLocation
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblColorGrabberZoomAreaLocation.Appearance = Appearance1
        resources.ApplyResources(Me.lblColorGrabberZoomAreaLocation, "lblColorGrabberZoomAreaLocation")
        Me.lblColorGrabberZoomAreaLocation.Name = "lblColorGrabberZoomAreaLocation"
        '
        'chkShowSwapButton
        '
        Me.chkShowSwapButton.Checked = True
        Me.chkShowSwapButton.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowSwapButton, "chkShowSwapButton")
        Me.chkShowSwapButton.Name = "chkShowSwapButton"
        '
        'chkShowSecondaryColor
        '
        resources.ApplyResources(Me.chkShowSecondaryColor, "chkShowSecondaryColor")
        Me.chkShowSecondaryColor.Name = "chkShowSecondaryColor"
        '
        'lblShowSwapButton
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblShowSwapButton.Appearance = Appearance2
        resources.ApplyResources(Me.lblShowSwapButton, "lblShowSwapButton")
        Me.lblShowSwapButton.Name = "lblShowSwapButton"
        '
        'chkShowOptionsButton
        '
        Me.chkShowOptionsButton.Checked = True
        Me.chkShowOptionsButton.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowOptionsButton, "chkShowOptionsButton")
        Me.chkShowOptionsButton.Name = "chkShowOptionsButton"
        '
        'lblAllowAlpha
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblAllowAlpha.Appearance = Appearance3
        resources.ApplyResources(Me.lblAllowAlpha, "lblAllowAlpha")
        Me.lblAllowAlpha.Name = "lblAllowAlpha"
        '
        'lblShowSecondaryColor
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblShowSecondaryColor.Appearance = Appearance4
        resources.ApplyResources(Me.lblShowSecondaryColor, "lblShowSecondaryColor")
        Me.lblShowSecondaryColor.Name = "lblShowSecondaryColor"
        '
        'lblShowOptionsButton
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblShowOptionsButton.Appearance = Appearance5
        resources.ApplyResources(Me.lblShowOptionsButton, "lblShowOptionsButton")
        Me.lblShowOptionsButton.Name = "lblShowOptionsButton"
        '
        'chkShowCustomColors
        '
        Me.chkShowCustomColors.Checked = True
        Me.chkShowCustomColors.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowCustomColors, "chkShowCustomColors")
        Me.chkShowCustomColors.Name = "chkShowCustomColors"
        '
        'uceColorComponents
        '
        resources.ApplyResources(Me.uceColorComponents, "uceColorComponents")
        Me.uceColorComponents.Name = "uceColorComponents"
        '
        'chkShowColorGrabber
        '
        Me.chkShowColorGrabber.Checked = True
        Me.chkShowColorGrabber.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkShowColorGrabber, "chkShowColorGrabber")
        Me.chkShowColorGrabber.Name = "chkShowColorGrabber"
        '
        'lblShowCustomColors
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblShowCustomColors.Appearance = Appearance6
        resources.ApplyResources(Me.lblShowCustomColors, "lblShowCustomColors")
        Me.lblShowCustomColors.Name = "lblShowCustomColors"
        '
        'lblViewStyle
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblViewStyle.Appearance = Appearance7
        resources.ApplyResources(Me.lblViewStyle, "lblViewStyle")
        Me.lblViewStyle.Name = "lblViewStyle"
        '
        'chkAllowAlpha
        '
        Me.chkAllowAlpha.Checked = True
        Me.chkAllowAlpha.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkAllowAlpha, "chkAllowAlpha")
        Me.chkAllowAlpha.Name = "chkAllowAlpha"
        '
        'lblColorComponents
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblColorComponents.Appearance = Appearance8
        resources.ApplyResources(Me.lblColorComponents, "lblColorComponents")
        Me.lblColorComponents.Name = "lblColorComponents"
        '
        'uceViewStyle
        '
        resources.ApplyResources(Me.uceViewStyle, "uceViewStyle")
        Me.uceViewStyle.Name = "uceViewStyle"
        '
        'lblShowColorGrabber
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblShowColorGrabber.Appearance = Appearance9
        resources.ApplyResources(Me.lblShowColorGrabber, "lblShowColorGrabber")
        Me.lblShowColorGrabber.Name = "lblShowColorGrabber"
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
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = ""
        Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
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
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.uceColorGrabberZoomAreaLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowSwapButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowSecondaryColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowOptionsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowCustomColors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceColorComponents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowColorGrabber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowAlpha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ClientArea.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Extension.SampleInfoControl
    Friend WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblViewStyle As Win.Misc.UltraLabel
    Friend WithEvents lblColorComponents As Win.Misc.UltraLabel
    Friend WithEvents ultraColorPalette1 As Win.UltraColorPalette.UltraColorPalette
    Friend WithEvents uceViewStyle As Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents uceColorComponents As Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblShowOptionsButton As Win.Misc.UltraLabel
    Friend WithEvents lblShowCustomColors As Win.Misc.UltraLabel
    Friend WithEvents lblShowSwapButton As Win.Misc.UltraLabel
    Friend WithEvents lblShowColorGrabber As Win.Misc.UltraLabel
    Friend WithEvents lblAllowAlpha As Win.Misc.UltraLabel
    Friend WithEvents chkShowSwapButton As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowCustomColors As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowColorGrabber As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkAllowAlpha As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowSecondaryColor As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkShowOptionsButton As Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblShowSecondaryColor As Win.Misc.UltraLabel
    Friend WithEvents lblColorGrabberZoomAreaLocation As Win.Misc.UltraLabel
    Friend WithEvents uceColorGrabberZoomAreaLocation As Win.UltraWinEditors.UltraComboEditor
End Class
