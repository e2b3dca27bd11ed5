namespace SamplesBrowser.Validation {
    partial class ErrorsDialog {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing) {
            if (disposing) {
                if (components != null)
                    components.Dispose();

                // Method call
                this.OnDisposing();

            }
            
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupMenuTool PopupMenuTool_Actions = new Infragistics.Win.UltraWinToolbars.PopupMenuTool(ACTIONS_COLUMN_KEY);
            Infragistics.Win.UltraWinToolbars.ButtonTool OpenVisualStudioSolutionButton = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open Solution in Visual Studio");
            Infragistics.Win.UltraWinToolbars.ButtonTool OpenCSharpSolutionButton = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open CS Solution");
            Infragistics.Win.UltraWinToolbars.ButtonTool OpenVBSolutionButton = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open VB Solution");
            Infragistics.Win.UltraWinToolbars.ButtonTool RebuildSolutionButton = new Infragistics.Win.UltraWinToolbars.ButtonTool("Rebuild Solution");
            Infragistics.Win.UltraWinToolbars.ButtonTool ButtonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open Solution in Visual Studio");
            Infragistics.Win.UltraWinToolbars.ButtonTool ButtonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open VB Solution");
            Infragistics.Win.UltraWinToolbars.ButtonTool ButtonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open CS Solution");
            Infragistics.Win.UltraWinToolbars.ButtonTool ButtonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Rebuild Solution");
            this.ugErrorsList = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.ultraGridFilterUIProvider1 = new Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider(this.components);
            this.ultraControlContainerEditor1 = new Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(this.components);
            this.uddbActionsEditor = new Infragistics.Win.Misc.UltraDropDownButton();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this.uddbActionsRenderer = new Infragistics.Win.Misc.UltraDropDownButton();
            this.ErrorsDialog_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this.btnOpenRootSamplesDirectory = new Infragistics.Win.Misc.UltraButton();
            this._ErrorsDialog_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._ErrorsDialog_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._ErrorsDialog_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            ((System.ComponentModel.ISupportInitialize)(this.ugErrorsList)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraControlContainerEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.ErrorsDialog_Fill_Panel.ClientArea.SuspendLayout();
            this.ErrorsDialog_Fill_Panel.SuspendLayout();
            this.SuspendLayout();
            // 
            // ugErrorsList
            // 
            this.ugErrorsList.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            appearance1.BackColor = System.Drawing.SystemColors.Window;
            appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ugErrorsList.DisplayLayout.Appearance = appearance1;
            this.ugErrorsList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugErrorsList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance2.BorderColor = System.Drawing.SystemColors.Window;
            this.ugErrorsList.DisplayLayout.GroupByBox.Appearance = appearance2;
            appearance3.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugErrorsList.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3;
            this.ugErrorsList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance4.BackColor2 = System.Drawing.SystemColors.Control;
            appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugErrorsList.DisplayLayout.GroupByBox.PromptAppearance = appearance4;
            this.ugErrorsList.DisplayLayout.MaxColScrollRegions = 1;
            this.ugErrorsList.DisplayLayout.MaxRowScrollRegions = 1;
            appearance5.BackColor = System.Drawing.SystemColors.Window;
            appearance5.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ugErrorsList.DisplayLayout.Override.ActiveCellAppearance = appearance5;
            appearance6.BackColor = System.Drawing.SystemColors.Highlight;
            appearance6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ugErrorsList.DisplayLayout.Override.ActiveRowAppearance = appearance6;
            this.ugErrorsList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugErrorsList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance7.BackColor = System.Drawing.SystemColors.Window;
            this.ugErrorsList.DisplayLayout.Override.CardAreaAppearance = appearance7;
            appearance8.BorderColor = System.Drawing.Color.Silver;
            appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugErrorsList.DisplayLayout.Override.CellAppearance = appearance8;
            this.ugErrorsList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ugErrorsList.DisplayLayout.Override.CellPadding = 0;
            appearance9.BackColor = System.Drawing.SystemColors.Control;
            appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance9.BorderColor = System.Drawing.SystemColors.Window;
            this.ugErrorsList.DisplayLayout.Override.GroupByRowAppearance = appearance9;
            appearance10.TextHAlignAsString = "Left";
            this.ugErrorsList.DisplayLayout.Override.HeaderAppearance = appearance10;
            this.ugErrorsList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ugErrorsList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance11.BackColor = System.Drawing.SystemColors.Window;
            appearance11.BorderColor = System.Drawing.Color.Silver;
            this.ugErrorsList.DisplayLayout.Override.RowAppearance = appearance11;
            this.ugErrorsList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance12.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ugErrorsList.DisplayLayout.Override.TemplateAddRowAppearance = appearance12;
            this.ugErrorsList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugErrorsList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugErrorsList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ugErrorsList.Location = new System.Drawing.Point(12, 44);
            this.ugErrorsList.Name = "ugErrorsList";
            this.ugErrorsList.Size = new System.Drawing.Size(1060, 351);
            this.ugErrorsList.TabIndex = 0;
            this.ugErrorsList.Text = "ultraGrid1";
            this.ugErrorsList.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugErrorsList_InitializeLayout);
            this.ugErrorsList.InitializeRow += new Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(this.ugErrorsList_InitializeRow);
            this.ugErrorsList.ClickCellButton += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.ugErrorsList_ClickCellButton);
            // 
            // ultraControlContainerEditor1
            // 
            this.ultraControlContainerEditor1.ContainingControl = this;
            this.ultraControlContainerEditor1.EditingControl = this.uddbActionsEditor;
            this.ultraControlContainerEditor1.EnterEditModeMouseBehavior = Infragistics.Win.UltraWinEditors.EnterEditModeMouseBehavior.EnterEditModeAndClick;
            this.ultraControlContainerEditor1.Name = "ultraControlContainerEditor1";
            this.ultraControlContainerEditor1.RenderingControl = this.uddbActionsRenderer;
            // 
            // uddbActionsEditor
            // 
            this.uddbActionsEditor.Location = new System.Drawing.Point(697, 3);
            this.uddbActionsEditor.Name = "uddbActionsEditor";
            this.uddbActionsEditor.PopupItemKey = ACTIONS_COLUMN_KEY;
            this.uddbActionsEditor.PopupItemProvider = this.ultraToolbarsManager1;
            this.uddbActionsEditor.Size = new System.Drawing.Size(144, 28);
            this.uddbActionsEditor.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnRight;
            this.uddbActionsEditor.TabIndex = 1;
            this.uddbActionsEditor.Text = "ultraDropDownButton1";
            this.uddbActionsEditor.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
            PopupMenuTool_Actions.SharedPropsInternal.Caption = "Actions";
            OpenCSharpSolutionButton.InstanceProps.IsFirstInGroup = true;
            RebuildSolutionButton.InstanceProps.IsFirstInGroup = true;
            PopupMenuTool_Actions.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            OpenVisualStudioSolutionButton,
            OpenCSharpSolutionButton,
            OpenVBSolutionButton,
            RebuildSolutionButton});
            ButtonTool1.SharedPropsInternal.Caption = "Open Solution in Visual Studio";
            ButtonTool2.SharedPropsInternal.Caption = "Open VB Solution";
            ButtonTool3.SharedPropsInternal.Caption = "Open CS Solution";
            ButtonTool4.SharedPropsInternal.Caption = "Rebuild Solution";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            PopupMenuTool_Actions,
            ButtonTool1,
            ButtonTool2,
            ButtonTool3,
            ButtonTool4});
            this.ultraToolbarsManager1.BeforeToolDropdown += new Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventHandler(this.ultraToolbarsManager1_BeforeToolDropdown);
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            // 
            // uddbActionsRenderer
            // 
            this.uddbActionsRenderer.Location = new System.Drawing.Point(547, 3);
            this.uddbActionsRenderer.Name = "uddbActionsRenderer";
            this.uddbActionsRenderer.Size = new System.Drawing.Size(144, 28);
            this.uddbActionsRenderer.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnRight;
            this.uddbActionsRenderer.TabIndex = 2;
            this.uddbActionsRenderer.Text = "ultraDropDownButton1";
            this.uddbActionsRenderer.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // ErrorsDialog_Fill_Panel
            // 
            this.ErrorsDialog_Fill_Panel.ClientArea.Controls.Add(this.btnOpenRootSamplesDirectory);
            this.ErrorsDialog_Fill_Panel.ClientArea.Controls.Add(this.uddbActionsRenderer);
            this.ErrorsDialog_Fill_Panel.ClientArea.Controls.Add(this.uddbActionsEditor);
            this.ErrorsDialog_Fill_Panel.ClientArea.Controls.Add(this.ugErrorsList);
            this.ErrorsDialog_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            this.ErrorsDialog_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ErrorsDialog_Fill_Panel.Location = new System.Drawing.Point(0, 0);
            this.ErrorsDialog_Fill_Panel.Name = "ErrorsDialog_Fill_Panel";
            this.ErrorsDialog_Fill_Panel.Size = new System.Drawing.Size(1084, 407);
            this.ErrorsDialog_Fill_Panel.TabIndex = 0;
            // 
            // btnOpenRootSamplesDirectory
            // 
            this.btnOpenRootSamplesDirectory.Enabled = false;
            this.btnOpenRootSamplesDirectory.Location = new System.Drawing.Point(12, 12);
            this.btnOpenRootSamplesDirectory.Name = "btnOpenRootSamplesDirectory";
            this.btnOpenRootSamplesDirectory.Size = new System.Drawing.Size(232, 26);
            this.btnOpenRootSamplesDirectory.TabIndex = 3;
            this.btnOpenRootSamplesDirectory.Text = "Open Root Samples Directory";
            this.btnOpenRootSamplesDirectory.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnOpenRootSamplesDirectory.Click += new System.EventHandler(this.btnOpenRootSamplesDirectory_Click);
            // 
            // _ErrorsDialog_Toolbars_Dock_Area_Left
            // 
            this._ErrorsDialog_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._ErrorsDialog_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._ErrorsDialog_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._ErrorsDialog_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._ErrorsDialog_Toolbars_Dock_Area_Left.Location = new System.Drawing.Point(0, 0);
            this._ErrorsDialog_Toolbars_Dock_Area_Left.Name = "_ErrorsDialog_Toolbars_Dock_Area_Left";
            this._ErrorsDialog_Toolbars_Dock_Area_Left.Size = new System.Drawing.Size(0, 407);
            this._ErrorsDialog_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _ErrorsDialog_Toolbars_Dock_Area_Right
            // 
            this._ErrorsDialog_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._ErrorsDialog_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._ErrorsDialog_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._ErrorsDialog_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._ErrorsDialog_Toolbars_Dock_Area_Right.Location = new System.Drawing.Point(1084, 0);
            this._ErrorsDialog_Toolbars_Dock_Area_Right.Name = "_ErrorsDialog_Toolbars_Dock_Area_Right";
            this._ErrorsDialog_Toolbars_Dock_Area_Right.Size = new System.Drawing.Size(0, 407);
            this._ErrorsDialog_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _ErrorsDialog_Toolbars_Dock_Area_Top
            // 
            this._ErrorsDialog_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._ErrorsDialog_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._ErrorsDialog_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._ErrorsDialog_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._ErrorsDialog_Toolbars_Dock_Area_Top.Location = new System.Drawing.Point(0, 0);
            this._ErrorsDialog_Toolbars_Dock_Area_Top.Name = "_ErrorsDialog_Toolbars_Dock_Area_Top";
            this._ErrorsDialog_Toolbars_Dock_Area_Top.Size = new System.Drawing.Size(1084, 0);
            this._ErrorsDialog_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _ErrorsDialog_Toolbars_Dock_Area_Bottom
            // 
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.Location = new System.Drawing.Point(0, 407);
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.Name = "_ErrorsDialog_Toolbars_Dock_Area_Bottom";
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.Size = new System.Drawing.Size(1084, 0);
            this._ErrorsDialog_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ErrorsDialog
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1084, 407);
            this.Controls.Add(this.ErrorsDialog_Fill_Panel);
            this.Controls.Add(this._ErrorsDialog_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._ErrorsDialog_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._ErrorsDialog_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._ErrorsDialog_Toolbars_Dock_Area_Top);
            this.Name = "ErrorsDialog";
            this.Text = "Errors";
            this.Load += new System.EventHandler(this.ErrorsDialog_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ugErrorsList)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraControlContainerEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.ErrorsDialog_Fill_Panel.ClientArea.ResumeLayout(false);
            this.ErrorsDialog_Fill_Panel.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private Infragistics.Win.UltraWinGrid.UltraGrid ugErrorsList;
        private Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider ultraGridFilterUIProvider1;
        private Infragistics.Win.UltraWinEditors.UltraControlContainerEditor ultraControlContainerEditor1;
        private Infragistics.Win.Misc.UltraDropDownButton uddbActionsRenderer;
        private Infragistics.Win.Misc.UltraDropDownButton uddbActionsEditor;
        private Infragistics.Win.Misc.UltraPanel ErrorsDialog_Fill_Panel;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _ErrorsDialog_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _ErrorsDialog_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _ErrorsDialog_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _ErrorsDialog_Toolbars_Dock_Area_Top;
        private Infragistics.Win.Misc.UltraButton btnOpenRootSamplesDirectory;

    }
}
