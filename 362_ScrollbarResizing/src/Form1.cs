/*
 * Fills a grid and a tree with sample content and lets four trackbars resize the scrollbars the
 * two controls draw. On Load the grid gets a DataView over an in-memory products table, the tree
 * gets fifty nodes, and each trackbar is set from the matching Windows system metric. Each
 * trackbar's ValueChanged handler copies its value into the same ScrollBarLook property on both
 * the grid and the tree, so the two controls always get the same size, and then refreshes the
 * label beside that trackbar. A button opens the runtime styling editor for the form.
 */
using System;
using Infragistics.Win;
using System.Windows.Forms;
using System.Data;
using Infragistics.Win.AppStyling;
using Infragistics.Win.AppStyling.Runtime;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;

namespace ScrollbarResizing
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Replaced with a new instance on each click of the styling button.
        /// </summary>
        internal Infragistics.Win.AppStyling.Runtime.AppStylistRuntime appStylistRuntime;
        internal string applicationStyleName = string.Empty;

        public Form1()
        {
            InitializeComponent();

        }

        private void Form1_Load(object sender, System.EventArgs e)
        {
            // The grid binds to the table's DefaultView rather than the table itself, so it reads
            // rows through a view of the twenty products built below.
            this.ultraGrid1.DataSource = this.CreateProducts().DefaultView;
            // Fifty nodes give the tree enough content to need a vertical scrollbar. The keys run
            // Key0 to Key49, which keeps them distinct, and the visible text comes from a resource
            // format string that takes the same index.
            for (int i = 0; i < 50; i++)
            {
                string key = string.Format("Key{0}", i);
                string value = string.Format(Properties.Resources.TreeNodeText, i);
                this.ultraTree1.Nodes.Add(key, value);
            }
            // Setting these values after the content is loaded means any ValueChanged handler that
            // runs applies the size to controls that already show scrollbars. Only the width and
            // height labels are then refreshed directly. The two arrow labels are updated only
            // from their own ValueChanged handlers.
            this.vertScrollbarWidthTrackbar.Value = this.DefaultVerticalScrollBarWidth;
            this.horizScrollbarHeightTrackbar.Value = this.DefaultHorizontalScrollBarHeight;
            // The arrow-height trackbar starts from the system's vertical thumb height, and the
            // arrow-width trackbar starts from the horizontal thumb width.
            this.vertArrowHeightTrackbar.Value = this.DefaultVerticalScrollThumbHeight;
            this.horizArrowWidthTrackbar.Value = this.DefaultHorizontalScrollThumbWidth;
            this.DisplayWidth();
            this.DisplayHeight();
        }

        private void vertScrollbarWidthTrackbar_ValueChanged(object sender, System.EventArgs e)
        {
            // The grid keeps its scrollbar settings under DisplayLayout, while the tree exposes
            // ScrollBarLook directly. Both get the same value, so moving one trackbar resizes the
            // scrollbars in both controls.
            this.ultraGrid1.DisplayLayout.ScrollBarLook.VerticalScrollBarWidth = this.vertScrollbarWidthTrackbar.Value;
            this.ultraTree1.ScrollBarLook.VerticalScrollBarWidth = this.vertScrollbarWidthTrackbar.Value;
            this.DisplayWidth();
        }

        private void horizScrollbarHeightTrackbar_ValueChanged(object sender, System.EventArgs e)
        {
            this.ultraGrid1.DisplayLayout.ScrollBarLook.HorizontalScrollBarHeight = this.horizScrollbarHeightTrackbar.Value;
            this.ultraTree1.ScrollBarLook.HorizontalScrollBarHeight = this.horizScrollbarHeightTrackbar.Value;
            this.DisplayHeight();
        }

        private void horizArrowWidthTrackbar_ValueChanged(object sender, System.EventArgs e)
        {
            // This handler and the next follow the same pattern as the bar-size handlers, but set
            // the arrow dimension and refresh the arrow label instead.
            this.ultraGrid1.DisplayLayout.ScrollBarLook.HorizontalScrollBarArrowWidth = this.horizArrowWidthTrackbar.Value;
            this.ultraTree1.ScrollBarLook.HorizontalScrollBarArrowWidth = this.horizArrowWidthTrackbar.Value;
            this.DisplayArrowWidth();
        }

        private void vertArrowHeightTrackbar_ValueChanged(object sender, System.EventArgs e)
        {
            this.ultraGrid1.DisplayLayout.ScrollBarLook.VerticalScrollBarArrowHeight = this.vertArrowHeightTrackbar.Value;
            this.ultraTree1.ScrollBarLook.VerticalScrollBarArrowHeight = this.vertArrowHeightTrackbar.Value;
            this.DisplayArrowHeight();
        }
        #region Utilities
        private void btnAppStylist_Click(object sender, System.EventArgs e)
        {
            // A fresh runtime is created on every click, and the form's Name is passed along with
            // the form itself.
            appStylistRuntime = new Infragistics.Win.AppStyling.Runtime.AppStylistRuntime();
            appStylistRuntime.ShowRuntimeApplicationStylingEditor(this, this.Name);
        }

        #region CreateDataSource

        /// <summary>
        /// Builds a twenty-row table that exists only in memory and has no external source.
        /// </summary>
        internal System.Data.DataTable CreateProducts()
        {
            // Create the Products DataTable
            System.Data.DataTable products = new System.Data.DataTable("Products");

            // Add Columns to the Products DataTable
            products.Columns.Add("ProductID", typeof(int));
            // ProductID is unique, auto-incrementing and the primary key. Every row below still
            // supplies its own ID from 1 to 20, so adding a duplicate ID would raise a constraint
            // exception.
            products.Columns["ProductID"].Unique = true;
            products.Columns["ProductID"].AutoIncrement = true;
            products.Columns["ProductID"].AutoIncrementStep = 1;
            products.PrimaryKey = new System.Data.DataColumn[] { products.Columns["ProductID"] };
            products.Columns.Add("ProductName", typeof(string));
            products.Columns.Add("SupplierID", typeof(int));
            products.Columns.Add("CategoryID", typeof(int));
            products.Columns.Add("QuantityPerUnit", typeof(string));
            products.Columns.Add("UnitPrice", typeof(System.Decimal));
            products.Columns.Add("UnitsInStock", typeof(System.Int16));
            products.Columns.Add("UnitsOnOrder", typeof(System.Int16));
            products.Columns.Add("ReorderLevel", typeof(System.Int16));
            products.Columns.Add("Discontinued", typeof(bool));

            // Add Rows to the Products DataTable
            products.Rows.Add(new object[] { 1, "Chai", 1, 1, "10 boxes x 20 bags", 18, 39, 0, 10, 0 });
            products.Rows.Add(new object[] { 2, "Chang", 1, 1, "24 - 12 oz bottles", 19, 17, 40, 25, 0 });
            products.Rows.Add(new object[] { 3, "Aniseed Syrup", 1, 2, "12 - 550 ml bottles", 10, 13, 70, 25, 0 });
            products.Rows.Add(new object[] { 4, "Chef Anton's Cajun Seasoning", 2, 2, "48 - 6 oz jars", 22, 53, 0, 0, 0 });
            products.Rows.Add(new object[] { 5, "Chef Anton's Gumbo Mix", 2, 2, "36 boxes", 21.35, 0, 0, 0, true });
            products.Rows.Add(new object[] { 6, "Grandmas Boysenberry Spread", 3, 2, "12 - 8 oz jars", 25, 120, 0, 25, 0 });
            products.Rows.Add(new object[] { 7, "Uncle Bob's Organic Dried Pears", 3, 7, "12 - 1 lb pkgs.", 30, 15, 0, 10, 0 });
            products.Rows.Add(new object[] { 8, "Northwoods Cranberry Sauce", 3, 2, "12 - 12 oz jars", 40, 0, 0, 0, 0 });
            products.Rows.Add(new object[] { 9, "Mishi Kobe Niku", 4, 6, "18 - 500 g pkgs.", 97, 29, 0, 0, true });
            products.Rows.Add(new object[] { 10, "Ikura", 4, 8, "12 - 200 ml jars", 31, 31, 0, 0, 0 });
            products.Rows.Add(new object[] { 11, "Queso Cabrales", 5, 4, "1 kg pkg.", 21, 22, 30, 30, 0 });
            products.Rows.Add(new object[] { 12, "Queso Manchego La Pastora", 5, 4, "10 - 500 g pkgs.", 38, 86, 0, 0, 0 });
            products.Rows.Add(new object[] { 13, "Konbu", 6, 8, "2 kg box", 6, 24, 0, 5, 0 });
            products.Rows.Add(new object[] { 14, "Tofu", 6, 7, "40 - 100 g pkgs.", 23.25, 35, 0, 0, 0 });
            products.Rows.Add(new object[] { 15, "Green Shouyu", 6, 2, "24 - 250 ml bottles", 15.5, 39, 0, 5, 0 });
            products.Rows.Add(new object[] { 16, "Pavlova", 7, 3, "32 - 500 g boxes", 17.45, 29, 0, 10, 0 });
            products.Rows.Add(new object[] { 17, "Alice Mutton", 7, 6, "20 - 1 kg tins", 39, 39, 0, 0, true });
            products.Rows.Add(new object[] { 18, "Carnarvon Tigers", 7, 8, "16 kg pkg", 62.5, 42, 0, 0, 0 });
            products.Rows.Add(new object[] { 19, "Teatime Chocolate Biscuits", 8, 3, "10 boxes x 12 pieces", 9.2, 25, 0, 5, 0 });
            products.Rows.Add(new object[] { 20, "Sir Rodney's Marmalade", 8, 3, "30 gift boxes", 81, 40, 0, 0, 0 });
            // Accepting the changes marks every added row as Unchanged, so the table starts with
            // no pending edits.
            products.AcceptChanges();
            return products;
        }
        #endregion //CreateDataSource

        private void DisplayWidth()
        {
            // A value of 0 shows the reset text from resources instead of "0". Any other value is
            // shown as its number, so 17 shows as "17".
            lblWidth.Text = this.vertScrollbarWidthTrackbar.Value == 0 ? Properties.Resources.LabelResetText : this.vertScrollbarWidthTrackbar.Value.ToString();
        }
        private void DisplayArrowWidth()
        {
            lblArrowWidth.Text = this.horizArrowWidthTrackbar.Value == 0 ? Properties.Resources.LabelResetText : this.horizArrowWidthTrackbar.Value.ToString();
        }
        private void DisplayHeight()
        {
            lblHeight.Text = this.horizScrollbarHeightTrackbar.Value == 0 ? Properties.Resources.LabelResetText : this.horizScrollbarHeightTrackbar.Value.ToString();
        }
        private void DisplayArrowHeight()
        {
            lblArrowHeight.Text = this.vertArrowHeightTrackbar.Value == 0 ? Properties.Resources.LabelResetText : this.vertArrowHeightTrackbar.Value.ToString();
        }

        /// <summary>
        /// These four properties read SystemInformation on every access, so each one returns the
        /// current system metric at the time it is read rather than a stored copy.
        /// </summary>
        internal int DefaultVerticalScrollBarWidth
        {
            get
            {
                return System.Windows.Forms.SystemInformation.VerticalScrollBarWidth;
            }
        }

        internal int DefaultHorizontalScrollBarHeight
        {
            get
            {
                return System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight;
            }
        }

        /// <summary>
        /// Despite the property name, this returns the vertical scrollbar's thumb height, which
        /// Load uses to seed the arrow-height trackbar.
        /// </summary>
        internal int DefaultVerticalScrollThumbHeight
        {
            get
            {
                return System.Windows.Forms.SystemInformation.VerticalScrollBarThumbHeight;
            }
        }

        internal int DefaultHorizontalScrollThumbWidth
        {
            get
            {
                return System.Windows.Forms.SystemInformation.HorizontalScrollBarThumbWidth;
            }
        }
        #endregion //Utilities
    }
}
