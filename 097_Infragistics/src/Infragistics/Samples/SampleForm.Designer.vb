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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.lblAutoFitColumns = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAutoFitColumns = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.gbxViewStyle = New Infragistics.Win.Misc.UltraGroupBox()
        Me.osViewStyle = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxViewStyle.SuspendLayout()
        CType(Me.osViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.DisplayFullCaption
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraTree1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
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
        Me.PanelRight.ClientArea.Controls.Add(Me.lblAutoFitColumns)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkAutoFitColumns)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxViewStyle)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'Appearance1
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblAutoFitColumns.Appearance = Appearance1
        resources.ApplyResources(Me.lblAutoFitColumns, "lblAutoFitColumns")
        Me.lblAutoFitColumns.Name = "lblAutoFitColumns"
        '
        'chkAutoFitColumns
        '
        resources.ApplyResources(Me.chkAutoFitColumns, "chkAutoFitColumns")
        Me.chkAutoFitColumns.Name = "chkAutoFitColumns"
        '
        'gbxViewStyle
        '
        resources.ApplyResources(Me.gbxViewStyle, "gbxViewStyle")
        Me.gbxViewStyle.Controls.Add(Me.osViewStyle)
        Me.gbxViewStyle.Name = "gbxViewStyle"
        '
        'osViewStyle
        '
        Me.osViewStyle.ItemSpacingVertical = 7
        resources.ApplyResources(Me.osViewStyle, "osViewStyle")
        Me.osViewStyle.Name = "osViewStyle"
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
        Me.Name = "TreeDataBinding"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        CType(Me.chkAutoFitColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxViewStyle.ResumeLayout(False)
        CType(Me.osViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Extension.SampleInfoControl
    Private WithEvents ultraTree1 As Win.UltraWinTree.UltraTree
    Private WithEvents lblAutoFitColumns As Win.Misc.UltraLabel
    Private WithEvents chkAutoFitColumns As Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents gbxViewStyle As Win.Misc.UltraGroupBox
    Private WithEvents osViewStyle As Win.UltraWinEditors.UltraOptionSet
End Class
End Namespace
