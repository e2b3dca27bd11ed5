/*
 * Builds a sample window with two UltraTree controls. DisplayTree holds the sample nodes whose
 * look is being changed. AppearanceTree names each place an Override can live: the whole control,
 * node levels 0 to 2, the active node's parent collection, or the active node itself.
 * Double-clicking a blue leaf in AppearanceTree, or choosing an item from DisplayTree's
 * right-click menu, resolves the matching Override and opens an Appearance_Properties window on
 * one of its five appearances. Checkbox nodes in AppearanceTree set HotTracking on the chosen
 * Override, and activating a DisplayTree node refreshes the two checkboxes tied to the active
 * node.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;

namespace UltraTree_Appearances_CS
{
	/// <summary>
	/// This Sample demonstrates how to set the Override and Appearance
	/// for many different parts of the tree control.
	/// </summary>
	public class Form1 : 
       System.Windows.Forms.Form
    {
        /// <summary>
        /// Every Override edited through the menu or through AppearanceTree belongs to this
        /// control, to one of its levels, or to its active node.
        /// </summary>
        internal Infragistics.Win.UltraWinTree.UltraTree DisplayTree;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.Label Label1;
        /// <summary>
        /// Filled at load time; its structure and node keys are what the handlers below navigate
        /// with fixed Parent chains and key lookups.
        /// </summary>
        internal Infragistics.Win.UltraWinTree.UltraTree AppearanceTree;
        /// <summary>
        /// Its six top-level items are addressed by position in DisplayTree_MouseDown, so their
        /// order must match PopulateContextMenu.
        /// </summary>
        internal System.Windows.Forms.ContextMenu DisplayTreeContextMenu;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Enum that indentify which Appearance is being edited
		/// </summary>
		private enum AppearanceType
		{
			/// <summary>
			/// Stored in each leaf node's Tag by AddAppearanceNodes and cast back in
			/// AppearanceTree_DoubleClick to choose which appearance of the Override to edit.
			/// </summary>
			NodeAppearance,
			ActiveNodeAppearance,
			ExpandedNodeAppearance,
			HotTrackingNodeAppearance,
			SelectedNodeAppearance
		}

		// mouse location for AppearanceTree
		private System.Drawing.Point LastMouseDown;

		public Form1()
		{
			InitializeComponent();
		}
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// components stays null unless designer components are added, hence the check before
			// disposing it.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}


		/// <summary>
		/// Control texts, sizes and positions come from the form's resource file, and the event
		/// wiring here connects the trees to the handlers below. BeginInit/EndInit let the trees
		/// defer initialization until all their properties are set.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.DisplayTree = new Infragistics.Win.UltraWinTree.UltraTree();
			this.DisplayTreeContextMenu = new System.Windows.Forms.ContextMenu();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.AppearanceTree = new Infragistics.Win.UltraWinTree.UltraTree();
			((System.ComponentModel.ISupportInitialize)(this.DisplayTree)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.AppearanceTree)).BeginInit();
			this.SuspendLayout();
			// 
			// DisplayTree
			// 
			resources.ApplyResources(this.DisplayTree, "DisplayTree");
			this.DisplayTree.ContextMenu = this.DisplayTreeContextMenu;
			this.DisplayTree.Name = "DisplayTree";
			this.DisplayTree.AfterActivate += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.DisplayTree_AfterActivate);
			this.DisplayTree.MouseDown += new System.Windows.Forms.MouseEventHandler(this.DisplayTree_MouseDown);
			// 
			// Label2
			// 
			resources.ApplyResources(this.Label2, "Label2");
			this.Label2.Name = "Label2";
			// 
			// Label1
			// 
			resources.ApplyResources(this.Label1, "Label1");
			this.Label1.Name = "Label1";
			// 
			// AppearanceTree
			// 
			resources.ApplyResources(this.AppearanceTree, "AppearanceTree");
			this.AppearanceTree.Name = "AppearanceTree";
			this.AppearanceTree.AfterCheck += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.AppearanceTree_AfterCheck);
			this.AppearanceTree.DoubleClick += new System.EventHandler(this.AppearanceTree_DoubleClick);
			this.AppearanceTree.MouseDown += new System.Windows.Forms.MouseEventHandler(this.AppearanceTree_MouseDown);
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.DisplayTree);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.AppearanceTree);
			this.Name = "Form1";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.DisplayTree)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.AppearanceTree)).EndInit();
			this.ResumeLayout(false);

		}

		/// <summary>
		/// Windows Forms needs a single-threaded apartment on the UI thread.
		/// </summary>
		[STAThread]
		static void Main()
		{
			Application.Run(new Form1());
		}

		/// <summary>
		/// AppearanceTree is filled first, so its keyed nodes exist by the time
		/// DisplayTree_AfterActivate looks them up.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			// fill out the appearance tree
			PopulateAppearanceTree();
			// set selection properties of the AppearanceTree
			AppearanceTree.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single;
			// Keeps the selected AppearanceTree node highlighted while focus is in DisplayTree or
			// in an editor window.
			AppearanceTree.HideSelection = false;

			// fill out the display tree
			PopulateDisplayTree();
			PopulateContextMenu();
		}

		/// <summary>
		/// Adds six top-level items in a fixed order, each with its own click handler and the same
		/// five appearance children: SingleNode (0), NodesCollection (1), NodeLevel 0 to 2 (2 to 4)
		/// and Control (5). DisplayTree_MouseDown hides and shows them by these indices, so
		/// reordering here breaks it.
		/// </summary>
		private void PopulateContextMenu()
		{
			System.Windows.Forms.MenuItem MenuItemParent;
			EventHandler MenuEventHandler;

			// Add the parent menu 
			MenuEventHandler = new System.EventHandler(this.SingleNodeMenuItem_Click);
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add(UltraTree_Appearances_CS.Properties.Resources.SingleNode);
			// Add the appearance child menus
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);

			MenuEventHandler = new System.EventHandler(this.NodesCollectionMenuItem_Click);
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add(UltraTree_Appearances_CS.Properties.Resources.NodesCollection);
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);

			MenuEventHandler = new System.EventHandler(this.NodeLevel0MenuItem_Click);
			// The level items use literal texts, but the Override is picked by the fixed index in
			// each level handler, not by this text.
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add("NodeLevel 0");
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);

			MenuEventHandler = new System.EventHandler(this.NodeLevel1MenuItem_Click);
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add("NodeLevel 1");
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);

			MenuEventHandler = new System.EventHandler(this.NodeLevel2MenuItem_Click);
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add("NodeLevel 2");
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);

			MenuEventHandler = new System.EventHandler(this.ControlMenuItem_Click);
			MenuItemParent = DisplayTreeContextMenu.MenuItems.Add(UltraTree_Appearances_CS.Properties.Resources.Control);
			AddAppearanceChildMenus(MenuItemParent, MenuEventHandler);
		}

		/// <summary>
		/// Each child's Text is also the value EditAppearanceFromMenuClick switches on, so these
		/// strings must match its case labels exactly. The handler passed in is what tells which
		/// Override a click refers to.
		/// </summary>
		private void AddAppearanceChildMenus(System.Windows.Forms.MenuItem ParentMenuItem, 
			System.EventHandler MenuEventHandler)
		{
			ParentMenuItem.MenuItems.Add("NodeAppearance", MenuEventHandler);
			ParentMenuItem.MenuItems.Add("ActiveNodeAppearance", MenuEventHandler);
			ParentMenuItem.MenuItems.Add("ExpandedNodeAppearance", MenuEventHandler);
			ParentMenuItem.MenuItems.Add("HotTrackingNodeAppearance", MenuEventHandler);
			ParentMenuItem.MenuItems.Add("SelectedNodeAppearance", MenuEventHandler);
		}

		/// <summary>
		/// Creates the root with key Control and gives it six children. Its own Overrides subtree
		/// comes first, then keyed owner nodes for NodeLevel 0 to 2, Nodes Collection and Single
		/// Node, each with the same Overrides subtree.
		/// </summary>
		private void PopulateAppearanceTree()
		{
			Infragistics.Win.UltraWinTree.UltraTreeNode ControlNode;
			Infragistics.Win.UltraWinTree.UltraTreeNode NextNode;

			ControlNode = AppearanceTree.Nodes.Add("Control", UltraTree_Appearances_CS.Properties.Resources.Control);
			AddOverrideNodes(ControlNode);
			// Expand the Control Node so it's easier to see everything
			ControlNode.Expanded = true;

			// The check and double-click handlers compare Key against these exact strings, so they
			// must stay in step with those case labels.
			NextNode = ControlNode.Nodes.Add("NodeLevel 0");
			AddOverrideNodes(NextNode);

			NextNode = ControlNode.Nodes.Add("NodeLevel 1");
			AddOverrideNodes(NextNode);

			NextNode = ControlNode.Nodes.Add("NodeLevel 2");
			AddOverrideNodes(NextNode);

			NextNode = ControlNode.Nodes.Add("Nodes Collection", UltraTree_Appearances_CS.Properties.Resources.NodesCollection);
			AddOverrideNodes(NextNode);

			NextNode = ControlNode.Nodes.Add("Single Node", UltraTree_Appearances_CS.Properties.Resources.SingleNode);
			AddOverrideNodes(NextNode);
		}

		/// <summary>
		/// Add Appearance Nodes and Options that sets the Overrides properties
		/// </summary>
		/// <param name="parentNode"></param>
		private void AddOverrideNodes(Infragistics.Win.UltraWinTree.UltraTreeNode parentNode)
		{
			Infragistics.Win.UltraWinTree.UltraTreeNode OverrideNode;
			Infragistics.Win.UltraWinTree.UltraTreeNode HotTrackingNode;

			// The red Overrides node is added before any other child of its owner, so it is always
			// the owner's Nodes[0], which DisplayTree_AfterActivate relies on.
			OverrideNode = parentNode.Nodes.Add();
			OverrideNode.Text =  UltraTree_Appearances_CS.Properties.Resources.Overrides;
			OverrideNode.Override.NodeAppearance.ForeColor = Color.Red;

			HotTrackingNode = OverrideNode.Nodes.Add();
			HotTrackingNode.Text = UltraTree_Appearances_CS.Properties.Resources.HotTracking;
			// This checkbox node is the Overrides node's first child; AppearanceTree_AfterCheck
			// reaches the owner from it through Parent.Parent.
			HotTrackingNode.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox;
			// Indeterminate is the state that AppearanceTree_AfterCheck maps to
			// DefaultableBoolean.Default.
			HotTrackingNode.CheckedState = CheckState.Indeterminate;


			// Added after the checkbox, so the Appearances node is the Overrides node's second
			// child.
			AddAppearanceNodes(OverrideNode);
		}

		/// <summary>
		/// Add Appearance nodes to the given node (they are actually level 2 nodes)
		/// </summary>
		/// <param name="parentNode"></param>
		private void AddAppearanceNodes(Infragistics.Win.UltraWinTree.UltraTreeNode parentNode)
		{
			Infragistics.Win.UltraWinTree.UltraTreeNode AppearanceNode;
			// The green Appearances node sits between the Overrides node and the blue leaves,
			// which puts every leaf exactly three Parent steps below its owner.
			AppearanceNode = parentNode.Nodes.Add();
			AppearanceNode.Text = UltraTree_Appearances_CS.Properties.Resources.Appearances;
			AppearanceNode.Override.NodeAppearance.ForeColor = Color.Green;

			Infragistics.Win.UltraWinTree.UltraTreeNode NextNode;

			// Each blue leaf carries its AppearanceType in Tag, and the blue ForeColor is what
			// AppearanceTree_DoubleClick tests to accept a node as editable.
			NextNode = AppearanceNode.Nodes.Add();
			NextNode.Text = "NodeAppearance";
			NextNode.Tag = AppearanceType.NodeAppearance;
			NextNode.Override.NodeAppearance.ForeColor = Color.Blue;
			// Same double-click action on all five leaves; the editor itself is opened by
			// AppearanceTree_DoubleClick, not by this setting.
			NextNode.Override.NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansion;

			NextNode = AppearanceNode.Nodes.Add();
			NextNode.Text = "ActiveNodeAppearance";
			NextNode.Tag = AppearanceType.ActiveNodeAppearance;
			NextNode.Override.NodeAppearance.ForeColor = Color.Blue;
			NextNode.Override.NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansion;

			NextNode = AppearanceNode.Nodes.Add();
			NextNode.Text = "ExpandedNodeAppearance";
			NextNode.Tag = AppearanceType.ExpandedNodeAppearance;
			NextNode.Override.NodeAppearance.ForeColor = Color.Blue;
			NextNode.Override.NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansion;

			NextNode = AppearanceNode.Nodes.Add();
			NextNode.Text = "HotTrackingNodeAppearance";
			NextNode.Tag = AppearanceType.HotTrackingNodeAppearance;
			NextNode.Override.NodeAppearance.ForeColor = Color.Blue;
			NextNode.Override.NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansion;

			NextNode = AppearanceNode.Nodes.Add();
			NextNode.Text = "SelectedNodeAppearance";
			NextNode.Tag = AppearanceType.SelectedNodeAppearance;
			NextNode.Override.NodeAppearance.ForeColor = Color.Blue;
			NextNode.Override.NodeDoubleClickAction = Infragistics.Win.UltraWinTree.NodeDoubleClickAction.ToggleExpansion;

		}

		/// <summary>
		/// This will add 1110 nodes to the DisplayTree
		/// </summary>
		private void PopulateDisplayTree()
		{
			// Three nested loops of 10 give 10 roots, 100 children and 1000 grandchildren at
			// levels 0, 1 and 2, one level for each NodeLevelOverrides index used elsewhere.
			int i, j, k;
			string NodeText;
			Infragistics.Win.UltraWinTree.UltraTreeNode ParentNode;
			Infragistics.Win.UltraWinTree.UltraTreeNode ChildNode;

			for (i = 1;i<=10;i++)
			{
				NodeText =  UltraTree_Appearances_CS.Properties.Resources.RootNode + i;
				ParentNode = DisplayTree.Nodes.Add(NodeText);
				for (j = 1;j<=10;j++)
				{
					NodeText =  UltraTree_Appearances_CS.Properties.Resources.ChildNode + i + "," + j;
					ChildNode = ParentNode.Nodes.Add(NodeText);
					for (k = 1;k<=10;k++)
					{
						// Texts carry the loop indices after a resource prefix; for i=2, j=3, k=4
						// the grandchild text ends in "2,3,4".
						NodeText =  UltraTree_Appearances_CS.Properties.Resources.GrandchildNode + i + "," + j + "," + k;
						ChildNode.Nodes.Add(NodeText);
					}
				}
			}
		}

		//////////////////////////////////////////////////////////////////////
		/////////////////////// Context Menu Code ////////////////////////////
		//////////////////////////////////////////////////////////////////////
		private void DisplayTree_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// we only allow right mouse button
			if (e.Button != System.Windows.Forms.MouseButtons.Right)
				return;

			// Hit-tests the click point; null means the click missed every node.
			Infragistics.Win.UltraWinTree.UltraTreeNode tnode = DisplayTree.GetNodeFromPoint(e.X, e.Y);

			// this is a mouse down on an area outside of the nodes
			if (tnode == null)
			{
				// set none of the context menu items visible
				DisplayTreeContextMenu.MenuItems[0].Visible = DisplayTree.ActiveNode != null;
				DisplayTreeContextMenu.MenuItems[1].Visible = false;
				// Item 5 (Control) is never hidden here; item 0 (Single Node) only when no node is active.
				DisplayTreeContextMenu.MenuItems[2].Visible = false;
				DisplayTreeContextMenu.MenuItems[3].Visible = false;
				DisplayTreeContextMenu.MenuItems[4].Visible = false;

				return;
			}

			// set only the specific one visible
			DisplayTreeContextMenu.MenuItems[0].Visible = true;
			// Over a node, the SingleNode and NodesCollection items both apply to it, and exactly
			// one level item is re-shown below.
			DisplayTreeContextMenu.MenuItems[1].Visible = true;
			DisplayTreeContextMenu.MenuItems[2].Visible = false;
			DisplayTreeContextMenu.MenuItems[3].Visible = false;
			DisplayTreeContextMenu.MenuItems[4].Visible = false;
			// The menu index is Level + 2: a level-0 root shows item 2 (NodeLevel 0) and a level-2
			// grandchild shows item 4. DisplayTree only has levels 0 to 2, so the index stays
			// within the level items.
			DisplayTreeContextMenu.MenuItems[(int)tnode.Level + 2].Visible = true;

			// Making the clicked node active gives the SingleNode and NodesCollection handlers
			// their target.
			DisplayTree.ActiveNode = tnode;
		}

		private void SingleNodeMenuItem_Click(Object sender,	System.EventArgs e)
		{
			// Edits the active node's own Override, with the node's text starting the window
			// title.
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.ActiveNode.Override,
				DisplayTree.ActiveNode.Text);
		}

		private void NodesCollectionMenuItem_Click(Object sender,	System.EventArgs e)
		{
			// Edits the Override of the collection that holds the active node, again titled with
			// the node's text.
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.ActiveNode.ParentNodesCollection.Override,
				DisplayTree.ActiveNode.Text);
		}

		private void NodeLevel0MenuItem_Click(Object sender,	System.EventArgs e)
		{
			// Level handlers pass a fixed index into NodeLevelOverrides and do not depend on the
			// active node.
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.NodeLevelOverrides[0], "NodeLevel 0");
		}

		private void NodeLevel1MenuItem_Click(Object sender,	System.EventArgs e)
		{
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.NodeLevelOverrides[1], "NodeLevel 1");
		}

		private void NodeLevel2MenuItem_Click(Object sender,	System.EventArgs e)
		{
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.NodeLevelOverrides[2], "NodeLevel 2");
		}

		private void ControlMenuItem_Click(Object sender,	System.EventArgs e)
		{
			// Edits the Override that applies to the whole DisplayTree control.
			EditAppearanceFromMenuClick( (System.Windows.Forms.MenuItem)sender,
				DisplayTree.Override, "Control");
		}
		

		// All the Context Menu Clicks are routed to the following function
		private void EditAppearanceFromMenuClick(System.Windows.Forms.MenuItem MenuItemClicked,
			Infragistics.Win.UltraWinTree.Override OverrideToEdit, string BeginningFormTitle)
		{
			// Every call creates a new editor window, so several can be open at once on different
			// appearances.
			Appearance_Properties appr_prop = new Appearance_Properties();
			// Example: choosing HotTrackingNodeAppearance under NodeLevel 1 gives the title
			// "NodeLevel 1 - HotTrackingNodeAppearance".
			string NewFormTitle = BeginningFormTitle + " - " + MenuItemClicked.Text;

			// Chooses the appearance by the clicked child's text; a text matching no case leaves
			// SelectedObject unset and the grid empty.
			switch (MenuItemClicked.Text)
			{
				case "NodeAppearance":
					appr_prop.PropertyGrid1.SelectedObject = OverrideToEdit.NodeAppearance;
					break;
				case "ActiveNodeAppearance":
					appr_prop.PropertyGrid1.SelectedObject = OverrideToEdit.ActiveNodeAppearance;
					break;
				case "ExpandedNodeAppearance":
					appr_prop.PropertyGrid1.SelectedObject = OverrideToEdit.ExpandedNodeAppearance;
					break;
				case "HotTrackingNodeAppearance":
					appr_prop.PropertyGrid1.SelectedObject = OverrideToEdit.HotTrackingNodeAppearance;
					break;
				case "SelectedNodeAppearance":
					appr_prop.PropertyGrid1.SelectedObject = OverrideToEdit.SelectedNodeAppearance;
					break;
			}

			appr_prop.Text = NewFormTitle;
			// Show is modeless, so this returns at once while the window stays open for editing.
			appr_prop.Show();
		}

		///////////////////////////////////////////////////////////////////////////////
		/////////////////////// Appearance Tree Events Code ///////////////////////////
		///////////////////////////////////////////////////////////////////////////////
		/// <summary>
		/// This event is fired after a check has been change on the AppearanceTree
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void AppearanceTree_AfterCheck(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
		{
			// if the DisplayTree is not navigated yet, than don't do anything
			if (DisplayTree.ActiveNode == null) return;

			// Actually change the HotTracking property of the correct Override
			Infragistics.Win.UltraWinTree.Override Overrideit;
			// e.TreeNode is a HotTracking checkbox node; its Parent is the Overrides node, and
			// Parent.Parent is the keyed owner, for example "Nodes Collection".
			switch(e.TreeNode.Parent.Parent.Key)
			{
				case "Control":
					Overrideit = DisplayTree.Override;
					break;
				case "NodeLevel 0":
					Overrideit = DisplayTree.NodeLevelOverrides[0];
					break;
				case "NodeLevel 1":
					Overrideit = DisplayTree.NodeLevelOverrides[1];
					break;
				case "NodeLevel 2":
					Overrideit = DisplayTree.NodeLevelOverrides[2];
					break;
				case "Nodes Collection":
					// The two active-node cases use whichever DisplayTree node is active at this
					// moment, which is why the method returns when there is none.
					Overrideit = DisplayTree.ActiveNode.ParentNodesCollection.Override;
					break;
				case "Single Node":
					Overrideit = DisplayTree.ActiveNode.Override;
					break;
				default:
					Overrideit = null;
					break;
			}

			// Three-state mapping: Checked to True, Indeterminate to Default, Unchecked to False.
			// DisplayTree_AfterActivate applies the reverse mapping.
			switch(e.TreeNode.CheckedState)
			{
				case CheckState.Checked:
					Overrideit.HotTracking = 
						Infragistics.Win.DefaultableBoolean.True;
					break;
				case CheckState.Indeterminate:
					Overrideit.HotTracking = 
						Infragistics.Win.DefaultableBoolean.Default;
					break;
				case CheckState.Unchecked:
					Overrideit.HotTracking = 
						Infragistics.Win.DefaultableBoolean.False;
					break;
				default:
					break;
			}
		}

		private void AppearanceTree_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// DoubleClick's EventArgs carries no position, so the last mouse-down point is saved
			// in LastMouseDown for AppearanceTree_DoubleClick to hit-test.
			LastMouseDown = new System.Drawing.Point(e.X, e.Y);
		}

		private void AppearanceTree_DoubleClick(object sender, System.EventArgs e)
		{
			Infragistics.Win.UltraWinTree.UltraTreeNode tnode =
				AppearanceTree.GetNodeFromPoint(LastMouseDown);

			if (tnode == null) return;

			// Only blue leaves from AddAppearanceNodes are meant to be edited; any node whose
			// NodeAppearance ForeColor is not blue returns here.
			if (tnode.Override.NodeAppearance.ForeColor.Equals(Color.Blue) == false)
				return;

			// Figure out which Override is affected
			Infragistics.Win.UltraWinTree.Override Overrideit;
			Appearance_Properties appr_prop = new Appearance_Properties();
			string showtitle;
			// From a leaf, Parent is the Appearances node, then the Overrides node, then the keyed
			// owner. For example, a leaf under NodeLevel 2 maps to NodeLevelOverrides[2] with the
			// title "NodeLevel 2 - ".
			switch(tnode.Parent.Parent.Parent.Key)
			{
				case "Control":
					Overrideit = DisplayTree.Override;
					showtitle = UltraTree_Appearances_CS.Properties.Resources.Control + " - ";
					break;
				case "NodeLevel 0":
					Overrideit = DisplayTree.NodeLevelOverrides[0];
					showtitle = "NodeLevel 0 - ";
					break;
				case "NodeLevel 1":
					Overrideit = DisplayTree.NodeLevelOverrides[1];
					showtitle = "NodeLevel 1 - ";
					break;
				case "NodeLevel 2":
					Overrideit = DisplayTree.NodeLevelOverrides[2];
					showtitle = "NodeLevel 2 - ";
					break;
				case "Nodes Collection":
					// The active-node cases need a node activated in DisplayTree, or nothing
					// opens; the other cases work regardless.
					if (DisplayTree.ActiveNode == null) return;
					Overrideit = DisplayTree.ActiveNode.ParentNodesCollection.Override;
					showtitle =  DisplayTree.ActiveNode.Text + " - ";
					break;
				case "Single Node":
					if (DisplayTree.ActiveNode == null) return;
					Overrideit = DisplayTree.ActiveNode.Override;
					showtitle =  DisplayTree.ActiveNode.Text + " - ";
					break;
				default:
					Overrideit = null;
					showtitle = "";
					break;
			}

			// Edit the correct Appearance
			Infragistics.Win.Appearance appr;
			// Tag holds the AppearanceType set in AddAppearanceNodes, and the chosen name is
			// appended to the title, for example "NodeLevel 0 - SelectedNodeAppearance".
			switch ((AppearanceType)tnode.Tag)
			{
				case AppearanceType.NodeAppearance:
					appr = Overrideit.NodeAppearance;
					showtitle += "NodeAppearance";
					break;
				case AppearanceType.ActiveNodeAppearance:
					appr = Overrideit.ActiveNodeAppearance;
					showtitle += "ActiveNodeAppearance";
					break;
				case AppearanceType.ExpandedNodeAppearance:
					appr = Overrideit.ExpandedNodeAppearance;
					showtitle += "ExpandedNodeAppearance";
					break;
				case AppearanceType.HotTrackingNodeAppearance:
					appr = Overrideit.HotTrackingNodeAppearance;
					showtitle += "HotTrackingNodeAppearance";
					break;
				case AppearanceType.SelectedNodeAppearance:
					appr = Overrideit.SelectedNodeAppearance;
					showtitle += "SelectedNodeAppearance";
					break;
				default:
					appr = null;
					break;
			}

			appr_prop.Text = showtitle;
			// The grid sets properties on this Appearance object itself, which belongs to the
			// chosen Override.
			appr_prop.PropertyGrid1.SelectedObject = appr;

			appr_prop.Show();
		}

		/// <summary>
		/// Keeps the two active-node checkboxes in AppearanceTree in step with DisplayTree. The
		/// Single Node box mirrors the activated node's Override.HotTracking, and the Nodes
		/// Collection box mirrors its parent collection's Override.HotTracking.
		/// </summary>
		private void DisplayTree_AfterActivate(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
		{
			// Update the AppearanceTree to reflect the active nodes 'override'
			Infragistics.Win.UltraWinTree.UltraTreeNode HotTrackingNodeSingle;
			Infragistics.Win.UltraWinTree.UltraTreeNode HotTrackingNodeCollection;
			Infragistics.Win.UltraWinTree.UltraTreeNode activenode = e.TreeNode;

			// Each path is the owner key, then Nodes[0] for its Overrides node, then Nodes[0] for
			// the HotTracking checkbox, matching the order AddOverrideNodes creates them in.
			HotTrackingNodeSingle = 
				AppearanceTree.Nodes["Control"].Nodes["Single Node"].Nodes[0].Nodes[0];
			HotTrackingNodeCollection = 
				AppearanceTree.Nodes["Control"].Nodes["Nodes Collection"].Nodes[0].Nodes[0];

			// Show the HotTracking state in the check boxes
			switch (activenode.Override.HotTracking)
			{
				case Infragistics.Win.DefaultableBoolean.Default:
					HotTrackingNodeSingle.CheckedState = CheckState.Indeterminate;
					break;
				case Infragistics.Win.DefaultableBoolean.False:
					HotTrackingNodeSingle.CheckedState = CheckState.Unchecked;
					break;
				case Infragistics.Win.DefaultableBoolean.True:
					HotTrackingNodeSingle.CheckedState = CheckState.Checked;
					break;
			}


			// The same reverse mapping for the collection: Default to Indeterminate, False to
			// Unchecked, True to Checked.
			switch (activenode.ParentNodesCollection.Override.HotTracking)
			{
				case Infragistics.Win.DefaultableBoolean.Default:
					HotTrackingNodeCollection.CheckedState = CheckState.Indeterminate;
					break;
				case Infragistics.Win.DefaultableBoolean.False:
					HotTrackingNodeCollection.CheckedState = CheckState.Unchecked;
					break;
				case Infragistics.Win.DefaultableBoolean.True:
					HotTrackingNodeCollection.CheckedState = CheckState.Checked;
					break;
			}

		}

	}
}
