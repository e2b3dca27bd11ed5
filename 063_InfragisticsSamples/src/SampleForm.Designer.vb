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
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override7 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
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
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblUseMinErrorCorrection = New Infragistics.Win.Misc.UltraLabel()
        Me.lblErrorCorrectionLevel = New Infragistics.Win.Misc.UltraLabel()
        Me.cboErrorCorrectionLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.treeData = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.cbUseMinimumErrorCorrection = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblSampleData = New Infragistics.Win.Misc.UltraLabel()
        Me.Barcode = New Infragistics.Win.DataVisualization.UltraPdf417Barcode()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.cboErrorCorrectionLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUseMinimumErrorCorrection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.TitleBarWithToolbar
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.StyleManagerSetting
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.Barcode)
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
        Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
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
        Me.sampleInfo.CodeViewerFilePathCS = Nothing
        Me.sampleInfo.CodeViewerFilePathVB = Nothing
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = ""
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.lblUseMinErrorCorrection, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblErrorCorrectionLevel, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.cboErrorCorrectionLevel, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.treeData, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.cbUseMinimumErrorCorrection, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblSampleData, 1, 1)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblUseMinErrorCorrection
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblUseMinErrorCorrection.Appearance = Appearance1
        resources.ApplyResources(Me.lblUseMinErrorCorrection, "lblUseMinErrorCorrection")
        Me.lblUseMinErrorCorrection.Name = "lblUseMinErrorCorrection"
        '
        'lblErrorCorrectionLevel
        '
        resources.ApplyResources(Me.lblErrorCorrectionLevel, "lblErrorCorrectionLevel")
        Me.lblErrorCorrectionLevel.Name = "lblErrorCorrectionLevel"
        '
        'cboErrorCorrectionLevel
        '
        resources.ApplyResources(Me.cboErrorCorrectionLevel, "cboErrorCorrectionLevel")
        Me.cboErrorCorrectionLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboErrorCorrectionLevel.Name = "cboErrorCorrectionLevel"
        '
        'treeData
        '
        resources.ApplyResources(Me.treeData, "treeData")
        Me.treeData.FullRowSelect = True
        Me.treeData.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeData.Name = "treeData"
        Me.treeData.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeData.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        resources.ApplyResources(UltraTreeNode1, "ultraTreeNode1")
        UltraTreeNode1.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode2, "ultraTreeNode2")
        UltraTreeNode2.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode3, "ultraTreeNode3")
        UltraTreeNode3.ForceApplyResources = ""
        Me.treeData.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3})
        Override7.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override7.Multiline = Infragistics.Win.DefaultableBoolean.[True]
        Override7.SelectionType = Infragistics.Win.UltraWinTree.SelectType.ExtendedAutoDrag
        Override7.TipStyleNode = Infragistics.Win.UltraWinTree.TipStyleNode.Hide
        Me.treeData.Override = Override7
        Me.treeData.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.VerticalAsNeeded
        Me.treeData.ShowLines = False
        Me.treeData.ShowRootLines = False
        '
        'cbUseMinimumErrorCorrection
        '
        resources.ApplyResources(Me.cbUseMinimumErrorCorrection, "cbUseMinimumErrorCorrection")
        Me.cbUseMinimumErrorCorrection.Name = "cbUseMinimumErrorCorrection"
        '
        'lblSampleData
        '
        resources.ApplyResources(Me.lblSampleData, "lblSampleData")
        Me.lblSampleData.Name = "lblSampleData"
        '
        'Barcode
        '
        Me.Barcode.BarsFillMode = Infragistics.Win.DataVisualization.BarsFillMode.EnsureEqualSize
        Me.Barcode.Data = "Pdf 417"
        resources.ApplyResources(Me.Barcode, "Barcode")
        Me.Barcode.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property va" &
    "lue structure."
        Me.Barcode.Name = "Barcode"
        Me.Barcode.XDimension = 0.33R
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
        Me.Name = "SampleForm"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.cboErrorCorrectionLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUseMinimumErrorCorrection, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents Barcode As Infragistics.Win.DataVisualization.UltraPdf417Barcode
    Private WithEvents tableLayoutPanel1 As TableLayoutPanel
    Private WithEvents lblUseMinErrorCorrection As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblErrorCorrectionLevel As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboErrorCorrectionLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents treeData As Infragistics.Win.UltraWinTree.UltraTree
    Private WithEvents cbUseMinimumErrorCorrection As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblSampleData As Infragistics.Win.Misc.UltraLabel
End Class
