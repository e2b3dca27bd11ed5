using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;

using Infragistics.StyleLibrary;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.UltraWinTree;
using UltraTree_PerformAction_CS.Properties;

namespace UltraTree_PerformAction_CS
{
	public partial class Form1 : System.Windows.Forms.Form
	{
        // Drive to load into the tree: C:\, or the folder the Drive setting names (App.config).
        //
        private static readonly string DriveLetter = System.Configuration.ConfigurationManager.AppSettings["Drive"] ?? @"C:\";

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

        #region Methods

        #region PopulateActionCombos

        /// <summary>
        /// Selecting index 0 makes the combo text a valid action name before the first click.
        /// </summary>
        private void PopulateActionCombos()
        {
            // Fill the Action Combo box.
            //
            string[] actions = Enum.GetNames( typeof(UltraTreeAction) ) ;
            for( int i = 0; i < actions.Length; i++ )
                cboPerformAction.Items.Add( actions[i] ) ;

            // Set the default index of the combo box.
            //
            cboPerformAction.SelectedIndex = 0 ;

            // DropDownList stops free text, so the combo text is always an action name.
            //
            cboPerformAction.DropDownStyle = ComboBoxStyle.DropDownList ;
        }

        #endregion // PopulateActionCombos

        #region LoadHardDriveData

        /// <summary>
        /// Passing no parent node makes the drive folder the tree's single top-level node.
        /// </summary>
        private void LoadHardDriveData()
        {
            // Load the top 2 levels of folders in C:\ into the UltraTree..
            //
            LoadSubFolders( new System.IO.DirectoryInfo( Form1.DriveLetter ), null, 2 ) ;
        }

        #endregion // LoadHardDriveData

        #region LoadSubFolders

        /// <summary>
        /// Adds one node per folder and recurses into its subfolders. Depth is limited only by the
        /// Level check on the parent node, so nodes stop being added once the parent's Level
        /// exceeds 2.
        /// </summary>
        private void LoadSubFolders( System.IO.DirectoryInfo ParentFolder, UltraTreeNode ParentNode, int drillDownLevel )
        {
            string name = ParentFolder.Name ;
            // The full path is the node key and the short name is the display text. Full paths
            // keep keys distinct between folders with the same name.
            string path = ParentFolder.FullName ;

            // If we are loading the root node, we don't have a parent node..
            //
            if ( ParentNode == null )
                // Create a root node..
                //
                ParentNode = this.ultraTree1.Nodes.Add( path, name ) ;
            else
            {
                // When drilling down 2 levels, we'll be adding full level 2 nodes,
                // and because we are passing in the parent nodes we'll also be adding
                // the nodes in the 3rd level, but without child nodes, we will then
                // stop.
                //
                if ( ParentNode.Level > 2 )
                    return ;

                // Add a new node for this folder..
                //
                ParentNode = ParentNode.Nodes.Add( path, name ) ;
            }

            // Loop through subfolders..
            //
            foreach ( System.IO.DirectoryInfo dirInfo in ParentFolder.GetDirectories() )
            {
                // An UnauthorizedAccessException from a deeper call skips only that folder's
                // subfolders, and later sibling folders at this level are still added. The denied
                // folder's own node is already in the tree, because it is added before its
                // GetDirectories call throws.
                try
                {
                    // Process this subfolder..
                    //
                    this.LoadSubFolders( dirInfo , ParentNode , drillDownLevel);
                }
                catch ( System.UnauthorizedAccessException )
                {
                    // This error will be normal when reading very protected folders that 
                    // you dis't set permissions on.
                    //
                    // If we don't have enough permissions to read the folder, stop trying
                    // to read the subfolders of this folder, and continue with the next folder.
                    // 
                    continue ;
                }
            }
        }

        #endregion // LoadSubFolders

        #region PopulateCurrentStateListbox

        private void PopulateCurrentStateListbox()
        {
            // Cast the current state to a long..
            //
            long current = (long) this.ultraTree1.CurrentState ;
            
            // Get all the enum values, so we can get the UltraTreeState for each value..
            //
            System.Array allValues = Enum.GetValues( typeof(UltraTreeState) ) ;
            
            // Get the names of all the states..
            //
            string[]  states = Enum.GetNames( typeof(UltraTreeState) ) ;
            
            // Loop through the states..
            //
            this.lstCurrentState.Items.Clear() ;
            // GetValues and GetNames list members in the same order, so index i pairs each value
            // with its name. A member whose value is 0 is never listed. A member with several bits
            // is listed if any one of them is set, e.g. current 5 & member 4 is non-zero.
            for ( int i = 0; i < states.Length; i++ )
            {
                // Cast the UltraTreeState to a long..
                //
                long state = (long) ((UltraTreeState)allValues.GetValue( i )) ;
                
                // If this state is active add it to the listbox..
                // 
                if ( (current  & state) != 0 )
                    this.lstCurrentState.Items.Add( states.GetValue( i ) ) ;
            }
        }

        #endregion // PopulateCurrentStateListbox

        #endregion // Methods

        #region Entry Point

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main() 
        {
			// INITIALIZE APPLICATION-LEVEL STYLING
			//
			GetStyleLibrary styleLibraryResolver = new GetStyleLibrary();
			// The style library is loaded before the form is created so its controls start with
			// the application style.
			StyleManager.Load(styleLibraryResolver.GetIsl());
            
			Application.Run(new Form1());
        }

        #endregion Entry Point

        #region Events

        private void groupBox1_Enter(object sender, System.EventArgs e)
        {
        }

        #region Form1_Load

        /// <summary>
        /// Any exception while reading the drive, other than access denial inside the subfolder
        /// loop, propagates out of this handler. The settings below are then not applied.
        /// </summary>
        private void Form1_Load(object sender, System.EventArgs e)
        {
            // Populate the ComboBoxes..
            //
            this.PopulateActionCombos() ;
            
            // Load the directory structure of the C:\ folder into the UltraTree
            // up to 2 levels deep.
            //
            this.LoadHardDriveData() ;

            // Set the UltraTrees HideSelection property to false so the selected node
            // stays highlighted even if the focus moves from the control.
            //
            this.ultraTree1.HideSelection = false;

            // Allow ManualEdit so we can test the LabelEdit action
            //
            this.ultraTree1.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True;

            // Allow deletions
            //
            this.ultraTree1.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True;
        }

        #endregion // Load

        #region cmdPerform_Click

        /// <summary>
        /// The combo holds only UltraTreeAction names (a drop-down list). The state list is
        /// refreshed whether or not the action succeeded.
        /// </summary>
        private void cmdPerform_Click( object sender, System.EventArgs e )
        {
            // Convert selected value into an enum..
            //
            UltraTreeAction action = (UltraTreeAction) Enum.Parse( typeof( UltraTreeAction ), this.cboPerformAction.Text ) ;

            // Perform Action..
            //
            // You can additionally pass in a bool for simulating the ShiftKey or ControlKey
            // being pressed. This lets you perform selecting a node by holding down the
            // ShiftKey as if selecting with a physical ShiftKey press.
            //
            if ( !this.ultraTree1.PerformAction( action, this.chkSimulateShiftKey.Checked, this.chkSimulateControlKey.Checked ) )
            {
                MessageBox.Show( Resources.PerformActionError , "PerformAction", MessageBoxButtons.OK, MessageBoxIcon.Exclamation ) ;
            }

            // Call the method to update the listbox containing the current
            // UltraTree state.
            //
            this.PopulateCurrentStateListbox() ;
        }

        #endregion // cmdPerform_Click

        #region lblAction_Click

        private void lblAction_Click(object sender, System.EventArgs e)
        {
        }

        #endregion // lblAction_Click

        #region cboPerformAction_SelectedIndexChanged

        private void cboPerformAction_SelectedIndexChanged(object sender, System.EventArgs e)
        {
        }
        #endregion // cboPerformAction_SelectedIndexChanged

        #region lblCurrentState_Click

        private void lblCurrentState_Click(object sender, System.EventArgs e)
        {
        }

        #endregion // lblCurrentState_Click

        #region lstCurrentState_SelectedIndexChanged

        private void lstCurrentState_SelectedIndexChanged(object sender, System.EventArgs e)
        {
        }

        #endregion // lstCurrentState_SelectedIndexChanged

        #region ultraTree1_Leave

        /// <summary>
        /// Refreshing on Leave shows states caused by direct use of the tree, such as when focus
        /// moves to the Perform button.
        /// </summary>
        private void ultraTree1_Leave(object sender, System.EventArgs e)
        {
            // Call the method to update the listbox containing the current
            // UltraTree state.
            //
            this.PopulateCurrentStateListbox();
        }

        #endregion // ultraTree1_Leave

        #region ultraTree1_AfterSelect
        private void ultraTree1_AfterSelect( object sender, Infragistics.Win.UltraWinTree.SelectEventArgs e )
        {
        }
        #endregion // ultraTree1_AfterSelect

        #endregion Events
    }
}
