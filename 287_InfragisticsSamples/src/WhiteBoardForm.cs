/*
 * Lets the user draw freehand lines with the mouse onto an off-screen bitmap shown in a
 * PictureBox, and save, copy, paste or clear that bitmap from toolbar tools. Mouse down records a
 * start point. Each mouse move draws a segment from that point to the cursor, using the primary or
 * secondary color tool and the thickness held in the "Line Thickness" tool's Tag, then moves the
 * start point forward. ImageBuffer and the Graphics g are shared by drawing, clearing and
 * resizing, and resizing grows the buffer while keeping what was already drawn. Saving adds the
 * file to the parent MainForm's MRU list and retitles the window.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Infragistics.Samples
{
    public class WhiteBoardForm : System.Windows.Forms.Form
    {
        #region Member Variables
        
        // MAIN Window Components
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.UltraPanel WhiteBoardForm_Fill_Panel;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _WhiteBoardForm_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _WhiteBoardForm_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _WhiteBoardForm_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _WhiteBoardForm_Toolbars_Dock_Area_Top;
        private System.Windows.Forms.ListBox listBox1;
        private System.Windows.Forms.PictureBox pictureBox1;

        // Other Windows Form Components
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private System.Windows.Forms.SaveFileDialog saveFileDialog1;

        // Miscellaneous Member Variables
        public string FullFileName;
        /// <summary>
        /// (-1,-1) means no stroke is in progress; MouseMove draws only while both coordinates
        /// differ from -1.
        /// </summary>
        Point StartingPoint = new Point(-1, -1);
        /// <summary>
        /// Bitmap that every drawing operation writes to and that pictureBox1 displays; it is
        /// created by the first resize or replaced by SetImage.
        /// </summary>
        Bitmap ImageBuffer;

        /// <summary>
        /// Graphics bound to ImageBuffer; each user disposes and recreates it first, because
        /// ImageBuffer may have been swapped for a new bitmap since the last use.
        /// </summary>
        Graphics g;
        /// <summary>
        /// Largest client size seen so far; it starts at 0x0, so the first non-empty resize always
        /// builds a buffer.
        /// </summary>
        Size OriginalSize;

        #endregion // Member Variables

        #region Constructor
        public WhiteBoardForm()
        {
            // Required for Windows Form Designer support
            this.InitializeComponent();
        }
        #endregion // Constructor

        #region Main Window Element Access

        /// <summary>
        /// Gives code outside the form access to the drawing surface.
        /// </summary>
        public PictureBox PictureBox1
        {
            get
            {
                return pictureBox1;
            }
        }

        #endregion // Main Window Element Access

        #region Event Handlers

        #region Various Events

        /// <summary>
        /// Dispatches on the tool key set in InitializeComponent; keys not listed here are ignored.
        /// </summary>
        private void WhiteBoardUltraToolbarsManager_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
        {
        	switch( e.Tool.Key )
            {
                case "Save":
                    SaveDocument();
                    break;

                case "Copy":
                    // Passing true asks the clipboard to keep the image after this application
                    // exits.
                    System.Windows.Forms.Clipboard.SetDataObject( pictureBox1.Image, true );
                    break;

                case "Paste":
                    // Pastes only when the clipboard holds a Bitmap; anything else leaves the
                    // board unchanged.
                    if ( System.Windows.Forms.Clipboard.GetDataObject().GetData( typeof( Bitmap ) ) is Bitmap bmp )
                    {
                        SetImage(bmp);
                    }
                    break;

                case "Clear":
                    g?.Dispose();
                    // Rebinds g to the current buffer before filling it white; Refresh then
                    // repaints the whole box.
                    g = Graphics.FromImage( ImageBuffer );
                    g.Clear(Color.White);
                    pictureBox1.Refresh();
                    break;
            }
        }

        /// <summary>
        /// Once a file name is known, saving needs no prompt; otherwise the dialog suggests the
        /// window title, and Cancel saves nothing.
        /// </summary>
        private void SaveDocument()
        {
            if (FullFileName != null)
            {
                Save(FullFileName);

            }
            else
            {
                saveFileDialog1.FileName = this.Text;
                if (DialogResult.OK == saveFileDialog1.ShowDialog())
                {
                    Save(saveFileDialog1.FileName);
                }
            }

        }

        /// <summary>
        /// Storing the name makes later saves skip the dialog. The title becomes the name without
        /// folder or extension: C:\dir\pic.bmp gives "pic", while C:\my.dir\pic has its dot before
        /// the last '\', so the whole "pic" is kept.
        /// </summary>
        private void Save(string FileName)
        {
            this.FullFileName = FileName;

            // Save the image
            pictureBox1.Image.Save(FileName);

            // Get reference to MRU tool
            Infragistics.Win.UltraWinToolbars.ListTool lt = (Infragistics.Win.UltraWinToolbars.ListTool)((MainForm)(this.MdiParent)).ultraToolbarsManager1.Tools["MRUList"];
            // The MRU entry is keyed by the full path and shown with the bare file name, so saving
            // the same file again adds no duplicate.
            System.IO.FileInfo fi = new System.IO.FileInfo(FileName);

            // Check to see if file name already exists in MRU
            if (lt.ListToolItems.Exists(fi.FullName) == false)
            {
                // Add new item to the beginning of the MRU list
                lt.ListToolItems.Insert(0,fi.FullName,fi.Name);
            }
            
            // Update title bar
            Text = GetShortFilename(fi.FullName);
        }

        // Utility function to strip the extension from the filename
        static string GetShortFilename(string FileName)
        {
            // Look for last '\'
            int start = FileName.LastIndexOf('\\') + 1;

            // Look for '.'
            int end = FileName.LastIndexOf('.');

            // No extension in the file name itself: keep the whole name
            if (end < start)
                end = FileName.Length;

            // Copy out the middle piece
            return FileName.Substring(start, end-start);
        }

        /// <summary>
        /// Starts a stroke at the press point for any mouse button.
        /// </summary>
        private void PictureBox1_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            // Store the starting point of the mouse
            StartingPoint = new Point(e.X,e.Y);    
        }

        /// <summary>
        /// Ends the stroke, so moves without a pressed button draw nothing.
        /// </summary>
        private void PictureBox1_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            // Reset the starting point to invalid coordinates
            StartingPoint = new Point(-1,-1);
        }

        /// <summary>
        /// Draws one segment per move event, and then repaints only the area the segment touched.
        /// </summary>
        private void PictureBox1_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            Rectangle r;
            int maxX, maxY;
            int minX, minY;
            Pen myPen;
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool colorTool = null;

            try
            {
                if ((StartingPoint.X != -1) && (StartingPoint.Y != -1))
                {
                    g?.Dispose();
                    g = Graphics.FromImage(ImageBuffer);

                    // If the left mouse button is down, we are using the primary color
                    // otherwise we are using the secondary color
                    if (e.Button == System.Windows.Forms.MouseButtons.Left)
                        colorTool = (Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)ultraToolbarsManager1.Tools["ForeColor"];
                    else if (e.Button == System.Windows.Forms.MouseButtons.Right)
                        colorTool = (Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)ultraToolbarsManager1.Tools["Secondary Color"];
                }
                else
                {
                    return;
                }

                // Buttons other than left and right pick no color tool, so nothing is drawn.
                if (colorTool == null)
                {
                    return;
                }

                // Try to parse the linethickness
                int myThickness = 0;
                // The Tag starts as the string "1" set in the designer and becomes an int once a
                // thickness is chosen from the list, so both forms are handled.
                object thicknessTag = ultraToolbarsManager1.Tools["Line Thickness"].SharedProps.Tag;
                if (thicknessTag is string)
                {
                    myThickness = int.Parse((string)thicknessTag);
                    myPen = new Pen(colorTool.SelectedColor, (float)myThickness);
                }
                else
                {
                    myThickness = (int)thicknessTag;
                    myPen = new Pen(colorTool.SelectedColor, (float)myThickness);
                }

                g.DrawLine(myPen, StartingPoint.X, StartingPoint.Y, e.X, e.Y);
                myPen.Dispose();

                // Bounding box of the segment, padded by the pen width so wide line ends also
                // repaint. Example: start (10,20), cursor (4,30) and thickness 3 give
                // LTRB(4,20,10,30), which inflates to X 1..13 and Y 17..33.
                minX = Math.Min(StartingPoint.X, e.X);
                maxX = Math.Max(StartingPoint.X, e.X);
                minY = Math.Min(StartingPoint.Y, e.Y);
                maxY = Math.Max(StartingPoint.Y, e.Y);

                r = Rectangle.FromLTRB(minX, minY, maxX, maxY);
                r.Inflate(myThickness, myThickness);
                pictureBox1.Invalidate(r);

                // Store the new starting point for the next time round
                StartingPoint = new Point(e.X,e.Y);
            }
            catch (Exception ex)
            {
                // Any failure, such as a Tag that does not parse, is shown once, and the stroke is
                // cancelled so the error does not repeat on every move.
                System.Windows.Forms.MessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK);             
                StartingPoint = new Point(-1,-1);
	        }
        }


        #endregion // Various Events

        #region Public Methods
        
        /// <summary>
        /// Client size follows the bitmap. The passed bitmap itself becomes the buffer, so later
        /// strokes draw straight onto it.
        /// </summary>
        public void SetImage( Bitmap Image )
        {
            // Resize the form to the newly loaded bitmap size
            this.ClientSize = Image.Size;
            ImageBuffer = Image;

            // display the newly loaded bitmap
            pictureBox1.Image = ImageBuffer;
        }

        #endregion // Public Methods

       
        /// <summary>
        /// Rebuilds the buffer only when the client area grows beyond its largest size so far, so
        /// shrinking keeps the existing bitmap. Example: a 300x200 buffer with the box at 400x150
        /// becomes a 400x200 buffer, with the old content drawn at the top-left on white.
        /// </summary>
        private void PictureBox1_Resize(object sender, System.EventArgs e)
        {
            Bitmap currentimage = null;

            // Check if we are really shrinking the form..
            if (pictureBox1.Width < 1 || pictureBox1.Height < 1)
            {
                return;
            }
        	else if (this.ClientSize.Width <= OriginalSize.Width &&
                     this.ClientSize.Height <= OriginalSize.Height)
            {
                return;
            }

            // Store the new size
            OriginalSize = new Size(Math.Max(OriginalSize.Width, this.ClientSize.Width), Math.Max(OriginalSize.Height, this.ClientSize.Height));

            // If there is a previously loaded image or drawing on our buffer
            if (ImageBuffer != null)
            {
                // save it
                currentimage = (Bitmap)ImageBuffer.Clone();
            }

            // Create a new buffer
            ImageBuffer = new Bitmap(Math.Max(pictureBox1.Width, currentimage == null ? 0 : currentimage.Width), Math.Max(pictureBox1.Height, currentimage == null ? 0 : currentimage.Height));

            // Initialize it to white
            g?.Dispose();
            g = Graphics.FromImage(ImageBuffer);
            g.Clear(Color.White);

            // If there was some previous content
            if (currentimage != null)
            {
                // Draw it on top of the buffer
                g.DrawImage(currentimage, new Rectangle(0, 0, currentimage.Width, currentimage.Height));
                currentimage.Dispose();
            }

            // Update the output
            pictureBox1.Image = ImageBuffer;
        }

        #region Line Thickness List

        /// <summary>
        /// Draws each item as a horizontal line whose width is its index plus one, centred
        /// vertically with a 5-pixel margin at each end.
        /// </summary>
        private void LineThicknessListBox_DrawItem(object sender, System.Windows.Forms.DrawItemEventArgs e)
        {
            // Selected items use the highlight text color so their line stays visible on the
            // highlighted background.
            bool selected = (e.State & DrawItemState.Selected) != 0;

            e.DrawBackground();

            int.Parse(listBox1.Items[e.Index].ToString());

            // Pick the line color according to the selection state
            Color lineColor;
            if (selected)
                lineColor = SystemColors.HighlightText;
            else
                lineColor = SystemColors.WindowText;

            // Draw a sample line of the item's thickness
            Pen linePen = new Pen(lineColor, (float)(e.Index + 1));
            int middleY = e.Bounds.Height / 2 + e.Bounds.Top;
            Point lineStart = new Point(5, middleY);
            Point lineEnd = new Point(e.Bounds.Right - 5, middleY);
            e.Graphics.DrawLine(linePen, lineStart, lineEnd);
            linePen.Dispose();
        }

        /// <summary>
        /// Index 0 means thickness 1. The int written to the Tag is what MouseMove casts back, and
        /// the caption shows the same number.
        /// </summary>
        private void LineThicknessListBox_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool thicknessTool = (Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)ultraToolbarsManager1.Tools["Line Thickness"];
            thicknessTool.SharedProps.Caption = global::Infragistics.Samples.Properties.Resources.LineThickness + (listBox1.SelectedIndex + 1);
            thicknessTool.SharedProps.Tag = listBox1.SelectedIndex + 1;
            thicknessTool.ClosePopup();
        }

        /// <summary>
        /// Enter applies the selection just as a mouse click does, so the list can be used from the
        /// keyboard.
        /// </summary>
        private void LineThicknessListBox_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                Infragistics.Win.UltraWinToolbars.PopupControlContainerTool thicknessTool = (Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)ultraToolbarsManager1.Tools["Line Thickness"];
                thicknessTool.SharedProps.Caption = global::Infragistics.Samples.Properties.Resources.LineThickness + (listBox1.SelectedIndex + 1);
                thicknessTool.SharedProps.Tag = listBox1.SelectedIndex + 1;
                thicknessTool.ClosePopup();
            }
        }

        #endregion // Line Thickness List

        #endregion // Event Handlers

        #region Dispose

        /// <summary>
        /// The components container owns the toolbars manager, which was created with it.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion // Dispose

        #region Windows Form Designer generated code

        /// <summary>
        /// Registers the tool keys that ToolClick and MouseMove look up, hosts listBox1 in the Line
        /// Thickness popup with a starting Tag of "1", and sets black as the primary color and
        /// white as the secondary.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar3 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar3");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Clear");
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool1 = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool1 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool4 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool3 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool2 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor");
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Clear");
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupControlContainerTool popupControlContainerTool2 = new Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness");
            Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool5 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color");
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(WhiteBoardForm));
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this.WhiteBoardForm_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
            this.listBox1 = new System.Windows.Forms.ListBox();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this._WhiteBoardForm_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._WhiteBoardForm_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._WhiteBoardForm_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.WhiteBoardForm_Fill_Panel.ClientArea.SuspendLayout();
            this.WhiteBoardForm_Fill_Panel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.IsMainMenuBar = true;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2});
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 1;
            buttonTool1.InstanceProps.IsFirstInGroup = true;
            ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool5,
            buttonTool1,
            buttonTool2});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            ultraToolbar3.DockedColumn = 0;
            ultraToolbar3.DockedRow = 2;
            ultraToolbar3.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool9,
            popupControlContainerTool1,
            popupColorPickerTool1,
            popupColorPickerTool4});
            resources.ApplyResources(ultraToolbar3, "ultraToolbar3");
            this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2,
            ultraToolbar3});
            resources.ApplyResources(popupMenuTool3.SharedPropsInternal, "popupMenuTool3.SharedPropsInternal");
            popupMenuTool3.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool7,
            buttonTool8});
            popupMenuTool3.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool4.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
            popupMenuTool4.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupColorPickerTool3});
            popupMenuTool4.ForceApplyResources = "SharedPropsInternal";
            appearance1.Image = global::Infragistics.Samples.Properties.Resources.Copy;
            buttonTool3.SharedPropsInternal.AppearancesSmall.Appearance = appearance1;
            resources.ApplyResources(buttonTool3.SharedPropsInternal, "buttonTool3.SharedPropsInternal");
            buttonTool3.ForceApplyResources = "SharedPropsInternal";
            appearance2.Image = global::Infragistics.Samples.Properties.Resources.Paste;
            buttonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance2;
            resources.ApplyResources(buttonTool4.SharedPropsInternal, "buttonTool4.SharedPropsInternal");
            buttonTool4.ForceApplyResources = "SharedPropsInternal";
            popupColorPickerTool2.ReplaceableColor = System.Drawing.Color.Blue;
            popupColorPickerTool2.SelectedColor = System.Drawing.Color.Black;
            appearance3.Image = global::Infragistics.Samples.Properties.Resources.ForeColor;
            popupColorPickerTool2.SharedPropsInternal.AppearancesSmall.Appearance = appearance3;
            resources.ApplyResources(popupColorPickerTool2.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal");
            popupColorPickerTool2.ForceApplyResources = "SharedPropsInternal";
            appearance4.Image = global::Infragistics.Samples.Properties.Resources.Save;
            buttonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
            resources.ApplyResources(buttonTool6.SharedPropsInternal, "buttonTool6.SharedPropsInternal");
            buttonTool6.ForceApplyResources = "SharedPropsInternal";
            appearance5.Image = global::Infragistics.Samples.Properties.Resources.Clear;
            buttonTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance5;
            resources.ApplyResources(buttonTool10.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
            buttonTool10.ForceApplyResources = "SharedPropsInternal";
            popupControlContainerTool2.ControlName = "listBox1";
            resources.ApplyResources(popupControlContainerTool2.SharedPropsInternal, "popupControlContainerTool2.SharedPropsInternal");
            popupControlContainerTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways;
            popupControlContainerTool2.SharedPropsInternal.Tag = "1";
            popupControlContainerTool2.ForceApplyResources = "SharedPropsInternal";
            popupColorPickerTool5.ReplaceableColor = System.Drawing.Color.Blue;
            popupColorPickerTool5.SelectedColor = System.Drawing.Color.White;
            appearance6.Image = global::Infragistics.Samples.Properties.Resources.ForeColor;
            popupColorPickerTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
            resources.ApplyResources(popupColorPickerTool5.SharedPropsInternal, "popupColorPickerTool5.SharedPropsInternal");
            popupColorPickerTool5.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool3,
            popupMenuTool4,
            buttonTool3,
            buttonTool4,
            popupColorPickerTool2,
            buttonTool6,
            buttonTool10,
            popupControlContainerTool2,
            popupColorPickerTool5});
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.WhiteBoardUltraToolbarsManager_ToolClick);
            // 
            // WhiteBoardForm_Fill_Panel
            // 
            // 
            // WhiteBoardForm_Fill_Panel.ClientArea
            // 
            this.WhiteBoardForm_Fill_Panel.ClientArea.Controls.Add(this.listBox1);
            this.WhiteBoardForm_Fill_Panel.ClientArea.Controls.Add(this.pictureBox1);
            this.WhiteBoardForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.WhiteBoardForm_Fill_Panel, "WhiteBoardForm_Fill_Panel");
            this.WhiteBoardForm_Fill_Panel.Name = "WhiteBoardForm_Fill_Panel";
            // 
            // listBox1
            // 
            this.listBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.listBox1.FormattingEnabled = true;
            this.listBox1.Items.AddRange(new object[] {
            resources.GetString("listBox1.Items"),
            resources.GetString("listBox1.Items1"),
            resources.GetString("listBox1.Items2"),
            resources.GetString("listBox1.Items3"),
            resources.GetString("listBox1.Items4"),
            resources.GetString("listBox1.Items5"),
            resources.GetString("listBox1.Items6"),
            resources.GetString("listBox1.Items7"),
            resources.GetString("listBox1.Items8"),
            resources.GetString("listBox1.Items9")});
            resources.ApplyResources(this.listBox1, "listBox1");
            this.listBox1.Name = "listBox1";
            this.listBox1.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.LineThicknessListBox_DrawItem);
            this.listBox1.KeyDown += new System.Windows.Forms.KeyEventHandler(this.LineThicknessListBox_KeyDown);
            this.listBox1.MouseUp += new System.Windows.Forms.MouseEventHandler(this.LineThicknessListBox_MouseUp);
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.pictureBox1, "pictureBox1");
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.TabStop = false;
            this.pictureBox1.MouseDown += new System.Windows.Forms.MouseEventHandler(this.PictureBox1_MouseDown);
            this.pictureBox1.MouseMove += new System.Windows.Forms.MouseEventHandler(this.PictureBox1_MouseMove);
            this.pictureBox1.MouseUp += new System.Windows.Forms.MouseEventHandler(this.PictureBox1_MouseUp);
            this.pictureBox1.Resize += new System.EventHandler(this.PictureBox1_Resize);
            // 
            // _WhiteBoardForm_Toolbars_Dock_Area_Left
            // 
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._WhiteBoardForm_Toolbars_Dock_Area_Left, "_WhiteBoardForm_Toolbars_Dock_Area_Left");
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Left";
            this._WhiteBoardForm_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _WhiteBoardForm_Toolbars_Dock_Area_Right
            // 
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._WhiteBoardForm_Toolbars_Dock_Area_Right, "_WhiteBoardForm_Toolbars_Dock_Area_Right");
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Right";
            this._WhiteBoardForm_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _WhiteBoardForm_Toolbars_Dock_Area_Top
            // 
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._WhiteBoardForm_Toolbars_Dock_Area_Top, "_WhiteBoardForm_Toolbars_Dock_Area_Top");
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Top";
            this._WhiteBoardForm_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _WhiteBoardForm_Toolbars_Dock_Area_Bottom
            // 
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._WhiteBoardForm_Toolbars_Dock_Area_Bottom, "_WhiteBoardForm_Toolbars_Dock_Area_Bottom");
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Bottom";
            this._WhiteBoardForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // saveFileDialog1
            // 
            this.saveFileDialog1.DefaultExt = "rtf";
            this.saveFileDialog1.FileName = "doc1";
            resources.ApplyResources(this.saveFileDialog1, "saveFileDialog1");
            // 
            // WhiteBoardForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.WhiteBoardForm_Fill_Panel);
            this.Controls.Add(this._WhiteBoardForm_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._WhiteBoardForm_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._WhiteBoardForm_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._WhiteBoardForm_Toolbars_Dock_Area_Top);
            this.Name = "WhiteBoardForm";
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.WhiteBoardForm_Fill_Panel.ClientArea.ResumeLayout(false);
            this.WhiteBoardForm_Fill_Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion // Windows Form Designer generated code
    }
}
