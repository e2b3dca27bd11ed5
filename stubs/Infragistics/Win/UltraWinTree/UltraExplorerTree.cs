// Stand-in for the vendor control library (not its code): a tree of the file system's folders (the stand-in lists the folders of the file system's roots, one level).
using System.IO;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraExplorerTree : UltraTree
	{
		public UltraExplorerTree()
		{
			this.PathSeparator = Path.DirectorySeparatorChar.ToString();
			foreach (string root in Directory.GetLogicalDrives())
			{
				string[] folders;
				try
				{
					folders = Directory.GetDirectories(root);
				}
				catch (IOException)
				{
					continue;
				}
				catch (System.UnauthorizedAccessException)
				{
					continue;
				}
				System.Array.Sort(folders, System.StringComparer.OrdinalIgnoreCase);
				foreach (string folder in folders)
					this.Nodes.Add(folder, folder);
			}
		}

		/// <summary>Selects the node of the folder (none when the tree does not list it).</summary>
		public void SelectFolder(string path)
		{
			foreach (UltraTreeNode node in this.Nodes)
				node.Selected = node.FullPath == path;
		}
	}
}
