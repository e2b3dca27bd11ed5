Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars

Namespace MiscBasicFeatures
Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("ComboBoxTool1")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim FontListTool1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("PopupColorPickerTool1")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("PopupControlContainerTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("ComboBoxTool1")
        Dim FontListTool2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupColorPickerTool2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("PopupColorPickerTool1")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("PopupControlContainerTool1")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool1", "")
        Dim TextBoxTool3 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("TextBoxTool1")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("StateButtonTool1", "")
        Dim TextBoxTool4 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("TextBoxTool1")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popupFileOpen")
        Dim buttonOpen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("buttonOpen")
        Dim buttonOpenWith As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("buttonOpenWith")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("buttonOpen")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("buttonOpenWith")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override3 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode()
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Override5 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.numLabelBorderPadding = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.colorLabelImageTransparentColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.txtLabelText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chkLabelAutoSize = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblBorderStyleOuter = New Infragistics.Win.Misc.UltraLabel()
        Me.cboBorderStyleInner = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboBorderStyleOuter = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBorderStyleInner = New Infragistics.Win.Misc.UltraLabel()
        Me.chkLabelHotTracking = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkLabelUseMnemonic = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkLabelWrapText = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblLabelText = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLabelImageTransparentColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLabelBorderPadding = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLabelPadding = New Infragistics.Win.Misc.UltraLabel()
        Me.numLabelPadding = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridLabelAppearances = New System.Windows.Forms.PropertyGrid()
        Me.ultraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblSample5 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lblSample6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSample7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSample1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSample2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSample3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSample4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propertyGridLabel = New System.Windows.Forms.PropertyGrid()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblButtonShapes = New Infragistics.Win.Misc.UltraLabel()
        Me.cboButtonStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkAutoSize = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAutoRepeat = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkButtonSupportThemes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkShowFocusRect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblButtonPadding = New Infragistics.Win.Misc.UltraLabel()
        Me.txtButtonText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cboShapes = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.numButtonPadding = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkButtonWrapText = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkShowOutline = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.colorButtonImageTransparentColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.lblButtonImageTransparentColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblButtonStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblButtonText = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAcceptsFocus = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkButtonHotTracking = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblButtonEvents = New Infragistics.Win.Misc.UltraLabel()
        Me.lstButtonEvents = New System.Windows.Forms.ListBox()
        Me.ultraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridButtonAppearances = New System.Windows.Forms.PropertyGrid()
        Me.ultraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnSample7 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample8 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample3 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample4 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample5 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample6 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample9 = New Infragistics.Win.Misc.UltraButton()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.btnSample1 = New Infragistics.Win.Misc.UltraButton()
        Me.btnSample2 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propertyGridButton = New System.Windows.Forms.PropertyGrid()
        Me.ultraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cboDropDownButtonStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkDropDownAutoSize = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblDropDownPopupItems = New Infragistics.Win.Misc.UltraLabel()
        Me.chkDropDownSplitButton = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDropDownSupportThemes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblDropDownButtonStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cboPopupItems = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkDropDownShowFocusRect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridDropDownAppearances = New System.Windows.Forms.PropertyGrid()
        Me.ultraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.trackBarPopup = New System.Windows.Forms.TrackBar()
        Me.treeFolderList = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.dropdownSample4 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.samplePopupTrackBar = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.dropdownSample3 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.samplePopupContainerTree = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.dropdownSample2 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.dropdownSample1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.dropdownSample5 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.ultraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propertyGridDropDown = New System.Windows.Forms.PropertyGrid()
        Me.ultraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.ultraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tabLabelOptions = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tabButtonOptions = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.ultraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblVistaInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.btnPlay = New Infragistics.Win.Misc.UltraButton()
        Me.txtAviFileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblAnimationSource = New Infragistics.Win.Misc.UltraLabel()
        Me.cboAnimationBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboAnimationSource = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblAnimationBorderStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAnimationAutoCenter = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.animationControl1 = New Infragistics.Win.Misc.CommonControls.AnimationControl()
        Me.chkAnimationTransparent = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblAnimationFileName = New Infragistics.Win.Misc.UltraLabel()
        Me.btnStop = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabelCaption = New Infragistics.Win.Misc.UltraLabel()
        Me.btnBack = New Infragistics.Win.Misc.UltraButton()
        Me.btnNext = New Infragistics.Win.Misc.UltraButton()
        Me.btnClose = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.treeList = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.openAnimationFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.numLabelBorderPadding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorLabelImageTransparentColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLabelText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLabelAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBorderStyleInner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBorderStyleOuter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLabelHotTracking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLabelUseMnemonic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLabelWrapText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelPadding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl6.SuspendLayout()
        Me.ultraTabPageControl7.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.ultraTabPageControl8.SuspendLayout()
        Me.ultraTabPageControl9.SuspendLayout()
        CType(Me.cboButtonStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoRepeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkButtonSupportThemes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowFocusRect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtButtonText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShapes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numButtonPadding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkButtonWrapText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowOutline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorButtonImageTransparentColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcceptsFocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkButtonHotTracking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl13.SuspendLayout()
        Me.ultraTabPageControl10.SuspendLayout()
        Me.ultraTabPageControl11.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.ultraTabPageControl12.SuspendLayout()
        Me.ultraTabPageControl14.SuspendLayout()
        CType(Me.cboDropDownButtonStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDropDownAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDropDownSplitButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDropDownSupportThemes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPopupItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDropDownShowFocusRect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl15.SuspendLayout()
        Me.ultraTabPageControl16.SuspendLayout()
        CType(Me.trackBarPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeFolderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl17.SuspendLayout()
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.tabLabelOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLabelOptions.SuspendLayout()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.tabButtonOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabButtonOptions.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.ultraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl2.SuspendLayout()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.txtAviFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAnimationBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAnimationSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAnimationAutoCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAnimationTransparent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.ultraTabSharedControlsPage1.SuspendLayout()
        CType(Me.treeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTabPageControl4
        '
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Controls.Add(Me.numLabelBorderPadding)
        Me.ultraTabPageControl4.Controls.Add(Me.colorLabelImageTransparentColor)
        Me.ultraTabPageControl4.Controls.Add(Me.txtLabelText)
        Me.ultraTabPageControl4.Controls.Add(Me.chkLabelAutoSize)
        Me.ultraTabPageControl4.Controls.Add(Me.lblBorderStyleOuter)
        Me.ultraTabPageControl4.Controls.Add(Me.cboBorderStyleInner)
        Me.ultraTabPageControl4.Controls.Add(Me.cboBorderStyleOuter)
        Me.ultraTabPageControl4.Controls.Add(Me.lblBorderStyleInner)
        Me.ultraTabPageControl4.Controls.Add(Me.chkLabelHotTracking)
        Me.ultraTabPageControl4.Controls.Add(Me.chkLabelUseMnemonic)
        Me.ultraTabPageControl4.Controls.Add(Me.chkLabelWrapText)
        Me.ultraTabPageControl4.Controls.Add(Me.lblLabelText)
        Me.ultraTabPageControl4.Controls.Add(Me.lblLabelImageTransparentColor)
        Me.ultraTabPageControl4.Controls.Add(Me.lblLabelBorderPadding)
        Me.ultraTabPageControl4.Controls.Add(Me.lblLabelPadding)
        Me.ultraTabPageControl4.Controls.Add(Me.numLabelPadding)
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'numLabelBorderPadding
        '
        resources.ApplyResources(Me.numLabelBorderPadding, "numLabelBorderPadding")
        Me.numLabelBorderPadding.MaskInput = "nnn"
        Me.numLabelBorderPadding.MaxValue = 100
        Me.numLabelBorderPadding.MinValue = 0
        Me.numLabelBorderPadding.Name = "numLabelBorderPadding"
        Me.numLabelBorderPadding.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'colorLabelImageTransparentColor
        '
        resources.ApplyResources(Me.colorLabelImageTransparentColor, "colorLabelImageTransparentColor")
        Me.colorLabelImageTransparentColor.Name = "colorLabelImageTransparentColor"
        '
        'txtLabelText
        '
        resources.ApplyResources(Me.txtLabelText, "txtLabelText")
        Me.txtLabelText.Name = "txtLabelText"
        '
        'chkLabelAutoSize
        '
        resources.ApplyResources(Me.chkLabelAutoSize, "chkLabelAutoSize")
        Me.chkLabelAutoSize.Name = "chkLabelAutoSize"
        '
        'lblBorderStyleOuter
        '
        resources.ApplyResources(Me.lblBorderStyleOuter, "lblBorderStyleOuter")
        Me.lblBorderStyleOuter.Name = "lblBorderStyleOuter"
        '
        'cboBorderStyleInner
        '
        resources.ApplyResources(Me.cboBorderStyleInner, "cboBorderStyleInner")
        Me.cboBorderStyleInner.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboBorderStyleInner.Name = "cboBorderStyleInner"
        '
        'cboBorderStyleOuter
        '
        resources.ApplyResources(Me.cboBorderStyleOuter, "cboBorderStyleOuter")
        Me.cboBorderStyleOuter.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboBorderStyleOuter.Name = "cboBorderStyleOuter"
        '
        'lblBorderStyleInner
        '
        resources.ApplyResources(Me.lblBorderStyleInner, "lblBorderStyleInner")
        Me.lblBorderStyleInner.Name = "lblBorderStyleInner"
        '
        'chkLabelHotTracking
        '
        resources.ApplyResources(Me.chkLabelHotTracking, "chkLabelHotTracking")
        Me.chkLabelHotTracking.Name = "chkLabelHotTracking"
        '
        'chkLabelUseMnemonic
        '
        resources.ApplyResources(Me.chkLabelUseMnemonic, "chkLabelUseMnemonic")
        Me.chkLabelUseMnemonic.Name = "chkLabelUseMnemonic"
        '
        'chkLabelWrapText
        '
        resources.ApplyResources(Me.chkLabelWrapText, "chkLabelWrapText")
        Me.chkLabelWrapText.Name = "chkLabelWrapText"
        '
        'lblLabelText
        '
        resources.ApplyResources(Me.lblLabelText, "lblLabelText")
        Me.lblLabelText.Name = "lblLabelText"
        '
        'lblLabelImageTransparentColor
        '
        resources.ApplyResources(Me.lblLabelImageTransparentColor, "lblLabelImageTransparentColor")
        Me.lblLabelImageTransparentColor.Name = "lblLabelImageTransparentColor"
        '
        'lblLabelBorderPadding
        '
        resources.ApplyResources(Me.lblLabelBorderPadding, "lblLabelBorderPadding")
        Me.lblLabelBorderPadding.Name = "lblLabelBorderPadding"
        '
        'lblLabelPadding
        '
        resources.ApplyResources(Me.lblLabelPadding, "lblLabelPadding")
        Me.lblLabelPadding.Name = "lblLabelPadding"
        '
        'numLabelPadding
        '
        resources.ApplyResources(Me.numLabelPadding, "numLabelPadding")
        Me.numLabelPadding.MaskInput = "nnn"
        Me.numLabelPadding.MaxValue = 100
        Me.numLabelPadding.MinValue = 0
        Me.numLabelPadding.Name = "numLabelPadding"
        Me.numLabelPadding.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'ultraTabPageControl6
        '
        resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
        Me.ultraTabPageControl6.Controls.Add(Me.propGridLabelAppearances)
        Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
        '
        'propGridLabelAppearances
        '
        resources.ApplyResources(Me.propGridLabelAppearances, "propGridLabelAppearances")
        Me.propGridLabelAppearances.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGridLabelAppearances.Name = "propGridLabelAppearances"
        Me.propGridLabelAppearances.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propGridLabelAppearances.ToolbarVisible = False
        '
        'ultraTabPageControl7
        '
        resources.ApplyResources(Me.ultraTabPageControl7, "ultraTabPageControl7")
        Me.ultraTabPageControl7.Controls.Add(Me.lblSample5)
        Me.ultraTabPageControl7.Controls.Add(Me.panel2)
        Me.ultraTabPageControl7.Controls.Add(Me.lblSample1)
        Me.ultraTabPageControl7.Controls.Add(Me.lblSample2)
        Me.ultraTabPageControl7.Controls.Add(Me.lblSample3)
        Me.ultraTabPageControl7.Controls.Add(Me.lblSample4)
        Me.ultraTabPageControl7.Name = "ultraTabPageControl7"
        '
        'lblSample5
        '
        resources.ApplyResources(Me.lblSample5, "lblSample5")
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.LargeConfetti
        Appearance1.BorderColor3DBase = System.Drawing.Color.Thistle
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblSample5.Appearance = Appearance1
        Me.lblSample5.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblSample5.InnerBorderPadding = New System.Drawing.Size(5, 5)
        Me.lblSample5.Name = "lblSample5"
        '
        'panel2
        '
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Controls.Add(Me.lblSample6)
        Me.panel2.Controls.Add(Me.lblSample7)
        Me.panel2.Name = "panel2"
        '
        'lblSample6
        '
        resources.ApplyResources(Me.lblSample6, "lblSample6")
        Me.lblSample6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSample6.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample6.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.lblSample6.Name = "lblSample6"
        '
        'lblSample7
        '
        resources.ApplyResources(Me.lblSample7, "lblSample7")
        Appearance2.AlphaLevel = CType(60, Short)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.ForegroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Bottom
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblSample7.Appearance = Appearance2
        Me.lblSample7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSample7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample7.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.lblSample7.Name = "lblSample7"
        '
        'lblSample1
        '
        resources.ApplyResources(Me.lblSample1, "lblSample1")
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblSample1.Appearance = Appearance3
        Me.lblSample1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Inset
        Me.lblSample1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblSample1.Name = "lblSample1"
        Me.lblSample1.Padding = New System.Drawing.Size(10, 0)
        '
        'lblSample2
        '
        resources.ApplyResources(Me.lblSample2, "lblSample2")
        Appearance4.BackColor = System.Drawing.Color.DarkKhaki
        Appearance4.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Bottom
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblSample2.Appearance = Appearance4
        Me.lblSample2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
        Me.lblSample2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSample2.InnerBorderPadding = New System.Drawing.Size(1, 1)
        Me.lblSample2.Name = "lblSample2"
        Me.lblSample2.Padding = New System.Drawing.Size(0, 1)
        '
        'lblSample3
        '
        resources.ApplyResources(Me.lblSample3, "lblSample3")
        Appearance5.BackColor = System.Drawing.Color.Cornsilk
        Appearance5.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Right
        resources.ApplyResources(Appearance5, "Appearance5")
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.lblSample3.Appearance = Appearance5
        Me.lblSample3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.lblSample3.Name = "lblSample3"
        Me.lblSample3.Padding = New System.Drawing.Size(0, 1)
        Me.lblSample3.WrapText = False
        '
        'lblSample4
        '
        resources.ApplyResources(Me.lblSample4, "lblSample4")
        Appearance6.AlphaLevel = CType(30, Short)
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance6.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance6.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance6.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance6.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Appearance6.ForegroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.ImageBackground = CType(resources.GetObject("Appearance6.ImageBackground"), System.Drawing.Image)
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblSample4.Appearance = Appearance6
        Me.lblSample4.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblSample4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Appearance7.AlphaLevel = CType(10, Short)
        Appearance7.ForeColor = System.Drawing.Color.Navy
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblSample4.HotTrackAppearance = Appearance7
        Me.lblSample4.ImageSize = New System.Drawing.Size(48, 48)
        Me.lblSample4.Name = "lblSample4"
        Me.lblSample4.Padding = New System.Drawing.Size(6, 0)
        Me.lblSample4.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ultraTabPageControl8
        '
        resources.ApplyResources(Me.ultraTabPageControl8, "ultraTabPageControl8")
        Me.ultraTabPageControl8.Controls.Add(Me.propertyGridLabel)
        Me.ultraTabPageControl8.Name = "ultraTabPageControl8"
        '
        'propertyGridLabel
        '
        resources.ApplyResources(Me.propertyGridLabel, "propertyGridLabel")
        Me.propertyGridLabel.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridLabel.Name = "propertyGridLabel"
        Me.propertyGridLabel.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGridLabel.SelectedObject = Me.ultraLabel1
        Me.propertyGridLabel.ToolbarVisible = False
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        resources.ApplyResources(Appearance8, "Appearance8")
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.ultraLabel1.Appearance = Appearance8
        Me.ultraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
        Me.ultraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlLight
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.ultraLabel1.HotTrackAppearance = Appearance9
        Me.ultraLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ultraLabel1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraTabPageControl9
        '
        resources.ApplyResources(Me.ultraTabPageControl9, "ultraTabPageControl9")
        Me.ultraTabPageControl9.Controls.Add(Me.lblButtonShapes)
        Me.ultraTabPageControl9.Controls.Add(Me.cboButtonStyle)
        Me.ultraTabPageControl9.Controls.Add(Me.chkAutoSize)
        Me.ultraTabPageControl9.Controls.Add(Me.chkAutoRepeat)
        Me.ultraTabPageControl9.Controls.Add(Me.chkButtonSupportThemes)
        Me.ultraTabPageControl9.Controls.Add(Me.chkShowFocusRect)
        Me.ultraTabPageControl9.Controls.Add(Me.lblButtonPadding)
        Me.ultraTabPageControl9.Controls.Add(Me.txtButtonText)
        Me.ultraTabPageControl9.Controls.Add(Me.cboShapes)
        Me.ultraTabPageControl9.Controls.Add(Me.numButtonPadding)
        Me.ultraTabPageControl9.Controls.Add(Me.chkButtonWrapText)
        Me.ultraTabPageControl9.Controls.Add(Me.chkShowOutline)
        Me.ultraTabPageControl9.Controls.Add(Me.colorButtonImageTransparentColor)
        Me.ultraTabPageControl9.Controls.Add(Me.lblButtonImageTransparentColor)
        Me.ultraTabPageControl9.Controls.Add(Me.lblButtonStyle)
        Me.ultraTabPageControl9.Controls.Add(Me.lblButtonText)
        Me.ultraTabPageControl9.Controls.Add(Me.chkAcceptsFocus)
        Me.ultraTabPageControl9.Controls.Add(Me.chkButtonHotTracking)
        Me.ultraTabPageControl9.Name = "ultraTabPageControl9"
        '
        'lblButtonShapes
        '
        resources.ApplyResources(Me.lblButtonShapes, "lblButtonShapes")
        Me.lblButtonShapes.Name = "lblButtonShapes"
        '
        'cboButtonStyle
        '
        resources.ApplyResources(Me.cboButtonStyle, "cboButtonStyle")
        Me.cboButtonStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboButtonStyle.Name = "cboButtonStyle"
        '
        'chkAutoSize
        '
        resources.ApplyResources(Me.chkAutoSize, "chkAutoSize")
        Me.chkAutoSize.Name = "chkAutoSize"
        '
        'chkAutoRepeat
        '
        resources.ApplyResources(Me.chkAutoRepeat, "chkAutoRepeat")
        Me.chkAutoRepeat.Name = "chkAutoRepeat"
        '
        'chkButtonSupportThemes
        '
        resources.ApplyResources(Me.chkButtonSupportThemes, "chkButtonSupportThemes")
        Me.chkButtonSupportThemes.Name = "chkButtonSupportThemes"
        '
        'chkShowFocusRect
        '
        resources.ApplyResources(Me.chkShowFocusRect, "chkShowFocusRect")
        Me.chkShowFocusRect.Name = "chkShowFocusRect"
        '
        'lblButtonPadding
        '
        resources.ApplyResources(Me.lblButtonPadding, "lblButtonPadding")
        Me.lblButtonPadding.Name = "lblButtonPadding"
        '
        'txtButtonText
        '
        resources.ApplyResources(Me.txtButtonText, "txtButtonText")
        Me.txtButtonText.Name = "txtButtonText"
        '
        'cboShapes
        '
        resources.ApplyResources(Me.cboShapes, "cboShapes")
        Me.cboShapes.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboShapes.Name = "cboShapes"
        '
        'numButtonPadding
        '
        resources.ApplyResources(Me.numButtonPadding, "numButtonPadding")
        Me.numButtonPadding.MaskInput = "nnn"
        Me.numButtonPadding.MaxValue = 100
        Me.numButtonPadding.MinValue = 0
        Me.numButtonPadding.Name = "numButtonPadding"
        Me.numButtonPadding.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        '
        'chkButtonWrapText
        '
        resources.ApplyResources(Me.chkButtonWrapText, "chkButtonWrapText")
        Me.chkButtonWrapText.Name = "chkButtonWrapText"
        '
        'chkShowOutline
        '
        resources.ApplyResources(Me.chkShowOutline, "chkShowOutline")
        Me.chkShowOutline.Name = "chkShowOutline"
        '
        'colorButtonImageTransparentColor
        '
        resources.ApplyResources(Me.colorButtonImageTransparentColor, "colorButtonImageTransparentColor")
        Me.colorButtonImageTransparentColor.Name = "colorButtonImageTransparentColor"
        '
        'lblButtonImageTransparentColor
        '
        resources.ApplyResources(Me.lblButtonImageTransparentColor, "lblButtonImageTransparentColor")
        Me.lblButtonImageTransparentColor.Name = "lblButtonImageTransparentColor"
        '
        'lblButtonStyle
        '
        resources.ApplyResources(Me.lblButtonStyle, "lblButtonStyle")
        Me.lblButtonStyle.Name = "lblButtonStyle"
        '
        'lblButtonText
        '
        resources.ApplyResources(Me.lblButtonText, "lblButtonText")
        Me.lblButtonText.Name = "lblButtonText"
        '
        'chkAcceptsFocus
        '
        resources.ApplyResources(Me.chkAcceptsFocus, "chkAcceptsFocus")
        Me.chkAcceptsFocus.Name = "chkAcceptsFocus"
        '
        'chkButtonHotTracking
        '
        resources.ApplyResources(Me.chkButtonHotTracking, "chkButtonHotTracking")
        Me.chkButtonHotTracking.Name = "chkButtonHotTracking"
        '
        'ultraTabPageControl13
        '
        resources.ApplyResources(Me.ultraTabPageControl13, "ultraTabPageControl13")
        Me.ultraTabPageControl13.Controls.Add(Me.lblButtonEvents)
        Me.ultraTabPageControl13.Controls.Add(Me.lstButtonEvents)
        Me.ultraTabPageControl13.Name = "ultraTabPageControl13"
        '
        'lblButtonEvents
        '
        resources.ApplyResources(Me.lblButtonEvents, "lblButtonEvents")
        Me.lblButtonEvents.Name = "lblButtonEvents"
        '
        'lstButtonEvents
        '
        resources.ApplyResources(Me.lstButtonEvents, "lstButtonEvents")
        Me.lstButtonEvents.Name = "lstButtonEvents"
        '
        'ultraTabPageControl10
        '
        resources.ApplyResources(Me.ultraTabPageControl10, "ultraTabPageControl10")
        Me.ultraTabPageControl10.Controls.Add(Me.propGridButtonAppearances)
        Me.ultraTabPageControl10.Name = "ultraTabPageControl10"
        '
        'propGridButtonAppearances
        '
        resources.ApplyResources(Me.propGridButtonAppearances, "propGridButtonAppearances")
        Me.propGridButtonAppearances.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGridButtonAppearances.Name = "propGridButtonAppearances"
        Me.propGridButtonAppearances.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propGridButtonAppearances.ToolbarVisible = False
        '
        'ultraTabPageControl11
        '
        resources.ApplyResources(Me.ultraTabPageControl11, "ultraTabPageControl11")
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample7)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample8)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample3)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample4)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample5)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample6)
        Me.ultraTabPageControl11.Controls.Add(Me.btnSample9)
        Me.ultraTabPageControl11.Controls.Add(Me.panel1)
        Me.ultraTabPageControl11.Name = "ultraTabPageControl11"
        '
        'btnSample7
        '
        resources.ApplyResources(Me.btnSample7, "btnSample7")
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        resources.ApplyResources(Appearance10, "Appearance10")
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.btnSample7.Appearance = Appearance10
        Me.btnSample7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Appearance11.BackColor = System.Drawing.SystemColors.ControlDark
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.btnSample7.HotTrackAppearance = Appearance11
        Me.btnSample7.Name = "btnSample7"
        Me.btnSample7.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSample7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnSample7.WrapText = False
        '
        'btnSample8
        '
        resources.ApplyResources(Me.btnSample8, "btnSample8")
        Me.btnSample8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.btnSample8.Name = "btnSample8"
        Me.btnSample8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSample3
        '
        Me.btnSample3.AcceptsFocus = False
        resources.ApplyResources(Me.btnSample3, "btnSample3")
        Me.btnSample3.Name = "btnSample3"
        '
        'btnSample4
        '
        resources.ApplyResources(Me.btnSample4, "btnSample4")
        Appearance12.AlphaLevel = CType(200, Short)
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.btnSample4.Appearance = Appearance12
        Me.btnSample4.BackColorInternal = System.Drawing.Color.Transparent
        Me.btnSample4.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btnSample4.Name = "btnSample4"
        '
        'btnSample5
        '
        resources.ApplyResources(Me.btnSample5, "btnSample5")
        Me.btnSample5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSample5.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btnSample5.Name = "btnSample5"
        Me.btnSample5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSample6
        '
        resources.ApplyResources(Me.btnSample6, "btnSample6")
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.btnSample6.Appearance = Appearance13
        Me.btnSample6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Appearance14.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.btnSample6.HotTrackAppearance = Appearance14
        Me.btnSample6.Name = "btnSample6"
        Me.btnSample6.Padding = New System.Drawing.Size(5, 0)
        Me.btnSample6.ShapeImage = CType(resources.GetObject("btnSample6.ShapeImage"), System.Drawing.Image)
        Me.btnSample6.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSample6.UseMnemonic = False
        '
        'btnSample9
        '
        resources.ApplyResources(Me.btnSample9, "btnSample9")
        Me.btnSample9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnSample9.Name = "btnSample9"
        Me.btnSample9.ShapeImage = CType(resources.GetObject("btnSample9.ShapeImage"), System.Drawing.Image)
        Me.btnSample9.ShowFocusRect = False
        Me.btnSample9.ShowOutline = False
        '
        'panel1
        '
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Controls.Add(Me.btnSample1)
        Me.panel1.Controls.Add(Me.btnSample2)
        Me.panel1.Name = "panel1"
        '
        'btnSample1
        '
        resources.ApplyResources(Me.btnSample1, "btnSample1")
        Appearance15.AlphaLevel = CType(148, Short)
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.btnSample1.Appearance = Appearance15
        Me.btnSample1.BackColorInternal = System.Drawing.Color.Transparent
        Me.btnSample1.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btnSample1.Name = "btnSample1"
        '
        'btnSample2
        '
        resources.ApplyResources(Me.btnSample2, "btnSample2")
        Appearance16.AlphaLevel = CType(150, Short)
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.btnSample2.Appearance = Appearance16
        Me.btnSample2.BackColorInternal = System.Drawing.Color.Transparent
        Me.btnSample2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.PopupBorderless
        Me.btnSample2.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btnSample2.Name = "btnSample2"
        Me.btnSample2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraTabPageControl12
        '
        resources.ApplyResources(Me.ultraTabPageControl12, "ultraTabPageControl12")
        Me.ultraTabPageControl12.Controls.Add(Me.propertyGridButton)
        Me.ultraTabPageControl12.Name = "ultraTabPageControl12"
        '
        'propertyGridButton
        '
        resources.ApplyResources(Me.propertyGridButton, "propertyGridButton")
        Me.propertyGridButton.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridButton.Name = "propertyGridButton"
        Me.propertyGridButton.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGridButton.SelectedObject = Me.ultraButton1
        Me.propertyGridButton.ToolbarVisible = False
        '
        'ultraButton1
        '
        resources.ApplyResources(Me.ultraButton1, "ultraButton1")
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        resources.ApplyResources(Appearance17, "Appearance17")
        Me.ultraButton1.Appearance = Appearance17
        Me.ultraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Appearance18, "Appearance18")
        Me.ultraButton1.HotTrackAppearance = Appearance18
        Me.ultraButton1.ImageTransparentColor = System.Drawing.Color.Silver
        Me.ultraButton1.Name = "ultraButton1"
        '
        'ultraTabPageControl14
        '
        resources.ApplyResources(Me.ultraTabPageControl14, "ultraTabPageControl14")
        Me.ultraTabPageControl14.Controls.Add(Me.cboDropDownButtonStyle)
        Me.ultraTabPageControl14.Controls.Add(Me.chkDropDownAutoSize)
        Me.ultraTabPageControl14.Controls.Add(Me.lblDropDownPopupItems)
        Me.ultraTabPageControl14.Controls.Add(Me.chkDropDownSplitButton)
        Me.ultraTabPageControl14.Controls.Add(Me.chkDropDownSupportThemes)
        Me.ultraTabPageControl14.Controls.Add(Me.lblDropDownButtonStyle)
        Me.ultraTabPageControl14.Controls.Add(Me.cboPopupItems)
        Me.ultraTabPageControl14.Controls.Add(Me.chkDropDownShowFocusRect)
        Me.ultraTabPageControl14.Name = "ultraTabPageControl14"
        '
        'cboDropDownButtonStyle
        '
        resources.ApplyResources(Me.cboDropDownButtonStyle, "cboDropDownButtonStyle")
        Me.cboDropDownButtonStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDropDownButtonStyle.Name = "cboDropDownButtonStyle"
        '
        'chkDropDownAutoSize
        '
        resources.ApplyResources(Me.chkDropDownAutoSize, "chkDropDownAutoSize")
        Me.chkDropDownAutoSize.Name = "chkDropDownAutoSize"
        '
        'lblDropDownPopupItems
        '
        resources.ApplyResources(Me.lblDropDownPopupItems, "lblDropDownPopupItems")
        Me.lblDropDownPopupItems.Name = "lblDropDownPopupItems"
        '
        'chkDropDownSplitButton
        '
        resources.ApplyResources(Me.chkDropDownSplitButton, "chkDropDownSplitButton")
        Me.chkDropDownSplitButton.Name = "chkDropDownSplitButton"
        '
        'chkDropDownSupportThemes
        '
        resources.ApplyResources(Me.chkDropDownSupportThemes, "chkDropDownSupportThemes")
        Me.chkDropDownSupportThemes.Name = "chkDropDownSupportThemes"
        '
        'lblDropDownButtonStyle
        '
        resources.ApplyResources(Me.lblDropDownButtonStyle, "lblDropDownButtonStyle")
        Me.lblDropDownButtonStyle.Name = "lblDropDownButtonStyle"
        '
        'cboPopupItems
        '
        resources.ApplyResources(Me.cboPopupItems, "cboPopupItems")
        Me.cboPopupItems.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPopupItems.Name = "cboPopupItems"
        '
        'chkDropDownShowFocusRect
        '
        resources.ApplyResources(Me.chkDropDownShowFocusRect, "chkDropDownShowFocusRect")
        Me.chkDropDownShowFocusRect.Name = "chkDropDownShowFocusRect"
        '
        'ultraTabPageControl15
        '
        resources.ApplyResources(Me.ultraTabPageControl15, "ultraTabPageControl15")
        Me.ultraTabPageControl15.Controls.Add(Me.propGridDropDownAppearances)
        Me.ultraTabPageControl15.Name = "ultraTabPageControl15"
        '
        'propGridDropDownAppearances
        '
        resources.ApplyResources(Me.propGridDropDownAppearances, "propGridDropDownAppearances")
        Me.propGridDropDownAppearances.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGridDropDownAppearances.Name = "propGridDropDownAppearances"
        Me.propGridDropDownAppearances.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propGridDropDownAppearances.ToolbarVisible = False
        '
        'ultraTabPageControl16
        '
        resources.ApplyResources(Me.ultraTabPageControl16, "ultraTabPageControl16")
        Me.ultraTabPageControl16.Controls.Add(Me.trackBarPopup)
        Me.ultraTabPageControl16.Controls.Add(Me.treeFolderList)
        Me.ultraTabPageControl16.Controls.Add(Me.dropdownSample4)
        Me.ultraTabPageControl16.Controls.Add(Me.dropdownSample3)
        Me.ultraTabPageControl16.Controls.Add(Me.dropdownSample2)
        Me.ultraTabPageControl16.Controls.Add(Me.dropdownSample1)
        Me.ultraTabPageControl16.Controls.Add(Me.dropdownSample5)
        Me.ultraTabPageControl16.Name = "ultraTabPageControl16"
        '
        'trackBarPopup
        '
        resources.ApplyResources(Me.trackBarPopup, "trackBarPopup")
        Me.trackBarPopup.BackColor = System.Drawing.SystemColors.ControlDark
        Me.trackBarPopup.Maximum = 100
        Me.trackBarPopup.Name = "trackBarPopup"
        Me.trackBarPopup.TickFrequency = 5
        Me.trackBarPopup.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'treeFolderList
        '
        resources.ApplyResources(Me.treeFolderList, "treeFolderList")
        Me.treeFolderList.Name = "treeFolderList"
        '
        'dropdownSample4
        '
        resources.ApplyResources(Me.dropdownSample4, "dropdownSample4")
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.dropdownSample4.Appearance = Appearance19
        Me.dropdownSample4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.dropdownSample4.ImageSize = New System.Drawing.Size(64, 18)
        Me.dropdownSample4.Name = "dropdownSample4"
        Me.dropdownSample4.Padding = New System.Drawing.Size(4, 0)
        Me.dropdownSample4.PopupItemKey = "trackBarPopup"
        Me.dropdownSample4.PopupItemProvider = Me.samplePopupTrackBar
        Me.dropdownSample4.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.Normal
        Me.dropdownSample4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'samplePopupTrackBar
        '
        Me.samplePopupTrackBar.PopupControl = Me.trackBarPopup
        '
        'dropdownSample3
        '
        resources.ApplyResources(Me.dropdownSample3, "dropdownSample3")
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.BackColor2 = System.Drawing.Color.DarkGray
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.dropdownSample3.Appearance = Appearance20
        Me.dropdownSample3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.dropdownSample3.Name = "dropdownSample3"
        Me.dropdownSample3.PopupItemKey = "treeFolderList"
        Me.dropdownSample3.PopupItemProvider = Me.samplePopupContainerTree
        Me.dropdownSample3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'samplePopupContainerTree
        '
        Me.samplePopupContainerTree.PopupControl = Me.treeFolderList
        '
        'dropdownSample2
        '
        resources.ApplyResources(Me.dropdownSample2, "dropdownSample2")
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Bottom
        resources.ApplyResources(Appearance21, "Appearance21")
        Me.dropdownSample2.Appearance = Appearance21
        Me.dropdownSample2.Name = "dropdownSample2"
        Me.dropdownSample2.PopupItemKey = "trackBarPopup"
        Me.dropdownSample2.PopupItemProvider = Me.samplePopupTrackBar
        Me.dropdownSample2.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.Normal
        '
        'dropdownSample1
        '
        resources.ApplyResources(Me.dropdownSample1, "dropdownSample1")
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        resources.ApplyResources(Appearance22, "Appearance22")
        Me.dropdownSample1.Appearance = Appearance22
        Me.dropdownSample1.Name = "dropdownSample1"
        Me.dropdownSample1.PopupItemKey = "popupFileOpen"
        Me.dropdownSample1.PopupItemProvider = Me.ultraToolbarsManager1
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'ButtonTool1
        '
        resources.ApplyResources(ButtonTool1.SharedPropsInternal, "ButtonTool1.SharedPropsInternal")
        ButtonTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'ComboBoxTool1
        '
        resources.ApplyResources(ComboBoxTool1.SharedPropsInternal, "ComboBoxTool1.SharedPropsInternal")
        ComboBoxTool1.ValueList = ValueList1
        ComboBoxTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'FontListTool1
        '
        resources.ApplyResources(FontListTool1.SharedPropsInternal, "FontListTool1.SharedPropsInternal")
        FontListTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'LabelTool1
        '
        resources.ApplyResources(LabelTool1.SharedPropsInternal, "LabelTool1.SharedPropsInternal")
        LabelTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'PopupColorPickerTool1
        '
        resources.ApplyResources(PopupColorPickerTool1.SharedPropsInternal, "PopupColorPickerTool1.SharedPropsInternal")
        PopupColorPickerTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'PopupControlContainerTool1
        '
        PopupControlContainerTool1.ControlName = "textBox1"
        resources.ApplyResources(PopupControlContainerTool1.SharedPropsInternal, "PopupControlContainerTool1.SharedPropsInternal")
        PopupControlContainerTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'PopupMenuTool1
        '
        resources.ApplyResources(PopupMenuTool1.SharedPropsInternal, "PopupMenuTool1.SharedPropsInternal")
        ComboBoxTool2.InstanceProps.Width = 202
        FontListTool2.InstanceProps.Width = 166
        PopupColorPickerTool2.InstanceProps.IsFirstInGroup = True
        StateButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ComboBoxTool2, FontListTool2, LabelTool2, PopupColorPickerTool2, PopupControlContainerTool2, StateButtonTool3, TextBoxTool3})
        PopupMenuTool1.ForceApplyResources = "SharedPropsInternal"
        '
        'StateButtonTool2
        '
        resources.ApplyResources(StateButtonTool4.SharedPropsInternal, "StateButtonTool2.SharedPropsInternal")
        StateButtonTool4.ForceApplyResources = "SharedPropsInternal"
        '
        'TextBoxTool2
        '
        resources.ApplyResources(TextBoxTool4.SharedPropsInternal, "TextBoxTool2.SharedPropsInternal")
        TextBoxTool4.ForceApplyResources = "SharedPropsInternal"
        '
        'PopupMenuTool2
        '
        resources.ApplyResources(PopupMenuTool2.SharedPropsInternal, "PopupMenuTool2.SharedPropsInternal")
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonOpen, buttonOpenWith})
        PopupMenuTool2.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool5
        '
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        resources.ApplyResources(Appearance45, "Appearance45")
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        resources.ApplyResources(ButtonTool5.SharedPropsInternal, "ButtonTool5.SharedPropsInternal")
        ButtonTool5.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool6
        '
        resources.ApplyResources(ButtonTool6.SharedPropsInternal, "ButtonTool6.SharedPropsInternal")
        ButtonTool6.ForceApplyResources = "SharedPropsInternal"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ComboBoxTool1, FontListTool1, LabelTool1, PopupColorPickerTool1, PopupControlContainerTool1, PopupMenuTool1, StateButtonTool4, TextBoxTool4, PopupMenuTool2, ButtonTool5, ButtonTool6})
        '
        'dropdownSample5
        '
        resources.ApplyResources(Me.dropdownSample5, "dropdownSample5")
        Appearance46.AlphaLevel = CType(130, Short)
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Appearance46.ImageHAlign = Infragistics.Win.HAlign.Right
        resources.ApplyResources(Appearance46, "Appearance46")
        Me.dropdownSample5.Appearance = Appearance46
        Me.dropdownSample5.BackColorInternal = System.Drawing.Color.Transparent
        Me.dropdownSample5.Name = "dropdownSample5"
        Me.dropdownSample5.Padding = New System.Drawing.Size(5, 0)
        Me.dropdownSample5.PopupItemKey = "treeFolderList"
        Me.dropdownSample5.PopupItemProvider = Me.samplePopupContainerTree
        Appearance47.AlphaLevel = CType(255, Short)
        resources.ApplyResources(Appearance47, "Appearance47")
        Me.dropdownSample5.PressedAppearance = Appearance47
        '
        'ultraTabPageControl17
        '
        resources.ApplyResources(Me.ultraTabPageControl17, "ultraTabPageControl17")
        Me.ultraTabPageControl17.Controls.Add(Me.propertyGridDropDown)
        Me.ultraTabPageControl17.Name = "ultraTabPageControl17"
        '
        'propertyGridDropDown
        '
        resources.ApplyResources(Me.propertyGridDropDown, "propertyGridDropDown")
        Me.propertyGridDropDown.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridDropDown.Name = "propertyGridDropDown"
        Me.propertyGridDropDown.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGridDropDown.SelectedObject = Me.ultraDropDownButton1
        Me.propertyGridDropDown.ToolbarVisible = False
        '
        'ultraDropDownButton1
        '
        resources.ApplyResources(Me.ultraDropDownButton1, "ultraDropDownButton1")
        Me.ultraDropDownButton1.Name = "ultraDropDownButton1"
        Me.ultraDropDownButton1.PopupItemKey = "ultraMonthViewMulti1"
        Me.ultraDropDownButton1.PopupItemProvider = Me.ultraPopupControlContainer1
        '
        'ultraPopupControlContainer1
        '
        Me.ultraPopupControlContainer1.PopupControl = Me.ultraMonthViewMulti1
        '
        'ultraMonthViewMulti1
        '
        resources.ApplyResources(Me.ultraMonthViewMulti1, "ultraMonthViewMulti1")
        Me.ultraMonthViewMulti1.AllowFocus = False
        Me.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.ultraMonthViewMulti1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1"
        resources.ApplyResources(Appearance32, "Appearance32")
        Appearance32.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ultraMonthViewMulti1.ScrollButtonAppearance = Appearance32
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.tabLabelOptions)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraLabel1)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'tabLabelOptions
        '
        resources.ApplyResources(Me.tabLabelOptions, "tabLabelOptions")
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.tabLabelOptions.Appearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.tabLabelOptions.ClientAreaAppearance = Appearance25
        Me.tabLabelOptions.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.tabLabelOptions.Controls.Add(Me.ultraTabPageControl4)
        Me.tabLabelOptions.Controls.Add(Me.ultraTabPageControl6)
        Me.tabLabelOptions.Controls.Add(Me.ultraTabPageControl7)
        Me.tabLabelOptions.Controls.Add(Me.ultraTabPageControl8)
        Me.tabLabelOptions.Name = "tabLabelOptions"
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.tabLabelOptions.SelectedTabAppearance = Appearance26
        Me.tabLabelOptions.SharedControlsPage = Me.ultraTabSharedControlsPage2
        Me.tabLabelOptions.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.tabLabelOptions.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.tabLabelOptions.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab1.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl6
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPageControl7
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.TabPage = Me.ultraTabPageControl8
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        Me.tabLabelOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tabLabelOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.tabButtonOptions)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButton1)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'tabButtonOptions
        '
        resources.ApplyResources(Me.tabButtonOptions, "tabButtonOptions")
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.tabButtonOptions.Appearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Appearance28, "Appearance28")
        Me.tabButtonOptions.ClientAreaAppearance = Appearance28
        Me.tabButtonOptions.Controls.Add(Me.ultraTabSharedControlsPage3)
        Me.tabButtonOptions.Controls.Add(Me.ultraTabPageControl9)
        Me.tabButtonOptions.Controls.Add(Me.ultraTabPageControl10)
        Me.tabButtonOptions.Controls.Add(Me.ultraTabPageControl11)
        Me.tabButtonOptions.Controls.Add(Me.ultraTabPageControl12)
        Me.tabButtonOptions.Controls.Add(Me.ultraTabPageControl13)
        Me.tabButtonOptions.Name = "tabButtonOptions"
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        resources.ApplyResources(Appearance29, "Appearance29")
        Me.tabButtonOptions.SelectedTabAppearance = Appearance29
        Me.tabButtonOptions.SharedControlsPage = Me.ultraTabSharedControlsPage3
        Me.tabButtonOptions.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.tabButtonOptions.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.tabButtonOptions.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab5.TabPage = Me.ultraTabPageControl9
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.TabPage = Me.ultraTabPageControl13
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab7.TabPage = Me.ultraTabPageControl10
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        UltraTab8.TabPage = Me.ultraTabPageControl11
        resources.ApplyResources(UltraTab8, "UltraTab8")
        UltraTab8.ForceApplyResources = ""
        UltraTab9.TabPage = Me.ultraTabPageControl12
        resources.ApplyResources(UltraTab9, "UltraTab9")
        UltraTab9.ForceApplyResources = ""
        Me.tabButtonOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.tabButtonOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraTabSharedControlsPage3
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3")
        Me.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3"
        '
        'ultraTabPageControl3
        '
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Controls.Add(Me.textBox1)
        Me.ultraTabPageControl3.Controls.Add(Me.ultraTabControl2)
        Me.ultraTabPageControl3.Controls.Add(Me.ultraMonthViewMulti1)
        Me.ultraTabPageControl3.Controls.Add(Me.ultraDropDownButton1)
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'textBox1
        '
        Me.textBox1.AcceptsReturn = True
        resources.ApplyResources(Me.textBox1, "textBox1")
        Me.textBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.textBox1.Name = "textBox1"
        '
        'ultraTabControl2
        '
        resources.ApplyResources(Me.ultraTabControl2, "ultraTabControl2")
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        resources.ApplyResources(Appearance30, "Appearance30")
        Me.ultraTabControl2.Appearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Appearance31, "Appearance31")
        Me.ultraTabControl2.ClientAreaAppearance = Appearance31
        Me.ultraTabControl2.Controls.Add(Me.ultraTabSharedControlsPage4)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl14)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl15)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl16)
        Me.ultraTabControl2.Controls.Add(Me.ultraTabPageControl17)
        Me.ultraTabControl2.Name = "ultraTabControl2"
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        resources.ApplyResources(Appearance33, "Appearance33")
        Me.ultraTabControl2.SelectedTabAppearance = Appearance33
        Me.ultraTabControl2.SharedControlsPage = Me.ultraTabSharedControlsPage4
        Me.ultraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.ultraTabControl2.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.ultraTabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab10.TabPage = Me.ultraTabPageControl14
        resources.ApplyResources(UltraTab10, "UltraTab10")
        UltraTab10.ForceApplyResources = ""
        UltraTab11.TabPage = Me.ultraTabPageControl15
        resources.ApplyResources(UltraTab11, "UltraTab11")
        UltraTab11.ForceApplyResources = ""
        UltraTab12.TabPage = Me.ultraTabPageControl16
        resources.ApplyResources(UltraTab12, "UltraTab12")
        UltraTab12.ForceApplyResources = ""
        UltraTab13.TabPage = Me.ultraTabPageControl17
        resources.ApplyResources(UltraTab13, "UltraTab13")
        UltraTab13.ForceApplyResources = ""
        Me.ultraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11, UltraTab12, UltraTab13})
        Me.ultraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraTabSharedControlsPage4
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage4, "ultraTabSharedControlsPage4")
        Me.ultraTabSharedControlsPage4.Name = "ultraTabSharedControlsPage4"
        '
        'ultraTabPageControl5
        '
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Controls.Add(Me.lblVistaInfo)
        Me.ultraTabPageControl5.Controls.Add(Me.btnPlay)
        Me.ultraTabPageControl5.Controls.Add(Me.txtAviFileName)
        Me.ultraTabPageControl5.Controls.Add(Me.lblAnimationSource)
        Me.ultraTabPageControl5.Controls.Add(Me.cboAnimationBorderStyle)
        Me.ultraTabPageControl5.Controls.Add(Me.cboAnimationSource)
        Me.ultraTabPageControl5.Controls.Add(Me.lblAnimationBorderStyle)
        Me.ultraTabPageControl5.Controls.Add(Me.chkAnimationAutoCenter)
        Me.ultraTabPageControl5.Controls.Add(Me.animationControl1)
        Me.ultraTabPageControl5.Controls.Add(Me.chkAnimationTransparent)
        Me.ultraTabPageControl5.Controls.Add(Me.lblAnimationFileName)
        Me.ultraTabPageControl5.Controls.Add(Me.btnStop)
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'lblVistaInfo
        '
        resources.ApplyResources(Me.lblVistaInfo, "lblVistaInfo")
        Me.lblVistaInfo.Name = "lblVistaInfo"
        '
        'btnPlay
        '
        resources.ApplyResources(Me.btnPlay, "btnPlay")
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance34.ImageVAlign = Infragistics.Win.VAlign.Middle
        resources.ApplyResources(Appearance34, "Appearance34")
        Me.btnPlay.Appearance = Appearance34
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        resources.ApplyResources(Appearance35, "Appearance35")
        Me.btnPlay.HotTrackAppearance = Appearance35
        Me.btnPlay.ImageTransparentColor = System.Drawing.Color.White
        Me.btnPlay.Name = "btnPlay"
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        resources.ApplyResources(Appearance36, "Appearance36")
        Me.btnPlay.PressedAppearance = Appearance36
        Me.btnPlay.ShapeImage = CType(resources.GetObject("btnPlay.ShapeImage"), System.Drawing.Image)
        Me.btnPlay.ShowFocusRect = False
        Me.btnPlay.ShowOutline = False
        Me.btnPlay.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtAviFileName
        '
        resources.ApplyResources(Me.txtAviFileName, "txtAviFileName")
        resources.ApplyResources(EditorButton1, "EditorButton1")
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        resources.ApplyResources(Appearance37, "Appearance37")
        EditorButton1.Appearance = Appearance37
        EditorButton1.Width = 21
        Me.txtAviFileName.ButtonsRight.Add(EditorButton1)
        Me.txtAviFileName.ImageTransparentColor = System.Drawing.Color.Silver
        Me.txtAviFileName.Name = "txtAviFileName"
        Me.txtAviFileName.ReadOnly = True
        '
        'lblAnimationSource
        '
        resources.ApplyResources(Me.lblAnimationSource, "lblAnimationSource")
        Me.lblAnimationSource.Name = "lblAnimationSource"
        '
        'cboAnimationBorderStyle
        '
        resources.ApplyResources(Me.cboAnimationBorderStyle, "cboAnimationBorderStyle")
        Me.cboAnimationBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAnimationBorderStyle.Name = "cboAnimationBorderStyle"
        '
        'cboAnimationSource
        '
        resources.ApplyResources(Me.cboAnimationSource, "cboAnimationSource")
        Me.cboAnimationSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAnimationSource.Name = "cboAnimationSource"
        '
        'lblAnimationBorderStyle
        '
        resources.ApplyResources(Me.lblAnimationBorderStyle, "lblAnimationBorderStyle")
        Me.lblAnimationBorderStyle.Name = "lblAnimationBorderStyle"
        '
        'chkAnimationAutoCenter
        '
        resources.ApplyResources(Me.chkAnimationAutoCenter, "chkAnimationAutoCenter")
        Me.chkAnimationAutoCenter.Name = "chkAnimationAutoCenter"
        '
        'animationControl1
        '
        resources.ApplyResources(Me.animationControl1, "animationControl1")
        Me.animationControl1.AnimationSource = Infragistics.Win.Misc.CommonControls.AnimationType.DiamondRipplesClosed
        Me.animationControl1.Name = "animationControl1"
        '
        'chkAnimationTransparent
        '
        resources.ApplyResources(Me.chkAnimationTransparent, "chkAnimationTransparent")
        Me.chkAnimationTransparent.Name = "chkAnimationTransparent"
        '
        'lblAnimationFileName
        '
        resources.ApplyResources(Me.lblAnimationFileName, "lblAnimationFileName")
        Me.lblAnimationFileName.Name = "lblAnimationFileName"
        '
        'btnStop
        '
        resources.ApplyResources(Me.btnStop, "btnStop")
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance38.ImageVAlign = Infragistics.Win.VAlign.Middle
        resources.ApplyResources(Appearance38, "Appearance38")
        Me.btnStop.Appearance = Appearance38
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        resources.ApplyResources(Appearance39, "Appearance39")
        Me.btnStop.HotTrackAppearance = Appearance39
        Me.btnStop.ImageTransparentColor = System.Drawing.Color.White
        Me.btnStop.Name = "btnStop"
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        resources.ApplyResources(Appearance40, "Appearance40")
        Me.btnStop.PressedAppearance = Appearance40
        Me.btnStop.ShapeImage = CType(resources.GetObject("btnStop.ShapeImage"), System.Drawing.Image)
        Me.btnStop.ShowFocusRect = False
        Me.btnStop.ShowOutline = False
        Me.btnStop.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ultraLabelCaption
        '
        resources.ApplyResources(Me.ultraLabelCaption, "ultraLabelCaption")
        Appearance23.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance23.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1")
        Appearance23.FontData.Name = resources.GetString("resource.Name")
        Appearance23.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Appearance23.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1")
        Appearance23.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1")
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.ultraLabelCaption.Appearance = Appearance23
        Me.ultraLabelCaption.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
        Me.ultraLabelCaption.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.ultraLabelCaption.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.ultraLabelCaption.Name = "ultraLabelCaption"
        '
        'btnBack
        '
        resources.ApplyResources(Me.btnBack, "btnBack")
        Me.btnBack.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnBack.Name = "btnBack"
        '
        'btnNext
        '
        resources.ApplyResources(Me.btnNext, "btnNext")
        Me.btnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnNext.Name = "btnNext"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Name = "btnClose"
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl5)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.ultraLabelCaption, Me.btnBack, Me.btnNext, Me.btnClose})
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        UltraTab14.Key = "UltraLabel"
        UltraTab14.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab14, "UltraTab14")
        UltraTab14.ForceApplyResources = ""
        UltraTab15.Key = "UltraButton"
        UltraTab15.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab15, "UltraTab15")
        UltraTab15.ForceApplyResources = ""
        UltraTab16.Key = "UltraDropDownButton"
        UltraTab16.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab16, "UltraTab16")
        UltraTab16.ForceApplyResources = ""
        UltraTab17.Key = "AnimationControl"
        UltraTab17.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab17, "UltraTab17")
        UltraTab17.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab14, UltraTab15, UltraTab16, UltraTab17})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.ultraLabelCaption)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btnBack)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btnNext)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btnClose)
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'treeList
        '
        resources.ApplyResources(Me.treeList, "treeList")
        Me.treeList.HideSelection = False
        Me.treeList.ImageTransparentColor = System.Drawing.Color.Lime
        Me.treeList.Name = "treeList"
        UltraTreeNode1.Key = "UltraLabel"
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        resources.ApplyResources(Appearance41, "Appearance41")
        Override1.NodeAppearance = Appearance41
        UltraTreeNode1.Override = Override1
        resources.ApplyResources(UltraTreeNode1, "UltraTreeNode1")
        UltraTreeNode1.ForceApplyResources = ""
        UltraTreeNode2.Key = "UltraButton"
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        resources.ApplyResources(Appearance42, "Appearance42")
        Override2.NodeAppearance = Appearance42
        UltraTreeNode2.Override = Override2
        resources.ApplyResources(UltraTreeNode2, "UltraTreeNode2")
        UltraTreeNode2.ForceApplyResources = ""
        UltraTreeNode3.Key = "UltraDropDownButton"
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        resources.ApplyResources(Appearance43, "Appearance43")
        Override3.NodeAppearance = Appearance43
        UltraTreeNode3.Override = Override3
        resources.ApplyResources(UltraTreeNode3, "UltraTreeNode3")
        UltraTreeNode3.ForceApplyResources = ""
        UltraTreeNode4.Key = "AnimationControl"
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        resources.ApplyResources(Appearance44, "Appearance44")
        Override4.NodeAppearance = Appearance44
        UltraTreeNode4.Override = Override4
        resources.ApplyResources(UltraTreeNode4, "UltraTreeNode4")
        UltraTreeNode4.ForceApplyResources = ""
        Me.treeList.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3, UltraTreeNode4})
        Override5.Multiline = Infragistics.Win.DefaultableBoolean.[True]
        Override5.SelectionType = Infragistics.Win.UltraWinTree.SelectType.[Single]
        Me.treeList.Override = Override5
        Me.treeList.ShowRootLines = False
        '
        'openAnimationFileDialog1
        '
        Me.openAnimationFileDialog1.DefaultExt = "avi"
        resources.ApplyResources(Me.openAnimationFileDialog1, "openAnimationFileDialog1")
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left")
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right")
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top")
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom")
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'MainDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Controls.Add(Me.treeList)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Name = "MainDialog"
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.ultraTabPageControl4.PerformLayout()
        CType(Me.numLabelBorderPadding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorLabelImageTransparentColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLabelText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLabelAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBorderStyleInner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBorderStyleOuter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLabelHotTracking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLabelUseMnemonic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLabelWrapText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelPadding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl6.ResumeLayout(False)
        Me.ultraTabPageControl7.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.ultraTabPageControl8.ResumeLayout(False)
        Me.ultraTabPageControl9.ResumeLayout(False)
        Me.ultraTabPageControl9.PerformLayout()
        CType(Me.cboButtonStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoRepeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkButtonSupportThemes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowFocusRect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtButtonText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShapes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numButtonPadding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkButtonWrapText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowOutline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorButtonImageTransparentColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcceptsFocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkButtonHotTracking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl13.ResumeLayout(False)
        Me.ultraTabPageControl13.PerformLayout()
        Me.ultraTabPageControl10.ResumeLayout(False)
        Me.ultraTabPageControl11.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.ultraTabPageControl12.ResumeLayout(False)
        Me.ultraTabPageControl14.ResumeLayout(False)
        Me.ultraTabPageControl14.PerformLayout()
        CType(Me.cboDropDownButtonStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDropDownAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDropDownSplitButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDropDownSupportThemes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPopupItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDropDownShowFocusRect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl15.ResumeLayout(False)
        Me.ultraTabPageControl16.ResumeLayout(False)
        Me.ultraTabPageControl16.PerformLayout()
        CType(Me.trackBarPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeFolderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl17.ResumeLayout(False)
        CType(Me.ultraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.tabLabelOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLabelOptions.ResumeLayout(False)
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.tabButtonOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabButtonOptions.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.ultraTabPageControl3.PerformLayout()
        CType(Me.ultraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl2.ResumeLayout(False)
        Me.ultraTabPageControl5.ResumeLayout(False)
        Me.ultraTabPageControl5.PerformLayout()
        CType(Me.txtAviFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAnimationBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAnimationSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAnimationAutoCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAnimationTransparent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.treeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
