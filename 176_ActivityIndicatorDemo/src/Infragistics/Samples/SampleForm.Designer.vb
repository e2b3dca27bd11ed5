Imports System.ComponentModel

Namespace Infragistics.Samples
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class SampleForm
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <DebuggerNonUserCode()> _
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
        Private components As IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
            Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
            Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
            Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
            Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
            Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
            Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
            Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
            Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
            Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
            Me.ultraActivityIndicator1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
            Me.btnStartStop = New Infragistics.Win.Misc.UltraButton()
            Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
            Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
            Me.lblViewStyle = New Infragistics.Win.Misc.UltraLabel()
            Me.cmbViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
            Me.txtInProgress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.lblAnimationSpeed = New Infragistics.Win.Misc.UltraLabel()
            Me.txtNotInProgress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.lblMarqueeWidth = New Infragistics.Win.Misc.UltraLabel()
            Me.lblMarqueeStyle = New Infragistics.Win.Misc.UltraLabel()
            Me.utbAnimationSpeed = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
            Me.utbMarqueeWidth = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
            Me.cmbMarqueeStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
            CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.ClientArea.SuspendLayout()
            Me.MainPanel.SuspendLayout()
            Me.PanelCenter.ClientArea.SuspendLayout()
            Me.PanelCenter.SuspendLayout()
            Me.PanelRight.ClientArea.SuspendLayout()
            Me.PanelRight.SuspendLayout()
            Me.PanelTop.ClientArea.SuspendLayout()
            Me.PanelTop.SuspendLayout()
            CType(Me.cmbViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtNotInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.utbAnimationSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.utbMarqueeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.cmbMarqueeStyle, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'UltraFormManager1
            '
            Me.UltraFormManager1.Form = Me
            Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.CaptionTextAndIcon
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
            Me.PanelCenter.ClientArea.Controls.Add(Me.ultraActivityIndicator1)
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
            'PanelRight
            '
            '
            'PanelRight.ClientArea
            '
            Me.PanelRight.ClientArea.Controls.Add(Me.btnStartStop)
            Me.PanelRight.ClientArea.Controls.Add(Me.ultraLabel2)
            Me.PanelRight.ClientArea.Controls.Add(Me.ultraLabel1)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblViewStyle)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbViewStyle)
            Me.PanelRight.ClientArea.Controls.Add(Me.txtInProgress)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblAnimationSpeed)
            Me.PanelRight.ClientArea.Controls.Add(Me.txtNotInProgress)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblMarqueeWidth)
            Me.PanelRight.ClientArea.Controls.Add(Me.lblMarqueeStyle)
            Me.PanelRight.ClientArea.Controls.Add(Me.utbAnimationSpeed)
            Me.PanelRight.ClientArea.Controls.Add(Me.utbMarqueeWidth)
            Me.PanelRight.ClientArea.Controls.Add(Me.cmbMarqueeStyle)
            resources.ApplyResources(Me.PanelRight, "PanelRight")
            Me.PanelRight.Name = "PanelRight"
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
            resources.ApplyResources(Me.sampleInfo, "sampleInfo")
            Me.sampleInfo.Name = "sampleInfo"
            Me.sampleInfo.SampleCodeCSharp = Nothing
            Me.sampleInfo.SampleCodeVBasic = ""
            Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
            Me.sampleInfo.SampleTitle = "Code Sample Viewer"
            '
            'ultraActivityIndicator1
            '
            resources.ApplyResources(Me.ultraActivityIndicator1, "ultraActivityIndicator1")
            Me.ultraActivityIndicator1.CausesValidation = True
            Me.ultraActivityIndicator1.Name = "ultraActivityIndicator1"
            Me.ultraActivityIndicator1.TabStop = True
            '
            'btnStartStop
            '
            resources.ApplyResources(Me.btnStartStop, "btnStartStop")
            Me.btnStartStop.Name = "btnStartStop"
            Me.btnStartStop.ShowFocusRect = False
            '
            'ultraLabel2
            '
            resources.ApplyResources(Appearance1, "Appearance1")
            Me.ultraLabel2.Appearance = Appearance1
            resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
            Me.ultraLabel2.Name = "ultraLabel2"
            '
            'ultraLabel1
            '
            resources.ApplyResources(Appearance2, "Appearance2")
            Me.ultraLabel1.Appearance = Appearance2
            resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
            Me.ultraLabel1.Name = "ultraLabel1"
            '
            'lblViewStyle
            '
            resources.ApplyResources(Appearance3, "Appearance3")
            Me.lblViewStyle.Appearance = Appearance3
            resources.ApplyResources(Me.lblViewStyle, "lblViewStyle")
            Me.lblViewStyle.Name = "lblViewStyle"
            '
            'cmbViewStyle
            '
            resources.ApplyResources(Me.cmbViewStyle, "cmbViewStyle")
            Me.cmbViewStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            Me.cmbViewStyle.Name = "cmbViewStyle"
            '
            'txtInProgress
            '
            resources.ApplyResources(Me.txtInProgress, "txtInProgress")
            Me.txtInProgress.Name = "txtInProgress"
            '
            'lblAnimationSpeed
            '
            resources.ApplyResources(Appearance4, "Appearance4")
            Me.lblAnimationSpeed.Appearance = Appearance4
            resources.ApplyResources(Me.lblAnimationSpeed, "lblAnimationSpeed")
            Me.lblAnimationSpeed.Name = "lblAnimationSpeed"
            '
            'txtNotInProgress
            '
            resources.ApplyResources(Me.txtNotInProgress, "txtNotInProgress")
            Me.txtNotInProgress.Name = "txtNotInProgress"
            '
            'lblMarqueeWidth
            '
            resources.ApplyResources(Appearance5, "Appearance5")
            Me.lblMarqueeWidth.Appearance = Appearance5
            resources.ApplyResources(Me.lblMarqueeWidth, "lblMarqueeWidth")
            Me.lblMarqueeWidth.Name = "lblMarqueeWidth"
            '
            'lblMarqueeStyle
            '
            resources.ApplyResources(Appearance6, "Appearance6")
            Me.lblMarqueeStyle.Appearance = Appearance6
            resources.ApplyResources(Me.lblMarqueeStyle, "lblMarqueeStyle")
            Me.lblMarqueeStyle.Name = "lblMarqueeStyle"
            '
            'utbAnimationSpeed
            '
            resources.ApplyResources(Me.utbAnimationSpeed, "utbAnimationSpeed")
            Me.utbAnimationSpeed.Name = "utbAnimationSpeed"
            '
            'utbMarqueeWidth
            '
            resources.ApplyResources(Me.utbMarqueeWidth, "utbMarqueeWidth")
            Me.utbMarqueeWidth.Name = "utbMarqueeWidth"
            '
            'cmbMarqueeStyle
            '
            resources.ApplyResources(Me.cmbMarqueeStyle, "cmbMarqueeStyle")
            Me.cmbMarqueeStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            Me.cmbMarqueeStyle.Name = "cmbMarqueeStyle"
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
            Me.Name = "ActivityIndicatorDemo"
            CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ClientArea.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.PanelCenter.ClientArea.ResumeLayout(False)
            Me.PanelCenter.ResumeLayout(False)
            Me.PanelRight.ClientArea.ResumeLayout(False)
            Me.PanelRight.ClientArea.PerformLayout()
            Me.PanelRight.ResumeLayout(False)
            Me.PanelTop.ClientArea.ResumeLayout(False)
            Me.PanelTop.ResumeLayout(False)
            CType(Me.cmbViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtInProgress, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtNotInProgress, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.utbAnimationSpeed, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.utbMarqueeWidth, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.cmbMarqueeStyle, System.ComponentModel.ISupportInitialize).EndInit()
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
        Friend WithEvents SplitterRight As Win.Misc.UltraSplitter
        Friend WithEvents PanelRight As Win.Misc.UltraPanel
        Friend WithEvents PanelCenter As Win.Misc.UltraPanel
        Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
        Private WithEvents ultraActivityIndicator1 As Win.UltraActivityIndicator.UltraActivityIndicator
        Private WithEvents btnStartStop As Win.Misc.UltraButton
        Private WithEvents ultraLabel2 As Win.Misc.UltraLabel
        Private WithEvents ultraLabel1 As Win.Misc.UltraLabel
        Private WithEvents lblViewStyle As Win.Misc.UltraLabel
        Private WithEvents cmbViewStyle As Win.UltraWinEditors.UltraComboEditor
        Private WithEvents txtInProgress As Win.UltraWinEditors.UltraTextEditor
        Private WithEvents lblAnimationSpeed As Win.Misc.UltraLabel
        Private WithEvents txtNotInProgress As Win.UltraWinEditors.UltraTextEditor
        Private WithEvents lblMarqueeWidth As Win.Misc.UltraLabel
        Private WithEvents lblMarqueeStyle As Win.Misc.UltraLabel
        Private WithEvents utbAnimationSpeed As Win.UltraWinEditors.UltraTrackBar
        Private WithEvents utbMarqueeWidth As Win.UltraWinEditors.UltraTrackBar
        Private WithEvents cmbMarqueeStyle As Win.UltraWinEditors.UltraComboEditor

    End Class
End Namespace
