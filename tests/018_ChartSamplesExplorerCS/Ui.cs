/*
 * Helpers shared by the explorer tests. Show opens a form and pumps its messages before returning
 * it. Lookups go by name, by MDI child type, by explorer bar group or by tile tag, often through
 * AllControls' depth-first walk of nested containers. Close disposes what a test opened. Raise and
 * the tests' own reflection calls reach the protected event methods that real input would trigger.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using ChartSamplesExplorerCS;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTree;

namespace ChartSamplesExplorerCS.Tests
{
    /// <summary>Drives the explorer's forms the way a user does: finds their controls and raises the control events the forms handle.</summary>
    internal static class Ui
    {
        public static T Find<T>(Control parent, string name) where T : Control
        {
            // Single fails when no control, or more than one, has the name anywhere below the
            // parent.
            return (T)parent.Controls.Find(name, true).Single();
        }

        /// <summary>Raises a control event through its protected On... method (OnClick, OnMouseEnter ...).</summary>
        public static void Raise(Control control, string method)
        {
            // GetType gives the runtime type, so overrides on derived controls are found too. The
            // EventArgs parameter list picks the overload that takes exactly one EventArgs, and
            // Public is included alongside NonPublic to cover both kinds.
            MethodInfo onEvent = control.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public, null, new[] { typeof(EventArgs) }, null);
            onEvent.Invoke(control, new object[] { EventArgs.Empty });
        }

        public static T Show<T>(T form) where T : Form
        {
            form.Show();
            // Pumping messages lets Load handlers and layout run, so the returned form is ready to
            // inspect.
            Application.DoEvents();
            return form;
        }

        public static T Child<T>(Form main) where T : Form
        {
            // SingleOrDefault returns null when there is no such child and throws when there are
            // two, so callers can also assert that a gallery opened only once.
            return main.MdiChildren.OfType<T>().SingleOrDefault();
        }

        public static UltraTree Tree(Form main)
        {
            UltraExplorerBar bar = AllControls(main).OfType<UltraExplorerBar>().Single();
            // The catalogue tree lives in the container of the explorer bar group keyed
            // "UltraChart".
            return bar.Groups["UltraChart"].Container.Controls.OfType<UltraTree>().Single();
        }

        public static UltraPictureBox Tile(Form gallery, string tag)
        {
            // A tile is matched by its string Tag. A non-string Tag would fail the cast, and
            // Single needs exactly one match.
            return AllControls(gallery).OfType<UltraPictureBox>().Single(p => (string)p.Tag == tag);
        }

        public static IEnumerable<Control> AllControls(Control parent)
        {
            // The walk is lazy and pre-order, yielding each control before its children. It is
            // recomputed on every enumeration, so it sees controls added since.
            foreach (Control c in parent.Controls)
            {
                yield return c;
                foreach (Control d in AllControls(c))
                    yield return d;
            }
        }

        public static void Close(Form form)
        {
            // This skips forms that were never created or are already disposed, for example after
            // File, Exit, so cleanup never throws.
            if (form != null && !form.IsDisposed)
            {
                form.Close();
                // Dispose after Close releases the form even in cases where Close alone leaves it
                // undisposed.
                form.Dispose();
            }
        }
    }
}
