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
    public class Issue121BringIntoViewTests : IDisposable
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

        [Fact]
        public void AddressBar_ToAFolderOutOfView_ScrollsTheTreeToIt()
        {
            for (int i = 0; i < 60; i++)
                Directory.CreateDirectory(Path.Combine(this.folder, "d" + i.ToString("00")));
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
            UltraNavigationBar bar = this.Field<UltraNavigationBar>("unbFolders");
            UltraTreeNode computer = tree.Nodes["Desktop"].Nodes["MyComputer"];
            computer.Selected = true;
            UltraTreeNode node = computer.Nodes.Add(this.folder, Path.GetFileName(this.folder));
            node.Tag = new DirectoryInfo(this.folder);
            bar.FromFullPath(computer.FullPath).Locations.Add(this.folder, Path.GetFileName(this.folder)).Tag = node;
            // Selecting the folder adds its 60 folders to the tree, collapsed under it.
            node.Selected = true;
            UltraTreeNode last = node.Nodes[59];
            Assert.False(last.IsInView);
            bar.SelectedLocation = bar.FromFullPath(last.FullPath);
            Assert.Same(last, tree.SelectedNodes[0]);
            Assert.True(last.IsInView);
        }
    }
}
