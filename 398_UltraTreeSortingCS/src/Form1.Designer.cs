namespace UltraTree_Sorting_CS
{
    partial class Form1
    {
        #region Windows Form Designer generated code

        internal System.Windows.Forms.GroupBox GroupBox1;
        internal System.Windows.Forms.Button RefreshSortButton;
        private System.ComponentModel.Container components;
        internal System.Windows.Forms.ComboBox TreeLevelSortDirectionComboBox;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.ComboBox TreeLevelSortByComboBox;
        internal System.Windows.Forms.Label Label1;
        private Infragistics.Win.UltraWinTree.UltraTree ultraTree1;

        /// <summary>
        /// This method is required for Windows Forms designer support.
        /// Do not change the method contents inside the source code editor. The Forms designer might
        /// not be able to load this method if it was changed manually.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.RefreshSortButton = new System.Windows.Forms.Button();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.TreeLevelSortDirectionComboBox = new System.Windows.Forms.ComboBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.TreeLevelSortByComboBox = new System.Windows.Forms.ComboBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.GroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            this.SuspendLayout();
            // 
            // RefreshSortButton
            // 
            resources.ApplyResources(this.RefreshSortButton, "RefreshSortButton");
            this.RefreshSortButton.Name = "RefreshSortButton";
            this.RefreshSortButton.Click += new System.EventHandler(this.RefreshSortButton_Click);
            // 
            // GroupBox1
            // 
            resources.ApplyResources(this.GroupBox1, "GroupBox1");
            this.GroupBox1.Controls.Add(this.TreeLevelSortDirectionComboBox);
            this.GroupBox1.Controls.Add(this.Label2);
            this.GroupBox1.Controls.Add(this.TreeLevelSortByComboBox);
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.TabStop = false;
            // 
            // TreeLevelSortDirectionComboBox
            // 
            resources.ApplyResources(this.TreeLevelSortDirectionComboBox, "TreeLevelSortDirectionComboBox");
            this.TreeLevelSortDirectionComboBox.Name = "TreeLevelSortDirectionComboBox";
            this.TreeLevelSortDirectionComboBox.SelectedIndexChanged += new System.EventHandler(this.TreeLevelSortDirectionComboBox_SelectedIndexChanged);
            // 
            // Label2
            // 
            resources.ApplyResources(this.Label2, "Label2");
            this.Label2.Name = "Label2";
            // 
            // TreeLevelSortByComboBox
            // 
            resources.ApplyResources(this.TreeLevelSortByComboBox, "TreeLevelSortByComboBox");
            this.TreeLevelSortByComboBox.Name = "TreeLevelSortByComboBox";
            this.TreeLevelSortByComboBox.SelectedIndexChanged += new System.EventHandler(this.TreeLevelSortByComboBox_SelectedIndexChanged);
            // 
            // Label1
            // 
            resources.ApplyResources(this.Label1, "Label1");
            this.Label1.Name = "Label1";
            // 
            // ultraTree1
            // 
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraTree1);
            this.Controls.Add(this.RefreshSortButton);
            this.Controls.Add(this.GroupBox1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.GroupBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion
    }
}
