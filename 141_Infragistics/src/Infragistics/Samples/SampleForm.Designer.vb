Namespace Infragistics.Samples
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
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.lblRectWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRectHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.utbRectHeight = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbRectWidth = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.lblScale = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBrightness = New Infragistics.Win.Misc.UltraLabel()
        Me.utbScale = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblSaturation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHue = New Infragistics.Win.Misc.UltraLabel()
        Me.utbBrightness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbSaturation = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbHue = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.utbRectHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbRectWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.utbScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbHue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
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
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.lblRectWidth)
        Me.PanelCenter.ClientArea.Controls.Add(Me.lblRectHeight)
        Me.PanelCenter.ClientArea.Controls.Add(Me.utbRectHeight)
        Me.PanelCenter.ClientArea.Controls.Add(Me.utbRectWidth)
        Me.PanelCenter.ClientArea.Controls.Add(Me.pictureBox1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'lblRectWidth
        '
        resources.ApplyResources(Me.lblRectWidth, "lblRectWidth")
        Me.lblRectWidth.Name = "lblRectWidth"
        '
        'lblRectHeight
        '
        resources.ApplyResources(Me.lblRectHeight, "lblRectHeight")
        Me.lblRectHeight.Name = "lblRectHeight"
        '
        'utbRectHeight
        '
        resources.ApplyResources(Me.utbRectHeight, "utbRectHeight")
        Me.utbRectHeight.Name = "utbRectHeight"
        Me.utbRectHeight.Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'utbRectWidth
        '
        resources.ApplyResources(Me.utbRectWidth, "utbRectWidth")
        Me.utbRectWidth.Name = "utbRectWidth"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pictureBox1, "pictureBox1")
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.TabStop = False
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.lblScale)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblBrightness)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbScale)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblSaturation)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblHue)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbBrightness)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbSaturation)
        Me.PanelRight.ClientArea.Controls.Add(Me.utbHue)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'lblScale
        '
        resources.ApplyResources(Me.lblScale, "lblScale")
        Me.lblScale.Name = "lblScale"
        '
        'lblBrightness
        '
        resources.ApplyResources(Me.lblBrightness, "lblBrightness")
        Me.lblBrightness.Name = "lblBrightness"
        '
        'utbScale
        '
        resources.ApplyResources(Me.utbScale, "utbScale")
        Me.utbScale.Name = "utbScale"
        '
        'lblSaturation
        '
        resources.ApplyResources(Me.lblSaturation, "lblSaturation")
        Me.lblSaturation.Name = "lblSaturation"
        '
        'lblHue
        '
        resources.ApplyResources(Me.lblHue, "lblHue")
        Me.lblHue.Name = "lblHue"
        '
        'utbBrightness
        '
        resources.ApplyResources(Me.utbBrightness, "utbBrightness")
        Me.utbBrightness.Name = "utbBrightness"
        '
        'utbSaturation
        '
        resources.ApplyResources(Me.utbSaturation, "utbSaturation")
        Me.utbSaturation.Name = "utbSaturation"
        '
        'utbHue
        '
        resources.ApplyResources(Me.utbHue, "utbHue")
        Me.utbHue.Name = "utbHue"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "TrackBarDemo"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ClientArea.PerformLayout()
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.utbRectHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbRectWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.utbScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbHue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region "Controls"
	Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
	Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
	Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
	Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
	Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
	Private WithEvents lblRectWidth As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblRectHeight As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbRectHeight As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents utbRectWidth As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
	Private WithEvents lblScale As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblBrightness As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbScale As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblSaturation As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblHue As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbBrightness As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents utbSaturation As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents utbHue As Infragistics.Win.UltraWinEditors.UltraTrackBar
#End Region

End Class
End Namespace
