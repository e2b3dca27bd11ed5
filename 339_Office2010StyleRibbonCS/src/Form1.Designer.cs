namespace Office2010_Style_RibbonCS
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private Infragistics.Win.Misc.UltraPanel Form1_Fill_Panel;
        private System.Windows.Forms.PropertyGrid pgAppMenu2010App;
        private System.Windows.Forms.PropertyGrid pgFileMenuBtnApp;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboQatPosition;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cboColorScheme;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbAppMenu2010App;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbFileBtnApp;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkMinimizeRibbon;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbFileMenu;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbStyle;
        private Infragistics.Win.Misc.UltraLabel ultraLabel8;
        private Infragistics.Win.Misc.UltraLabel ultraLabel7;
        private Infragistics.Win.Misc.UltraLabel lblAppMenu2010AppDesc;
        private Infragistics.Win.Misc.UltraLabel lblFileBtnAppDesc;
        private Infragistics.Win.Misc.UltraLabel ultraLabel4;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.Misc.UltraLabel lblStyle;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor ultraFormattedTextEditor1;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Top;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarLook ultraCalendarLook1;
        private System.Windows.Forms.ImageList ilSmall;
        private System.Windows.Forms.ImageList ilLarge;
        private System.Windows.Forms.ImageList imageListApplicationMenu2010;
        private Infragistics.Win.Misc.UltraButton btnDisplayAppMenu2010;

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
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this.Form1_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this.btnDisplayAppMenu2010 = new Infragistics.Win.Misc.UltraButton();
            this.pgAppMenu2010App = new System.Windows.Forms.PropertyGrid();
            this.cmbAppMenu2010App = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.pgFileMenuBtnApp = new System.Windows.Forms.PropertyGrid();
            this.cmbFileBtnApp = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cboQatPosition = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cboColorScheme = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.chkMinimizeRibbon = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.cmbFileMenu = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
            this.lblAppMenu2010AppDesc = new Infragistics.Win.Misc.UltraLabel();
            this.lblFileBtnAppDesc = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.lblStyle = new Infragistics.Win.Misc.UltraLabel();
            this.ultraFormattedTextEditor1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this._Form1_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
            this.ilSmall = new System.Windows.Forms.ImageList(this.components);
            this.ilLarge = new System.Windows.Forms.ImageList(this.components);
            this.imageListApplicationMenu2010 = new System.Windows.Forms.ImageList(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.Form1_Fill_Panel.ClientArea.SuspendLayout();
            this.Form1_Fill_Panel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbAppMenu2010App)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFileBtnApp)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboQatPosition)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboColorScheme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMinimizeRibbon)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFileMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbStyle)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010;
            this.ultraToolbarsManager1.BeforeApplicationMenu2010Displayed += new Infragistics.Win.UltraWinToolbars.BeforeApplicationMenu2010DisplayedEventHandler(this.ultraToolbarsManager1_BeforeApplicationMenu2010Displayed);
            // 
            // Form1_Fill_Panel
            // 
            resources.ApplyResources(this.Form1_Fill_Panel, "Form1_Fill_Panel");
            // 
            // Form1_Fill_Panel.ClientArea
            // 
            resources.ApplyResources(this.Form1_Fill_Panel.ClientArea, "Form1_Fill_Panel.ClientArea");
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.btnDisplayAppMenu2010);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.pgAppMenu2010App);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.pgFileMenuBtnApp);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cboQatPosition);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cboColorScheme);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cmbAppMenu2010App);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cmbFileBtnApp);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.chkMinimizeRibbon);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cmbFileMenu);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.cmbStyle);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel8);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel7);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.lblAppMenu2010AppDesc);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.lblFileBtnAppDesc);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel4);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel3);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraLabel2);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.lblStyle);
            this.Form1_Fill_Panel.ClientArea.Controls.Add(this.ultraFormattedTextEditor1);
            this.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            this.Form1_Fill_Panel.Name = "Form1_Fill_Panel";
            // 
            // btnDisplayAppMenu2010
            // 
            resources.ApplyResources(this.btnDisplayAppMenu2010, "btnDisplayAppMenu2010");
            this.btnDisplayAppMenu2010.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button;
            this.btnDisplayAppMenu2010.Name = "btnDisplayAppMenu2010";
            this.btnDisplayAppMenu2010.Click += new System.EventHandler(this.btnDisplayAppMenu2010_Click);
            // 
            // pgAppMenu2010App
            // 
            resources.ApplyResources(this.pgAppMenu2010App, "pgAppMenu2010App");
            this.pgAppMenu2010App.HelpBackColor = System.Drawing.Color.White;
            this.pgAppMenu2010App.LineColor = System.Drawing.Color.LightBlue;
            this.pgAppMenu2010App.Name = "pgAppMenu2010App";
            this.pgAppMenu2010App.SelectedObject = this.cmbAppMenu2010App;
            this.pgAppMenu2010App.ToolbarVisible = false;
            // 
            // cmbAppMenu2010App
            // 
            resources.ApplyResources(this.cmbAppMenu2010App, "cmbAppMenu2010App");
            this.cmbAppMenu2010App.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cmbAppMenu2010App.Name = "cmbAppMenu2010App";
            this.cmbAppMenu2010App.SelectionChanged += new System.EventHandler(this.cmbAppMenu2010App_SelectionChanged);
            // 
            // pgFileMenuBtnApp
            // 
            resources.ApplyResources(this.pgFileMenuBtnApp, "pgFileMenuBtnApp");
            this.pgFileMenuBtnApp.HelpBackColor = System.Drawing.Color.White;
            this.pgFileMenuBtnApp.LineColor = System.Drawing.Color.LightBlue;
            this.pgFileMenuBtnApp.Name = "pgFileMenuBtnApp";
            this.pgFileMenuBtnApp.SelectedObject = this.cmbFileBtnApp;
            this.pgFileMenuBtnApp.ToolbarVisible = false;
            // 
            // cmbFileBtnApp
            // 
            resources.ApplyResources(this.cmbFileBtnApp, "cmbFileBtnApp");
            this.cmbFileBtnApp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cmbFileBtnApp.Name = "cmbFileBtnApp";
            this.cmbFileBtnApp.SelectionChanged += new System.EventHandler(this.cmbFileBtnApp_SelectionChanged);
            // 
            // cboQatPosition
            // 
            resources.ApplyResources(this.cboQatPosition, "cboQatPosition");
            this.cboQatPosition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cboQatPosition.Name = "cboQatPosition";
            this.cboQatPosition.SelectionChanged += new System.EventHandler(this.cboQatPosition_SelectionChanged);
            // 
            // cboColorScheme
            // 
            resources.ApplyResources(this.cboColorScheme, "cboColorScheme");
            this.cboColorScheme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cboColorScheme.Name = "cboColorScheme";
            this.cboColorScheme.SelectionChanged += new System.EventHandler(this.cboColorScheme_SelectionChanged);
            // 
            // chkMinimizeRibbon
            // 
            resources.ApplyResources(this.chkMinimizeRibbon, "chkMinimizeRibbon");
            this.chkMinimizeRibbon.Name = "chkMinimizeRibbon";
            this.chkMinimizeRibbon.CheckedChanged += new System.EventHandler(this.chkMinimizeRibbon_CheckedChanged);
            // 
            // cmbFileMenu
            // 
            resources.ApplyResources(this.cmbFileMenu, "cmbFileMenu");
            this.cmbFileMenu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cmbFileMenu.Name = "cmbFileMenu";
            this.cmbFileMenu.SelectionChanged += new System.EventHandler(this.cmbFileMenu_SelectionChanged);
            // 
            // cmbStyle
            // 
            resources.ApplyResources(this.cmbStyle, "cmbStyle");
            this.cmbStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010;
            this.cmbStyle.Name = "cmbStyle";
            this.cmbStyle.SelectionChanged += new System.EventHandler(this.cmbStyle_SelectionChanged);
            // 
            // ultraLabel8
            // 
            resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
            this.ultraLabel8.Name = "ultraLabel8";
            // 
            // ultraLabel7
            // 
            resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
            this.ultraLabel7.Name = "ultraLabel7";
            // 
            // lblAppMenu2010AppDesc
            // 
            resources.ApplyResources(this.lblAppMenu2010AppDesc, "lblAppMenu2010AppDesc");
            this.lblAppMenu2010AppDesc.Name = "lblAppMenu2010AppDesc";
            // 
            // lblFileBtnAppDesc
            // 
            resources.ApplyResources(this.lblFileBtnAppDesc, "lblFileBtnAppDesc");
            this.lblFileBtnAppDesc.Name = "lblFileBtnAppDesc";
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            this.ultraLabel4.Name = "ultraLabel4";
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // lblStyle
            // 
            resources.ApplyResources(this.lblStyle, "lblStyle");
            this.lblStyle.Name = "lblStyle";
            // 
            // ultraFormattedTextEditor1
            // 
            resources.ApplyResources(this.ultraFormattedTextEditor1, "ultraFormattedTextEditor1");
            appearance1.FontData.BoldAsString = ((string)(resources.GetObject("resource.BoldAsString")));
            appearance1.FontData.ItalicAsString = ((string)(resources.GetObject("resource.ItalicAsString")));
            appearance1.FontData.Name = ((string)(resources.GetObject("resource.Name")));
            appearance1.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            appearance1.FontData.StrikeoutAsString = ((string)(resources.GetObject("resource.StrikeoutAsString")));
            appearance1.FontData.UnderlineAsString = ((string)(resources.GetObject("resource.UnderlineAsString")));
            resources.ApplyResources(appearance1, "appearance1");
            this.ultraFormattedTextEditor1.Appearance = appearance1;
            this.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1";
            // 
            // _Form1_Toolbars_Dock_Area_Left
            // 
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left");
            this._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left";
            this._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Right
            // 
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right");
            this._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right";
            this._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Top
            // 
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top");
            this._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top";
            this._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Bottom
            // 
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom");
            this._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom";
            this._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ultraCalendarLook1
            // 
            this.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010;
            // 
            // ilSmall
            // 
            this.ilSmall.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilSmall.ImageStream")));
            this.ilSmall.TransparentColor = System.Drawing.Color.Silver;
            this.ilSmall.Images.SetKeyName(0, "");
            this.ilSmall.Images.SetKeyName(1, "");
            this.ilSmall.Images.SetKeyName(2, "");
            this.ilSmall.Images.SetKeyName(3, "");
            this.ilSmall.Images.SetKeyName(4, "");
            this.ilSmall.Images.SetKeyName(5, "");
            this.ilSmall.Images.SetKeyName(6, "");
            this.ilSmall.Images.SetKeyName(7, "");
            this.ilSmall.Images.SetKeyName(8, "");
            this.ilSmall.Images.SetKeyName(9, "");
            this.ilSmall.Images.SetKeyName(10, "");
            this.ilSmall.Images.SetKeyName(11, "");
            this.ilSmall.Images.SetKeyName(12, "");
            this.ilSmall.Images.SetKeyName(13, "");
            this.ilSmall.Images.SetKeyName(14, "");
            this.ilSmall.Images.SetKeyName(15, "");
            this.ilSmall.Images.SetKeyName(16, "");
            this.ilSmall.Images.SetKeyName(17, "");
            this.ilSmall.Images.SetKeyName(18, "Redo16.png");
            this.ilSmall.Images.SetKeyName(19, "Copy16.png");
            this.ilSmall.Images.SetKeyName(20, "Cut16.png");
            this.ilSmall.Images.SetKeyName(21, "New16.png");
            this.ilSmall.Images.SetKeyName(22, "Open16.png");
            this.ilSmall.Images.SetKeyName(23, "Paste16.png");
            this.ilSmall.Images.SetKeyName(24, "New Edit16.png");
            this.ilSmall.Images.SetKeyName(25, "Undo16.png");
            this.ilSmall.Images.SetKeyName(26, "Save16.png");
            this.ilSmall.Images.SetKeyName(27, "Delete16.png");
            this.ilSmall.Images.SetKeyName(28, "Save Add16.png");
            // 
            // ilLarge
            // 
            this.ilLarge.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilLarge.ImageStream")));
            this.ilLarge.TransparentColor = System.Drawing.Color.Silver;
            this.ilLarge.Images.SetKeyName(0, "");
            this.ilLarge.Images.SetKeyName(1, "");
            this.ilLarge.Images.SetKeyName(2, "");
            this.ilLarge.Images.SetKeyName(3, "");
            this.ilLarge.Images.SetKeyName(4, "");
            this.ilLarge.Images.SetKeyName(5, "");
            this.ilLarge.Images.SetKeyName(6, "");
            this.ilLarge.Images.SetKeyName(7, "");
            this.ilLarge.Images.SetKeyName(8, "");
            this.ilLarge.Images.SetKeyName(9, "");
            this.ilLarge.Images.SetKeyName(10, "");
            this.ilLarge.Images.SetKeyName(11, "");
            this.ilLarge.Images.SetKeyName(12, "");
            this.ilLarge.Images.SetKeyName(13, "");
            this.ilLarge.Images.SetKeyName(14, "");
            this.ilLarge.Images.SetKeyName(15, "");
            this.ilLarge.Images.SetKeyName(16, "");
            this.ilLarge.Images.SetKeyName(17, "");
            this.ilLarge.Images.SetKeyName(18, "");
            this.ilLarge.Images.SetKeyName(19, "");
            this.ilLarge.Images.SetKeyName(20, "");
            this.ilLarge.Images.SetKeyName(21, "");
            this.ilLarge.Images.SetKeyName(22, "");
            this.ilLarge.Images.SetKeyName(23, "");
            this.ilLarge.Images.SetKeyName(24, "");
            this.ilLarge.Images.SetKeyName(25, "");
            this.ilLarge.Images.SetKeyName(26, "");
            this.ilLarge.Images.SetKeyName(27, "");
            this.ilLarge.Images.SetKeyName(28, "");
            this.ilLarge.Images.SetKeyName(29, "");
            this.ilLarge.Images.SetKeyName(30, "");
            this.ilLarge.Images.SetKeyName(31, "");
            this.ilLarge.Images.SetKeyName(32, "");
            this.ilLarge.Images.SetKeyName(33, "");
            this.ilLarge.Images.SetKeyName(34, "");
            this.ilLarge.Images.SetKeyName(35, "");
            this.ilLarge.Images.SetKeyName(36, "");
            this.ilLarge.Images.SetKeyName(37, "");
            this.ilLarge.Images.SetKeyName(38, "");
            this.ilLarge.Images.SetKeyName(39, "");
            this.ilLarge.Images.SetKeyName(40, "");
            this.ilLarge.Images.SetKeyName(41, "");
            this.ilLarge.Images.SetKeyName(42, "");
            this.ilLarge.Images.SetKeyName(43, "");
            this.ilLarge.Images.SetKeyName(44, "");
            this.ilLarge.Images.SetKeyName(45, "");
            this.ilLarge.Images.SetKeyName(46, "");
            this.ilLarge.Images.SetKeyName(47, "");
            this.ilLarge.Images.SetKeyName(48, "");
            this.ilLarge.Images.SetKeyName(49, "");
            this.ilLarge.Images.SetKeyName(50, "");
            this.ilLarge.Images.SetKeyName(51, "");
            this.ilLarge.Images.SetKeyName(52, "");
            this.ilLarge.Images.SetKeyName(53, "");
            this.ilLarge.Images.SetKeyName(54, "");
            this.ilLarge.Images.SetKeyName(55, "");
            this.ilLarge.Images.SetKeyName(56, "");
            this.ilLarge.Images.SetKeyName(57, "Paste32.png");
            this.ilLarge.Images.SetKeyName(58, "Redo32.png");
            this.ilLarge.Images.SetKeyName(59, "Save32.png");
            this.ilLarge.Images.SetKeyName(60, "Copy32.png");
            this.ilLarge.Images.SetKeyName(61, "Cut32.png");
            this.ilLarge.Images.SetKeyName(62, "New32.png");
            this.ilLarge.Images.SetKeyName(63, "New Edit32.png");
            this.ilLarge.Images.SetKeyName(64, "Open32.png");
            this.ilLarge.Images.SetKeyName(65, "Save Add32.png");
            this.ilLarge.Images.SetKeyName(66, "Delete32.png");
            this.ilLarge.Images.SetKeyName(67, "Word-32.gif");
            this.ilLarge.Images.SetKeyName(68, "Excel-32.gif");
            this.ilLarge.Images.SetKeyName(69, "PowerPoint-32.gif");
            this.ilLarge.Images.SetKeyName(70, "Reader-32.gif");
            // 
            // imageListApplicationMenu2010
            // 
            this.imageListApplicationMenu2010.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageListApplicationMenu2010.ImageStream")));
            this.imageListApplicationMenu2010.TransparentColor = System.Drawing.Color.Silver;
            this.imageListApplicationMenu2010.Images.SetKeyName(0, "");
            this.imageListApplicationMenu2010.Images.SetKeyName(1, "");
            this.imageListApplicationMenu2010.Images.SetKeyName(2, "");
            this.imageListApplicationMenu2010.Images.SetKeyName(3, "");
            this.imageListApplicationMenu2010.Images.SetKeyName(4, "");
            this.imageListApplicationMenu2010.Images.SetKeyName(5, "Calendar-Logo-16x16.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(6, "Excel-16.gif");
            this.imageListApplicationMenu2010.Images.SetKeyName(7, "Word-16.gif");
            this.imageListApplicationMenu2010.Images.SetKeyName(8, "PowerPoint-16.gif");
            this.imageListApplicationMenu2010.Images.SetKeyName(9, "Reader-16.gif");
            this.imageListApplicationMenu2010.Images.SetKeyName(10, "folder-green-icon.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(11, "folder-blue-icon.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(12, "Save16.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(13, "Copy16.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(14, "New16.png");
            this.imageListApplicationMenu2010.Images.SetKeyName(15, "Delete16.png");
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.Form1_Fill_Panel);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Top);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.Form1_Fill_Panel.ClientArea.ResumeLayout(false);
            this.Form1_Fill_Panel.ClientArea.PerformLayout();
            this.Form1_Fill_Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbAppMenu2010App)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFileBtnApp)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboQatPosition)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboColorScheme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMinimizeRibbon)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFileMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbStyle)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion
    }
}
