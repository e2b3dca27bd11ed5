/*
 * Exercises the property grid sample, built from a tree and a toolbar, against small fixture
 * classes whose attributes are known. Each test shows a fresh grid docked in its own form. It
 * assigns SelectedObject, may click toolbar tools by caption, and then reads the private tree and
 * labels through reflection. Alphabetic and categorized layouts, value columns, nested objects,
 * cycles, description labels and the reflection helper's answers for unknown names are all
 * covered.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Xunit;

namespace Infragistics.Win.UltraWinTree.Samples.Tests
{
    public class UltraTreePropertyGridTests : IDisposable
    {
        /// <summary>
        /// Engine appears as the value of Car.Engine, so the tree has a nested object to expand.
        /// Its two properties fall into two different categories.
        /// </summary>
        public class Engine
        {
            [Category("Power"), Description("Power in kilowatts.")]
            public int Kilowatts { get { return 90; } }

            [Category("Make"), Description("The engine's maker.")]
            public string Maker { get { return "Acme"; } }
        }

        /// <summary>
        /// Car covers several cases: two categories, a nested object in Engine, a cycle through
        /// Self, a property with no Description (Doors), and Secret, which is hidden from designer
        /// serialization and should not be listed.
        /// </summary>
        public class Car
        {
            private readonly Engine engine = new Engine();

            [Category("Make"), Description("The car's name.")]
            public string Name { get { return "Roadster"; } }

            [Category("Power"), Description("The car's engine.")]
            public Engine Engine { get { return this.engine; } }

            [Category("Make"), Description("The car itself, again.")]
            public Car Self { get { return this; } }

            [Category("Power")]
            public int Doors { get { return 2; } }

            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public string Secret { get { return "x"; } }
        }

        private readonly Form form = new Form();
        private readonly UltraTreePropertyGrid grid = new UltraTreePropertyGrid();

        /// <summary>
        /// The form is shown and messages are pumped so the grid and its toolbar have their handles
        /// and child controls before any test reads them.
        /// </summary>
        public UltraTreePropertyGridTests()
        {
            this.grid.Dock = DockStyle.Fill;
            this.form.Controls.Add(this.grid);
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Reads a non-public instance field of the grid by name. The cast throws if the field
        /// holds another type.
        /// </summary>
        private T Get<T>(string name)
        {
            return (T)typeof(UltraTreePropertyGrid).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.grid);
        }

        private UltraTree Tree
        {
            get { return this.Get<UltraTree>("ultraTree1"); }
        }

        private static string[] Texts(TreeNodesCollection nodes)
        {
            return nodes.Select(n => n.Text).ToArray();
        }

        /// <summary>Clicks the tool on the toolbar, as the user does.</summary>
        private void ClickTool(string caption)
        {
            // The toolbar's tools are found as items of the MenuStrips inside the toolbar dock
            // areas. Single throws if no item has the caption, or if more than one does.
            ToolStripItem item = this.grid.Controls.OfType<Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea>()
                .SelectMany(a => a.Controls.OfType<MenuStrip>()).SelectMany(s => s.Items.Cast<ToolStripItem>())
                .Single(i => i.Text == caption);
            item.PerformClick();
        }

        [Fact]
        public void SelectedObject_ListsItsPropertiesAlphabetically_WithValuesAndSubObjects()
        {
            Car car = new Car();
            this.grid.SelectedObject = car;

            // In alphabetical order Doors is 0, Engine 1, Name 2 and Self 3. Secret is missing
            // because it is hidden. This order is why Nodes[2] is Name and Nodes[1] is Engine
            // below.
            Assert.Equal(new[] { "Doors", "Engine", "Name", "Self" }, Texts(this.Tree.Nodes));
            UltraTreeColumnSet columns = this.Tree.ColumnSettings.RootColumnSet;
            Assert.Equal("Roadster", this.Tree.Nodes[2].GetCellValue(columns.Columns["Value"]));
            // Each line shows the property's name and its value.
            var label = (NodeTextUIElement)this.Tree.UIElement.GetDescendant(typeof(NodeTextUIElement));
            // The first node text element belongs to the first node, Doors, whose value is 2.
            Assert.Equal("Doors   2", label.Text);
            Assert.Equal(new[] { "Kilowatts", "Maker" }, Texts(this.Tree.Nodes[1].Nodes));
            Assert.Equal(90, this.Tree.Nodes[1].Nodes[0].GetCellValue(columns.Columns["Value"]));
            // The car shown again under Self is not expanded once more (it is an ancestor's value).
            Assert.Equal(new[] { "Doors", "Engine", "Name" }, Texts(this.Tree.Nodes[3].Nodes));
        }

        [Fact]
        public void CategorizedTool_GroupsThePropertiesUnderTheirCategories_AndAlphabeticUndoesIt()
        {
            this.grid.SelectedObject = new Car();

            this.ClickTool("Categorized");

            Assert.Equal(new[] { "Make", "Power" }, Texts(this.Tree.Nodes));
            Assert.Equal(new[] { "Name", "Self" }, Texts(this.Tree.Nodes["Make"].Nodes));
            Assert.Equal(new[] { "Doors", "Engine" }, Texts(this.Tree.Nodes["Power"].Nodes));
            // Every category node starts out expanded after the switch.
            Assert.True(this.Tree.Nodes.All(n => n.Expanded));

            this.ClickTool("Alphabetic");

            Assert.Equal(new[] { "Doors", "Engine", "Name", "Self" }, Texts(this.Tree.Nodes));
        }

        [Fact]
        public void SelectingAPropertyNode_ShowsItsNameAndDescription_ButACategoryNodeDoesNot()
        {
            this.grid.SelectedObject = new Car();
            this.ClickTool("Categorized");

            // Under Power the children are Doors and Engine, so index 1 selects Engine.
            this.Tree.Nodes["Power"].Nodes[1].Selected = true;

            Assert.Equal("Engine", this.Get<UltraLabel>("lblPropertyName").Text);
            Assert.Equal("The car's engine.", this.Get<UltraLabel>("lblDescription").Text);

            this.Tree.Nodes["Make"].Selected = true;

            // Selecting a category node leaves the labels showing the last property that was
            // selected.
            Assert.Equal("Engine", this.Get<UltraLabel>("lblPropertyName").Text);
        }

        [Fact]
        public void SelectedObjectNull_LeavesTheTreeEmpty()
        {
            this.grid.SelectedObject = new Car();

            this.grid.SelectedObject = null;

            // Clearing the selection also removes the value columns, not only the nodes.
            Assert.Equal(0, this.Tree.Nodes.Count);
            Assert.Equal(0, this.Tree.ColumnSettings.RootColumnSet.Columns.Count);
        }

        [Fact]
        public void ReflectionSupport_LeavesOutHiddenProperties_AndGivesEmptyCategoryWhenNone()
        {
            ReflectionSupport support = new ReflectionSupport(new Car());

            Assert.DoesNotContain("Secret", support.PropertyNames);
            // Doors carries a Category but no Description, so its description comes back as an
            // empty string. An unknown name gives an empty category and a null value.
            Assert.Equal(string.Empty, support.GetPropertyDescription("Doors"));
            Assert.Equal(string.Empty, support.GetPropertyCategory("Missing"));
            Assert.Null(support.GetPropertyValue("Missing"));
        }
    }
}
