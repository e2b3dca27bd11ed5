/*
 * Tests the tree of customers, orders and order fields that Form1 builds, together with its
 * embedded editors: a date picker, a masked edit, a shippers combo and a custom order-details
 * renderer. The constructor loads the sample XML into the form's private data-set fields before
 * Show, and gives each order-details renderer the products set after Show. CustomEditorOwnerTests
 * calls the editor owner's lookups directly on hand-built nodes whose Tag is created by
 * reflection. MissingDataTests shows a form with no data set given to it and expects the load to
 * fail on the customers file.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace EmbeddableEditors.Tests
{
    public class Form1Tests : IDisposable
    {
        private readonly Form1 form = new Form1();

        /// <summary>The data files the build copies to Samples/bin (the program reads them from its exe folder's parent,
        /// which under the test runner is the runner's folder, so the tests hand the form the same files).</summary>
        internal static readonly string DataFolder = Path.Combine(Path.GetDirectoryName(new Uri(typeof(Form1Tests).Assembly.CodeBase).LocalPath), "..", "..", "..", "Samples", "bin");

        /// <summary>
        /// Reads schema and rows into a fresh DataSet; a missing file makes ReadXml throw.
        /// </summary>
        internal static DataSet ReadData(string file)
        {
            DataSet data = new DataSet();
            data.ReadXml(Path.Combine(DataFolder, file));
            return data;
        }

        /// <summary>
        /// Writes a non-public instance field by name.
        /// </summary>
        private static void SetField(object target, string name, object value)
        {
            target.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).SetValue(target, value);
        }

        public Form1Tests()
        {
            // These are set before Show so the fields already hold the data when the form loads.
            SetField(this.form, "customersDS", ReadData("Customers.Xml"));
            SetField(this.form, "ordersDS", ReadData("Orders.Xml"));
            SetField(this.form, "orderDetailsDS", ReadData("OrderDetails.Xml"));
            this.form.Show();
            DataSet products = ReadData("Products.Xml");
            // The renderers exist only once Show has built the nodes, so the products set is
            // handed over afterwards; the walk reaches every depth of the tree.
            foreach (OrderDetailsRenderer renderer in AllNodes(this.Tree.Nodes).Select(n => n.Override.Editor).OfType<OrderDetailsRenderer>())
                SetField(renderer, "productsDS", products);
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private UltraTree Tree
        {
            get { return (UltraTree)this.form.Controls.Find("ultraTree1", true).Single(); }
        }

        /// <summary>
        /// Yields depth first, each node before its children: a customer, then its first order,
        /// then that order's fields, and so on.
        /// </summary>
        private static System.Collections.Generic.IEnumerable<UltraTreeNode> AllNodes(TreeNodesCollection nodes)
        {
            foreach (UltraTreeNode node in nodes)
            {
                yield return node;
                foreach (UltraTreeNode child in AllNodes(node.Nodes))
                    yield return child;
            }
        }

        /// <summary>The latest order of the first customer (the one Load expands).</summary>
        private UltraTreeNode LatestOrder
        {
            get
            {
                // The last order of the first customer is taken as the latest, which the Load test
                // checks against the last row sorted by OrderDate.
                TreeNodesCollection orders = this.Tree.Nodes[0].Nodes;
                return orders[orders.Count - 1];
            }
        }

        private UltraTreeNode FieldNode(string columnName)
        {
            // Picks the one child whose Tag has a ColumnName equal to the argument; children
            // without a Tag are skipped, and Single fails on zero or several matches.
            return this.LatestOrder.Nodes.Single(n => n.Tag != null && (string)n.Tag.GetType().GetProperty("ColumnName").GetValue(n.Tag) == columnName);
        }

        [Fact]
        public void Load_ListsTheCustomers_AndOpensTheFirstCustomersLatestOrder()
        {
            DataTable customers = ReadData("Customers.Xml").Tables["Customers"];
            Assert.Equal(customers.Rows.Count, this.Tree.Nodes.Count);
            Assert.Equal("Alpha Outfitters", this.Tree.Nodes[0].Text);
            Assert.True(this.Tree.Nodes[0].Expanded);

            // Selects ALPHA's orders oldest first, so the last row is the latest order.
            DataRow[] orders = ReadData("Orders.Xml").Tables["Orders"].Select("CustomerID = 'ALPHA'", "OrderDate ASC");
            string latest = (string)orders[orders.Length - 1]["OrderID"];
            Assert.Equal(Properties.Resources.OrderNumber + latest, this.LatestOrder.Text);
            Assert.True(this.LatestOrder.Expanded);
            // The children are expected in this order: the destination node, five raw field
            // strings from the file, and the details node.
            Assert.Equal(new[] { "Shipping Destination", (string)orders[orders.Length - 1]["OrderDate"], (string)orders[orders.Length - 1]["RequiredDate"], (string)orders[orders.Length - 1]["ShippedDate"], (string)orders[orders.Length - 1]["ShipVia"], (string)orders[orders.Length - 1]["Freight"], "Order Details" },
                this.LatestOrder.Nodes.Select(n => n.Text).ToArray());
            Assert.IsType<DateTimeEditor>(this.FieldNode("OrderDate").Override.Editor);
            Assert.IsType<EditorWithCombo>(this.FieldNode("ShipVia").Override.Editor);
        }

        [Fact]
        public void OrderDetailsNode_IsSizedByTheRenderer_OneRowPerDetailLinePlusHeader()
        {
            // The last child of the latest order is Order Details, and its first child is the node
            // the renderer draws.
            UltraTreeNode detailsNode = this.LatestOrder.Nodes[this.LatestOrder.Nodes.Count - 1].Nodes[0];
            object info = null;
            OrderDetailsRenderer renderer = (OrderDetailsRenderer)detailsNode.Override.Editor;
            Assert.True(renderer.DefaultOwner.GetExtendedInfo(detailsNode, ref info));
            // For example, three detail lines give 5 + 60 + 20 + 4 + 5 = 94 pixels.
            int lines = ((DataRow[])info).Length;

            // NodeSpacingBefore/After are 5; the renderer asks for 20 per line, 20 for the header and 4 for the border.
            Assert.Equal(5 + lines * 20 + 20 + 4 + 5, detailsNode.Bounds.Height);
        }

        [Fact]
        public void OrderDateNode_IsEditedInADatePicker_LaidOutByTheMask()
        {
            UltraTreeNode dateNode = this.FieldNode("OrderDate");
            // BeginEdit places a DateTimePicker inside the tree; Single asserts there is exactly
            // one.
            dateNode.BeginEdit();
            DateTimePicker picker = this.Tree.Controls.OfType<DateTimePicker>().Single();
            // The picker shows the resource prefix followed by the date in month/day/year form.
            Assert.Equal(Properties.Resources.OrderDate + DateTime.Parse(dateNode.Text).ToString("MM/dd/yyyy"), picker.Text);

            picker.Value = new DateTime(1997, 6, 1);
            // EndEdit(false) commits the edit rather than cancelling it, so the node takes the
            // picked date.
            dateNode.EndEdit(false);

            Assert.Equal(new DateTime(1997, 6, 1).ToString("MM/dd/yyyy"), dateNode.Text);
        }

        [Fact]
        public void FreightNode_IsEditedThroughItsMask_WhichRefusesLetters()
        {
            UltraTreeNode freightNode = this.FieldNode("Freight");
            freightNode.BeginEdit();
            UltraMaskedEdit box = this.Tree.Controls.OfType<UltraMaskedEdit>().Single();
            // Selecting all first makes the typed keys replace the old amount; the protected
            // OnKeyPress is invoked by reflection for each character.
            box.SelectAll();
            MethodInfo keyPress = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);
            foreach (char c in "abc12.5")
                keyPress.Invoke(box, new object[] { new KeyPressEventArgs(c) });
            freightNode.EndEdit(false);

            // The mask refuses the letters and keeps only 12.5, which is shown after the Freight
            // prefix and dollar sign.
            Assert.Equal("Freight: $12.5", freightNode.Text);
        }

        [Fact]
        public void ShipViaNode_IsEditedThroughTheShippersList()
        {
            UltraTreeNode shipVia = this.FieldNode("ShipVia");
            shipVia.BeginEdit();
            ComboBox list = this.Tree.Controls.OfType<ComboBox>().Single();
            // The shippers are listed in this order, so index 1 is United Package.
            Assert.Equal(new object[] { "Speedy Express", "United Package", "Federal Shipping" }, list.Items.Cast<object>().ToArray());

            list.SelectedIndex = 1;
            shipVia.EndEdit(false);

            // Choosing index 1 leaves the node showing 2 rather than the shipper's name.
            Assert.Equal("2", shipVia.Text);
        }

        [Fact]
        public void ReadOnlyNodes_DoNotEnterEditMode()
        {
            // The first child, Shipping Destination, is read-only, so BeginEdit leaves it out of
            // edit mode and adds no text box.
            UltraTreeNode destination = this.LatestOrder.Nodes[0];
            destination.BeginEdit();

            Assert.False(destination.IsInEditMode);
            Assert.Empty(this.Tree.Controls.OfType<TextBox>());
        }

        [Fact]
        public void Renderer_LooksUpProductNames_AndFormatsPercentAndCurrency()
        {
            UltraTreeNode detailsNode = this.LatestOrder.Nodes[this.LatestOrder.Nodes.Count - 1].Nodes[0];
            OrderDetailsRenderer renderer = (OrderDetailsRenderer)detailsNode.Override.Editor;

            // Product 9 is found by name in the products set; an unknown ID returns an empty
            // string.
            Assert.Equal("Kobe Beef", renderer.GetProductNameFromID(9));
            Assert.Equal(string.Empty, renderer.GetProductNameFromID(999));
            // The expected strings use the current culture's percent and currency formats; text
            // that is not a number comes back unchanged.
            Assert.Equal(0.15.ToString("p"), renderer.FormatValue(renderer.DefaultOwner, detailsNode, FormatType.Percent, "0.15"));
            Assert.Equal(12.5m.ToString("c"), renderer.FormatValue(renderer.DefaultOwner, detailsNode, FormatType.Currency, "12.5"));
            Assert.Equal("n/a", renderer.FormatValue(renderer.DefaultOwner, detailsNode, FormatType.Currency, "n/a"));
        }
    }

    public class CustomEditorOwnerTests
    {
        private static UltraTreeNode NodeFor(string columnName)
        {
            UltraTreeNode node = new UltraTreeNode("k", "t");
            // The Tag is the assembly's non-public ExtendedNodeInfo, built from a string type and
            // the given column name.
            node.Tag = Activator.CreateInstance(typeof(CustomEditorOwner).Assembly.GetType("EmbeddableEditors.ExtendedNodeInfo"), BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { typeof(string), columnName }, null);
            return node;
        }

        [Fact]
        public void GetMaskInfo_GivesTheDateAndFreightMasks_AndNoneForOtherColumns()
        {
            CustomEditorOwner owner = new CustomEditorOwner();
            string mask;
            MaskMode dataMode, displayMode, clipMode;

            // RequiredDate's mask is its resource prefix plus the date format, with raw data mode
            // and literals included on display.
            Assert.True(owner.GetMaskInfo(NodeFor("RequiredDate"), out mask, out dataMode, out displayMode, out clipMode));
            Assert.Equal(Properties.Resources.RequiredDateMask + Properties.Resources.DateFormat, mask);
            Assert.Equal(MaskMode.Raw, dataMode);
            Assert.Equal(MaskMode.IncludeLiterals, displayMode);

            // Freight's mask ends in $nnn.nn, and ShipVia gets a null mask.
            owner.GetMaskInfo(NodeFor("Freight"), out mask, out dataMode, out displayMode, out clipMode);
            Assert.EndsWith("$nnn.nn", mask);

            owner.GetMaskInfo(NodeFor("ShipVia"), out mask, out dataMode, out displayMode, out clipMode);
            Assert.Null(mask);
        }

        [Fact]
        public void GetValueList_GivesTheShippersOnlyForShipVia()
        {
            CustomEditorOwner owner = new CustomEditorOwner();

            // The owner must return its own Shippers instance, and only for ShipVia.
            Assert.Same(owner.Shippers, owner.GetValueList(NodeFor("ShipVia")));
            Assert.Null(owner.GetValueList(NodeFor("Freight")));
        }

        [Fact]
        public void GetExtendedInfo_OnlyOrderDetailsNodesCarryTheirRows()
        {
            CustomEditorOwner owner = new CustomEditorOwner();
            UltraTreeNode details = NodeFor("OrderDetails");
            DataRow[] rows = new DataRow[0];
            // Puts an empty row array into the info's Tag property; GetExtendedInfo must return
            // that same array for OrderDetails and false for other columns.
            details.Tag.GetType().GetProperty("Tag").SetValue(details.Tag, rows);
            object info = null;

            Assert.True(owner.GetExtendedInfo(details, ref info));
            Assert.Same(rows, info);
            Assert.False(owner.GetExtendedInfo(NodeFor("OrderDate"), ref info));
        }

        [Fact]
        public void DefaultOwnerWithMaskInfo_ReportsItsMaskSettings()
        {
            CustomDefaultOwnerWithMaskInfo owner = new CustomDefaultOwnerWithMaskInfo { MaskInput = "###", MaskDisplayStyle = MaskMode.IncludeBoth };
            string mask;
            MaskMode dataMode, displayMode, clipMode;
            char prompt;

            // Even with a null node, the owner reports the mask and display style set on it, a Raw
            // clip mode and '_' as the prompt.
            Assert.True(owner.GetMaskInfo(null, out mask, out dataMode, out displayMode, out clipMode));
            Assert.Equal("###", mask);
            Assert.Equal(MaskMode.IncludeBoth, displayMode);
            Assert.Equal(MaskMode.Raw, clipMode);
            Assert.True(owner.GetPromptChar(null, out prompt));
            Assert.Equal('_', prompt);
        }
    }

    public class MissingDataTests
    {
        [Fact]
        public void Load_WithoutTheDataFiles_FailsOnTheCustomersFile()
        {
            // Under the test runner the exe folder's parent holds no data files; the error of Load reaches
            // the application's thread exception handler.
            Exception error = null;
            // An exception in Load can surface either through Application.ThreadException or out
            // of Show; the handler and Record.Exception together catch both paths, and the handler
            // is removed afterwards.
            System.Threading.ThreadExceptionEventHandler handler = (sender, e) => error = e.Exception;
            Application.ThreadException += handler;
            try
            {
                using (Form1 form = new Form1())
                {
                    Exception thrown = Record.Exception(() => form.Show());
                    // When both paths report an error, the one caught by the handler is kept.
                    error = error ?? thrown;
                }
            }
            finally
            {
                Application.ThreadException -= handler;
            }
            // The error must be an IOException, such as FileNotFoundException or
            // DirectoryNotFoundException, whose message names Customers.Xml.
            Assert.IsAssignableFrom<IOException>(error);
            Assert.Contains("Customers.Xml", error.Message);
        }
    }
}
