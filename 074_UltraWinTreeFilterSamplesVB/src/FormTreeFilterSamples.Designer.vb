Partial Class FormTreeFilterSamples
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Required designer variable.
    '''</summary>
    Private components As System.ComponentModel.IContainer

    '''<summary>
    '''Clean up any resources being Used.
    '''</summary>
    '''<param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTreeFilterSamples))
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode10 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode11 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode12 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode13 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode14 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode15 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode16 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode17 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode18 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode19 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode20 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode21 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode22 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode23 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode24 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode25 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode26 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode27 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode28 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode29 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode30 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode31 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode32 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode33 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode34 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode35 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode36 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode37 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode38 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode39 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode40 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode41 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode42 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode43 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode44 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode45 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode46 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode47 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode48 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode49 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode50 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode51 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode52 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode53 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode54 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode55 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode56 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode57 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode58 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode59 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode60 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode61 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode62 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode63 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim UltraTreeNode64 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode65 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode66 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode67 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode68 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode69 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode70 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode71 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode72 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode73 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode74 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode75 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode76 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode77 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.tabPageDrawBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.treeDrawBasic = New Infragistics.Win.UltraWinTree.UltraTree
        Me.checkBoxCustomColorNodeTextDrawFilter = New System.Windows.Forms.CheckBox
        Me.checkBoxShowVisualCuesDraw = New System.Windows.Forms.CheckBox
        Me.lblDraw = New System.Windows.Forms.Label
        Me.tabPagedrawRemoveFocusRect = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.treeRemoveFocusRect = New Infragistics.Win.UltraWinTree.UltraTree
        Me.checkBoxRemoveFocusRect = New System.Windows.Forms.CheckBox
        Me.tabPageCreationBasic = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkBoxNoVerticalScrollbarCreationFilter = New System.Windows.Forms.CheckBox
        Me.treeCreationBasic = New Infragistics.Win.UltraWinTree.UltraTree
        Me.lblCreation = New System.Windows.Forms.Label
        Me.checkBoxShowVisualCuesCreation = New System.Windows.Forms.CheckBox
        Me.tabPagecreationSmallIndent = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkBoxSmallIndentCreationFilter = New System.Windows.Forms.CheckBox
        Me.treeCreationSmallIndent = New Infragistics.Win.UltraWinTree.UltraTree
        Me.tabPageDraw = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tabControlDraw = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsDraw = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabPageCreation = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.tabControlCreation = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsCreation = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabControlMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.tabSharedControlsMain = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tabPageDrawBasic.SuspendLayout()
        CType(Me.treeDrawBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPagedrawRemoveFocusRect.SuspendLayout()
        CType(Me.treeRemoveFocusRect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageCreationBasic.SuspendLayout()
        CType(Me.treeCreationBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPagecreationSmallIndent.SuspendLayout()
        CType(Me.treeCreationSmallIndent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageDraw.SuspendLayout()
        CType(Me.tabControlDraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlDraw.SuspendLayout()
        Me.tabSharedControlsDraw.SuspendLayout()
        Me.tabPageCreation.SuspendLayout()
        CType(Me.tabControlCreation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlCreation.SuspendLayout()
        Me.tabSharedControlsCreation.SuspendLayout()
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabPageDrawBasic
        '
        resources.ApplyResources(Me.tabPageDrawBasic, "tabPageDrawBasic")
        Me.tabPageDrawBasic.Controls.Add(Me.treeDrawBasic)
        Me.tabPageDrawBasic.Controls.Add(Me.checkBoxCustomColorNodeTextDrawFilter)
        Me.tabPageDrawBasic.Controls.Add(Me.checkBoxShowVisualCuesDraw)
        Me.tabPageDrawBasic.Controls.Add(Me.lblDraw)
        Me.tabPageDrawBasic.Name = "tabPageDrawBasic"
        '
        'treeDrawBasic
        '
        resources.ApplyResources(Me.treeDrawBasic, "treeDrawBasic")
        Me.treeDrawBasic.HideSelection = False
        Me.treeDrawBasic.Name = "treeDrawBasic"
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.treeDrawBasic.Override = Override1
        '
        'checkBoxCustomColorNodeTextDrawFilter
        '
        resources.ApplyResources(Me.checkBoxCustomColorNodeTextDrawFilter, "checkBoxCustomColorNodeTextDrawFilter")
        Me.checkBoxCustomColorNodeTextDrawFilter.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxCustomColorNodeTextDrawFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxCustomColorNodeTextDrawFilter.Name = "checkBoxCustomColorNodeTextDrawFilter"
        Me.checkBoxCustomColorNodeTextDrawFilter.Tag = "assignFilter"
        Me.checkBoxCustomColorNodeTextDrawFilter.UseVisualStyleBackColor = False
        '
        'checkBoxShowVisualCuesDraw
        '
        resources.ApplyResources(Me.checkBoxShowVisualCuesDraw, "checkBoxShowVisualCuesDraw")
        Me.checkBoxShowVisualCuesDraw.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxShowVisualCuesDraw.Checked = True
        Me.checkBoxShowVisualCuesDraw.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxShowVisualCuesDraw.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxShowVisualCuesDraw.Name = "checkBoxShowVisualCuesDraw"
        Me.checkBoxShowVisualCuesDraw.UseVisualStyleBackColor = False
        '
        'lblDraw
        '
        resources.ApplyResources(Me.lblDraw, "lblDraw")
        Me.lblDraw.BackColor = System.Drawing.Color.Transparent
        Me.lblDraw.ForeColor = System.Drawing.Color.Blue
        Me.lblDraw.Name = "lblDraw"
        '
        'tabPagedrawRemoveFocusRect
        '
        resources.ApplyResources(Me.tabPagedrawRemoveFocusRect, "tabPagedrawRemoveFocusRect")
        Me.tabPagedrawRemoveFocusRect.Controls.Add(Me.treeRemoveFocusRect)
        Me.tabPagedrawRemoveFocusRect.Controls.Add(Me.checkBoxRemoveFocusRect)
        Me.tabPagedrawRemoveFocusRect.Name = "tabPagedrawRemoveFocusRect"
        '
        'treeRemoveFocusRect
        '
        resources.ApplyResources(Me.treeRemoveFocusRect, "treeRemoveFocusRect")
        Me.treeRemoveFocusRect.HideSelection = False
        Me.treeRemoveFocusRect.Name = "treeRemoveFocusRect"
        resources.ApplyResources(UltraTreeNode2, "UltraTreeNode2")
        UltraTreeNode2.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode3, "UltraTreeNode3")
        UltraTreeNode3.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode4, "UltraTreeNode4")
        UltraTreeNode4.ForceApplyResources = ""
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3, UltraTreeNode4})
        resources.ApplyResources(UltraTreeNode1, "UltraTreeNode1")
        UltraTreeNode1.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode6, "UltraTreeNode6")
        UltraTreeNode6.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode7, "UltraTreeNode7")
        UltraTreeNode7.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode8, "UltraTreeNode8")
        UltraTreeNode8.ForceApplyResources = ""
        UltraTreeNode5.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode6, UltraTreeNode7, UltraTreeNode8})
        resources.ApplyResources(UltraTreeNode5, "UltraTreeNode5")
        UltraTreeNode5.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode10, "UltraTreeNode10")
        UltraTreeNode10.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode11, "UltraTreeNode11")
        UltraTreeNode11.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode12, "UltraTreeNode12")
        UltraTreeNode12.ForceApplyResources = ""
        UltraTreeNode9.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode10, UltraTreeNode11, UltraTreeNode12})
        resources.ApplyResources(UltraTreeNode9, "UltraTreeNode9")
        UltraTreeNode9.ForceApplyResources = ""
        Me.treeRemoveFocusRect.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode5, UltraTreeNode9})
        Appearance1.BackColor = System.Drawing.Color.PowderBlue
        Appearance1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Appearance1, "Appearance1")
        Override2.SelectedNodeAppearance = Appearance1
        Override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.treeRemoveFocusRect.Override = Override2
        '
        'checkBoxRemoveFocusRect
        '
        resources.ApplyResources(Me.checkBoxRemoveFocusRect, "checkBoxRemoveFocusRect")
        Me.checkBoxRemoveFocusRect.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxRemoveFocusRect.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxRemoveFocusRect.Name = "checkBoxRemoveFocusRect"
        Me.checkBoxRemoveFocusRect.Tag = "assignFilter"
        Me.checkBoxRemoveFocusRect.UseVisualStyleBackColor = False
        '
        'tabPageCreationBasic
        '
        resources.ApplyResources(Me.tabPageCreationBasic, "tabPageCreationBasic")
        Me.tabPageCreationBasic.Controls.Add(Me.checkBoxNoVerticalScrollbarCreationFilter)
        Me.tabPageCreationBasic.Controls.Add(Me.treeCreationBasic)
        Me.tabPageCreationBasic.Controls.Add(Me.lblCreation)
        Me.tabPageCreationBasic.Controls.Add(Me.checkBoxShowVisualCuesCreation)
        Me.tabPageCreationBasic.Name = "tabPageCreationBasic"
        '
        'checkBoxNoVerticalScrollbarCreationFilter
        '
        resources.ApplyResources(Me.checkBoxNoVerticalScrollbarCreationFilter, "checkBoxNoVerticalScrollbarCreationFilter")
        Me.checkBoxNoVerticalScrollbarCreationFilter.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxNoVerticalScrollbarCreationFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxNoVerticalScrollbarCreationFilter.Name = "checkBoxNoVerticalScrollbarCreationFilter"
        Me.checkBoxNoVerticalScrollbarCreationFilter.Tag = "assignFilter"
        Me.checkBoxNoVerticalScrollbarCreationFilter.UseVisualStyleBackColor = False
        '
        'treeCreationBasic
        '
        resources.ApplyResources(Me.treeCreationBasic, "treeCreationBasic")
        Me.treeCreationBasic.HideSelection = False
        Me.treeCreationBasic.Name = "treeCreationBasic"
        resources.ApplyResources(UltraTreeNode32, "UltraTreeNode32")
        UltraTreeNode32.ForceApplyResources = ""
        UltraTreeNode31.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode32})
        resources.ApplyResources(UltraTreeNode31, "UltraTreeNode31")
        UltraTreeNode31.ForceApplyResources = ""
        UltraTreeNode30.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode31})
        resources.ApplyResources(UltraTreeNode30, "UltraTreeNode30")
        UltraTreeNode30.ForceApplyResources = ""
        UltraTreeNode29.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode30})
        resources.ApplyResources(UltraTreeNode29, "UltraTreeNode29")
        UltraTreeNode29.ForceApplyResources = ""
        UltraTreeNode28.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode29})
        resources.ApplyResources(UltraTreeNode28, "UltraTreeNode28")
        UltraTreeNode28.ForceApplyResources = ""
        UltraTreeNode27.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode28})
        resources.ApplyResources(UltraTreeNode27, "UltraTreeNode27")
        UltraTreeNode27.ForceApplyResources = ""
        UltraTreeNode26.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode27})
        resources.ApplyResources(UltraTreeNode26, "UltraTreeNode26")
        UltraTreeNode26.ForceApplyResources = ""
        UltraTreeNode25.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode26})
        resources.ApplyResources(UltraTreeNode25, "UltraTreeNode25")
        UltraTreeNode25.ForceApplyResources = ""
        UltraTreeNode24.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode25})
        resources.ApplyResources(UltraTreeNode24, "UltraTreeNode24")
        UltraTreeNode24.ForceApplyResources = ""
        UltraTreeNode23.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode24})
        resources.ApplyResources(UltraTreeNode23, "UltraTreeNode23")
        UltraTreeNode23.ForceApplyResources = ""
        UltraTreeNode22.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode23})
        resources.ApplyResources(UltraTreeNode22, "UltraTreeNode22")
        UltraTreeNode22.ForceApplyResources = ""
        UltraTreeNode21.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode22})
        resources.ApplyResources(UltraTreeNode21, "UltraTreeNode21")
        UltraTreeNode21.ForceApplyResources = ""
        UltraTreeNode20.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode21})
        resources.ApplyResources(UltraTreeNode20, "UltraTreeNode20")
        UltraTreeNode20.ForceApplyResources = ""
        UltraTreeNode19.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode20})
        resources.ApplyResources(UltraTreeNode19, "UltraTreeNode19")
        UltraTreeNode19.ForceApplyResources = ""
        UltraTreeNode18.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode19})
        resources.ApplyResources(UltraTreeNode18, "UltraTreeNode18")
        UltraTreeNode18.ForceApplyResources = ""
        UltraTreeNode17.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode18})
        resources.ApplyResources(UltraTreeNode17, "UltraTreeNode17")
        UltraTreeNode17.ForceApplyResources = ""
        UltraTreeNode16.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode17})
        resources.ApplyResources(UltraTreeNode16, "UltraTreeNode16")
        UltraTreeNode16.ForceApplyResources = ""
        UltraTreeNode15.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode16})
        resources.ApplyResources(UltraTreeNode15, "UltraTreeNode15")
        UltraTreeNode15.ForceApplyResources = ""
        UltraTreeNode14.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode15})
        resources.ApplyResources(UltraTreeNode14, "UltraTreeNode14")
        UltraTreeNode14.ForceApplyResources = ""
        UltraTreeNode13.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode14})
        resources.ApplyResources(UltraTreeNode13, "UltraTreeNode13")
        UltraTreeNode13.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode33, "UltraTreeNode33")
        UltraTreeNode33.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode34, "UltraTreeNode34")
        UltraTreeNode34.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode35, "UltraTreeNode35")
        UltraTreeNode35.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode36, "UltraTreeNode36")
        UltraTreeNode36.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode37, "UltraTreeNode37")
        UltraTreeNode37.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode38, "UltraTreeNode38")
        UltraTreeNode38.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode39, "UltraTreeNode39")
        UltraTreeNode39.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode40, "UltraTreeNode40")
        UltraTreeNode40.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode41, "UltraTreeNode41")
        UltraTreeNode41.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode42, "UltraTreeNode42")
        UltraTreeNode42.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode43, "UltraTreeNode43")
        UltraTreeNode43.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode44, "UltraTreeNode44")
        UltraTreeNode44.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode45, "UltraTreeNode45")
        UltraTreeNode45.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode46, "UltraTreeNode46")
        UltraTreeNode46.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode47, "UltraTreeNode47")
        UltraTreeNode47.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode48, "UltraTreeNode48")
        UltraTreeNode48.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode49, "UltraTreeNode49")
        UltraTreeNode49.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode50, "UltraTreeNode50")
        UltraTreeNode50.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode51, "UltraTreeNode51")
        UltraTreeNode51.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode52, "UltraTreeNode52")
        UltraTreeNode52.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode53, "UltraTreeNode53")
        UltraTreeNode53.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode54, "UltraTreeNode54")
        UltraTreeNode54.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode55, "UltraTreeNode55")
        UltraTreeNode55.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode56, "UltraTreeNode56")
        UltraTreeNode56.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode57, "UltraTreeNode57")
        UltraTreeNode57.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode58, "UltraTreeNode58")
        UltraTreeNode58.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode59, "UltraTreeNode59")
        UltraTreeNode59.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode60, "UltraTreeNode60")
        UltraTreeNode60.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode61, "UltraTreeNode61")
        UltraTreeNode61.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode62, "UltraTreeNode62")
        UltraTreeNode62.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode63, "UltraTreeNode63")
        UltraTreeNode63.ForceApplyResources = ""
        Me.treeCreationBasic.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode13, UltraTreeNode33, UltraTreeNode34, UltraTreeNode35, UltraTreeNode36, UltraTreeNode37, UltraTreeNode38, UltraTreeNode39, UltraTreeNode40, UltraTreeNode41, UltraTreeNode42, UltraTreeNode43, UltraTreeNode44, UltraTreeNode45, UltraTreeNode46, UltraTreeNode47, UltraTreeNode48, UltraTreeNode49, UltraTreeNode50, UltraTreeNode51, UltraTreeNode52, UltraTreeNode53, UltraTreeNode54, UltraTreeNode55, UltraTreeNode56, UltraTreeNode57, UltraTreeNode58, UltraTreeNode59, UltraTreeNode60, UltraTreeNode61, UltraTreeNode62, UltraTreeNode63})
        Override3.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.treeCreationBasic.Override = Override3
        '
        'lblCreation
        '
        resources.ApplyResources(Me.lblCreation, "lblCreation")
        Me.lblCreation.BackColor = System.Drawing.Color.Transparent
        Me.lblCreation.ForeColor = System.Drawing.Color.Blue
        Me.lblCreation.Name = "lblCreation"
        '
        'checkBoxShowVisualCuesCreation
        '
        resources.ApplyResources(Me.checkBoxShowVisualCuesCreation, "checkBoxShowVisualCuesCreation")
        Me.checkBoxShowVisualCuesCreation.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxShowVisualCuesCreation.Checked = True
        Me.checkBoxShowVisualCuesCreation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkBoxShowVisualCuesCreation.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxShowVisualCuesCreation.Name = "checkBoxShowVisualCuesCreation"
        Me.checkBoxShowVisualCuesCreation.UseVisualStyleBackColor = False
        '
        'tabPagecreationSmallIndent
        '
        resources.ApplyResources(Me.tabPagecreationSmallIndent, "tabPagecreationSmallIndent")
        Me.tabPagecreationSmallIndent.Controls.Add(Me.checkBoxSmallIndentCreationFilter)
        Me.tabPagecreationSmallIndent.Controls.Add(Me.treeCreationSmallIndent)
        Me.tabPagecreationSmallIndent.Name = "tabPagecreationSmallIndent"
        '
        'checkBoxSmallIndentCreationFilter
        '
        resources.ApplyResources(Me.checkBoxSmallIndentCreationFilter, "checkBoxSmallIndentCreationFilter")
        Me.checkBoxSmallIndentCreationFilter.BackColor = System.Drawing.Color.Transparent
        Me.checkBoxSmallIndentCreationFilter.ForeColor = System.Drawing.Color.Blue
        Me.checkBoxSmallIndentCreationFilter.Name = "checkBoxSmallIndentCreationFilter"
        Me.checkBoxSmallIndentCreationFilter.Tag = "assignFilter"
        Me.checkBoxSmallIndentCreationFilter.UseVisualStyleBackColor = False
        '
        'treeCreationSmallIndent
        '
        resources.ApplyResources(Me.treeCreationSmallIndent, "treeCreationSmallIndent")
        Me.treeCreationSmallIndent.HideSelection = False
        Me.treeCreationSmallIndent.Indent = 15
        Me.treeCreationSmallIndent.Name = "treeCreationSmallIndent"
        resources.ApplyResources(UltraTreeNode67, "UltraTreeNode67")
        UltraTreeNode67.ForceApplyResources = ""
        UltraTreeNode66.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode67})
        resources.ApplyResources(UltraTreeNode66, "UltraTreeNode66")
        UltraTreeNode66.ForceApplyResources = ""
        UltraTreeNode65.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode66})
        resources.ApplyResources(UltraTreeNode65, "UltraTreeNode65")
        UltraTreeNode65.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode68, "UltraTreeNode68")
        UltraTreeNode68.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode69, "UltraTreeNode69")
        UltraTreeNode69.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode70, "UltraTreeNode70")
        UltraTreeNode70.ForceApplyResources = ""
        UltraTreeNode64.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode65, UltraTreeNode68, UltraTreeNode69, UltraTreeNode70})
        resources.ApplyResources(UltraTreeNode64, "UltraTreeNode64")
        UltraTreeNode64.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode74, "UltraTreeNode74")
        UltraTreeNode74.ForceApplyResources = ""
        UltraTreeNode73.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode74})
        resources.ApplyResources(UltraTreeNode73, "UltraTreeNode73")
        UltraTreeNode73.ForceApplyResources = ""
        UltraTreeNode72.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode73})
        resources.ApplyResources(UltraTreeNode72, "UltraTreeNode72")
        UltraTreeNode72.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode75, "UltraTreeNode75")
        UltraTreeNode75.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode76, "UltraTreeNode76")
        UltraTreeNode76.ForceApplyResources = ""
        resources.ApplyResources(UltraTreeNode77, "UltraTreeNode77")
        UltraTreeNode77.ForceApplyResources = ""
        UltraTreeNode71.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode72, UltraTreeNode75, UltraTreeNode76, UltraTreeNode77})
        resources.ApplyResources(UltraTreeNode71, "UltraTreeNode71")
        UltraTreeNode71.ForceApplyResources = ""
        Me.treeCreationSmallIndent.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode64, UltraTreeNode71})
        Override4.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.treeCreationSmallIndent.Override = Override4
        '
        'tabPageDraw
        '
        resources.ApplyResources(Me.tabPageDraw, "tabPageDraw")
        Me.tabPageDraw.Controls.Add(Me.tabControlDraw)
        Me.tabPageDraw.Name = "tabPageDraw"
        '
        'tabControlDraw
        '
        resources.ApplyResources(Me.tabControlDraw, "tabControlDraw")
        Me.tabControlDraw.Controls.Add(Me.tabSharedControlsDraw)
        Me.tabControlDraw.Controls.Add(Me.tabPageDrawBasic)
        Me.tabControlDraw.Controls.Add(Me.tabPagedrawRemoveFocusRect)
        Me.tabControlDraw.Name = "tabControlDraw"
        Me.tabControlDraw.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.checkBoxShowVisualCuesDraw, Me.lblDraw})
        Me.tabControlDraw.SharedControlsPage = Me.tabSharedControlsDraw
        Me.tabControlDraw.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab1.Key = "drawBasic"
        UltraTab1.TabPage = Me.tabPageDrawBasic
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "drawRemoveFocusRect"
        UltraTab2.TabPage = Me.tabPagedrawRemoveFocusRect
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.tabControlDraw.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tabControlDraw.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsDraw
        '
        resources.ApplyResources(Me.tabSharedControlsDraw, "tabSharedControlsDraw")
        Me.tabSharedControlsDraw.Controls.Add(Me.checkBoxShowVisualCuesDraw)
        Me.tabSharedControlsDraw.Controls.Add(Me.lblDraw)
        Me.tabSharedControlsDraw.Name = "tabSharedControlsDraw"
        '
        'tabPageCreation
        '
        resources.ApplyResources(Me.tabPageCreation, "tabPageCreation")
        Me.tabPageCreation.Controls.Add(Me.tabControlCreation)
        Me.tabPageCreation.Name = "tabPageCreation"
        '
        'tabControlCreation
        '
        resources.ApplyResources(Me.tabControlCreation, "tabControlCreation")
        Me.tabControlCreation.Controls.Add(Me.tabSharedControlsCreation)
        Me.tabControlCreation.Controls.Add(Me.tabPageCreationBasic)
        Me.tabControlCreation.Controls.Add(Me.tabPagecreationSmallIndent)
        Me.tabControlCreation.Name = "tabControlCreation"
        Me.tabControlCreation.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.lblCreation, Me.checkBoxShowVisualCuesCreation})
        Me.tabControlCreation.SharedControlsPage = Me.tabSharedControlsCreation
        Me.tabControlCreation.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab3.Key = "creationBasic"
        UltraTab3.TabPage = Me.tabPageCreationBasic
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "creationSmallIndent"
        UltraTab4.TabPage = Me.tabPagecreationSmallIndent
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        Me.tabControlCreation.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tabControlCreation.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsCreation
        '
        resources.ApplyResources(Me.tabSharedControlsCreation, "tabSharedControlsCreation")
        Me.tabSharedControlsCreation.Controls.Add(Me.lblCreation)
        Me.tabSharedControlsCreation.Controls.Add(Me.checkBoxShowVisualCuesCreation)
        Me.tabSharedControlsCreation.Name = "tabSharedControlsCreation"
        '
        'tabControlMain
        '
        resources.ApplyResources(Me.tabControlMain, "tabControlMain")
        Me.tabControlMain.Controls.Add(Me.tabSharedControlsMain)
        Me.tabControlMain.Controls.Add(Me.tabPageDraw)
        Me.tabControlMain.Controls.Add(Me.tabPageCreation)
        Me.tabControlMain.Name = "tabControlMain"
        Me.tabControlMain.SharedControlsPage = Me.tabSharedControlsMain
        Me.tabControlMain.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab5.Key = "drawFilters"
        UltraTab5.TabPage = Me.tabPageDraw
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.Key = "creationFilters"
        UltraTab6.TabPage = Me.tabPageCreation
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        Me.tabControlMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'tabSharedControlsMain
        '
        resources.ApplyResources(Me.tabSharedControlsMain, "tabSharedControlsMain")
        Me.tabSharedControlsMain.Name = "tabSharedControlsMain"
        '
        'FormTreeFilterSamples
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tabControlMain)
        Me.Name = "FormTreeFilterSamples"
        Me.tabPageDrawBasic.ResumeLayout(False)
        CType(Me.treeDrawBasic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPagedrawRemoveFocusRect.ResumeLayout(False)
        CType(Me.treeRemoveFocusRect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageCreationBasic.ResumeLayout(False)
        CType(Me.treeCreationBasic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPagecreationSmallIndent.ResumeLayout(False)
        CType(Me.treeCreationSmallIndent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageDraw.ResumeLayout(False)
        CType(Me.tabControlDraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlDraw.ResumeLayout(False)
        Me.tabSharedControlsDraw.ResumeLayout(False)
        Me.tabPageCreation.ResumeLayout(False)
        CType(Me.tabControlCreation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlCreation.ResumeLayout(False)
        Me.tabSharedControlsCreation.ResumeLayout(False)
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents tabControlMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsMain As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageDraw As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabControlDraw As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsDraw As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageDrawBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents treeDrawBasic As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents checkBoxCustomColorNodeTextDrawFilter As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxShowVisualCuesDraw As System.Windows.Forms.CheckBox
    Friend WithEvents lblDraw As System.Windows.Forms.Label
    Friend WithEvents tabPagedrawRemoveFocusRect As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents treeRemoveFocusRect As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents checkBoxRemoveFocusRect As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageCreation As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabControlCreation As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tabSharedControlsCreation As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPageCreationBasic As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents checkBoxNoVerticalScrollbarCreationFilter As System.Windows.Forms.CheckBox
    Friend WithEvents treeCreationBasic As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents lblCreation As System.Windows.Forms.Label
    Friend WithEvents checkBoxShowVisualCuesCreation As System.Windows.Forms.CheckBox
    Friend WithEvents tabPagecreationSmallIndent As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents checkBoxSmallIndentCreationFilter As System.Windows.Forms.CheckBox
    Friend WithEvents treeCreationSmallIndent As Infragistics.Win.UltraWinTree.UltraTree

End Class
