<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TouchForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "TouchForm Designer Generated Code"

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TouchForm))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.UltraLabel_UltraListViewStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor_UltraListViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckEditor_EnableCheckboxes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraListView1 = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.UltraLabel_UltraTreeNodeStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor_UltraTreeNodeStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraComboEditor_UltraTreeViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel_UltraTreeViewStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel_SampleDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        Me.btnEnableTouch = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.UltraComboEditor_UltraListViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor_EnableCheckboxes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.UltraComboEditor_UltraTreeNodeStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor_UltraTreeViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.SplitContainer3)
        resources.ApplyResources(Me.UltraTabPageControl1, "UltraTabPageControl1")
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        '
        'SplitContainer3
        '
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.UltraLabel_UltraListViewStyle)
        Me.SplitContainer3.Panel1.Controls.Add(Me.UltraComboEditor_UltraListViewStyle)
        Me.SplitContainer3.Panel1.Controls.Add(Me.UltraCheckEditor_EnableCheckboxes)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.UltraListView1)
        '
        'UltraLabel_UltraListViewStyle
        '
        resources.ApplyResources(Me.UltraLabel_UltraListViewStyle, "UltraLabel_UltraListViewStyle")
        Me.UltraLabel_UltraListViewStyle.Name = "UltraLabel_UltraListViewStyle"
        '
        'UltraComboEditor_UltraListViewStyle
        '
        ValueListItem1.DataValue = "Details"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Icons"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "List"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem5.DataValue = "Tiles"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem4.DataValue = "Thumbnails"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        Me.UltraComboEditor_UltraListViewStyle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem5, ValueListItem4})
        resources.ApplyResources(Me.UltraComboEditor_UltraListViewStyle, "UltraComboEditor_UltraListViewStyle")
        Me.UltraComboEditor_UltraListViewStyle.Name = "UltraComboEditor_UltraListViewStyle"
        '
        'UltraCheckEditor_EnableCheckboxes
        '
        resources.ApplyResources(Me.UltraCheckEditor_EnableCheckboxes, "UltraCheckEditor_EnableCheckboxes")
        Me.UltraCheckEditor_EnableCheckboxes.Name = "UltraCheckEditor_EnableCheckboxes"
        '
        'UltraListView1
        '
        resources.ApplyResources(Me.UltraListView1, "UltraListView1")
        Me.UltraListView1.Name = "UltraListView1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SplitContainer4)
        resources.ApplyResources(Me.UltraTabPageControl2, "UltraTabPageControl2")
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        '
        'SplitContainer4
        '
        resources.ApplyResources(Me.SplitContainer4, "SplitContainer4")
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.UltraLabel_UltraTreeNodeStyle)
        Me.SplitContainer4.Panel1.Controls.Add(Me.UltraComboEditor_UltraTreeNodeStyle)
        Me.SplitContainer4.Panel1.Controls.Add(Me.UltraComboEditor_UltraTreeViewStyle)
        Me.SplitContainer4.Panel1.Controls.Add(Me.UltraLabel_UltraTreeViewStyle)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.UltraTree1)
        '
        'UltraLabel_UltraTreeNodeStyle
        '
        resources.ApplyResources(Me.UltraLabel_UltraTreeNodeStyle, "UltraLabel_UltraTreeNodeStyle")
        Me.UltraLabel_UltraTreeNodeStyle.Name = "UltraLabel_UltraTreeNodeStyle"
        '
        'UltraComboEditor_UltraTreeNodeStyle
        '
        ValueListItem8.DataValue = "Default"
        resources.ApplyResources(ValueListItem8, "valueListItem8")
        ValueListItem8.ForceApplyResources = ""
        ValueListItem6.DataValue = "CheckBox"
        resources.ApplyResources(ValueListItem6, "valueListItem6")
        ValueListItem6.ForceApplyResources = ""
        ValueListItem7.DataValue = "CheckBoxTriState"
        resources.ApplyResources(ValueListItem7, "valueListItem7")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem9.DataValue = "OptionButton"
        resources.ApplyResources(ValueListItem9, "valueListItem9")
        ValueListItem9.ForceApplyResources = ""
        ValueListItem10.DataValue = "Standard"
        resources.ApplyResources(ValueListItem10, "valueListItem10")
        ValueListItem10.ForceApplyResources = ""
        Me.UltraComboEditor_UltraTreeNodeStyle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem8, ValueListItem6, ValueListItem7, ValueListItem9, ValueListItem10})
        resources.ApplyResources(Me.UltraComboEditor_UltraTreeNodeStyle, "UltraComboEditor_UltraTreeNodeStyle")
        Me.UltraComboEditor_UltraTreeNodeStyle.Name = "UltraComboEditor_UltraTreeNodeStyle"
        '
        'UltraComboEditor_UltraTreeViewStyle
        '
        ValueListItem15.DataValue = "Default"
        resources.ApplyResources(ValueListItem15, "valueListItem15")
        ValueListItem15.ForceApplyResources = ""
        ValueListItem14.DataValue = "Standard"
        resources.ApplyResources(ValueListItem14, "valueListItem14")
        ValueListItem14.ForceApplyResources = ""
        ValueListItem13.DataValue = "OutlookExpress"
        resources.ApplyResources(ValueListItem13, "valueListItem13")
        ValueListItem13.ForceApplyResources = ""
        ValueListItem12.DataValue = "Grid"
        resources.ApplyResources(ValueListItem12, "valueListItem12")
        ValueListItem12.ForceApplyResources = ""
        ValueListItem11.DataValue = "FreeForm"
        resources.ApplyResources(ValueListItem11, "valueListItem11")
        ValueListItem11.ForceApplyResources = ""
        Me.UltraComboEditor_UltraTreeViewStyle.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem15, ValueListItem14, ValueListItem13, ValueListItem12, ValueListItem11})
        resources.ApplyResources(Me.UltraComboEditor_UltraTreeViewStyle, "UltraComboEditor_UltraTreeViewStyle")
        Me.UltraComboEditor_UltraTreeViewStyle.Name = "UltraComboEditor_UltraTreeViewStyle"
        '
        'UltraLabel_UltraTreeViewStyle
        '
        resources.ApplyResources(Me.UltraLabel_UltraTreeViewStyle, "UltraLabel_UltraTreeViewStyle")
        Me.UltraLabel_UltraTreeViewStyle.Name = "UltraLabel_UltraTreeViewStyle"
        '
        'UltraTree1
        '
        resources.ApplyResources(Me.UltraTree1, "UltraTree1")
        Me.UltraTree1.Name = "UltraTree1"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl1)
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UltraPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.UltraPanel2)
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnEnableTouch)
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel_SampleDescription)
        resources.ApplyResources(Me.UltraPanel2, "UltraPanel2")
        Me.UltraPanel2.Name = "UltraPanel2"
        '
        'UltraLabel_SampleDescription
        '
        resources.ApplyResources(Me.UltraLabel_SampleDescription, "UltraLabel_SampleDescription")
        Me.UltraLabel_SampleDescription.Name = "UltraLabel_SampleDescription"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        resources.ApplyResources(Me.UltraTabControl1, "UltraTabControl1")
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.UltraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.UltraTabSharedControlsPage1, "UltraTabSharedControlsPage1")
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        '
        'UltraTouchProvider1
        '
        Me.UltraTouchProvider1.ContainingControl = Me
        '
        'btnEnableTouch
        '
        resources.ApplyResources(Me.btnEnableTouch, "btnEnableTouch")
        Me.btnEnableTouch.Name = "btnEnableTouch"
        '
        'TouchForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "TouchForm"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.UltraComboEditor_UltraListViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor_EnableCheckboxes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraListView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.UltraComboEditor_UltraTreeNodeStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor_UltraTreeViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel_SampleDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Private WithEvents UltraLabel_UltraListViewStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents UltraComboEditor_UltraListViewStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents UltraCheckEditor_EnableCheckboxes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraListView1 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Private WithEvents UltraLabel_UltraTreeNodeStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents UltraComboEditor_UltraTreeNodeStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents UltraComboEditor_UltraTreeViewStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents UltraLabel_UltraTreeViewStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnEnableTouch As Infragistics.Win.Misc.UltraButton

#End Region 'TouchForm Designer Generated Code
End Class
