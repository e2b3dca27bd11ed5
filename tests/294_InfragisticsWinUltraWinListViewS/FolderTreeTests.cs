using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView.Samples;
using Infragistics.Win.UltraWinTree;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    // What the tests on a temporary folder of many folders share: the form, shown, with the folder selected in its tree.
    public abstract class FolderTreeTests : IDisposable
    {
        protected readonly string folder = Path.Combine(Path.GetTempPath(), "hj294_" + Guid.NewGuid().ToString("N"));
        protected readonly frmMain form = new frmMain();

        public void Dispose()
        {
            this.form.Close();
            Directory.Delete(this.folder, true);
        }

        protected T Field<T>(string name)
        {
            return (T)typeof(frmMain).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        /// <summary>Shows the form and selects a node for the folder under the computer node, as a click on it does: its folders come in under it, collapsed.</summary>
        protected UltraTreeNode ShowAndSelectFolder()
        {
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
            UltraTreeNode computer = this.Field<UltraTree>("tvwFolders").Nodes["Desktop"].Nodes["MyComputer"];
            computer.Selected = true;
            UltraTreeNode node = computer.Nodes.Add(this.folder, Path.GetFileName(this.folder));
            node.Tag = new DirectoryInfo(this.folder);
            this.Field<UltraNavigationBar>("unbFolders").FromFullPath(computer.FullPath).Locations.Add(this.folder, Path.GetFileName(this.folder)).Tag = node;
            node.Selected = true;
            return node;
        }
    }
}
