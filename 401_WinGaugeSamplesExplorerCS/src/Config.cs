/*
 * Finds sample files and selects samples in the navigation tree. NavigationXml loads the
 * table-of-contents XML once from WorkingFolder and caches it for every later caller.
 * WorkingFolder comes from DataPath, which reads a samples directory from the registry, and falls
 * back to the executable's folder when no path is found. ActivateSampleNode looks up an id in that
 * XML and climbs to its enclosing productgroup element. It then finds the explorer bar among the
 * parent's docked windows and selects the matching node in the tree of the group keyed by that
 * productgroup's id.
 */
using System;
using System.Windows.Forms;
using System.Xml;
using WinGaugeSamplesExplorerCS.Properties;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.UltraWinDock;

namespace WinGaugeSamplesExplorerCS
{
    internal class Config
    {
        /// <summary>
        /// Holds the cached navigation document. It is null until NavigationXml is first read and
        /// is reused after that.
        /// </summary>
        private static XmlDocument _navigationxml;
        public static void ActivateSampleNode(string nodeid, Control parent)
        {
            // The first access loads the file, so a missing or malformed table of contents
            // surfaces here as an exception from XmlDocument.Load.
            XmlDocument doc = NavigationXml;

            XmlNamespaceManager manager = new XmlNamespaceManager(doc.NameTable);
            manager.AddNamespace("d", "http://tempuri.org/Samples.xsd");

            // Now, locate the sample node
            XmlNode node = doc.SelectSingleNode("//*[@id='" + nodeid + "']");
            // The id may sit on any element at any depth, and an unknown id throws instead of
            // silently doing nothing.
            if (node == null)
                throw new Exception(String.Format("The attribute 'id' with a value of '{0}' was not found in the XML document.", nodeid));

            // Now, locate the product node
            while (node.Name != "productgroup")
                node = node.ParentNode;

            // Now, find the explorer bar
            UltraExplorerBar ctrl = null;
            // Searches three levels: a docking or unpinned tab area, then its DockableWindow
            // children, then their controls. The first UltraExplorerBar found is used.
            foreach (Control c in parent.Controls)
            {
                if (c is WindowDockingArea || c is UnpinnedTabArea)
                {
                    foreach (Control d in c.Controls)
                    {
                        if (d is DockableWindow)
                        {
                            foreach (Control uc in d.Controls)
                            {
                                if (uc is UltraExplorerBar)
                                {
                                    ctrl = (UltraExplorerBar)uc;
                                    break;
                                }

                                if (ctrl != null)
                                    break;
                            }
                        }
                    }

                    if (ctrl != null)
                        break;
                }
            }

            // Explorer bar group keys must equal productgroup id attributes. With no bar or no
            // such group, nothing is selected.
            if (ctrl != null && ctrl.Groups.Exists(((XmlElement)node).GetAttribute("id")))
            {
                foreach (Control c in ctrl.Groups[((XmlElement)node).GetAttribute("id")].Container.Controls)
                {
                    if (c is UltraTree)
                    {
                        UltraTree tree = (UltraTree)c;
                        // Tree node keys must equal the sample ids used in the XML.
                        UltraTreeNode node2 = tree.GetNodeByKey(nodeid);
                        if (node2 != null)
                        {
                            node2.Selected = true;
                            node2.Expanded = true;
                            // Expanding the parent makes the selected node visible in the tree.
                            node2.Parent.Expanded = true;
                            tree.ActiveNode = node2;
                        }
                    }
                }
            }
        }

        #region NavigationXml

        public static XmlDocument NavigationXml
        {
            get
            {
                if (_navigationxml != null)
                    return _navigationxml;

                _navigationxml = new XmlDocument();
                // The path is WorkingFolder joined with the TocFileName resource. This is the only
                // place the registry lookup runs for the document.
                _navigationxml.Load(System.IO.Path.Combine(WorkingFolder, Resources.TocFileName));

                return _navigationxml;
            }
        }

        #endregion //NavigationXml

        #region WorkingFolder

        public static string WorkingFolder
        {
            get
            {
                // With no installed samples folder (no DataPath), the exe's folder is the working
                // folder, as in the VB explorer.
                string path = DataPath;
                if (!String.IsNullOrEmpty(path))
                {
                    // For example, a base of C:\S\ gives DataPath C:\S\Legacy\Data\. Its parent is
                    // C:\S\Legacy, and the working folder becomes
                    // C:\S\Legacy\Gauge\WinGaugeSamplesExplorerCS.
                    System.IO.DirectoryInfo info = new System.IO.DirectoryInfo(path);
                    // Update the folder to point to the correct samples folder
                    path = info.Parent.FullName;
                    path = System.IO.Path.Combine(path, @"Gauge\WinGaugeSamplesExplorerCS");
                }

                // A null or empty path falls back to the executable's directory.
                return String.IsNullOrEmpty(path) ? System.IO.Path.GetDirectoryName(Application.ExecutablePath) : path;
            }
        }
        #endregion //WorkingFolder

        #region DataPath

        /// <summary>
        /// The keys are read under HKEY_CLASSES_ROOT, and their default value holds the samples
        /// base directory.
        /// </summary>
        private const string DataRegistryKeyClr4 = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory";
        private const string DataRegistryKeyClr2 = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR2x\Version20.2\SamplesDirectory";


        public static string DataPath
        {
            get
            {
                string path = null;

                // Any exception while reading the key is swallowed, which leaves path unchanged.
                try
                {
                    // First, try CLR4
                    using (Microsoft.Win32.RegistryKey key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(Config.DataRegistryKeyClr4))
                    if (key != null)
                    {
                        string basePath = key.GetValue(null) as string;
                        // A key that exists but has no string default value ends the lookup with
                        // null, without trying the other key.
                        if (basePath == null)
                            return null;

                        // The base is concatenated directly, so it must end with a separator to
                        // give a valid path.
                        path = basePath + @"Legacy\Data\";
                    }
                }
                catch { }

                // This lookup runs after the first one and overwrites its result when this key
                // exists, so this key wins when both are present.
                try
                {
                    // Then, try CLR2
                    using (Microsoft.Win32.RegistryKey key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(Config.DataRegistryKeyClr2))
                    if (key != null)
                    {
                        string basePath = key.GetValue(null) as string;
                        if (basePath == null)
                            return null;

                        path = basePath + @"Legacy\Data\";
                    }
                }
                catch { }

                return path;
            }
        }
        #endregion //DataPath
    }
}
