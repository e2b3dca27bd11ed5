using System;
using System.IO;
using System.Windows.Forms;
using System.Xml;
using ChartSamplesExplorerCS.Properties;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTree;

namespace ChartSamplesExplorerCS
{
    /// <summary>
    /// Where the samples' data files are, and the samples catalogue that fills the navigation tree.
    /// </summary>
    internal class Config
    {
        // The catalogue file, in the data folder.
        private const string NavigationFileName = "Samples.xml";

        private static XmlDocument navigationXml;

        /// <summary>
        /// The data folder: the DataPath resource taken relative to the folder of this program's
        /// assembly.
        /// </summary>
        public static string DataPath
        {
            get
            {
                string folder = Path.GetDirectoryName(typeof(Config).Assembly.Location);
                return Path.Combine(folder, Resources.DataPath);
            }
        }

        /// <summary>
        /// The folder of the images the samples show (the gallery thumbnails).
        /// </summary>
        public static string ImagePath
        {
            get { return Path.Combine(DataPath, "Images"); }
        }

        /// <summary>
        /// The samples catalogue, loaded on first use and kept for the life of the program.
        /// </summary>
        public static XmlDocument NavigationXml
        {
            get
            {
                if (navigationXml == null)
                {
                    XmlDocument doc = new XmlDocument();
                    doc.XmlResolver = null;
                    doc.Load(Path.Combine(DataPath, NavigationFileName));
                    navigationXml = doc;
                }
                return navigationXml;
            }
        }

        /// <summary>
        /// Selects the tree node of the catalogue entry with the given id in the explorer bar docked
        /// on the parent form; selecting it opens its sample. Throws when the id is not in the
        /// catalogue; does nothing when no docked explorer bar holds the entry's product group.
        /// </summary>
        public static void ActivateSampleNode(string nodeid, Control parent)
        {
            XmlDocument doc = NavigationXml;

            // The id is matched on any element, so samples, features and categories can be activated.
            XmlNode node = doc.SelectSingleNode("//*[@id='" + nodeid + "']");
            if (node == null)
                throw new Exception(String.Format("The attribute 'id' with a value of '{0}' was not found in the XML document.", nodeid));

            // The explorer bar group of the entry is keyed by the id of its productgroup element.
            while (node.Name != "productgroup")
                node = node.ParentNode;

            // The explorer bar sits on a dockable window inside a docking area of the parent.
            UltraExplorerBar explorerBar = null;
            foreach (Control area in parent.Controls)
            {
                if (area is WindowDockingArea || area is UnpinnedTabArea)
                {
                    foreach (Control window in area.Controls)
                    {
                        if (window is DockableWindow)
                        {
                            foreach (Control c in window.Controls)
                            {
                                if (c is UltraExplorerBar)
                                {
                                    explorerBar = (UltraExplorerBar)c;
                                    break;
                                }
                            }
                        }
                        if (explorerBar != null)
                            break;
                    }
                }
                if (explorerBar != null)
                    break;
            }

            string groupKey = ((XmlElement)node).GetAttribute("id");
            if (explorerBar == null || !explorerBar.Groups.Exists(groupKey))
                return;

            UltraExplorerBarGroup group = explorerBar.Groups[groupKey];
            explorerBar.SelectedGroup = group;
            foreach (Control c in group.Container.Controls)
            {
                UltraTree tree = c as UltraTree;
                if (tree == null)
                    continue;
                UltraTreeNode sample = tree.GetNodeByKey(nodeid);
                if (sample != null)
                {
                    // The parent is expanded so the selected node shows; every catalogue entry
                    // that can be activated sits below a product node.
                    sample.Parent.Expanded = true;
                    sample.Expanded = true;
                    sample.Selected = true;
                    tree.ActiveNode = sample;
                }
            }
        }
    }
}
