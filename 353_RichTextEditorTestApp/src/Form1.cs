/*
 * Main loads a style library into the Infragistics StyleManager and then runs this form. On Load
 * the grid is bound to a lazily built table with one string column, "RichText", and three null
 * rows. InitializeLayout puts a RichTextEditor on that column, sizes the column and rows, and then
 * queues AfterInitializeLayout. That method runs after the layout event returns: it puts the first
 * row's cell into edit mode and loads an RTF file into the editor, either from a path found above
 * the executable's folder or through a dialog.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.EmbeddableEditors;
using Infragistics.Win.AppStyling;
using Infragistics.StyleLibrary;

namespace RichTextEditor_TestApp
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Backing field for the DataTable property. It stays null until the first read.
        /// </summary>
        private DataTable dataTable;

        #region Constructor

        public Form1()
        {
            InitializeComponent();
        }
        #endregion //Constructor

        #region Dispose
        protected override void Dispose(bool disposing)
        {
            // The components container is released only on an explicit Dispose (disposing true),
            // not during finalization.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion // Dispose

        #region Main
        [STAThread]
        static void Main()
        {
            GetStyleLibrary styleLibrary = new GetStyleLibrary();
            // The styles must be loaded before Application.Run so the form and grid are drawn with
            // them from the start.
            StyleManager.Load(styleLibrary.GetIsl());

            Application.Run(new Form1());
        }
        #endregion //Main

        #region Data Bind

        private DataTable DataTable
        {
            get
            {
                // Builds the table once. Later reads return the same instance, so all rows stay
                // bound to the grid.
                if (this.dataTable == null)
                {
                    this.dataTable = new DataTable();
                    this.dataTable.Columns.Add("RichText", typeof(string));

                    // DBNull rows give three empty cells for the rich text editor to fill.
                    this.dataTable.Rows.Add(new object[] { System.DBNull.Value });
                    this.dataTable.Rows.Add(new object[] { System.DBNull.Value });
                    this.dataTable.Rows.Add(new object[] { System.DBNull.Value });                    
                }

                return this.dataTable;
            }
        }
		#endregion // Data Bind

        #region Event Handlers

        private void Form1_Load(object sender, EventArgs e)
        {
            this.ultraGrid1.DataSource = this.DataTable;
        }

        void ultraGrid1_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            UltraGridColumn richTextColumn = e.Layout.Bands[0].Columns["RichText"];            
            richTextColumn.Editor = new RichTextEditor();
            richTextColumn.CellMultiLine = DefaultableBoolean.True;
            // Cast truncates. Example: a 400-pixel-wide grid gives a 340-pixel column, and a
            // 300-pixel-high grid gives 150-pixel rows.
            richTextColumn.Width = (int)(this.ultraGrid1.Width * .85);
            e.Layout.Override.DefaultRowHeight = (int)(this.ultraGrid1.Height * .5);
            // check row[0] in the grid and set it's value to the rich text editor
            MethodInvoker afterInitializeLayout = new MethodInvoker(this.AfterInitializeLayout);
            // BeginInvoke posts the call to the form's message queue, so it runs only after
            // InitializeLayout has returned and the layout is complete.
            this.BeginInvoke(afterInitializeLayout);
        }
        #endregion // Event Handlers

        #region Helpers
        private void AfterInitializeLayout()
        {            
            UltraGridRow firstRow = this.ultraGrid1.Rows[0];
            if (firstRow != null)
            {
                UltraGridCell richTextCell = firstRow.Cells[this.ultraGrid1.DisplayLayout.Bands[0].Columns["RichText"]];
                this.ultraGrid1.ActiveCell = richTextCell;
                // Edit mode has to start first, so that EditorResolved gives the editor that is
                // live in this cell.
                this.ultraGrid1.PerformAction(UltraGridAction.EnterEditMode);

                RichTextEditor richTextEditor = richTextCell.EditorResolved as RichTextEditor;
                if (richTextEditor != null)
                {                    
                    // The path's own Name is the executable's file name. The loop tests that
                    // first, then each parent directory. Parent returns null above the root, which
                    // ends the search.
                    System.IO.DirectoryInfo info = new System.IO.DirectoryInfo(Application.ExecutablePath);

                    // Find the EmbeddableEditor folder, a parent of RichTextEditor_TestApp
                    while (info != null && !info.Name.Equals("EmbeddableEditor"))
                        info = info.Parent;

                    if (info != null)
                    {
                        string path = info.FullName + Strings.RtfFileUri;
                        richTextEditor.LoadFile(path); 
                    }
                    else
                    {
                        richTextEditor.LoadFileThroughDialog();
                    }
                }
            }
        }          
        #endregion //Helpers
    }
}
