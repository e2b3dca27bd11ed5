/*
 * Builds an 800 by 600 MDI parent window whose main menu bar holds a File menu with a Recent Files
 * list, then opens one child white board titled WhiteBoard1 when the form loads.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace File_Editor_CS {
    /// <summary>
    /// The editor's MDI parent: its menu bar holds the most recently used files list that a
    /// white board adds to when it is saved. A white board is opened when the form loads.
    /// </summary>
    public class frmMain : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components;
        internal UltraToolbarsManager MainUltraToolbarsManager;
        internal UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;

        public frmMain() {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing) {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            UltraToolbar menuBar = new UltraToolbar("Menu Bar");
            PopupMenuTool fileMenu = new PopupMenuTool("File");
            ListTool mruList = new ListTool("MRUList");
            this.MainUltraToolbarsManager = new UltraToolbarsManager(this.components);
            this._frmMain_Toolbars_Dock_Area_Top = new UltraToolbarsDockArea();
            ((System.ComponentModel.ISupportInitialize)(this.MainUltraToolbarsManager)).BeginInit();
            this.SuspendLayout();
            this.MainUltraToolbarsManager.DockWithinContainer = this;
            this.MainUltraToolbarsManager.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            menuBar.DockedColumn = 0;
            menuBar.DockedRow = 0;
            menuBar.IsMainMenuBar = true;
            menuBar.Text = "Menu Bar";
            menuBar.NonInheritedTools.AddRange(new ToolBase[] { new PopupMenuTool("File") });
            this.MainUltraToolbarsManager.Toolbars.AddRange(new UltraToolbar[] { menuBar });
            fileMenu.SharedPropsInternal.Caption = "&File";
            fileMenu.Tools.AddRange(new ToolBase[] { new ListTool("MRUList") });
            mruList.SharedPropsInternal.Caption = "Recent Files";
            this.MainUltraToolbarsManager.Tools.AddRange(new ToolBase[] { fileMenu, mruList });
            this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = DockedPosition.Top;
            this._frmMain_Toolbars_Dock_Area_Top.Dock = DockStyle.Top;
            this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
            this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.MainUltraToolbarsManager;
            this.ClientSize = new System.Drawing.Size(800, 600);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
            this.IsMdiContainer = true;
            this.Name = "frmMain";
            this.Text = "File Editor";
            this.Load += new EventHandler(this.frmMain_Load);
            ((System.ComponentModel.ISupportInitialize)(this.MainUltraToolbarsManager)).EndInit();
            this.ResumeLayout(false);
        }

        private void frmMain_Load(object sender, EventArgs e) {
            frmWhiteBoard whiteBoard = new frmWhiteBoard();
            // This works because InitializeComponent sets IsMdiContainer to true; assigning
            // MdiParent to a form that is not an MDI container throws ArgumentException.
            whiteBoard.MdiParent = this;
            whiteBoard.Text = "WhiteBoard1";
            whiteBoard.Show();
        }
    }
}
