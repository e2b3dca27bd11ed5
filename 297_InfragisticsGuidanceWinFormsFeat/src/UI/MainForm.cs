/*
 * Shows each category as a collapsed explorer-bar group holding a tree of bold subcategory nodes
 * with sample nodes beneath them, and raises OpenSample when the user asks to run or open a
 * sample. SetDataSource builds the groups and trees and records each sample's node in a map, which
 * NavigateToSample uses when the embedded search control reports a chosen sample. A selection in
 * any tree goes through UpdateSelectedItem, which sets SelectedSample; that setter refreshes the
 * three buttons. Opening a sample shows a wait cursor until a three-second timer resets it.
 * Scrolling a navigated node into view is retried from a thread pool thread, and each attempt is
 * marshalled onto the tree's thread.
 */
namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
   using System;
   using System.IO;
   using System.Windows.Forms;
   using Infragistics.Win;
   using Infragistics.Win.Misc;
   using Infragistics.Win.UltraWinTree;
   using Infragistics.Win.UltraWinExplorerBar;
   using System.Reflection;
   using System.Drawing;
   using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
   using System.Collections.Generic;
   using Resources = Infragistics.Guidance.WinForms.FeatureBrowser.Properties.Resources;
   using Infragistics.Win.FormattedLinkLabel;

   public partial class MainForm : Form, IFeatureBrowserView
   {
      /// <summary>
      /// One-shot timer: FireOpenSample starts it and its Tick handler stops it, so its only job is
      /// to restore the cursor after the interval.
      /// </summary>
      private readonly Timer _sampleOpeningTimer = new Timer();
      /// <summary>
      /// Looks up the tree node for a sample. A sample equal to one already mapped keeps its first
      /// node, so a sample listed under several subcategories always navigates to where it was
      /// first added.
      /// </summary>
      private readonly Dictionary<Sample, UltraTreeNode> _sampleToNodeMap = new Dictionary<Sample, UltraTreeNode>();
      /// <summary>
      /// Hosted inside searchControlHost; its RequestMatchingSamples event is exposed directly
      /// through the IFeatureBrowserView implementation below.
      /// </summary>
      private readonly SampleSearchControl _sampleSearchControl;
      /// <summary>
      /// Backing field, written only through SelectedSample so that the button states stay in step
      /// with it.
      /// </summary>
      private Sample _selectedSample;


      public MainForm()
      {
         // Must run first, because searchControlHost and the buttons used below are created here.
         this.InitializeComponent();

         // 3000 ms, which is how long the wait cursor stays after a sample is opened.
         _sampleOpeningTimer.Interval = 3000;
         _sampleOpeningTimer.Tick += this.OnSampleOpeningTimerTick;

         _sampleSearchControl = new SampleSearchControl();
         this.searchControlHost.Controls.Add(_sampleSearchControl);
         _sampleSearchControl.Dock = DockStyle.Fill;
         // Uses the map indexer, so a sample that SetDataSource never added makes NavigateToSample
         // throw KeyNotFoundException.
         _sampleSearchControl.SampleSelected += (sender, e) => this.NavigateToSample(e.Sample);
      }


      public void SetDataSource(CategoryCollection categories)
      {
         Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Infragistics.Guidance.WinForms.FeatureBrowser.Resources.NewSample.png");
         // If the embedded image resource is missing, nothing at all is built: no groups, no
         // trees, and an empty map.
         if (null != stream)
         {
            // One image instance is shared by every new sample node.
            Image newSampleImage = Image.FromStream(stream);


            foreach (Category category in categories)
            {
               //
               // Add a nav group
               //

               UltraExplorerBarGroup group = new UltraExplorerBarGroup(category.DisplayName);
               // The group is added to the explorer before its properties are set; Tag holds the
               // category.
               categoryExplorer.Groups.Add(group);
               group.Expanded = false;
               group.Tag = category;
               group.Text = category.DisplayName;
               group.ToolTipText = category.Description;


               //
               // Create a tree inside of the group
               //

               UltraTree tree = new UltraTree();
               // The tree must be the group container's first control, because
               // CategoryExplorerSelectedGroupChanged reads Controls[0] as the tree.
               group.Container.Controls.Add(tree);
               // The lambda captures this group's tree, so each tree updates the header from its
               // own selection.
               tree.AfterSelect += (sender, e) => this.UpdateSelectedItem(tree);
               // Collapse is always cancelled, so subcategory nodes stay expanded and their
               // samples stay visible.
               tree.BeforeCollapse += delegate(object me, CancelableNodeEventArgs inner) { inner.Cancel = true; };
               tree.KeyDown += this.TreeKeyDown;
               tree.DoubleClick += this.TreeDoubleClick;

               // The filter attaches tooltips to node areas and to the new-sample images.
               tree.CreationFilter = new NodeToolTipItemCreationFilter();


               tree.Dock = DockStyle.Fill;
               tree.HideSelection = false;
               tree.ScrollBounds = ScrollBounds.ScrollToLastItem;
               tree.ShowLines = false;
               tree.ShowRootLines = false;
               // Lets NavigateToSample get from a node's tree back to the group it must select.
               tree.Tag = group;


               //
               // Create Sub Category Nodes
               //
               foreach (SubCategory subCategory in category.SubCategories)
               {
                  UltraTreeNode node = new UltraTreeNode();
                  tree.Nodes.Add(node);
                  node.Expanded = true;
                  node.Override.NodeAppearance.FontData.Bold = DefaultableBoolean.True;
                  node.Tag = subCategory;
                  node.Text = subCategory.DisplayName;


                  //
                  // Create sample nodes
                  //

                  foreach (Sample sample in subCategory.Samples)
                  {
                     UltraTreeNode sampleNode = new UltraTreeNode();
                     node.Nodes.Add(sampleNode);
                     sampleNode.Tag = sample;
                     sampleNode.Text = sample.DisplayName;
                     // Reserving image space keeps sample names aligned whether or not they carry
                     // the new-sample image.
                     sampleNode.Override.ReserveImageSpace = DefaultableBoolean.True;


                     if (sample.IsNew)
                     {
                        sampleNode.LeftImages.Add(newSampleImage);
                     }

                     if (!_sampleToNodeMap.ContainsKey(sample))
                     {
                        _sampleToNodeMap.Add(sample, sampleNode);
                     }
                  }
               }
            }
         }
      }
      

      /// <summary>
      /// The three button handlers differ only in the OpenSampleAs value. VerifyEnabledStates
      /// enables each button only when the matching file exists, and the null check covers clicks
      /// with no sample selected.
      /// </summary>
      private void LaunchButtonClick(object sender, EventArgs e)
      {
         if (null != this.SelectedSample)
         {
            this.FireOpenSample(this.SelectedSample, OpenSampleAs.Executable);
         }
      }


      private void CsharpButtonClick(object sender, EventArgs e)
      {
         if (null != this.SelectedSample)
         {
            this.FireOpenSample(this.SelectedSample, OpenSampleAs.CSharpSolution);
         }
      }


      private void VbButtonClick(object sender, EventArgs e)
      {
         if (null != this.SelectedSample)
         {
            this.FireOpenSample(this.SelectedSample, OpenSampleAs.VBSolution);
         }
      }

      private void CategoryExplorerSelectedGroupChanged(object sender, GroupEventArgs e)
      {
         // Groups without a container or control have no tree, so selection and focus are left
         // alone.
         if (null == e.Group.Container || e.Group.Container.Controls.Count == 0)
         {
            return;
         }

         UltraTree tree = e.Group.Container.Controls[0] as UltraTree;
         if (null == tree)
         {
            return;
         }

         // Returning to a group re-shows its existing selection. Otherwise the first subcategory
         // node is selected, and that raises AfterSelect, which updates the header.
         if (0 != tree.SelectedNodes.Count)
         {
            this.UpdateSelectedItem(tree);
         }
         else
         {
            tree.Nodes[0].Selected = true;
         }

         // BeginInvoke defers the focus call until after the current message is handled, so the
         // tree gets focus once the group change has finished.
         tree.BeginInvoke((MethodInvoker)delegate
                                            {
                                               tree.Focus();
                                            }
               );
      }

      private void MainForm_Load(object sender, EventArgs e)
      {
         // Shows the getting-started text and disables all three buttons, since no sample is
         // selected at load.
         this.selectedItemDescription.Value = Resources.DescriptionBox_GettingStarted;
         this.VerifyEnabledStates();

         this.selectedItemDescription.Appearance.BackColor = Color.White;
         this.selectedItemName.Text = null;
      }

      private void OnSampleOpeningTimerTick(object sender, EventArgs e)
      {
         _sampleOpeningTimer.Stop();
         this.Cursor = Cursors.Default;
      }


      /// <summary>
      /// Return on the active node opens only sample nodes, as an executable; subcategory nodes are
      /// ignored.
      /// </summary>
      private void TreeKeyDown(object sender, KeyEventArgs e)
      {
         if (e.KeyCode == Keys.Return)
         {
            UltraTree tree = sender as UltraTree;
            if (null != tree && null != tree.ActiveNode && tree.ActiveNode.Tag is Sample)
            {
               this.FireOpenSample(tree.ActiveNode.Tag as Sample, OpenSampleAs.Executable);
            }
         }
      }


      private void TreeDoubleClick(object sender, EventArgs e)
      {
         UltraTree tree = sender as UltraTree;
         if (null != tree)
         {
            // Looks for the node under the mouse pointer, not the active node, so a double-click
            // on empty tree space opens nothing.
            Point point = tree.PointToClient(Control.MousePosition);
            UltraTreeNode node = tree.GetNodeFromPoint(point);

            if (null != node && node.Tag is Sample)
            {
               this.FireOpenSample(node.Tag as Sample, OpenSampleAs.Executable);
            }
         }
      }


      /// <summary>
      /// Shows a wait cursor and starts the timer before raising the event; the cursor is reset by
      /// the timer tick, not by the handlers. A null sample throws.
      /// </summary>
      private void FireOpenSample(Sample sample, OpenSampleAs openSampleAs)
      {
         if (null == sample)
         {
            throw new ArgumentNullException("sample");
         }

         this.Cursor = Cursors.WaitCursor;
         _sampleOpeningTimer.Start();

         if (null != this.OpenSample)
         {
            this.OpenSample(this, new OpenSampleEventArgs(sample, openSampleAs));
         }
      }


      private void NavigateToSample(Sample sample)
      {
         UltraTreeNode node = _sampleToNodeMap[sample];

         // Selecting the group first lets the group-change handler run before this node is
         // selected, so this node ends as the selection.
         UltraExplorerBarGroup group = node.Control.Tag as UltraExplorerBarGroup;
         if (null != group)
         {
            group.Selected = true;
         }

         node.Selected = true;
         // The tree gets focus and this node becomes the active node; BringNodeIntoView keeps
         // retrying only while this node stays active.
         node.Control.Focus();
         node.Control.ActiveNode = node;

         this.VerifyNodeIsInViewAsync(node);
      }


      private void UpdateSelectedItem(UltraTree treeWithSelectedItem)
      {
         // Starts by clearing SelectedSample, so the buttons are disabled unless a sample node
         // turns out to be selected.
         string id = null;
         string desc = null;
         this.SelectedSample = null;

         // If the tree doesnt have a selected node do nothing
         if (0 == treeWithSelectedItem.SelectedNodes.Count)
         {
            // With no selection, the header keeps its previous text while the buttons stay
            // disabled.
            return;
         }
                  

         UltraTreeNode selectedNode = treeWithSelectedItem.SelectedNodes[0];
         // For a subcategory node the header is its display name. For sample "Y" under subcategory
         // "X", the header is "X", the separator resource, then "Y", joined by single spaces.
         if (selectedNode.Tag is SubCategory)
         {
            SubCategory subCat = selectedNode.Tag as SubCategory;
            id = subCat.DisplayName;
            desc = subCat.Description;
         }
         else if (selectedNode.Tag is Sample)
         {
            Sample sample = selectedNode.Tag as Sample;
            SubCategory subCat = selectedNode.Parent.Tag as SubCategory;

            // If the parent node's tag is not a SubCategory, id stays null and the header is
            // cleared while the description still shows.
            if (null != subCat)
            {
               id = string.Format("{0} {1} {2}", subCat.DisplayName, Resources.SelectedSampleHeader_SubcategoryToSampleSeparator, sample.DisplayName);
            }

            desc = sample.Description;
            this.SelectedSample = sample;
         }
         else
         {
            // Nodes tagged with anything else leave the labels unchanged.
            return;
         }


         this.selectedItemName.Text = id;
         this.selectedItemDescription.Text = desc;
      }

      /// <summary>
      /// Each button follows whether its own file exists for the selected sample. With no sample,
      /// all three are disabled.
      /// </summary>
      private void VerifyEnabledStates()
      {
         if (null == this.SelectedSample)
         {
            this.launchButton.Enabled = false;
            this.csharpButton.Enabled = false;
            this.vbButton.Enabled = false;
         }
         else
         {
            this.launchButton.Enabled = this.SelectedSample.ExecutableExists;
            this.csharpButton.Enabled = this.SelectedSample.CsSolutionFileExists;
            this.vbButton.Enabled = this.SelectedSample.VbSolutionFileExists;
         }
      }


      /// <summary>
      /// Ensures that the specified node is in the view.
      /// </summary>
      /// <param name="node">The node to query.</param>
      private void VerifyNodeIsInViewAsync(UltraTreeNode node)
      {
         // Launch asnyc operation
         System.Threading.ThreadPool.QueueUserWorkItem(delegate
                                                       {
                                                          // Polls every 100 ms until the node reports itself
                                                          // in view, is no longer active, or its tree is gone;
                                                          // a hidden tree is polled until it shows. The node is
                                                          // read and BringIntoView is called on the tree's UI
                                                          // thread, since this loop runs on a thread pool thread.
                                                          while (this.BringNodeIntoView(node))
                                                          {
                                                             System.Threading.Thread.Sleep(100);
                                                          }
                                                       }
                                             );
      }

      /// <summary>
      /// Returns true to ask the caller to poll again. Returns false once the tree is gone, has no
      /// handle, or the attempt made the node visible.
      /// </summary>
      private bool BringNodeIntoView(UltraTreeNode node)
      {
         UltraTree tree = node.Control;
         bool pending = false;
         // Invoke needs a live window handle, so the call is skipped until the tree has one.
         if (null == tree || tree.IsDisposed || !tree.IsHandleCreated)
         {
            return false;
         }

         try
         {
            // Invoke runs the check on the tree's thread and blocks this thread until it
            // completes, so pending is set before it is read below.
            tree.Invoke((MethodInvoker)delegate
            {
               if (!tree.IsDisposed && tree.ActiveNode == node && !node.IsInView)
               {
                  node.BringIntoView();
                  // Pending stays true only when BringIntoView did not make the node visible, for
                  // example while layout is not yet finished.
                  pending = !node.IsInView;
               }
            });
         }
         catch (ObjectDisposedException)
         {
            return false;
         }
         catch (InvalidOperationException)
         {
            return false;
         }

         return pending;
      }

      #region Properties

      /// <summary>
      /// Gets or sets the sample that is currently selected.
      /// </summary>
      /// <value>The selected sample.</value>
      private Sample SelectedSample
      {
         get
         {
            return _selectedSample;
         }
         set
         {
            // Assigning the same instance does not refresh the buttons. UpdateSelectedItem sets
            // null first, so reselecting a sample still refreshes them twice.
            if (!object.ReferenceEquals(_selectedSample, value))
            {
               _selectedSample = value;
               this.VerifyEnabledStates();
            }
         }
      }

      #endregion

      #region IFeatureBrowserView Members

      /// <summary>
      /// Raised by FireOpenSample with the sample and the requested OpenSampleAs.
      /// </summary>
      public event EventHandler<OpenSampleEventArgs> OpenSample;


      /// <summary>
      /// Fires when search is done to allow the browser to respond.
      /// </summary>
      event EventHandler<RequestMatchingSamplesEventArgs> IFeatureBrowserView.RequestMatchingSamples
      {
         add
         {
            // Handlers are attached to the search control itself, so requests go to subscribers
            // without passing through this form.
            _sampleSearchControl.RequestMatchingSamples += value;
         }
         remove
         {
            _sampleSearchControl.RequestMatchingSamples -= value;
         }
      }

      #endregion

      /// <summary>
      /// Template item creation filter for the tooltips of tree entries used to determine 
      /// what text to display based on the type of item being hovered.
      /// </summary>
      private class NodeToolTipItemCreationFilter : IUIElementCreationFilter, IToolTipItem
      {

         #region IToolTipItem Members

         /// <summary>
         /// Returns info about the item's tooltip.
         /// </summary>
         /// <param name="mousePosition">The current location of the mouse</param>
         /// <param name="element">The element the tooltip is being shown for</param>
         /// <param name="previousToolTipElement">The element that previously displayed a tooltip</param>
         /// <param name="toolTipInfoDefault">The default ToolTipInfo object</param>
         /// <returns>ToolTipInfo: Returns an instance of ToolTipInfo that holds information about the tooltip to be displayed</returns>
         public ToolTipInfo GetToolTipInfo(
            Point mousePosition,
            UIElement element,
            UIElement previousToolTipElement,
            ToolTipInfo toolTipInfoDefault)
         {
            string txt = null;
            NodeSelectableAreaUIElement node = element as NodeSelectableAreaUIElement;
            // Only nodes with a parent, which are sample nodes, get the double-click hint;
            // top-level subcategory nodes get null text.
            if (null != node && null != node.Node.Parent)
            {
               txt = Resources.ToolTip_DoubleClickToRunSample;
            }

            // Checked last, so the new-sample image element gets the new-sample text.
            if (element is ImageUIElement)
            {
               txt = Resources.ToolTip_NewSample;
            }
                              
            // Tooltips wrap at 300 pixels.
            return new ToolTipInfo(mousePosition) { ToolTipText = txt, MaxWidth = 300 };
         }


         /// <summary>
         /// Called prior to creating child elements. Implementing this method allows
         /// you to skip the creation of child elements completely for a given parent
         /// element.
         /// </summary>
         /// <param name="parent"></param>
         /// <returns>True to skip creation of child elements; otherwise false.</returns>
         public bool BeforeCreateChildElements(UIElement parent)
         {
            // Child elements are never skipped; this filter only tags elements after they are
            // created.
            return false;
         }


         /// <summary>
         /// Called immediately after creating child elements. 
         /// </summary>
         /// <param name="parent"></param>
         public void AfterCreateChildElements(UIElement parent)
         {
            // Registers this instance as the tooltip source for node selectable areas and image
            // elements, which GetToolTipInfo then tells apart.
            NodeSelectableAreaUIElement node = parent as NodeSelectableAreaUIElement;
            if (null != node)
            {
               node.ToolTipItem = this;
            }

            ImageUIElement image = parent as ImageUIElement;

            if (image != null)
            {
               image.ToolTipItem = this;
            }
         }

         #endregion
      }
   }
}
