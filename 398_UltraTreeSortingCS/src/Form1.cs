using System;
using System.IO;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win;
using Infragistics.Win.AppStyling;

namespace UltraTree_Sorting_CS
{
    public partial class Form1 : Form
    {
        //Create a drill down of the root drive - modify this to select another drive.
        // The root of the drive the program runs from (C:\ on Windows; / under Mono, which has no C:).
        static readonly string DriveLetter = Path.GetPathRoot(Application.ExecutablePath);

        //Drill down 3 levels.
        const int DrillDownLevels = 3;

        //The sort comparer we'll be using.
        TreeSortComparer TreeLevelSortComparer = new TreeSortComparer();

        public Form1()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if (components != null) 
                {
                    components.Dispose();
                }
            }
            base.Dispose( disposing );
        }

        [STAThread]
        static void Main()
        {
            //Load the style library. 
            Infragistics.StyleLibrary.GetStyleLibrary s = new Infragistics.StyleLibrary.GetStyleLibrary();
            // The style library is loaded before the form is created.
            StyleManager.Load(s.GetIsl());

            Application.Run(new Form1());
        }

        #region FormCode

        //Add code to initialize the tree.
        private void Form1_Load(System.Object sender, System.EventArgs e)
        {
            //Set the sort comparer.
            this.ultraTree1.Override.SortComparer = TreeLevelSortComparer;

            //Specify the node styles for the tree and for its root level.
            this.ultraTree1.Override.NodeStyle = NodeStyle.Standard;
            this.ultraTree1.NodeLevelOverrides[0].NodeStyle = NodeStyle.OptionButton;

            //Load the root drive folder contents into the tree.
            LoadHardDriveData();

            // This runs after the comparer is set and the folders are loaded, because assigning
            // SelectedIndex raises both change handlers, which apply the first sort type and
            // direction to the nodes already in the tree.
            PopulateComboBoxes();
        }

        //Load the directory info into our drill down.
        private void LoadHardDriveData()
        {
            //Start recursive loading of subfolder
            LoadSubFolders(new DirectoryInfo(DriveLetter), null);
        }

        //Recursively load subfolders and add them to the tree.
        private void LoadSubFolders(DirectoryInfo ParentFolder, UltraTreeNode ParentNode)
        {
            //Add this node to the tree.
            string displayName = ParentFolder.Name;
            string fullName = ParentFolder.FullName;
            if (null == ParentNode)
            {
                //Get the root node.
                ParentNode = this.ultraTree1.Nodes.Add(fullName, displayName);
            }
            else
            {
                // The node is added before the depth check, so folders at level 3 (the drive root
                // is level 0) still appear, just without children.
                ParentNode = ParentNode.Nodes.Add(fullName, displayName);

                //If we're too deep into the tree, stop loading folders
                if (ParentNode.Level >= DrillDownLevels)
                    return;
            }

            //For each child directory, listed under the parent, call LoadSubFolders
            foreach (DirectoryInfo info in ParentFolder.GetDirectories())
            {
                // A failure anywhere in a child's branch drops the rest of that branch and loading
                // moves on to the next sibling; nodes already added stay in the tree. The drive
                // root's own listing is outside any try, so a failure there reaches Form1_Load.
                try
                {
                    this.LoadSubFolders(info, ParentNode);
                }
                catch (System.Exception)
                {
                }
            }
        }

        //Populate combo boxes for sort type(s).
        private void PopulateComboBoxes()
        {
            //Create a sort type array from the sort type enums, and add those to our combobox.
            Array TreeLevelSortTypeValues = System.Enum.GetValues(typeof(TreeSortComparer.SortTypeEnum));
            for (int i = TreeLevelSortTypeValues.GetLowerBound(0); i <= TreeLevelSortTypeValues.GetUpperBound(0); i++)
            {
                // Items are kept as enum values because the change handlers cast SelectedItem
                // straight back to the enum.
                TreeLevelSortByComboBox.Items.Add((TreeSortComparer.SortTypeEnum)TreeLevelSortTypeValues.GetValue(i));
            }

            //Set the default on the first in the combo box list.
            TreeLevelSortByComboBox.SelectedIndex = 0;

            //Create a sort type array from the tree sort type enums, and add those to our combobox.
            Array TreeLevelSortValues = System.Enum.GetValues(typeof(SortType));
            for (int i = TreeLevelSortValues.GetLowerBound(0); i <= TreeLevelSortValues.GetUpperBound(0); i++)
            {
                TreeLevelSortDirectionComboBox.Items.Add((SortType)TreeLevelSortValues.GetValue(i));
            }

            //Set the default on the first in the combo box list.
            TreeLevelSortDirectionComboBox.SelectedIndex = 0;
        }

        //Change the sort type.
        private void TreeLevelSortByComboBox_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            //Get the sort type and set it on the comparer.
            TreeLevelSortComparer.SortType = (TreeSortComparer.SortTypeEnum)TreeLevelSortByComboBox.SelectedItem;

            //Refresh the sort.
            this.ultraTree1.RefreshSort();
        }

        //Change the sort direction.
        private void TreeLevelSortDirectionComboBox_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            //Get the sort type and set it on our tree's override.
            ultraTree1.Override.Sort = (SortType)TreeLevelSortDirectionComboBox.SelectedItem;
        }

        //Refresh the display of the tree.
        private void RefreshSortButton_Click(object sender, System.EventArgs e)
        {
            // Setting Override.Sort re-sorts the nodes at once; this button re-applies the order on
            // demand.
            this.ultraTree1.RefreshSort();
        }

        #endregion FormCode
    }
}
