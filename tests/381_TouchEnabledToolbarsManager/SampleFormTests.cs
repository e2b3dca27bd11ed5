/*
 * Tests the toolbars sample form, which hosts a MenuControl in its private _menuControl field; the
 * form's two option sets drive that control's toolbars manager and touch provider. Member reads
 * any instance field of any object, so it reaches into both the form and the menu control. As
 * asserted here, touch-on-toolbars index 0 means True, 1 means False and 2 means Default, under
 * which the toolbars follow the provider. Touch-on-form index 1 turns the provider off and index 0
 * turns it on.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledToolbarsManager.Tests
{
    public class SampleFormTests : IDisposable
    {
        /// <summary>
        /// Public is included so one lookup serves both public and private fields.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        private readonly SampleForm form = new SampleForm();

        public SampleFormTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private static T Member<T>(object owner, string name)
        {
            // The field is looked up on the owner's runtime type, then cast to T.
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        private MenuControl Menu
        {
            // Read on each access, so it always returns the current form's menu control.
            get { return Member<MenuControl>(this.form, "_menuControl"); }
        }

        [Fact]
        public void Load_BuildsTheMenusTheTreeAndTheStyleList()
        {
            UltraToolbarsManager manager = this.Menu.ultraToolbarsManager1;
            Assert.Equal("File", manager.Tools["file_menu"].SharedProps.Caption);
            UltraTree tree = Member<UltraTree>(this.Menu, "ultraTree1");
            Assert.Equal("World Flags", tree.Nodes[0].Text);
            Assert.Equal(new[] { "USA", "Great Britain", "France", "Norway", "Japan" }, tree.Nodes[0].Nodes.Cast<UltraTreeNode>().Select(n => n.Text).ToArray());
            ComboBoxTool styles = (ComboBoxTool)manager.Tools["cmbOfficeStyle"];
            // Nine entries in the style list.
            Assert.Equal(9, styles.ValueList.ValueListItems.Count);
            Assert.Equal(ToolbarStyle.Office2013, manager.Style);
        }

        [Theory]
        [InlineData(1, DefaultableBoolean.False)]
        [InlineData(2, DefaultableBoolean.Default)]
        public void TouchOnToolbarsOption_SetsTheToolbarsTouch(int index, DefaultableBoolean expected)
        {
            // Each case sets an index and checks the matching TouchEnabled value.
            Member<UltraOptionSet>(this.form, "optTouchOnToolbars").CheckedIndex = index;
            Assert.Equal(expected, this.Menu.ultraToolbarsManager1.TouchEnabled);
            // Going back to index 0 shows that it means True and leaves touch on for the remaining
            // asserts.
            Member<UltraOptionSet>(this.form, "optTouchOnToolbars").CheckedIndex = 0;
            Assert.Equal(DefaultableBoolean.True, this.Menu.TouchOnToolbar);
        }

        [Fact]
        public void TouchOptions_MakeTheToolbarsLower_AndHigherAgain()
        {
            // Single throws unless exactly one dock area is docked at the top.
            UltraToolbarsDockArea top = this.Menu.Controls.OfType<UltraToolbarsDockArea>().Single(a => a.DockedPosition == DockedPosition.Top);
            // Height at load, with touch on the toolbars.
            int touchHeight = top.Height;
            Member<UltraOptionSet>(this.form, "optTouchOnToolbars").CheckedIndex = 1;
            // Lets layout update before the height is read again.
            Application.DoEvents();
            Assert.True(top.Height < touchHeight);
            // Default: the toolbars follow the touch provider (on).
            Member<UltraOptionSet>(this.form, "optTouchOnToolbars").CheckedIndex = 2;
            Application.DoEvents();
            Assert.Equal(touchHeight, top.Height);
            // With the toolbars on Default, turning the provider off lowers them too.
            Member<UltraOptionSet>(this.form, "optTouchOnForm").CheckedIndex = 1;
            Application.DoEvents();
            Assert.True(top.Height < touchHeight);
        }

        [Fact]
        public void TouchOnFormOption_SwitchesTheTouchProvider()
        {
            Member<UltraOptionSet>(this.form, "optTouchOnForm").CheckedIndex = 1;
            Assert.False(Member<UltraTouchProvider>(this.Menu, "ultraTouchProvider1").Enabled);
            Member<UltraOptionSet>(this.form, "optTouchOnForm").CheckedIndex = 0;
            Assert.True(this.Menu.TouchOnForm);
        }

        [Fact]
        public void StyleList_SetsTheToolbarsStyle()
        {
            ComboBoxTool styles = (ComboBoxTool)this.Menu.ultraToolbarsManager1.Tools["cmbOfficeStyle"];
            // Index 2 of the style list maps to Office2007.
            styles.SelectedIndex = 2;
            Assert.Equal(ToolbarStyle.Office2007, this.Menu.ultraToolbarsManager1.Style);
        }

        [Fact]
        public void ColorSchemeCombo_SetsTheOffice2013Scheme()
        {
            Member<UltraComboEditor>(this.Menu, "ultraComboEditor1").SelectedIndex = 1;
            // ColorScheme is a static property, so the scheme chosen here stays in effect after
            // this form closes.
            Assert.Equal((Office2013ColorScheme)1, Office2013ColorTable.ColorScheme);
        }
    }
}
