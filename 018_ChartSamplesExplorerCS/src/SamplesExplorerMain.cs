/*
 * Builds the explorer's main window. The window is an MDI container with a main menu, and it has
 * an explorer bar docked on the right. When the form loads, the catalogue from
 * Config.NavigationXml becomes explorer bar groups, one per visible product group, and each group
 * holds a tree of samples. Selecting a tree node creates the form named by the node's tag, or
 * brings forward an open form of that type. Config.ActivateSampleNode finds the explorer bar by
 * walking docking area, dockable window and explorer bar in that order, so that nesting, set up in
 * InitializeComponent, must be kept.
 */
using System;
using System.Configuration;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Xml;
using Infragistics.Win;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;

namespace ChartSamplesExplorerCS
{
    /// <summary>
    /// The explorer's main window: the samples catalogue as trees in an explorer bar docked on the
    /// right, and the chosen samples as MDI child windows.
    /// </summary>
    public class SamplesExplorerMain : Form
    {
        private System.ComponentModel.IContainer components;
        private UltraExplorerBar ultraExplorerBar1;
        private UltraDockManager ultraDockManager1;
        /// <summary>
        /// The docking area holds the dockable window, which holds the explorer bar;
        /// Config.ActivateSampleNode relies on exactly this chain under the form's Controls.
        /// </summary>
        private WindowDockingArea windowDockingArea1;
        private DockableWindow dockableWindow1;
        private UltraTabbedMdiManager ultraTabbedMdiManager1;
        private UltraToolbarsManager ultraToolbarsManager1;
        private UltraToolbarsDockArea toolbarsDockAreaTop;

        public SamplesExplorerMain()
        {
            this.InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            // The components container owns the dock, tabbed MDI and toolbars managers, because
            // each was constructed with it, so they are disposed here.
            if (disposing && this.components != null)
                this.components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// The explorer bar is given to the dock manager as a pane's control and is also added to
        /// dockableWindow1, so it fills a 280-pixel area docked right. Each menu tool is created
        /// twice under one key: once for the manager's shared Tools and once for the toolbar or
        /// popup that shows it.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DockAreaPane dockAreaPane1 = new DockAreaPane(DockedLocation.DockedRight, new Guid("5b0ad3a6-9f1e-4c37-8e55-37b3c2b1a501"));
            DockableControlPane dockableControlPane1 = new DockableControlPane(new Guid("c4e1f1e2-3c55-4f0e-a7d6-1f5c7b5a9b02"), Guid.Empty, -1, new Guid("5b0ad3a6-9f1e-4c37-8e55-37b3c2b1a501"), -1);
            UltraToolbar ultraToolbar1 = new UltraToolbar("MainMenu");
            PopupMenuTool popupMenuTool1 = new PopupMenuTool("File");
            PopupMenuTool popupMenuTool2 = new PopupMenuTool("Window");
            PopupMenuTool popupMenuTool3 = new PopupMenuTool("File");
            ButtonTool buttonTool1 = new ButtonTool("Exit");
            ButtonTool buttonTool2 = new ButtonTool("Exit");
            PopupMenuTool popupMenuTool4 = new PopupMenuTool("Window");
            MdiWindowListTool mdiWindowListTool1 = new MdiWindowListTool("WindowList");
            MdiWindowListTool mdiWindowListTool2 = new MdiWindowListTool("WindowList");
            this.ultraExplorerBar1 = new UltraExplorerBar();
            this.ultraDockManager1 = new UltraDockManager(this.components);
            this.windowDockingArea1 = new WindowDockingArea();
            this.dockableWindow1 = new DockableWindow();
            this.ultraTabbedMdiManager1 = new UltraTabbedMdiManager(this.components);
            this.ultraToolbarsManager1 = new UltraToolbarsManager(this.components);
            this.toolbarsDockAreaTop = new UltraToolbarsDockArea();
            ((System.ComponentModel.ISupportInitialize)this.ultraDockManager1).BeginInit();
            this.SuspendLayout();
            //
            // ultraExplorerBar1
            //
            this.ultraExplorerBar1.Dock = DockStyle.Fill;
            this.ultraExplorerBar1.Name = "ultraExplorerBar1";
            this.ultraExplorerBar1.Style = UltraExplorerBarStyle.OutlookNavigationPane;
            this.ultraExplorerBar1.ViewStyle = UltraExplorerBarViewStyle.Office2003;
            //
            // ultraDockManager1
            //
            dockAreaPane1.ChildPaneStyle = ChildPaneStyle.TabGroup;
            dockableControlPane1.Control = this.ultraExplorerBar1;
            dockableControlPane1.Settings.AllowClose = DefaultableBoolean.False;
            dockableControlPane1.Text = "Samples";
            dockAreaPane1.Panes.AddRange(new DockablePaneBase[] { dockableControlPane1 });
            dockAreaPane1.Size = new Size(280, 600);
            this.ultraDockManager1.DockAreas.AddRange(new DockAreaPane[] { dockAreaPane1 });
            this.ultraDockManager1.HostControl = this;
            this.ultraDockManager1.WindowStyle = WindowStyle.Office2003;
            //
            // windowDockingArea1
            //
            this.windowDockingArea1.Controls.Add(this.dockableWindow1);
            this.windowDockingArea1.Dock = DockStyle.Right;
            this.windowDockingArea1.Name = "windowDockingArea1";
            this.windowDockingArea1.Owner = this.ultraDockManager1;
            this.windowDockingArea1.Width = 280;
            //
            // dockableWindow1
            //
            this.dockableWindow1.Controls.Add(this.ultraExplorerBar1);
            this.dockableWindow1.Dock = DockStyle.Fill;
            this.dockableWindow1.Name = "dockableWindow1";
            this.dockableWindow1.Owner = this.ultraDockManager1;
            //
            // ultraTabbedMdiManager1
            //
            this.ultraTabbedMdiManager1.MdiParent = this;
            this.ultraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003;
            //
            // ultraToolbarsManager1
            //
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(Form);
            this.ultraToolbarsManager1.Style = ToolbarStyle.Office2003;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.IsMainMenuBar = true;
            ultraToolbar1.NonInheritedTools.AddRange(new ToolBase[] { popupMenuTool1, popupMenuTool2 });
            ultraToolbar1.Text = "Main Menu";
            this.ultraToolbarsManager1.Toolbars.AddRange(new UltraToolbar[] { ultraToolbar1 });
            popupMenuTool3.SharedProps.Caption = "&File";
            popupMenuTool3.Tools.AddRange(new ToolBase[] { buttonTool1 });
            buttonTool2.SharedProps.Caption = "E&xit";
            popupMenuTool4.SharedProps.Caption = "&Window";
            popupMenuTool4.Tools.AddRange(new ToolBase[] { mdiWindowListTool1 });
            mdiWindowListTool2.SharedProps.Caption = "Windows";
            this.ultraToolbarsManager1.Tools.AddRange(new ToolBase[] { popupMenuTool3, buttonTool2, popupMenuTool4, mdiWindowListTool2 });
            this.ultraToolbarsManager1.ToolClick += new ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            //
            // toolbarsDockAreaTop
            //
            this.toolbarsDockAreaTop.DockedPosition = DockedPosition.Top;
            this.toolbarsDockAreaTop.Name = "toolbarsDockAreaTop";
            this.toolbarsDockAreaTop.ToolbarsManager = this.ultraToolbarsManager1;
            //
            // SamplesExplorerMain
            //
            this.ClientSize = new Size(1240, 860);
            this.Controls.Add(this.windowDockingArea1);
            this.Controls.Add(this.toolbarsDockAreaTop);
            this.IsMdiContainer = true;
            this.Name = "SamplesExplorerMain";
            this.Text = "Chart Samples Explorer";
            this.WindowState = FormWindowState.Maximized;
            this.Load += new EventHandler(this.SamplesExplorerMain_Load);
            ((System.ComponentModel.ISupportInitialize)this.ultraDockManager1).EndInit();
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Opens the sample of the selected node (its tag is the form's full type name) as an MDI
        /// child, or brings an open one forward. Nodes without a type do nothing.
        /// </summary>
        protected void samplestree_AfterSelect(object sender, SelectEventArgs e)
        {
            // Tags are set by NewNode from the element's type attribute, which is an empty string
            // when the attribute is missing. Product and category nodes without a type therefore
            // do nothing here.
            if (e.NewSelections[0].Tag.ToString().Length > 0)
            {
                try
                {
                    foreach (Form aForm in this.MdiChildren)
                    {
                        // The tag must be the namespace-qualified type name for this match to
                        // work; otherwise each selection opens another instance.
                        if (aForm.GetType().ToString() == e.NewSelections[0].Tag.ToString())
                        {
                            aForm.Show();
                            aForm.Focus();
                            return;
                        }
                    }
                    // Passing true as the second argument lets a non-public parameterless
                    // constructor be used. An unknown type name throws because throwOnError is
                    // true, and so does a type that is not a Form; both errors end in the message
                    // box below.
                    Form control = (Form)Activator.CreateInstance(Type.GetType(e.NewSelections[0].Tag.ToString(), true), true);
                    control.MdiParent = this;
                    control.Show();
                }
                catch (Exception ex)
                {
                    MessageBox.Show(this, ex.Message);
                }
            }
        }

        private void SamplesExplorerMain_Load(object sender, EventArgs e)
        {
            this.LoadSamplesNavigationTree();

            // Boolean.Parse throws here if the setting is missing or is not true or false. The
            // trees must already be loaded, because activation looks up the explorer bar group by
            // the product group id.
            if (Boolean.Parse(ConfigurationManager.AppSettings["ShowDefaultForm"]))
                Config.ActivateSampleNode(ConfigurationManager.AppSettings["DefaultForm"], this);
        }

        /// <summary>
        /// The "Exit" key is the key of the ButtonTool created in InitializeComponent.
        /// </summary>
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "Exit":
                    Application.Exit();
                    break;
                case "Refresh Navigation":
                    this.LoadSamplesNavigationTree();
                    break;
            }
        }

        /// <summary>
        /// Fills the explorer bar from the catalogue: a group with a tree for each visible product
        /// group, and in it the visible products, categories, features and samples.
        /// </summary>
        private void LoadSamplesNavigationTree()
        {
            // The group containers are collected before the groups are cleared and are then
            // disposed. This removes the old panes and their trees from the explorer bar's
            // Controls, where they were added below.
            System.Collections.Generic.List<UltraExplorerBarContainerControl> oldPanes = new System.Collections.Generic.List<UltraExplorerBarContainerControl>();
            foreach (UltraExplorerBarGroup oldGroup in this.ultraExplorerBar1.Groups)
                if (oldGroup.Container != null)
                    oldPanes.Add(oldGroup.Container);
            this.ultraExplorerBar1.Groups.Clear();
            foreach (UltraExplorerBarContainerControl oldPane in oldPanes)
                oldPane.Dispose();

            XmlDocument navigationXmlDocument = null;
            try
            {
                // Config caches the catalogue after its first load, so a rebuild reuses the same
                // document and does not read the file again.
                navigationXmlDocument = Config.NavigationXml;
            }
            catch
            {
                MessageBox.Show(this, String.Format("The samples browser data file could not be found here: {0}", Path.GetFullPath(Config.DataPath)));
                return;
            }

            XmlNamespaceManager namespaceMgr = new XmlNamespaceManager(navigationXmlDocument.NameTable);
            // Catalogue elements are in this namespace, so every XPath step needs the d prefix; an
            // unprefixed name would match nothing.
            namespaceMgr.AddNamespace("d", "http://tempuri.org/Samples.xsd");

            foreach (XmlElement productGroup in navigationXmlDocument.SelectNodes("//d:samples/d:productgroup", namespaceMgr))
            {
                // A visible attribute that is missing reads as an empty string, and
                // Convert.ToBoolean throws on it. So each product group, product, category,
                // feature and sample must carry "true" or "false".
                if (!Convert.ToBoolean(productGroup.GetAttribute("visible")))
                    continue;

                UltraExplorerBarContainerControl exploreBarPane = new UltraExplorerBarContainerControl();
                this.ultraExplorerBar1.Controls.Add(exploreBarPane);

                UltraTree samplestree = new UltraTree();
                samplestree.Dock = DockStyle.Fill;
                samplestree.AfterSelect += new AfterNodeSelectEventHandler(this.samplestree_AfterSelect);
                samplestree.NodeConnectorStyle = NodeConnectorStyle.None;
                samplestree.Override.ActiveNodeAppearance.BackColor = Color.DarkBlue;
                samplestree.Override.ActiveNodeAppearance.ForeColor = Color.Yellow;
                exploreBarPane.Controls.Add(samplestree);

                UltraExplorerBarGroup explorerBarGroup = new UltraExplorerBarGroup();
                explorerBarGroup.Text = productGroup.GetAttribute("name");
                // Config.ActivateSampleNode looks the group up by this key, the product group's
                // id.
                explorerBarGroup.Key = productGroup.GetAttribute("id");
                explorerBarGroup.Settings.Style = GroupStyle.ControlContainer;
                explorerBarGroup.Container = exploreBarPane;
                this.ultraExplorerBar1.Groups.Add(explorerBarGroup);

                foreach (XmlElement product in productGroup.SelectNodes("d:product", namespaceMgr))
                {
                    if (!Convert.ToBoolean(product.GetAttribute("visible")))
                        continue;
                    UltraTreeNode productNode = NewNode(product);
                    // Product nodes start expanded, so their categories show at once; lower levels
                    // stay collapsed.
                    productNode.Expanded = true;
                    samplestree.Nodes.Add(productNode);

                    foreach (XmlElement category in product.SelectNodes("d:category", namespaceMgr))
                    {
                        if (!Convert.ToBoolean(category.GetAttribute("visible")))
                            continue;
                        UltraTreeNode categoryNode = NewNode(category);
                        productNode.Nodes.Add(categoryNode);

                        foreach (XmlElement feature in category.SelectNodes("d:feature", namespaceMgr))
                        {
                            if (!Convert.ToBoolean(feature.GetAttribute("visible")))
                                continue;
                            UltraTreeNode featureNode = NewNode(feature);
                            categoryNode.Nodes.Add(featureNode);
                            AddSamples(featureNode, feature, namespaceMgr);
                        }
                        // Samples placed directly under the category list below its features.
                        AddSamples(categoryNode, category, namespaceMgr);
                    }
                }
                // No node is highlighted after loading, so the first click is a real selection change.
                samplestree.ActiveNode = null;
                samplestree.SelectedNodes.Clear();
            }
        }

        private static void AddSamples(UltraTreeNode parentNode, XmlElement parent, XmlNamespaceManager namespaceMgr)
        {
            foreach (XmlElement sample in parent.SelectNodes("d:sample", namespaceMgr))
            {
                // Invisible samples are skipped; the samples that remain keep their document
                // order.
                if (Convert.ToBoolean(sample.GetAttribute("visible")))
                    parentNode.Nodes.Add(NewNode(sample));
            }
        }

        // A node keyed by the element's id, labelled with its name, tagged with its type.
        private static UltraTreeNode NewNode(XmlElement element)
        {
            // The key is the element's id, which is what Config.ActivateSampleNode passes to
            // GetNodeByKey.
            UltraTreeNode node = new UltraTreeNode(element.GetAttribute("id"), element.GetAttribute("name"));
            node.Tag = element.GetAttribute("type");
            return node;
        }
    }
}
