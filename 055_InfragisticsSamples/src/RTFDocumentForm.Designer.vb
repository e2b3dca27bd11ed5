<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RTFDocumentForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RTFDocumentForm))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Alignment")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spelling")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar3")
        Dim FontListTool2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment")
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment")
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment")
        Dim PopupColorPickerTool2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim FontListTool1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment")
        Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FontListTool3 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool15 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool16 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool17 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool18 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupColorPickerTool3 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spelling")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SpellCheckingContextMenu")
        Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Suggestions")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddToDictionary")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IgnoreAll")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddToDictionary")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IgnoreAll")
        Dim ListTool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("Suggestions")
        Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.RTFDocumentForm_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.fontDialog1 = New System.Windows.Forms.FontDialog()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraSpellChecker1 = New Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker(Me.components)
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RTFDocumentForm_Fill_Panel.ClientArea.SuspendLayout()
        Me.RTFDocumentForm_Fill_Panel.SuspendLayout()
        CType(Me.UltraSpellChecker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'richTextBox1
        '
        resources.ApplyResources(Me.richTextBox1, "richTextBox1")
        Me.richTextBox1.Name = "richTextBox1"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        OptionSet1.AllowAllUp = False
        Me.ultraToolbarsManager1.OptionSets.Add(OptionSet1)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool4})
        resources.ApplyResources(UltraToolbar1, "UltraToolbar1")
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool18})
        resources.ApplyResources(UltraToolbar2, "UltraToolbar2")
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 2
        StateButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupColorPickerTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FontListTool2, ComboBoxTool2, StateButtonTool7, StateButtonTool8, StateButtonTool9, StateButtonTool10, StateButtonTool11, StateButtonTool12, PopupColorPickerTool2})
        resources.ApplyResources(UltraToolbar3, "UltraToolbar3")
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        resources.ApplyResources(PopupMenuTool5.SharedPropsInternal, "popupMenuTool3.SharedPropsInternal")
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        PopupMenuTool5.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool6.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal")
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        StateButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupColorPickerTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FontListTool1, ComboBoxTool1, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, StateButtonTool5, StateButtonTool6, PopupColorPickerTool1})
        PopupMenuTool6.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool6.SharedPropsInternal, "buttonTool6.SharedPropsInternal")
        ButtonTool6.ForceApplyResources = "SharedPropsInternal"
        Appearance1.Image = My.Resources.Cut
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        resources.ApplyResources(ButtonTool11.SharedPropsInternal, "buttonTool7.SharedPropsInternal")
        ButtonTool11.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool11.ForceApplyResources = "SharedPropsInternal"
        Appearance2.Image = My.Resources.Copy
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        resources.ApplyResources(ButtonTool13.SharedPropsInternal, "buttonTool8.SharedPropsInternal")
        ButtonTool13.ForceApplyResources = "SharedPropsInternal"
        Appearance3.Image = My.Resources.Paste
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        resources.ApplyResources(ButtonTool14.SharedPropsInternal, "buttonTool9.SharedPropsInternal")
        ButtonTool14.ForceApplyResources = "SharedPropsInternal"
        Appearance4.Image = My.Resources.Find1
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        resources.ApplyResources(ButtonTool15.SharedPropsInternal, "buttonTool10.SharedPropsInternal")
        ButtonTool15.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(FontListTool3.SharedPropsInternal, "fontListTool2.SharedPropsInternal")
        FontListTool3.ForceApplyResources = "SharedPropsInternal"
        ComboBoxTool3.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        resources.ApplyResources(ComboBoxTool3.SharedPropsInternal, "comboBoxTool2.SharedPropsInternal")
        ValueListItem1.DataValue = 8
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = 10
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = 12
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = 14
        ValueListItem5.DataValue = 18
        ValueListItem6.DataValue = 24
        ValueListItem7.DataValue = 32
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7})
        ComboBoxTool3.ValueList = ValueList1
        ComboBoxTool3.ForceApplyResources = "SharedPropsInternal"
        Appearance5.Image = My.Resources.Bold
        StateButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        resources.ApplyResources(StateButtonTool13.SharedPropsInternal, "stateButtonTool7.SharedPropsInternal")
        StateButtonTool13.ForceApplyResources = "SharedPropsInternal"
        Appearance6.Image = My.Resources.Italic
        StateButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        resources.ApplyResources(StateButtonTool14.SharedPropsInternal, "stateButtonTool8.SharedPropsInternal")
        StateButtonTool14.ForceApplyResources = "SharedPropsInternal"
        Appearance7.Image = My.Resources.Underline
        StateButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        resources.ApplyResources(StateButtonTool15.SharedPropsInternal, "stateButtonTool9.SharedPropsInternal")
        StateButtonTool15.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool16.OptionSetKey = "Alignment"
        Appearance8.Image = My.Resources.AlignLeft
        StateButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        resources.ApplyResources(StateButtonTool16.SharedPropsInternal, "stateButtonTool10.SharedPropsInternal")
        StateButtonTool16.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool17.OptionSetKey = "Alignment"
        Appearance9.Image = My.Resources.AlignRight
        StateButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        resources.ApplyResources(StateButtonTool17.SharedPropsInternal, "stateButtonTool11.SharedPropsInternal")
        StateButtonTool17.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool18.OptionSetKey = "Alignment"
        Appearance10.Image = My.Resources.AlignCenter
        StateButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        resources.ApplyResources(StateButtonTool18.SharedPropsInternal, "stateButtonTool12.SharedPropsInternal")
        StateButtonTool18.ForceApplyResources = "SharedPropsInternal"
        PopupColorPickerTool3.ReplaceableColor = System.Drawing.Color.Blue
        PopupColorPickerTool3.SelectedColor = System.Drawing.Color.Black
        Appearance11.Image = My.Resources.Color2
        PopupColorPickerTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        resources.ApplyResources(PopupColorPickerTool3.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal")
        PopupColorPickerTool3.ForceApplyResources = "SharedPropsInternal"
        Appearance12.Image = My.Resources.Save
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        resources.ApplyResources(ButtonTool24.SharedPropsInternal, "buttonTool12.SharedPropsInternal")
        ButtonTool24.ForceApplyResources = "SharedPropsInternal"
        Appearance13.Image = My.Resources.Spelling
        ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        resources.ApplyResources(ButtonTool36.SharedPropsInternal, "buttonTool18.SharedPropsInternal")
        ButtonTool36.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool7.SharedPropsInternal, "popupMenuTool7.SharedPropsInternal")
        ButtonTool37.InstanceProps.IsFirstInGroup = True
        ButtonTool39.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41})
        PopupMenuTool7.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool42.SharedPropsInternal, "buttonTool25.SharedPropsInternal")
        ButtonTool42.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool43.SharedPropsInternal, "buttonTool26.SharedPropsInternal")
        ButtonTool43.ForceApplyResources = "SharedPropsInternal"
        ListTool2.DisplayCheckmark = False
        resources.ApplyResources(ListTool2.SharedPropsInternal, "listTool2.SharedPropsInternal")
        ListTool2.ForceApplyResources = "SharedPropsInternal"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, PopupMenuTool6, ButtonTool6, ButtonTool11, ButtonTool13, ButtonTool14, ButtonTool15, FontListTool3, ComboBoxTool3, StateButtonTool13, StateButtonTool14, StateButtonTool15, StateButtonTool16, StateButtonTool17, StateButtonTool18, PopupColorPickerTool3, ButtonTool24, ButtonTool36, PopupMenuTool7, ButtonTool42, ButtonTool43, ListTool2})
        '
        '_RTFDocumentForm_Toolbars_Dock_Area_Top
        '
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._RTFDocumentForm_Toolbars_Dock_Area_Top, "_RTFDocumentForm_Toolbars_Dock_Area_Top")
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Top"
        Me._RTFDocumentForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_RTFDocumentForm_Toolbars_Dock_Area_Bottom
        '
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom, "_RTFDocumentForm_Toolbars_Dock_Area_Bottom")
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Bottom"
        Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_RTFDocumentForm_Toolbars_Dock_Area_Left
        '
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._RTFDocumentForm_Toolbars_Dock_Area_Left, "_RTFDocumentForm_Toolbars_Dock_Area_Left")
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Left"
        Me._RTFDocumentForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_RTFDocumentForm_Toolbars_Dock_Area_Right
        '
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._RTFDocumentForm_Toolbars_Dock_Area_Right, "_RTFDocumentForm_Toolbars_Dock_Area_Right")
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Right"
        Me._RTFDocumentForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'RTFDocumentForm_Fill_Panel
        '
        '
        'RTFDocumentForm_Fill_Panel.ClientArea
        '
        Me.RTFDocumentForm_Fill_Panel.ClientArea.Controls.Add(Me.richTextBox1)
        Me.RTFDocumentForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RTFDocumentForm_Fill_Panel, "RTFDocumentForm_Fill_Panel")
        Me.RTFDocumentForm_Fill_Panel.Name = "RTFDocumentForm_Fill_Panel"
        '
        'UltraSpellChecker1
        '
        Me.UltraSpellChecker1.ContainingControl = Me
        '
        'RTFDocumentForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RTFDocumentForm_Fill_Panel)
        Me.Controls.Add(Me._RTFDocumentForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._RTFDocumentForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._RTFDocumentForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._RTFDocumentForm_Toolbars_Dock_Area_Top)
        Me.Name = "RTFDocumentForm"
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RTFDocumentForm_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.RTFDocumentForm_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraSpellChecker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents richTextBox1 As System.Windows.Forms.RichTextBox
    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents RTFDocumentForm_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Private WithEvents _RTFDocumentForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _RTFDocumentForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _RTFDocumentForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _RTFDocumentForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents fontDialog1 As System.Windows.Forms.FontDialog
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraSpellChecker1 As Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker
End Class
