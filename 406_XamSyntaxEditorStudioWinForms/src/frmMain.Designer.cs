namespace XamSyntaxEditorStudio_WinForms
{
    partial class frmMain
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private Infragistics.Win.Misc.UltraPanel Form1_Fill_Panel;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;
        private Infragistics.Win.Misc.UltraPanel pnlStatus;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel lblCaretPosition;
        private System.Windows.Forms.Integration.ElementHost elementHost1;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("View");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2");
            Infragistics.Win.UltraWinToolbars.LabelTool labelTool1 = new Infragistics.Win.UltraWinToolbars.LabelTool("Font Name");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool fontNameComboTool = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("FontNameCombo");
            Infragistics.Win.UltraWinToolbars.LabelTool labelTool2 = new Infragistics.Win.UltraWinToolbars.LabelTool("Font Size");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool fontSizeComboTool = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("FontSizeCombo");
            Infragistics.Win.UltraWinToolbars.TextBoxTool textBoxTool1 = new Infragistics.Win.UltraWinToolbars.TextBoxTool("TextSearch");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool37 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Find All");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("FileNew");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("FileNew");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool38 = new Infragistics.Win.UltraWinToolbars.ButtonTool("C# Document");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool39 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Visual Basic Document");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool40 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Plain Text Document");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool41 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool42 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Redo");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Read-Only", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool8 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Find Options");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Increase Indent");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Decrease Indent");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool16 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool17 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Redo");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool19 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool20 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Read-Only", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool9 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Find Options");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool3 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Case Sensitive", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool4 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Use Whole Word", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool21 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Increase Indent");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool22 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Decrease Indent");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool5 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Case Sensitive", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool6 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Use Whole Word", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool10 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("View");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Split");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Split Options");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Color Schemes");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1_1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Show Line Numbers", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Split");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Horizontal");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Vertical");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("None");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Horizontal");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool11 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Vertical");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("None");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3_1_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Split Options");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Vertical Split Only");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Horizontal Split Only");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Vertical and Horizontal Splits");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool15 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Splitting Not Allowed");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Vertical Split Only");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Horizontal Split Only");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Allow Vertical and Horizontal Splits");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool11_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Splitting Not Allowed");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4_1_1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Color Schemes");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool26 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Default");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool27 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Dark");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Default");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14_1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Dark");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool7 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Show Line Numbers", global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language);
            Infragistics.Win.UltraWinToolbars.LabelTool labelTool3 = new Infragistics.Win.UltraWinToolbars.LabelTool("Font Name");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool fontNameComboTool1 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("FontNameCombo");
            Infragistics.Win.ValueList valueList1 = new Infragistics.Win.ValueList(0);
            Infragistics.Win.UltraWinToolbars.LabelTool labelTool4 = new Infragistics.Win.UltraWinToolbars.LabelTool("Font Size");
            Infragistics.Win.UltraWinToolbars.ComboBoxTool fontSizeComboTool1 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("FontSizeCombo");
            Infragistics.Win.ValueList valueList2 = new Infragistics.Win.ValueList(0);
            Infragistics.Win.UltraWinToolbars.TextBoxTool textBoxTool2 = new Infragistics.Win.UltraWinToolbars.TextBoxTool("TextSearch");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool43 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Find All");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool44 = new Infragistics.Win.UltraWinToolbars.ButtonTool("C# Document");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool45 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Visual Basic Document");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool46 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Plain Text Document");
            this.Form1_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this.elementHost1 = new System.Windows.Forms.Integration.ElementHost();
            this.pnlStatus = new Infragistics.Win.Misc.UltraPanel();
            this.lblCaretPosition = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this._frmMain_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this.Form1_Fill_Panel.ClientArea.SuspendLayout();
            this.Form1_Fill_Panel.SuspendLayout();
            this.pnlStatus.ClientArea.SuspendLayout();
            this.pnlStatus.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // Form1_Fill_Panel
            // 
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.elementHost1);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.pnlStatus);
            this.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.Form1_Fill_Panel, "Form1_Fill_Panel");
            this.Form1_Fill_Panel.Name = "Form1_Fill_Panel";
            // 
            // elementHost1
            // 
            resources.ApplyResources(this.elementHost1, "elementHost1");
            this.elementHost1.Name = "elementHost1";
            this.elementHost1.Child = null;
            // 
            // pnlStatus
            // 
            this.pnlStatus.ClientArea.Controls.Add(this.lblCaretPosition);
            resources.ApplyResources(this.pnlStatus, "pnlStatus");
            this.pnlStatus.Name = "pnlStatus";
            // 
            // appearance1
            // 
            appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            resources.ApplyResources(appearance1, "appearance1");
            this.lblCaretPosition.Appearance = appearance1;
            resources.ApplyResources(this.lblCaretPosition, "lblCaretPosition");
            this.lblCaretPosition.Name = "lblCaretPosition";
            this.lblCaretPosition.TabStop = true;
            this.lblCaretPosition.Value = global::XamSyntaxEditorStudio_WinForms.Properties.Resources.Caret_Position_Format_String;
            // 
            // _frmMain_Toolbars_Dock_Area_Left
            // 
            this._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left");
            this._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left";
            this._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Right
            // 
            this._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right");
            this._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right";
            this._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Top
            // 
            this._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top");
            this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
            this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Bottom
            // 
            this._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom");
            this._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom";
            this._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            // 
            // ultraToolbar1
            // 
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2,
            popupMenuTool3});
            ultraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False;
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            // 
            // ultraToolbar2
            // 
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 1;
            ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            labelTool1,
            fontNameComboTool,
            labelTool2,
            fontSizeComboTool,
            textBoxTool1,
            buttonTool37});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            ultraToolbar2.Visible = false;
            this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2});
            this.ultraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False;
            popupMenuTool5.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None;
            resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool2.SharedPropsInternal");
            popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool4,
            buttonTool2,
            buttonTool3});
            popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool6.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
            popupMenuTool6.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool38,
            buttonTool39,
            buttonTool40});
            popupMenuTool6.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool41.SharedPropsInternal, "buttonTool2.SharedPropsInternal");
            buttonTool41.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool42.SharedPropsInternal, "buttonTool4.SharedPropsInternal");
            buttonTool42.ForceApplyResources = "SharedPropsInternal";
            popupMenuTool7.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None;
            resources.ApplyResources(popupMenuTool7.SharedPropsInternal, "popupMenuTool6.SharedPropsInternal");
            popupMenuTool7.SharedPropsInternal.Enabled = false;
            popupMenuTool7.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool4,
            buttonTool5,
            buttonTool6,
            buttonTool7,
            buttonTool8,
            stateButtonTool1,
            popupMenuTool8,
            buttonTool9,
            buttonTool10});
            popupMenuTool7.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool16.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
            buttonTool16.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool17.SharedPropsInternal, "buttonTool11.SharedPropsInternal");
            buttonTool17.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool18.SharedPropsInternal, "buttonTool12.SharedPropsInternal");
            buttonTool18.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool19.SharedPropsInternal, "buttonTool13.SharedPropsInternal");
            buttonTool19.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool20.SharedPropsInternal, "buttonTool14.SharedPropsInternal");
            buttonTool20.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool2.OptionSetKey = global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language;
            resources.ApplyResources(stateButtonTool2.SharedPropsInternal, "stateButtonTool2.SharedPropsInternal");
            stateButtonTool2.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool9.SharedPropsInternal, "popupMenuTool8.SharedPropsInternal");
            popupMenuTool9.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            stateButtonTool3,
            stateButtonTool4});
            popupMenuTool9.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool21.SharedPropsInternal, "buttonTool17.SharedPropsInternal");
            buttonTool21.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool22.SharedPropsInternal, "buttonTool18.SharedPropsInternal");
            buttonTool22.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool5.OptionSetKey = global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language;
            resources.ApplyResources(stateButtonTool5.SharedPropsInternal, "stateButtonTool5.SharedPropsInternal");
            stateButtonTool5.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool6.OptionSetKey = global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language;
            resources.ApplyResources(stateButtonTool6.SharedPropsInternal, "stateButtonTool6.SharedPropsInternal");
            stateButtonTool6.ForceApplyResources = "SharedPropsInternal";
            popupMenuTool10.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None;
            resources.ApplyResources(popupMenuTool10.SharedPropsInternal, "popupMenuTool10.SharedPropsInternal");
            popupMenuTool10.SharedPropsInternal.Enabled = false;
            popupMenuTool10.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1_1,
            popupMenuTool3_1,
            popupMenuTool4_1,
            stateButtonTool1_1});
            popupMenuTool10.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool2_1.SharedPropsInternal, "popupMenuTool12.SharedPropsInternal");
            popupMenuTool2_1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool4_1,
            buttonTool5_1,
            buttonTool6_1});
            popupMenuTool2_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool10_1.SharedPropsInternal, "buttonTool22.SharedPropsInternal");
            buttonTool10_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool11.SharedPropsInternal, "buttonTool23.SharedPropsInternal");
            buttonTool11.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool12.SharedPropsInternal, "buttonTool24.SharedPropsInternal");
            buttonTool12.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool3_1_1.SharedPropsInternal, "popupMenuTool14.SharedPropsInternal");
            popupMenuTool3_1_1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool25,
            buttonTool13,
            buttonTool14,
            buttonTool15});
            popupMenuTool3_1_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool7_1.SharedPropsInternal, "buttonTool29.SharedPropsInternal");
            buttonTool7_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool8_1.SharedPropsInternal, "buttonTool30.SharedPropsInternal");
            buttonTool8_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool9_1.SharedPropsInternal, "buttonTool31.SharedPropsInternal");
            buttonTool9_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool11_1.SharedPropsInternal, "buttonTool32.SharedPropsInternal");
            buttonTool11_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool4_1_1.SharedPropsInternal, "popupMenuTool16.SharedPropsInternal");
            popupMenuTool4_1_1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool26,
            buttonTool27});
            popupMenuTool4_1_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool13_1.SharedPropsInternal, "buttonTool35.SharedPropsInternal");
            buttonTool13_1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool14_1.SharedPropsInternal, "buttonTool36.SharedPropsInternal");
            buttonTool14_1.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool7.OptionSetKey = global::XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language;
            resources.ApplyResources(stateButtonTool7.SharedPropsInternal, "stateButtonTool8.SharedPropsInternal");
            stateButtonTool7.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(labelTool3.SharedPropsInternal, "labelTool3.SharedPropsInternal");
            labelTool3.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(fontNameComboTool1.SharedPropsInternal, "comboBoxTool3.SharedPropsInternal");
            fontNameComboTool1.ValueList = valueList1;
            fontNameComboTool1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(labelTool4.SharedPropsInternal, "labelTool4.SharedPropsInternal");
            labelTool4.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(fontSizeComboTool1.SharedPropsInternal, "comboBoxTool4.SharedPropsInternal");
            fontSizeComboTool1.ValueList = valueList2;
            fontSizeComboTool1.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(textBoxTool2.SharedPropsInternal, "textBoxTool2.SharedPropsInternal");
            textBoxTool2.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool43.SharedPropsInternal, "buttonTool38.SharedPropsInternal");
            buttonTool43.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool44.SharedPropsInternal, "buttonTool42.SharedPropsInternal");
            buttonTool44.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool45.SharedPropsInternal, "buttonTool43.SharedPropsInternal");
            buttonTool45.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool46.SharedPropsInternal, "buttonTool44.SharedPropsInternal");
            buttonTool46.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool5,
            popupMenuTool6,
            buttonTool41,
            buttonTool42,
            popupMenuTool7,
            buttonTool16,
            buttonTool17,
            buttonTool18,
            buttonTool19,
            buttonTool20,
            stateButtonTool2,
            popupMenuTool9,
            buttonTool21,
            buttonTool22,
            stateButtonTool5,
            stateButtonTool6,
            popupMenuTool10,
            popupMenuTool2_1,
            buttonTool10_1,
            buttonTool11,
            buttonTool12,
            popupMenuTool3_1_1,
            buttonTool7_1,
            buttonTool8_1,
            buttonTool9_1,
            buttonTool11_1,
            popupMenuTool4_1_1,
            buttonTool13_1,
            buttonTool14_1,
            stateButtonTool7,
            labelTool3,
            fontNameComboTool1,
            labelTool4,
            fontSizeComboTool1,
            textBoxTool2,
            buttonTool43,
            buttonTool44,
            buttonTool45,
            buttonTool46});
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            // 
            // frmMain
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.Form1_Fill_Panel);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
            this.Name = "frmMain";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.Form1_Fill_Panel.ClientArea.ResumeLayout(false);
            this.Form1_Fill_Panel.ResumeLayout(false);
            this.pnlStatus.ClientArea.ResumeLayout(false);
            this.pnlStatus.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion
    }
}
