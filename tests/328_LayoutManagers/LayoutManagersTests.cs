/*
 * Drives the layout-manager sample forms through their own controls. The launcher test clicks
 * every button in the launcher's first child control and checks the owned dialogs by type name and
 * order. The grid-bag test compares the laid-out bounds of two label and editor pairs after the
 * message loop has run. The flow theory flips the wrap check box and picks an alignment, then
 * checks that each change reaches the flow manager. Private designer fields are read by reflection
 * through one helper, so a renamed field fails the test with an exception rather than an
 * assertion.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Layout;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Layout_Managers.Tests
{
    public class LayoutManagersTests
    {
        /// <summary>
        /// Reads a private instance field of the form's runtime type and casts it to T; a wrong
        /// name gives a null FieldInfo and so a NullReferenceException, and a wrong T gives an
        /// InvalidCastException.
        /// </summary>
        private static T Field<T>(Form form, string name)
        {
            return (T)form.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        [Fact]
        public void TheStart_OpensEachDialogFromItsButton()
        {
            Form launcher = Program.CreateLauncher();
            try
            {
                launcher.Show();
                // The expected array below assumes each click leaves one owned dialog open, in the
                // order the buttons sit in the launcher's first control.
                foreach (Button button in launcher.Controls[0].Controls)
                    button.PerformClick();
                Assert.Equal(new[] { "FlowLayoutHorizontalDialog", "FlowLayoutVerticalDialog", "GridBagLayoutAnchorDialog", "GridBagLayoutExampleDialog", "GridBagLayoutInsetsDialog" },
                    launcher.OwnedForms.Select(f => f.GetType().Name).ToArray());
            }
            finally
            {
                // Closing in finally also runs when an assertion fails, so the launcher and the
                // dialogs it owns don't stay open after the test.
                launcher.Close();
            }
        }

        [Fact]
        public void GridBagExample_PutsTheLastNameRowBelowTheFirstNameRow()
        {
            Form dialog = new GridBagLayoutExampleDialog();
            try
            {
                dialog.Show();
                // DoEvents lets the grid-bag manager lay the controls out before their bounds are
                // read.
                Application.DoEvents();
                // The labels and boxes set only their column: each takes the first free row of it.
                Control label1 = Field<Control>(dialog, "ultraLabel1"), label2 = Field<Control>(dialog, "ultraLabel2");
                Control box1 = Field<Control>(dialog, "ultraTextEditor1"), box2 = Field<Control>(dialog, "ultraTextEditor2");
                Assert.True(label2.Top >= label1.Bottom);
                Assert.True(box2.Top >= box1.Bottom);
                // A three-pixel tolerance either way lets the label and the box count as one row
                // even when their tops differ a little; tops of 40 and 42 pass, 40 and 44 fail.
                Assert.InRange(box2.Top - label2.Top, -3, 3);
                Assert.True(box2.Left >= label2.Right);
            }
            finally
            {
                dialog.Close();
            }
        }

        [Theory]
        [InlineData(typeof(FlowLayoutHorizontalDialog), "ultraFlowLayoutManagerHorizontal", "HorizontalAlignment")]
        [InlineData(typeof(FlowLayoutVerticalDialog), "ultraFlowLayoutManagerVertical", "VerticalAlignment")]
        public void FlowDialogs_WrapAndAlignmentControlsSetTheManager(Type dialogType, string managerField, string alignment)
        {
            Form dialog = (Form)Activator.CreateInstance(dialogType);
            try
            {
                dialog.Show();
                Application.DoEvents();
                UltraFlowLayoutManager manager = Field<UltraFlowLayoutManager>(dialog, managerField);
                // Setting the check box to the opposite of the current WrapItems means the test
                // passes only if the dialog copies the new state, whatever the starting value.
                Field<UltraCheckEditor>(dialog, "chkWrapItems").Checked = !manager.WrapItems;
                Assert.Equal(Field<UltraCheckEditor>(dialog, "chkWrapItems").Checked, manager.WrapItems);
                Field<UltraComboEditor>(dialog, "cboAlignment").Value = DefaultableFlowLayoutAlignment.Far;
                // The alignment property is looked up by name because the horizontal dialog's
                // manager carries HorizontalAlignment and the vertical one VerticalAlignment.
                Assert.Equal(DefaultableFlowLayoutAlignment.Far, manager.GetType().GetProperty(alignment).GetValue(manager));
            }
            finally
            {
                dialog.Close();
            }
        }
    }
}
