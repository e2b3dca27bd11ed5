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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPivotGrid1 = New Infragistics.Win.UltraWinPivotGrid.UltraPivotGrid()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.utbRowHeaderLayoutIndent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblRowHeaderLayoutIndent = New Infragistics.Win.Misc.UltraLabel()
        Me.gbxRowHeaderLayout = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionRowHeaderLayout = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.lblSelectTheme = New Infragistics.Win.Misc.UltraLabel()
        Me.cmboAppStyleLibrary = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.mdxDataSelector1 = New Infragistics.Win.UltraWinPivotGrid.DataSelector.MdxDataSelector()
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
        CType(Me.utbRowHeaderLayoutIndent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxRowHeaderLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRowHeaderLayout.SuspendLayout()
        CType(Me.optionRowHeaderLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmboAppStyleLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.UltraPivotGrid1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'UltraPivotGrid1
        '
        Me.UltraPivotGrid1.AllowDrop = True
        resources.ApplyResources(Me.UltraPivotGrid1, "UltraPivotGrid1")
        Me.UltraPivotGrid1.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.UltraPivotGrid1.Name = "UltraPivotGrid1"
        Me.UltraPivotGrid1.UseServerFormat = True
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
        Me.PanelRight.ClientArea.Controls.Add(Me.utbRowHeaderLayoutIndent)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblRowHeaderLayoutIndent)
        Me.PanelRight.ClientArea.Controls.Add(Me.gbxRowHeaderLayout)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblSelectTheme)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmboAppStyleLibrary)
        Me.PanelRight.ClientArea.Controls.Add(Me.mdxDataSelector1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'utbRowHeaderLayoutIndent
        '
        resources.ApplyResources(Me.utbRowHeaderLayoutIndent, "utbRowHeaderLayoutIndent")
        Me.utbRowHeaderLayoutIndent.Name = "utbRowHeaderLayoutIndent"
        '
        'lblRowHeaderLayoutIndent
        '
        resources.ApplyResources(Me.lblRowHeaderLayoutIndent, "lblRowHeaderLayoutIndent")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblRowHeaderLayoutIndent.Appearance = Appearance1
        Me.lblRowHeaderLayoutIndent.Name = "lblRowHeaderLayoutIndent"
        '
        'gbxRowHeaderLayout
        '
        resources.ApplyResources(Me.gbxRowHeaderLayout, "gbxRowHeaderLayout")
        Me.gbxRowHeaderLayout.Controls.Add(Me.optionRowHeaderLayout)
        Me.gbxRowHeaderLayout.Name = "gbxRowHeaderLayout"
        '
        'optionRowHeaderLayout
        '
        Me.optionRowHeaderLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionRowHeaderLayout.CheckedIndex = 0
        ValueListItem1.DataValue = "Standard"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Compact"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "Super Compact"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        Me.optionRowHeaderLayout.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optionRowHeaderLayout.ItemSpacingVertical = 5
        resources.ApplyResources(Me.optionRowHeaderLayout, "optionRowHeaderLayout")
        Me.optionRowHeaderLayout.Name = "optionRowHeaderLayout"
        '
        'lblSelectTheme
        '
        resources.ApplyResources(Me.lblSelectTheme, "lblSelectTheme")
        Me.lblSelectTheme.Name = "lblSelectTheme"
        '
        'cmboAppStyleLibrary
        '
        resources.ApplyResources(Me.cmboAppStyleLibrary, "cmboAppStyleLibrary")
        Me.cmboAppStyleLibrary.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmboAppStyleLibrary.Name = "cmboAppStyleLibrary"
        '
        'mdxDataSelector1
        '
        resources.ApplyResources(Me.mdxDataSelector1, "mdxDataSelector1")
        Me.mdxDataSelector1.DataSource = Nothing
        Me.mdxDataSelector1.Name = "mdxDataSelector1"
        Me.mdxDataSelector1.ShowDimensions = True
        Me.mdxDataSelector1.ShowMeasures = True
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
        Me.sampleInfo.SampleCodeCSharp = ""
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
        Me.Name = "PivotGridViewLayout"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.utbRowHeaderLayoutIndent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxRowHeaderLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRowHeaderLayout.ResumeLayout(False)
        CType(Me.optionRowHeaderLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmboAppStyleLibrary, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPivotGrid1 As Infragistics.Win.UltraWinPivotGrid.UltraPivotGrid
    Private WithEvents utbRowHeaderLayoutIndent As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblRowHeaderLayoutIndent As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbxRowHeaderLayout As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionRowHeaderLayout As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents lblSelectTheme As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmboAppStyleLibrary As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents mdxDataSelector1 As Infragistics.Win.UltraWinPivotGrid.DataSelector.MdxDataSelector
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl

End Class
