// Stand-in for the vendor control library (not its code): a tree of the file system's folders (the stand-in lists the folders of the file system's roots; a folder's subfolders are read as it expands).
using System.IO;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraExplorerTree : UltraTree
	{
		public UltraExplorerTree()
		{
			this.PathSeparator = Path.DirectorySeparatorChar.ToString();
			this.Override.ShowExpansionIndicator = ShowExpansionIndicator.CheckOnExpand;
			this.BeforeExpand += (sender, e) => AddFolders(e.TreeNode.Nodes, e.TreeNode.FullPath);
			foreach (string root in Directory.GetLogicalDrives())
				AddFolders(this.Nodes, root);
		}

		/// <summary>Adds a node for each folder of the path (once; none where it can't be read).</summary>
		private static void AddFolders(TreeNodesCollection nodes, string path)
		{
			if (nodes.Count > 0)
				return;
			string[] folders;
			try
			{
				folders = Directory.GetDirectories(path);
			}
			catch (IOException)
			{
				return;
			}
			catch (System.UnauthorizedAccessException)
			{
				return;
			}
			System.Array.Sort(folders, System.StringComparer.OrdinalIgnoreCase);
			foreach (string folder in folders)
				nodes.Add(folder, nodes.ParentNode == null ? folder : Path.GetFileName(folder));
		}

		/// <summary>Selects and activates the node of the folder, expanding the folders above it (nothing is selected when the tree does not list it).</summary>
		public void SelectFolder(string path)
		{
			this.SelectedNodes.Clear();
			this.ActiveNode = null;
			TreeNodesCollection nodes = this.Nodes;
			for (int i = 0; i < nodes.Count; i++)
			{
				UltraTreeNode node = nodes[i];
				if (node.FullPath == path)
				{
					node.Selected = true;
					this.ActiveNode = node;
					node.BringIntoView();
					return;
				}
				if (path.StartsWith(node.FullPath + Path.DirectorySeparatorChar))
				{
					node.Expanded = true;
					nodes = node.Nodes;
					i = -1;
				}
			}
		}
	}
}
