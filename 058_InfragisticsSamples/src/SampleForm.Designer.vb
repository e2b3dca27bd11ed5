<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SampleForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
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
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
	    Me.components = New System.ComponentModel.Container()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.Barcode = New Infragistics.Win.DataVisualization.UltraMaxiCodeBarcode()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNote = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCountryCode = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMode = New Infragistics.Win.Misc.UltraLabel()
        Me.cboCountryCode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblPostalCode = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSampleData = New Infragistics.Win.Misc.UltraLabel()
        Me.cboPostalCode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.treeData = New Infragistics.Win.UltraWinTree.UltraTree()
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
        CType(Me.cboCountryCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPostalCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.None
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Ribbon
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
        'Barcode
        '
        Me.Barcode.Data = "MaxiCode"
        resources.ApplyResources(Me.Barcode, "Barcode")
        Me.Barcode.ErrorMessageText = "Invalid value! Reference the documentation for the valid barcode Data property va" &
    "lue structure."
        Me.Barcode.Mode = Infragistics.Controls.Barcodes.ModeIndicator.Mode4
        Me.Barcode.Name = "Barcode"
        Me.Barcode.PostalCode = ""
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
        Me.tableLayoutPanel1.Controls.Add(Me.lblNote, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblCountryCode, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblMode, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.cboCountryCode, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblPostalCode, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblSampleData, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.cboPostalCode, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.cboMode, 3, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.treeData, 3, 1)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'lblNote
        '
        resources.ApplyResources(Me.lblNote, "lblNote")
        Appearance24.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Me.lblNote.Appearance = Appearance24
        Me.tableLayoutPanel1.SetColumnSpan(Me.lblNote, 3)
        Me.lblNote.Name = "lblNote"
        '
        'lblCountryCode
        '
        resources.ApplyResources(Me.lblCountryCode, "lblCountryCode")
        Me.lblCountryCode.Name = "lblCountryCode"
        '
        'lblMode
        '
        resources.ApplyResources(Me.lblMode, "lblMode")
        Me.lblMode.Name = "lblMode"
        '
        'cboCountryCode
        '
        Me.cboCountryCode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem25.DataValue = 464
        resources.ApplyResources(ValueListItem25, "valueListItem1")
        ValueListItem25.ForceApplyResources = ""
        ValueListItem26.DataValue = 321
        resources.ApplyResources(ValueListItem26, "valueListItem2")
        ValueListItem26.ForceApplyResources = ""
        ValueListItem27.DataValue = 968
        resources.ApplyResources(ValueListItem27, "valueListItem3")
        ValueListItem27.ForceApplyResources = ""
        ValueListItem28.DataValue = 654
        resources.ApplyResources(ValueListItem28, "valueListItem4")
        ValueListItem28.ForceApplyResources = ""
        ValueListItem29.DataValue = 159
        resources.ApplyResources(ValueListItem29, "valueListItem5")
        ValueListItem29.ForceApplyResources = ""
        ValueListItem30.DataValue = 357
        resources.ApplyResources(ValueListItem30, "valueListItem6")
        ValueListItem30.ForceApplyResources = ""
        ValueListItem31.DataValue = 198
        resources.ApplyResources(ValueListItem31, "valueListItem7")
        ValueListItem31.ForceApplyResources = ""
        ValueListItem32.DataValue = 342
        resources.ApplyResources(ValueListItem32, "valueListItem8")
        ValueListItem32.ForceApplyResources = ""
        ValueListItem33.DataValue = 645
        resources.ApplyResources(ValueListItem33, "valueListItem9")
        ValueListItem33.ForceApplyResources = ""
        ValueListItem34.DataValue = 753
        resources.ApplyResources(ValueListItem34, "valueListItem10")
        ValueListItem34.ForceApplyResources = ""
        ValueListItem35.DataValue = 951
        resources.ApplyResources(ValueListItem35, "valueListItem11")
        ValueListItem35.ForceApplyResources = ""
        ValueListItem36.DataValue = 138
        resources.ApplyResources(ValueListItem36, "valueListItem12")
        ValueListItem36.ForceApplyResources = ""
        Me.cboCountryCode.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36})
        resources.ApplyResources(Me.cboCountryCode, "cboCountryCode")
        Me.cboCountryCode.Name = "cboCountryCode"
        '
        'lblPostalCode
        '
        resources.ApplyResources(Me.lblPostalCode, "lblPostalCode")
        Me.lblPostalCode.Name = "lblPostalCode"
        '
        'lblSampleData
        '
        resources.ApplyResources(Me.lblSampleData, "lblSampleData")
        Me.lblSampleData.Name = "lblSampleData"
        '
        'cboPostalCode
        '
        resources.ApplyResources(Me.cboPostalCode, "cboPostalCode")
        Me.cboPostalCode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem37.DataValue = "454474"
        resources.ApplyResources(ValueListItem37, "valueListItem13")
        ValueListItem37.ForceApplyResources = ""
        ValueListItem38.DataValue = "321464"
        resources.ApplyResources(ValueListItem38, "valueListItem14")
        ValueListItem38.ForceApplyResources = ""
        ValueListItem39.DataValue = "96246"
        resources.ApplyResources(ValueListItem39, "valueListItem15")
        ValueListItem39.ForceApplyResources = ""
        ValueListItem40.DataValue = "65446"
        resources.ApplyResources(ValueListItem40, "valueListItem16")
        ValueListItem40.ForceApplyResources = ""
        ValueListItem41.DataValue = "1598"
        resources.ApplyResources(ValueListItem41, "valueListItem17")
        ValueListItem41.ForceApplyResources = ""
        ValueListItem42.DataValue = "3574"
        resources.ApplyResources(ValueListItem42, "valueListItem18")
        ValueListItem42.ForceApplyResources = ""
        ValueListItem43.DataValue = "148"
        resources.ApplyResources(ValueListItem43, "valueListItem19")
        ValueListItem43.ForceApplyResources = ""
        ValueListItem44.DataValue = "342"
        resources.ApplyResources(ValueListItem44, "valueListItem20")
        ValueListItem44.ForceApplyResources = ""
        ValueListItem45.DataValue = "66"
        resources.ApplyResources(ValueListItem45, "valueListItem21")
        ValueListItem45.ForceApplyResources = ""
        ValueListItem46.DataValue = "75"
        resources.ApplyResources(ValueListItem46, "valueListItem22")
        ValueListItem46.ForceApplyResources = ""
        ValueListItem47.DataValue = "4"
        resources.ApplyResources(ValueListItem47, "valueListItem23")
        ValueListItem47.ForceApplyResources = ""
        ValueListItem48.DataValue = "1"
        resources.ApplyResources(ValueListItem48, "valueListItem24")
        ValueListItem48.ForceApplyResources = ""
        Me.cboPostalCode.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48})
        Me.cboPostalCode.Name = "cboPostalCode"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.cboMode, "cboMode")
        Me.cboMode.Name = "cboMode"
        '
        'treeData
        '
        resources.ApplyResources(Me.treeData, "treeData")
        Me.treeData.FullRowSelect = True
        Me.treeData.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeData.Name = "treeData"
        Me.treeData.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.treeData.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        resources.ApplyResources(UltraTreeNode6, "ultraTreeNode1")
        UltraTreeNode6.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode7, "ultraTreeNode2")
        UltraTreeNode7.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode8, "ultraTreeNode3")
        UltraTreeNode8.ForceApplyResources = ""
        Me.treeData.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode6, UltraTreeNode7, UltraTreeNode8})
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Override1.Multiline = Infragistics.Win.DefaultableBoolean.[True]
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.ExtendedAutoDrag
        Override1.TipStyleNode = Infragistics.Win.UltraWinTree.TipStyleNode.Hide
        Me.treeData.Override = Override1
        Me.treeData.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.VerticalOnly
        Me.treeData.ShowLines = False
        Me.treeData.ShowRootLines = False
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
        '$this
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
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.cboCountryCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPostalCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeData, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents sampleInfo As Extension.SampleInfoControl
    Private WithEvents Barcode As Infragistics.Win.DataVisualization.UltraMaxiCodeBarcode

    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblNote As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblCountryCode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblMode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboCountryCode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblPostalCode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSampleData As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cboPostalCode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cboMode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents treeData As Infragistics.Win.UltraWinTree.UltraTree

End Class
