namespace RibbonTabItemVisibility {
    partial class RibbonControl {
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing) {
            if(disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            this.RibbonControl_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this._RibbonControl_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._RibbonControl_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._RibbonControl_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._RibbonControl_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.RibbonControl_Fill_Panel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.SuspendLayout();
            this.RibbonControl_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            this.RibbonControl_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.RibbonControl_Fill_Panel.Location = new System.Drawing.Point(0, 55);
            this.RibbonControl_Fill_Panel.Name = "RibbonControl_Fill_Panel";
            this.RibbonControl_Fill_Panel.Size = new System.Drawing.Size(800, 445);
            this.RibbonControl_Fill_Panel.TabIndex = 0;
            // 
            // _RibbonControl_Toolbars_Dock_Area_Left
            // 
            this._RibbonControl_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._RibbonControl_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._RibbonControl_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._RibbonControl_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._RibbonControl_Toolbars_Dock_Area_Left.Location = new System.Drawing.Point(0, 55);
            this._RibbonControl_Toolbars_Dock_Area_Left.Name = "_RibbonControl_Toolbars_Dock_Area_Left";
            this._RibbonControl_Toolbars_Dock_Area_Left.Size = new System.Drawing.Size(0, 445);
            this._RibbonControl_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.Office2007UICompatibility = false;
            this.ultraToolbarsManager1.Ribbon.Visible = true;
            this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
            // 
            // _RibbonControl_Toolbars_Dock_Area_Right
            // 
            this._RibbonControl_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._RibbonControl_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._RibbonControl_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._RibbonControl_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._RibbonControl_Toolbars_Dock_Area_Right.Location = new System.Drawing.Point(800, 55);
            this._RibbonControl_Toolbars_Dock_Area_Right.Name = "_RibbonControl_Toolbars_Dock_Area_Right";
            this._RibbonControl_Toolbars_Dock_Area_Right.Size = new System.Drawing.Size(0, 445);
            this._RibbonControl_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _RibbonControl_Toolbars_Dock_Area_Top
            // 
            this._RibbonControl_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._RibbonControl_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._RibbonControl_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._RibbonControl_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._RibbonControl_Toolbars_Dock_Area_Top.Location = new System.Drawing.Point(0, 0);
            this._RibbonControl_Toolbars_Dock_Area_Top.Name = "_RibbonControl_Toolbars_Dock_Area_Top";
            this._RibbonControl_Toolbars_Dock_Area_Top.Size = new System.Drawing.Size(800, 55);
            this._RibbonControl_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _RibbonControl_Toolbars_Dock_Area_Bottom
            // 
            this._RibbonControl_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._RibbonControl_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._RibbonControl_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._RibbonControl_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._RibbonControl_Toolbars_Dock_Area_Bottom.Location = new System.Drawing.Point(0, 500);
            this._RibbonControl_Toolbars_Dock_Area_Bottom.Name = "_RibbonControl_Toolbars_Dock_Area_Bottom";
            this._RibbonControl_Toolbars_Dock_Area_Bottom.Size = new System.Drawing.Size(800, 0);
            this._RibbonControl_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // RibbonControl
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.RibbonControl_Fill_Panel);
            this.Controls.Add(this._RibbonControl_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._RibbonControl_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._RibbonControl_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._RibbonControl_Toolbars_Dock_Area_Top);
            this.Name = "RibbonControl";
            this.Size = new System.Drawing.Size(800, 500);
            this.RibbonControl_Fill_Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion
        private Infragistics.Win.Misc.UltraPanel RibbonControl_Fill_Panel;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RibbonControl_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RibbonControl_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RibbonControl_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RibbonControl_Toolbars_Dock_Area_Top;
        public Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
    }
}
