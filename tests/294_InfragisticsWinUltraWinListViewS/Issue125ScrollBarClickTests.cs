using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView.Samples;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    // Issue 125 (item 3): a click on the folder tree's vertical scroll bar expands no folder; a click on the folder's line does.
    public class Issue125ScrollBarClickTests : IDisposable
    {
        private readonly string folder = Path.Combine(Path.GetTempPath(), "hj294_" + Guid.NewGuid().ToString("N"));
        private readonly frmMain form = new frmMain();

        public void Dispose()
        {
            this.form.Close();
            Directory.Delete(this.folder, true);
        }

        private T Field<T>(string name)
        {
            return (T)typeof(frmMain).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private static void Raise(Control control, string method, MouseEventArgs e)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(MouseEventArgs) }, null).Invoke(control, new object[] { e });
        }

        [Fact]
        public void AClickOnTheScrollBar_ExpandsNoFolder_AClickOnTheLineDoes()
        {
            for (int i = 0; i < 60; i++)
                Directory.CreateDirectory(Path.Combine(this.folder, "d" + i.ToString("00"), "sub"));
            // Load asks whether to go on: Yes.
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.form && f.Modal).ToArray())
                    open.DialogResult = DialogResult.Yes;
            };
            timer.Start();
            this.form.Show();
            timer.Stop();
            UltraTree tree = this.Field<UltraTree>("tvwFolders");
            UltraTreeNode computer = tree.Nodes["Desktop"].Nodes["MyComputer"];
            computer.Selected = true;
            UltraTreeNode node = computer.Nodes.Add(this.folder, Path.GetFileName(this.folder));
            node.Tag = new DirectoryInfo(this.folder);
            this.Field<UltraNavigationBar>("unbFolders").FromFullPath(computer.FullPath).Locations.Add(this.folder, Path.GetFileName(this.folder)).Tag = node;
            // Selecting the folder adds its 60 folders, collapsed; expanded, it makes the tree taller than its view, with a scroll bar.
            node.Selected = true;
            computer.Expanded = node.Expanded = true;
            tree.Refresh();
            UltraTreeNode beside = node.Nodes[2];
            int y = beside.Bounds.Top + beside.Bounds.Height / 2;
            MouseEventArgs onBar = new MouseEventArgs(MouseButtons.Left, 1, tree.ClientSize.Width - 4, y, 0);
            Raise(tree, "OnMouseUp", onBar);
            Assert.DoesNotContain(node.Nodes.Cast<UltraTreeNode>(), n => n.Expanded);
            Raise(tree, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, beside.Bounds.Left + 40, y, 0));
            Assert.True(beside.Expanded);
        }
    }
}
