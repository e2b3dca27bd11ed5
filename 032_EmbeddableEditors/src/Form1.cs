/*
 * Loads customers, orders and order details from three XML files in the folder above the
 * application's startup folder, and shows them in an UltraTree as customer, order and field nodes.
 * Form1_Load sets tree-wide editor options, then PopulateTreeWithCustomers adds one root node per
 * customer and calls PopulateCustomerNodeWithOrders for each. That method builds each order's
 * child nodes, tags them with an ExtendedNodeInfo holding a type and column name, and gives most
 * of them an embeddable editor; all those editors share one CustomEditorOwner. The DataSets and
 * the owner are created lazily on first property read and cached in fields. After a label edit,
 * ultraTree1_AfterLabelEdit uses the tag's column name to strip resource prefix text from date
 * nodes.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Data;
using System.IO;

namespace EmbeddableEditors
{
	public class Form1 : System.Windows.Forms.Form
	{
        #region Private Members
        /// <summary>
        /// Each DataSet field stays null until its property is first read, then holds the loaded
        /// data for the rest of the form's life.
        /// </summary>
        private DataSet customersDS;
        private DataSet ordersDS;
        private DataSet orderDetailsDS;
		/// <summary>
		/// Single owner instance passed to every editor created in PopulateCustomerNodeWithOrders.
		/// </summary>
		private CustomEditorOwner defaultOwner;
        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;
        private System.ComponentModel.Container components;
        #endregion

        #region Constructor
        public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
        #endregion

        #region Dispose
        protected override void Dispose(bool disposing)
        {
            // The container is disposed only on an explicit Dispose call, not during finalization.
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion

        #region InitializeComponent

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            this.ultraTree1.AfterActivate += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.ultraTree1_AfterActivate);
            this.ultraTree1.AfterLabelEdit += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.ultraTree1_AfterLabelEdit);
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraTree1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        #region Main

        [STAThread]
		static void Main()
		{
            // Runs before Application.Run constructs the form, so the styles are already loaded
            // when the tree control is created.
            Infragistics.StyleLibrary.GetStyleLibrary sl = new Infragistics.StyleLibrary.GetStyleLibrary();

            // Apply the style library to the entire application.
            Infragistics.Win.AppStyling.StyleManager.Load(sl.GetIsl());

            Application.Run(new Form1());
		}
        #endregion //Main

        #region Private Properties

        #region CustomersDataSet
        private DataSet CustomersDataSet
        {
            get
            {
                if (this.customersDS == null)
                {
                    this.customersDS = new DataSet();

                    // The path is built from the parent of the startup folder: a startup path of
                    // C:\App\bin reads C:\App\Customers.Xml. If opening or reading fails, the
                    // exception propagates, but customersDS is already non-null, so later reads
                    // return the empty DataSet without retrying.
                    FileStream stream = new FileStream(Directory.GetParent(Application.StartupPath).FullName + "\\Customers.Xml", FileMode.Open, FileAccess.Read);
                    this.customersDS.ReadXml(stream);
                    stream.Close();
                }

                return this.customersDS;
            }
        }
        #endregion //CustomersDataSet

        #region OrdersDataSet
        private DataSet OrdersDataSet
        {
            get
            {
                if (this.ordersDS == null)
                {
                    this.ordersDS = new DataSet();

                    FileStream stream = new FileStream(Directory.GetParent(Application.StartupPath).FullName + "\\Orders.Xml", FileMode.Open, FileAccess.Read);
                    this.ordersDS.ReadXml(stream);
                    stream.Close();
                }

                return this.ordersDS;
            }
        }
        #endregion //OrdersDataSet

        #region OrderDetailsDataSet
        private DataSet OrderDetailsDataSet
        {
            get
            {
                if (this.orderDetailsDS == null)
                {
                    this.orderDetailsDS = new DataSet();

                    FileStream stream = new FileStream(Directory.GetParent(Application.StartupPath).FullName + "\\OrderDetails.Xml", FileMode.Open, FileAccess.Read);
                    this.orderDetailsDS.ReadXml(stream);
                    stream.Close();
                }

                return this.orderDetailsDS;
            }
        }
        #endregion //OrderDetailsDataSet		

        #region DefaultOwner
        private CustomEditorOwner DefaultOwner
        {
            get
            {
                // Created once and reused, so every editor shares the same owner.
                if (null == this.defaultOwner)
                {
                    this.defaultOwner = new CustomEditorOwner();
                }
                return this.defaultOwner;
            }
        }		
        #endregion //DefaultOwner

        #endregion //Private Properties	

        #region Private Methods

        private void Form1_Load(object sender, EventArgs e)
        {
            // Configure the tree node editors
            this.ultraTree1.Override.UseEditor = Infragistics.Win.DefaultableBoolean.True;
            // Level 0 is the customer level, so customer nodes get a text editor.
            this.ultraTree1.Override.ShowEditorButtons = Infragistics.Win.UltraWinTree.ShowEditorButtons.Always;

            this.ultraTree1.NodeLevelOverrides[0].Editor = new Infragistics.Win.EditorWithText();
            // Level 2 holds the children of order nodes; label editing is enabled there as a
            // default, and individual nodes turn it off through their own Override.
            this.ultraTree1.NodeLevelOverrides[2].LabelEdit = Infragistics.Win.DefaultableBoolean.True;

            // Populate the tree
            this.PopulateTreeWithCustomers(this.ultraTree1);

            // Assumes at least one customer exists: with an empty Customers table, Nodes[0]
            // throws.
            this.ultraTree1.Nodes[0].Expanded = true;
            // Fully expands the first customer's last order. If that customer has no orders, the
            // index becomes -1 and throws.
            this.ultraTree1.Nodes[0].Nodes[this.ultraTree1.Nodes[0].Nodes.Count - 1].ExpandAll();
        }

        private void PopulateTreeWithCustomers(Infragistics.Win.UltraWinTree.UltraTree treeControl)
        {
            // Clearing first lets the method be called again without duplicating customers.
            treeControl.Nodes.Clear();

            foreach (DataRow dataRow in this.CustomersDataSet.Tables["Customers"].Rows)
            {
                // The customer ID becomes the node key that PopulateCustomerNodeWithOrders filters
                // orders by.
                string rowKey = dataRow["CustomerID"] as string;
                string textToDisplay = dataRow["CompanyName"] as string;

                Infragistics.Win.UltraWinTree.UltraTreeNode addedNode = treeControl.Nodes.Add(rowKey, textToDisplay);

                this.PopulateCustomerNodeWithOrders(addedNode);
            }
        }

        private void PopulateCustomerNodeWithOrders(Infragistics.Win.UltraWinTree.UltraTreeNode treeNode)
        {
            // Only populated nodes that are at the first level (customer level)
            if (treeNode.Level > 0)
            {
                return;
            }

            treeNode.Nodes.Clear();

            // Single quotes are doubled for the DataTable filter syntax, so key O'B becomes
            // CustomerID = 'O''B'. A null key filters on an empty string.
            string filter = "CustomerID = '" + (treeNode.Key ?? string.Empty).Replace("'", "''") + "'";
            string sort = "OrderDate ASC";

            // Orders are sorted oldest first, which sets the order of the child nodes.
            DataRow[] dataRows = this.OrdersDataSet.Tables["Orders"].Select(filter, sort);

            Infragistics.Win.UltraWinTree.UltraTreeNode orderIDNode = null;
            Infragistics.Win.UltraWinTree.UltraTreeNode textNode	= null;

            // Iterate the orders (datarow's) and populate the tree
            foreach (DataRow dataRow in dataRows)
            {
                string rowKey = dataRow["OrderID"] as string;
                // The order number resource text is prefixed to the raw ID, so ID 10248 shows as
                // that text followed by 10248.
                string textToDisplay = Properties.Resources.OrderNumber + rowKey;

                orderIDNode = treeNode.Nodes.Add( dataRow["OrderID"] as string, textToDisplay);

                // remember the type and the column of the node's value
                orderIDNode.Tag = new ExtendedNodeInfo(typeof(string), "OrderID");

                // Shipping destination is readonly
                textNode = orderIDNode.Nodes.Add(string.Empty, Properties.Resources.ShippingDestination);
                // Overrides the level-2 default so the shipping header cannot be renamed.
                textNode.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False;

                string separator = "\r\n";
                string text = string.Empty;

                // Builds a four-line address separated by CRLF, for example Name, Street, then
                // "City, Region Zip", then Country. ShipRegion and ShipPostalCode are concatenated
                // as objects, so a missing value just leaves a gap.
                text += (dataRow["ShipName"] as string) + separator;
                text += (dataRow["ShipAddress"] as string) + separator;
                text += (dataRow["ShipCity"] as string) + ", " + dataRow["ShipRegion"] + " " + dataRow["ShipPostalCode"] + separator;
                text += dataRow["ShipCountry"] as string;

                textNode = textNode.Nodes.Add(string.Empty, text);
                // The empty column name matches no case in ultraTree1_AfterLabelEdit, so this
                // node's text is never rewritten.
                textNode.Tag = new ExtendedNodeInfo(typeof(string), string.Empty);

                // Configure the custom formatting
                textNode.Override.Multiline = Infragistics.Win.DefaultableBoolean.True;
                // Multiline plus these bounds let the four-line address show in a box up to 300 by
                // 200 pixels instead of one clipped line.
                textNode.Override.MaxLabelWidth = 300;
                textNode.Override.MaxLabelHeight = 200;
                textNode.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False;
                textNode.Override.NodeSpacingBefore = 5;
                textNode.Override.NodeSpacingAfter = 5;
                textNode.Override.NodeAppearance.BackColor = SystemColors.ControlLight;
                textNode.Override.NodeAppearance.ForeColor = SystemColors.ControlDark;
                textNode.Override.NodeAppearance.BorderColor = SystemColors.ControlDarkDark;
				textNode.Override.BorderStyleNode = Infragistics.Win.UIElementBorderStyle.Dotted;

                // Add the date node for the order date
                textNode = orderIDNode.Nodes.Add(string.Empty, dataRow["OrderDate"] as string);
                textNode.Tag = new ExtendedNodeInfo(typeof(DateTime), "OrderDate");
                // Each date node gets its own DateTimeEditor instance, all bound to the shared
                // owner.
                textNode.Override.Editor = new Infragistics.Win.DateTimeEditor( DefaultOwner );

                // Add the date node for the required date
                textNode = orderIDNode.Nodes.Add(string.Empty, dataRow["RequiredDate"] as string);
                textNode.Tag = new ExtendedNodeInfo(typeof(DateTime), "RequiredDate");
                textNode.Override.Editor = new Infragistics.Win.DateTimeEditor( DefaultOwner );

                // Add the date node for the shipped date
                textNode = orderIDNode.Nodes.Add(string.Empty, dataRow["ShippedDate"] as string);
                textNode.Tag = new ExtendedNodeInfo(typeof(DateTime), "ShippedDate");
                textNode.Override.Editor = new Infragistics.Win.DateTimeEditor( DefaultOwner );

                // Add the "Ship Via" node
                textNode = orderIDNode.Nodes.Add(string.Empty, dataRow["ShipVia"] as string);
                textNode.Tag = new ExtendedNodeInfo(typeof(string), "ShipVia");
                // Ship Via gets a combo editor and Freight, below, a masked editor; their tags
                // record string and decimal as the value types.
                textNode.Override.Editor = new Infragistics.Win.EditorWithCombo( DefaultOwner );

                // Add the freight node
                textNode = orderIDNode.Nodes.Add(string.Empty, dataRow["Freight"] as string);
                textNode.Tag = new ExtendedNodeInfo(typeof(decimal), "Freight");
                textNode.Override.Editor = new Infragistics.Win.EditorWithMask( DefaultOwner );

                textNode = orderIDNode.Nodes.Add(string.Empty, Properties.Resources.OrderDetails);
                textNode.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.False;

                // An empty-text node that acts only as the host for the OrderDetailsRenderer
                // editor.
                textNode = textNode.Nodes.Add(string.Empty, string.Empty);

                // remember the type and the column of the node's value, together with the order detail rows
                ExtendedNodeInfo nodeInfo = new ExtendedNodeInfo( typeof(string), "OrderDetails" );

                // OrderID is numeric in the details table, so the filter is unquoted. A
                // non-numeric order key makes Convert.ToInt32 throw. Reassigning filter and
                // dataRows here does not disturb the outer foreach, which already holds an
                // enumerator over the original orders array.
                filter = "OrderID = " + Convert.ToInt32( rowKey );

                sort = "Quantity DESC";
                dataRows = this.OrderDetailsDataSet.Tables["Order Details"].Select( filter, sort );
                // The order's detail rows, sorted by quantity with the largest first, are stored
                // on the node info so the editor can reach them through the node's Tag.
                nodeInfo.Tag = dataRows;

                textNode.Tag = nodeInfo;
                textNode.Override.NodeSpacingBefore = 5;
                textNode.Override.NodeSpacingAfter = 5;
                textNode.Override.Editor = new OrderDetailsRenderer(this.DefaultOwner);
            }
        }

        #endregion //Private Methods	

        #region Events

        private void ultraTree1_AfterActivate(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
        {
        }

        private void ultraTree1_AfterLabelEdit(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
        {
            // Customer nodes and header nodes carry no ExtendedNodeInfo and are ignored.
            ExtendedNodeInfo nodeInfo = e.TreeNode.Tag as ExtendedNodeInfo;

            if(nodeInfo != null)
            {
                string columnName = nodeInfo.ColumnName;

                // Strip the datetime prefix text when the label has been edited
                switch(columnName)
                {
                    // Removes every occurrence of the resource prefix text from the edited label,
                    // leaving only the date text. Columns without a case, such as Freight or
                    // ShipVia, are left unchanged.
                    case "OrderDate":
                        if(e.TreeNode.Text != null)
                            e.TreeNode.Text = e.TreeNode.Text.Replace(Properties.Resources.OrderDate,string.Empty);
                        break;

                    case "RequiredDate":
                        if(e.TreeNode.Text != null)
                            e.TreeNode.Text = e.TreeNode.Text.Replace(Properties.Resources.RequiredDate,string.Empty);
                        break;

                    case "ShippedDate":
                        if(e.TreeNode.Text != null)
                            e.TreeNode.Text = e.TreeNode.Text.Replace(Properties.Resources.ShippedDate,string.Empty);
                        break;
                }
            }
        }

        #endregion //Events		
    }
}
