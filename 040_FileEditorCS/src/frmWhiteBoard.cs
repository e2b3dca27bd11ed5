/*
 * A whiteboard form where the user draws freehand lines with the mouse onto a bitmap held in
 * ImageBuffer and shown in PictureBox1. A left drag uses the colour of the "ForeColor" tool and a
 * right drag uses the "Secondary Color" tool. The pen width comes from the Tag of the "Line
 * Thickness" tool, which the owner-drawn list box popup sets. MouseDown stores StartingPoint, each
 * MouseMove draws a segment from it and moves it on, and MouseUp resets it to the (-1,-1)
 * sentinel. Clear, Paste and Resize all work on the same ImageBuffer, and Save writes the
 * displayed image and adds its path to the parent form's MRU list.
 */
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;

namespace File_Editor_CS {
    public class frmWhiteBoard : System.Windows.Forms.Form {
        /// <summary>
        /// When true, SaveDocument writes straight to the path held in Text without a dialog; Save
        /// sets it after each write.
        /// </summary>
        public bool HasFileName;
        /// <summary>
        /// The bitmap that drawing, Clear and Copy act on; it is also PictureBox1.Image. It stays
        /// null until the first Resize or SetImage.
        /// </summary>
        private System.Drawing.Bitmap ImageBuffer;
        /// <summary>
        /// The largest ClientSize at which the buffer was last grown. It starts at 0x0, so the
        /// first real resize always builds a buffer.
        /// </summary>
        private System.Drawing.Size OriginalSize;

        /// <summary>
        /// (-1,-1) means no drag is in progress, and MouseMove then draws nothing.
        /// </summary>
        System.Drawing.Point StartingPoint = new System.Drawing.Point(-1, -1);


        internal System.Windows.Forms.PictureBox PictureBox1;

        internal System.Windows.Forms.ListBox LineThicknessListBox;

        internal System.Windows.Forms.SaveFileDialog SaveFileDialog1;

        internal Infragistics.Win.UltraWinToolbars.UltraToolbarsManager WhiteBoardUltraToolbarsManager;
        internal Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmWhiteBoard_Toolbars_Dock_Area_Top;
        internal Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmWhiteBoard_Toolbars_Dock_Area_Bottom;
        internal Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmWhiteBoard_Toolbars_Dock_Area_Left;
        internal Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmWhiteBoard_Toolbars_Dock_Area_Right;

        public frmWhiteBoard() {
            InitializeComponent();
        }

        //Form overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing) {
            if (disposing) {
                if ((components != null)) {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// The "Line Thickness" tool hosts LineThicknessListBox through ControlName, and its Tag
        /// starts as the string "1". ForeColor starts Black and Secondary Color starts White.
        /// </summary>
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(File_Editor_CS.frmWhiteBoard));
            Infragistics.Win.UltraWinToolbars.OptionSet optionSet1 = new Infragistics.Win.UltraWinToolbars.OptionSet("Align");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar3 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Formatting");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Clear");
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool2 = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool5 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool6 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool4 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window");
            Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool2 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool15 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool7 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool3 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool3 = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool8 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color");
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool11 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Clear");
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            this.LineThicknessListBox = new System.Windows.Forms.ListBox();
            this.PictureBox1 = new System.Windows.Forms.PictureBox();
            this.SaveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.WhiteBoardUltraToolbarsManager = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._frmWhiteBoard_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmWhiteBoard_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._frmWhiteBoard_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).BeginInit();
            this.PictureBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.WhiteBoardUltraToolbarsManager)).BeginInit();
            this.SuspendLayout();
            // 
            // LineThicknessListBox
            // 
            this.LineThicknessListBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.LineThicknessListBox.Items.AddRange(new object[] {
            resources.GetString("LineThicknessListBox.Items"),
            resources.GetString("LineThicknessListBox.Items1"),
            resources.GetString("LineThicknessListBox.Items2"),
            resources.GetString("LineThicknessListBox.Items3"),
            resources.GetString("LineThicknessListBox.Items4"),
            resources.GetString("LineThicknessListBox.Items5"),
            resources.GetString("LineThicknessListBox.Items6"),
            resources.GetString("LineThicknessListBox.Items7"),
            resources.GetString("LineThicknessListBox.Items8"),
            resources.GetString("LineThicknessListBox.Items9")});
            resources.ApplyResources(this.LineThicknessListBox, "LineThicknessListBox");
            this.LineThicknessListBox.Name = "LineThicknessListBox";
            this.LineThicknessListBox.DrawItem += new System.Windows.Forms.DrawItemEventHandler(LineThicknessListBox_DrawItem);
            this.LineThicknessListBox.KeyDown += new System.Windows.Forms.KeyEventHandler(LineThicknessListBox_KeyDown);
            this.LineThicknessListBox.MouseUp += new System.Windows.Forms.MouseEventHandler(LineThicknessListBox_MouseUp);
            // 
            // PictureBox1
            // 
            this.PictureBox1.BackColor = System.Drawing.Color.White;
            this.PictureBox1.Controls.Add(this.LineThicknessListBox);
            this.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.PictureBox1, "PictureBox1");
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.TabStop = false;
            this.PictureBox1.MouseDown += new System.Windows.Forms.MouseEventHandler(PictureBox1_MouseDown);
            this.PictureBox1.MouseMove += new System.Windows.Forms.MouseEventHandler(PictureBox1_MouseMove);
            this.PictureBox1.MouseUp += new System.Windows.Forms.MouseEventHandler(PictureBox1_MouseUp);
            this.PictureBox1.Resize += new System.EventHandler(PictureBox1_Resize);
            // 
            // SaveFileDialog1
            // 
            this.SaveFileDialog1.DefaultExt = "png";
            this.SaveFileDialog1.FileName = "doc1";
            resources.ApplyResources(this.SaveFileDialog1, "SaveFileDialog1");
            // 
            // WhiteBoardUltraToolbarsManager
            // 
            this.WhiteBoardUltraToolbarsManager.DesignerFlags = 1;
            this.WhiteBoardUltraToolbarsManager.DockWithinContainer = this;
            this.WhiteBoardUltraToolbarsManager.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.WhiteBoardUltraToolbarsManager.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.WhiteBoardUltraToolbarsManager.OptionSets.Add(optionSet1);
            this.WhiteBoardUltraToolbarsManager.ShowFullMenusDelay = 500;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.IsMainMenuBar = true;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2});
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 1;
            buttonTool5.InstanceProps.IsFirstInGroup = true;
            ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool4,
            buttonTool5,
            buttonTool6});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            ultraToolbar3.DockedColumn = 0;
            ultraToolbar3.DockedRow = 2;
            buttonTool7.InstanceProps.IsFirstInGroup = true;
            popupControlContainerTool2.InstanceProps.IsFirstInGroup = true;
            ultraToolbar3.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool7,
            popupControlContainerTool2,
            popupColorPickerTool5,
            popupColorPickerTool6});
            resources.ApplyResources(ultraToolbar3, "ultraToolbar3");
            this.WhiteBoardUltraToolbarsManager.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2,
            ultraToolbar3});
            resources.ApplyResources(popupMenuTool4.SharedPropsInternal, "popupMenuTool3.SharedPropsInternal");
            popupMenuTool4.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool8});
            popupMenuTool4.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
            popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool9,
            buttonTool10});
            popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool6.SharedPropsInternal, "popupMenuTool5.SharedPropsInternal");
            popupMenuTool6.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupColorPickerTool4});
            popupMenuTool6.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool7.SharedPropsInternal, "popupMenuTool6.SharedPropsInternal");
            popupMenuTool7.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            mdiWindowListTool2});
            popupMenuTool7.ForceApplyResources = "SharedPropsInternal";
            appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
            buttonTool13.SharedPropsInternal.AppearancesSmall.Appearance = appearance1;
            resources.ApplyResources(buttonTool13.SharedPropsInternal, "buttonTool8.SharedPropsInternal");
            buttonTool13.ForceApplyResources = "SharedPropsInternal";
            appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
            buttonTool14.SharedPropsInternal.AppearancesSmall.Appearance = appearance2;
            resources.ApplyResources(buttonTool14.SharedPropsInternal, "buttonTool9.SharedPropsInternal");
            buttonTool14.SharedPropsInternal.MergeOrder = 20;
            buttonTool14.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC;
            buttonTool14.ForceApplyResources = "SharedPropsInternal";
            appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
            buttonTool15.SharedPropsInternal.AppearancesSmall.Appearance = appearance3;
            resources.ApplyResources(buttonTool15.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
            buttonTool15.SharedPropsInternal.MergeOrder = 20;
            buttonTool15.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlV;
            buttonTool15.ForceApplyResources = "SharedPropsInternal";
            popupColorPickerTool7.ReplaceableColor = System.Drawing.Color.Blue;
            popupColorPickerTool7.SelectedColor = System.Drawing.Color.Black;
            appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
            popupColorPickerTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
            resources.ApplyResources(popupColorPickerTool7.SharedPropsInternal, "popupColorPickerTool4.SharedPropsInternal");
            popupColorPickerTool7.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(mdiWindowListTool3.SharedPropsInternal, "mdiWindowListTool2.SharedPropsInternal");
            mdiWindowListTool3.ForceApplyResources = "SharedPropsInternal";
            popupControlContainerTool3.ControlName = "LineThicknessListBox";
            resources.ApplyResources(popupControlContainerTool3.SharedPropsInternal, "popupControlContainerTool2.SharedPropsInternal");
            popupControlContainerTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText;
            popupControlContainerTool3.SharedPropsInternal.Tag = "1";
            popupControlContainerTool3.Tag = "1";
            popupControlContainerTool3.ForceApplyResources = "SharedPropsInternal";
            popupColorPickerTool8.ReplaceableColor = System.Drawing.Color.Blue;
            popupColorPickerTool8.SelectedColor = System.Drawing.Color.White;
            appearance5.Image = ((object)(resources.GetObject("appearance5.Image")));
            popupColorPickerTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance5;
            resources.ApplyResources(popupColorPickerTool8.SharedPropsInternal, "popupColorPickerTool5.SharedPropsInternal");
            popupColorPickerTool8.ForceApplyResources = "SharedPropsInternal";
            appearance6.Image = ((object)(resources.GetObject("appearance6.Image")));
            buttonTool11.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
            resources.ApplyResources(buttonTool11.SharedPropsInternal, "buttonTool11.SharedPropsInternal");
            buttonTool11.ForceApplyResources = "SharedPropsInternal";
            this.WhiteBoardUltraToolbarsManager.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool4,
            popupMenuTool5,
            popupMenuTool6,
            popupMenuTool7,
            buttonTool13,
            buttonTool14,
            buttonTool15,
            popupColorPickerTool7,
            mdiWindowListTool3,
            popupControlContainerTool3,
            popupColorPickerTool8,
            buttonTool11});
            this.WhiteBoardUltraToolbarsManager.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.WhiteBoardUltraToolbarsManager_ToolClick);
            // 
            // _frmWhiteBoard_Toolbars_Dock_Area_Top
            // 
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmWhiteBoard_Toolbars_Dock_Area_Top, "_frmWhiteBoard_Toolbars_Dock_Area_Top");
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Top";
            this._frmWhiteBoard_Toolbars_Dock_Area_Top.ToolbarsManager = this.WhiteBoardUltraToolbarsManager;
            // 
            // _frmWhiteBoard_Toolbars_Dock_Area_Bottom
            // 
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmWhiteBoard_Toolbars_Dock_Area_Bottom, "_frmWhiteBoard_Toolbars_Dock_Area_Bottom");
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Bottom";
            this._frmWhiteBoard_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.WhiteBoardUltraToolbarsManager;
            // 
            // _frmWhiteBoard_Toolbars_Dock_Area_Left
            // 
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmWhiteBoard_Toolbars_Dock_Area_Left, "_frmWhiteBoard_Toolbars_Dock_Area_Left");
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Left";
            this._frmWhiteBoard_Toolbars_Dock_Area_Left.ToolbarsManager = this.WhiteBoardUltraToolbarsManager;
            // 
            // _frmWhiteBoard_Toolbars_Dock_Area_Right
            // 
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmWhiteBoard_Toolbars_Dock_Area_Right, "_frmWhiteBoard_Toolbars_Dock_Area_Right");
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Right";
            this._frmWhiteBoard_Toolbars_Dock_Area_Right.ToolbarsManager = this.WhiteBoardUltraToolbarsManager;
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.PictureBox1);
            this.Controls.Add(this._frmWhiteBoard_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._frmWhiteBoard_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._frmWhiteBoard_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._frmWhiteBoard_Toolbars_Dock_Area_Top);
            this.Name = "frmWhiteBoard";
            ((System.ComponentModel.ISupportInitialize)(this.PictureBox1)).EndInit();
            this.PictureBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.WhiteBoardUltraToolbarsManager)).EndInit();
            this.ResumeLayout(false);

        }

        /// <summary>
        /// Dispatches on the tool Key, so these strings must match the keys registered in
        /// InitializeComponent.
        /// </summary>
        private void WhiteBoardUltraToolbarsManager_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e) {
            switch (e.Tool.Key) {
            case "Save":
                SaveDocument();
                break;
            case "Copy":
                // Passing true asks the clipboard to keep the image after the application exits.
                Clipboard.SetDataObject(PictureBox1.Image, true);
                break;
            case "Paste":
                // When the clipboard holds no bitmap, GetData yields null and the board is left
                // unchanged.
                System.Drawing.Bitmap ClipImage = (System.Drawing.Bitmap)Clipboard.GetDataObject().GetData(typeof(Bitmap));
                if ((ClipImage == null))
                    break;
                SetImage(ClipImage);
                break;
            case "Clear":
                // The buffer is cleared in place, so Refresh is needed because PictureBox1 is not
                // told that its image changed.
                using (System.Drawing.Graphics g = System.Drawing.Graphics.FromImage(ImageBuffer))
                    g.Clear(Color.White);
                PictureBox1.Refresh();
                break;
            }
        }

        private void SaveDocument() {
            // After a first Save, Text holds the full path, so later saves overwrite that file.
            if (HasFileName) {
                Save(Text);
                return;
            }
            // The dialog is seeded with the window caption as a default name.
            SaveFileDialog1.FileName = Text;
            if (SaveFileDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK) {
                Save(SaveFileDialog1.FileName);
            }
        }

        private void Save(string FileName) {
            PictureBox1.Image.Save(FileName);

            //Add to MRU list.
            Infragistics.Win.UltraWinToolbars.ListTool ListMru;
            System.IO.FileInfo Fi = new System.IO.FileInfo(FileName);
            // The cast assumes the form is an MDI child of frmMain whose toolbar has an "MRUList"
            // tool; otherwise this throws after the image is already written.
            ListMru = (Infragistics.Win.UltraWinToolbars.ListTool)((frmMain)MdiParent).MainUltraToolbarsManager.Tools["MRUList"];
            // Paths are matched by full name, so saving the same file twice adds one entry. New
            // entries go to the top and show only the file name.
            if (!(ListMru.ListToolItems.Exists(Fi.FullName))) {
                ListMru.ListToolItems.Insert(0, Fi.FullName, Fi.Name);
            }
            Text = Fi.FullName;
            HasFileName = true;
        }

        private void PictureBox1_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e) {
            StartingPoint = new Point(e.X, e.Y);
        }

        private void PictureBox1_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e) {
            StartingPoint = new Point(-1, -1);
        }

        /// <summary>
        /// Example: dragging from (10,20) to (15,12) draws that segment and invalidates
        /// (9,11)-(16,21), the min/max box grown by one pixel, so only that area repaints.
        /// </summary>
        private void PictureBox1_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e) {
            System.Drawing.Rectangle InvalidRect = new System.Drawing.Rectangle();
            int Left = 0;
            int Right = 0;
            int Top = 0;
            int Bottom = 0;
            Pen LinePen;
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool ctl = null;

            try {
                if (StartingPoint.X == -1 | StartingPoint.Y == -1) {
                    return;
                }
                using (System.Drawing.Graphics g = System.Drawing.Graphics.FromImage(ImageBuffer)) {
                    // Any other button ends the event without drawing, but the drag stays active.
                    if (e.Button == System.Windows.Forms.MouseButtons.Left) {
                        ctl = ((Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)WhiteBoardUltraToolbarsManager.Tools["ForeColor"]);
                    } else if (e.Button == System.Windows.Forms.MouseButtons.Right) {
                        ctl = (Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)WhiteBoardUltraToolbarsManager.Tools["Secondary Color"];
                    } else {
                        return;
                    }
                    // The Tag is the designer string "1" until a list box choice stores an int, so
                    // both types are handled.
                    if (WhiteBoardUltraToolbarsManager.Tools["Line Thickness"].SharedProps.Tag is string) {
                        LinePen = new Pen(ctl.SelectedColor, float.Parse((string)WhiteBoardUltraToolbarsManager.Tools["Line Thickness"].SharedProps.Tag));
                    } else {
                        LinePen = new Pen(ctl.SelectedColor, (int)WhiteBoardUltraToolbarsManager.Tools["Line Thickness"].SharedProps.Tag);
                    }
                    g.DrawLine(LinePen, StartingPoint.X, StartingPoint.Y, e.X, e.Y);
                }
                LinePen.Dispose();
                Left = System.Math.Min(StartingPoint.X, e.X);
                Right = System.Math.Max(StartingPoint.X, e.X);
                Top = System.Math.Min(StartingPoint.Y, e.Y);
                Bottom = System.Math.Max(StartingPoint.Y, e.Y);
                InvalidRect = System.Drawing.Rectangle.FromLTRB(Left, Top, Right, Bottom);
                InvalidRect.Inflate(1, 1);
                PictureBox1.Invalidate(InvalidRect);
                // Moving the start to the cursor makes the next segment join this one, forming a
                // continuous stroke.
                StartingPoint = new Point(e.X, e.Y);
            } catch (System.Exception exc) {
                System.Windows.Forms.MessageBox.Show(exc.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK);
                // Ending the drag stops the same error message from reappearing on every further
                // mouse move.
                StartingPoint = new Point(-1, -1);
            }
        }

        /// <summary>
        /// The given bitmap itself becomes the buffer, and the client area is sized to match it.
        /// OriginalSize is not changed here.
        /// </summary>
        public void SetImage(System.Drawing.Bitmap Image) {
            ClientSize = Image.Size;
            ImageBuffer = Image;

            PictureBox1.Image = ImageBuffer;
        }

        private void PictureBox1_Resize(object sender, System.EventArgs e) {
            System.Drawing.Bitmap OldBuffer = ImageBuffer;
            // A zero-sized picture box, for example a minimized window, cannot back a bitmap.
            if (PictureBox1.Width < 1 | PictureBox1.Height < 1)
                return;
            // The buffer only grows. Example: with OriginalSize 300x200, a ClientSize of 320x180
            // still rebuilds because the width grew, while 290x180 returns early.
            if (ClientSize.Width <= OriginalSize.Width & ClientSize.Height <= OriginalSize.Height)
                return;
            OriginalSize = ClientSize;
            // The old buffer is kept until the new one is shown. Its content is redrawn at its own
            // size in the top-left corner of the new white buffer.
            ImageBuffer = new System.Drawing.Bitmap(System.Math.Max(PictureBox1.Width, OldBuffer == null ? 0 : OldBuffer.Width), System.Math.Max(PictureBox1.Height, OldBuffer == null ? 0 : OldBuffer.Height));
            using (System.Drawing.Graphics g = System.Drawing.Graphics.FromImage(ImageBuffer)) {
                g.Clear(System.Drawing.Color.White);
                if (!(OldBuffer == null)) {
                    g.DrawImage(OldBuffer, new System.Drawing.Rectangle(0, 0, OldBuffer.Width, OldBuffer.Height));
                }
            }
            PictureBox1.Image = ImageBuffer;
            // The old bitmap is disposed only after the picture box has switched to the new one.
            if (OldBuffer != null)
                OldBuffer.Dispose();
        }

        private void LineThicknessListBox_DrawItem(object sender, System.Windows.Forms.DrawItemEventArgs e) {
            // DrawBackground paints the highlight for selected items, so the line uses
            // HighlightText to stay visible against it.
            bool Selected = ((e.State & System.Windows.Forms.DrawItemState.Selected) != 0);
            e.DrawBackground();
            int ItemValue = int.Parse(LineThicknessListBox.Items[e.Index].ToString());
            Color Color;
            if (Selected) {
                Color = System.Drawing.SystemColors.HighlightText;
            } else {
                Color = System.Drawing.SystemColors.WindowText;
            }
            // The line width is index+1, so the ten items show widths 1 through 10, matching the
            // Tag values that MouseUp and KeyDown store.
            Pen LinePen = new Pen(Color, e.Index + 1);
            int VerticalCenter = e.Bounds.Height / 2 + e.Bounds.Top;
            Point P1 = new Point(5, VerticalCenter);
            Point P2 = new Point(e.Bounds.Right - 5, VerticalCenter);

            e.Graphics.DrawLine(LinePen, P1.X, P1.Y, P2.X, P2.Y);
            LinePen.Dispose();
        }

        private void LineThicknessListBox_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e) {
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool ctl = (Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)WhiteBoardUltraToolbarsManager.Tools["Line Thickness"];
            // The caption shows the resource text followed by the chosen width. With no selection,
            // SelectedIndex is -1 and the stored width is 0.
            ctl.SharedProps.Caption = File_Editor_CS.Properties.Resources.LineThickness + (LineThicknessListBox.SelectedIndex + 1);

            // Stored as an int, which MouseMove reads through its non-string branch.
            ctl.SharedProps.Tag = LineThicknessListBox.SelectedIndex + 1;
            ctl.ClosePopup();
        }

        private void LineThicknessListBox_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e) {
            // Return gives a keyboard path that matches the mouse-up selection.
            if (e.KeyCode == System.Windows.Forms.Keys.Return) {
                Infragistics.Win.UltraWinToolbars.PopupControlContainerTool ctl = (Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)WhiteBoardUltraToolbarsManager.Tools["Line Thickness"];
                ctl.SharedProps.Caption = File_Editor_CS.Properties.Resources.LineThickness + (LineThicknessListBox.SelectedIndex + 1);
                ctl.SharedProps.Tag = LineThicknessListBox.SelectedIndex + 1;
                ctl.ClosePopup();

            }
        }
    }
}
