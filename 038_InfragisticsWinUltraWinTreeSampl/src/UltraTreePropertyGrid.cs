/*
 * Shows the properties of an assigned object as a tree with Name and Value columns, a toolbar that
 * switches between an alphabetic and a categorized layout, and a panel that shows the selected
 * property's name and description. Assigning SelectedObject or clicking either toolbar button
 * rebuilds the tree through PopulateTree. PopulateTree reads properties through ReflectionSupport
 * and calls AddSubObjects, which recurses into class-typed values to add child nodes. Each rebuild
 * first clears the cached ReflectionSupport and the _expandedObjects list, so no state carries
 * over from the previous object or layout.
 */
namespace Infragistics.Win.UltraWinTree.Samples
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.ComponentModel;
    using System.Windows.Forms;
    using Infragistics.Win;
    using Infragistics.Win.UltraWinTree;
    using Infragistics.Win.Misc;
    using Infragistics.Win.UltraWinToolbars;

    /// <summary>
    /// Summary description for UltraTreePropertyGrid.
    /// In addition to a tree over object properties the property grid also has a description area and an 
    /// alphabetical/categorical toggle view.
    /// </summary>
    public class UltraTreePropertyGrid : System.Windows.Forms.UserControl
    {
        private System.Windows.Forms.Panel pnlDescription;
        private System.Windows.Forms.Splitter splitter1;
        private UltraTree ultraTree1;
        private System.Windows.Forms.ImageList imageList1;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        //
        // fields
        //
        private object _selectedObject;

        private UltraLabel lblPropertyName;
        private System.Windows.Forms.Splitter splitter2;
        private System.Windows.Forms.Panel panel1;
        private UltraLabel lblDescription;
        private UltraToolbarsManager ultraToolbarsManager1;
        private UltraToolbarsDockArea _UltraTreePropertyGrid_Toolbars_Dock_Area_Left;
        private UltraToolbarsDockArea  _UltraTreePropertyGrid_Toolbars_Dock_Area_Right;
        private UltraToolbarsDockArea  _UltraTreePropertyGrid_Toolbars_Dock_Area_Top;
        private UltraToolbarsDockArea _UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom;

        /// <summary>
        /// Created on first use by the ReflectionSupport property for the current selected object;
        /// PopulateTree sets it back to null so that a newly assigned object gets a fresh instance.
        /// </summary>
        private ReflectionSupport _reflectionSupport;

        /// <summary>
        /// Holds the objects already expanded into child nodes during the current build.
        /// PopulateTree clears it, so an object expanded in an earlier build can still be expanded
        /// again.
        /// </summary>
        private List<object> _expandedObjects = new List<object>();

        /// <summary>
        /// Starts false, which matches the Alphabetic button being checked at startup; only
        /// ToolClick changes it.
        /// </summary>
        bool categorized;

        public UltraTreePropertyGrid()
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

        #region Component Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UltraTreePropertyGrid));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.OptionSet optionSet1 = new Infragistics.Win.UltraWinToolbars.OptionSet("Main");
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Categorized", "Main");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Alphabetic", "Main");
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool3 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Categorized", "Main");
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool4 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Alphabetic", "Main");
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.pnlDescription = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            this.splitter2 = new System.Windows.Forms.Splitter();
            this.lblPropertyName = new Infragistics.Win.Misc.UltraLabel();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.ultraTree1 = new Infragistics.Win.UltraWinTree.UltraTree();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.pnlDescription.SuspendLayout();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            this.imageList1.Images.SetKeyName(0, "");
            this.imageList1.Images.SetKeyName(1, "");
            // 
            // pnlDescription
            // 
            this.pnlDescription.Controls.Add(this.panel1);
            this.pnlDescription.Controls.Add(this.splitter2);
            this.pnlDescription.Controls.Add(this.lblPropertyName);
            resources.ApplyResources(this.pnlDescription, "pnlDescription");
            this.pnlDescription.Name = "pnlDescription";
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.lblDescription);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // lblDescription
            // 
            appearance1.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.lblDescription.Appearance = appearance1;
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // splitter2
            // 
            resources.ApplyResources(this.splitter2, "splitter2");
            this.splitter2.Name = "splitter2";
            this.splitter2.TabStop = false;
            // 
            // lblPropertyName
            // 
            appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            this.lblPropertyName.Appearance = appearance2;
            resources.ApplyResources(this.lblPropertyName, "lblPropertyName");
            this.lblPropertyName.Name = "lblPropertyName";
            // 
            // splitter1
            // 
            this.splitter1.BackColor = System.Drawing.SystemColors.ControlDark;
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;
            // 
            // ultraTree1
            // 
            this.ultraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraTree1, "ultraTree1");
            this.ultraTree1.Name = "ultraTree1";
            this.ultraTree1.AfterSelect += new Infragistics.Win.UltraWinTree.AfterNodeSelectEventHandler(this.ultraTree1_AfterSelect);
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.ImageSizeSmall = new System.Drawing.Size(20, 20);
            this.ultraToolbarsManager1.ImageTransparentColor = System.Drawing.Color.Magenta;
            optionSet1.AllowAllUp = false;
            this.ultraToolbarsManager1.OptionSets.Add(optionSet1);
            this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            stateButtonTool2.Checked = true;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            stateButtonTool1,
            stateButtonTool2});
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1});
            this.ultraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False;
            stateButtonTool3.OptionSetKey = "Main";
            appearance3.Image = resources.GetObject("appearance3.Image");
            stateButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = appearance3;
            resources.ApplyResources(stateButtonTool3.SharedPropsInternal, "stateButtonTool3.SharedPropsInternal");
            stateButtonTool3.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool4.Checked = true;
            stateButtonTool4.OptionSetKey = "Main";
            appearance4.Image = resources.GetObject("appearance4.Image");
            stateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
            resources.ApplyResources(stateButtonTool4.SharedPropsInternal, "stateButtonTool4.SharedPropsInternal");
            stateButtonTool4.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            stateButtonTool3,
            stateButtonTool4});
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            // 
            // _UltraTreePropertyGrid_Toolbars_Dock_Area_Left
            // 
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Left");
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Left";
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _UltraTreePropertyGrid_Toolbars_Dock_Area_Right
            // 
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Right");
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Right";
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _UltraTreePropertyGrid_Toolbars_Dock_Area_Top
            // 
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Top");
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Top";
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom
            // 
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom");
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom";
            this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // UltraTreePropertyGrid
            // 
            this.Controls.Add(this.ultraTree1);
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.pnlDescription);
            this.Controls.Add(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._UltraTreePropertyGrid_Toolbars_Dock_Area_Top);
            this.Name = "UltraTreePropertyGrid";
            resources.ApplyResources(this, "$this");
            this.pnlDescription.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTree1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion

        /// <summary>
        /// The setter always rebuilds the tree, even when the same object is assigned again, so
        /// reassigning refreshes the displayed values. Assigning null leaves the tree empty.
        /// </summary>
        public object SelectedObject
        {
            get
            {
                return _selectedObject;
            }
            set
            {
                _selectedObject = value;
                PopulateTree();
            }
        }

        /// <summary>
        /// Returns null while no object is selected. PopulateTree only reads it after returning
        /// early when _selectedObject is null.
        /// </summary>
        private ReflectionSupport ReflectionSupport
        {
            get
            {
                if (_reflectionSupport == null && _selectedObject != null)
                {
                    _reflectionSupport = new ReflectionSupport(_selectedObject);
                }

                return _reflectionSupport;
            }
        }

        private void PopulateTree()
        {
            Cursor.Current = Cursors.WaitCursor;

            this.ultraTree1.Nodes.Clear();

            UltraTreeColumnSet columnSet = this.ultraTree1.ColumnSettings.RootColumnSet;
            columnSet.Columns.Clear();
            // These resets happen before the null check, so clearing the selection also drops the
            // cached helper and the expansion history.
            _reflectionSupport = null;
            _expandedObjects.Clear();

            
            if (_selectedObject == null)
                return;

            this.ultraTree1.ViewStyle = ViewStyle.OutlookExpress;
            this.ultraTree1.Indent = 15;
            this.ultraTree1.Override.SelectionType = SelectType.Single;
            this.ultraTree1.ColumnSettings.BorderStyleCell = UIElementBorderStyle.RaisedSoft;
            this.ultraTree1.ColumnSettings.CellAppearance.BorderColor = SystemColors.Control;
            this.ultraTree1.ColumnSettings.LabelPosition = NodeLayoutLabelPosition.CellLeft;


            UltraTreeNodeColumn nameColumn = columnSet.Columns.Add("Name");
            nameColumn.DataType = typeof(string);
            // Each visible column asks for half the control's width, and AutoFitColumns below then
            // resizes all columns to fit.
            nameColumn.LayoutInfo.PreferredCellSize = new System.Drawing.Size(this.Width / 2, 0);

            
            UltraTreeNodeColumn valueColumn = columnSet.Columns.Add("Value");
            valueColumn.DataType = typeof(object);
            valueColumn.LayoutInfo.PreferredCellSize = new System.Drawing.Size(this.Width / 2, 0);

            // Hidden column that stores each property's description, which AfterSelect reads back
            // for the description panel.
            UltraTreeNodeColumn descriptionColumn = columnSet.Columns.Add("Description");
            descriptionColumn.Visible = false;

            this.ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.ResizeAllColumns;

            // The first pass creates one header node for each distinct non-empty category, keyed
            // by the category name. The Exists check prevents duplicates, and the second pass
            // depends on these keys to find each header with GetNodeByKey.
            if (categorized)
            {
                for (int i = 0; i < ReflectionSupport.PropertyNames.Length; i++)
                {
                    String propertyName = ReflectionSupport.PropertyNames[i];
                    String category = ReflectionSupport.GetPropertyCategory(propertyName);

                    if (category.Length > 0 && !this.ultraTree1.Nodes.Exists(category))
                    {
                        AddCategoryNode(category, columnSet);
                    }
                }
            }

            for (int i = 0; i < ReflectionSupport.PropertyNames.Length; i++)
            {
                String  propertyName = ReflectionSupport.PropertyNames[i];
                String  propertyDescription = ReflectionSupport.GetPropertyDescription(propertyName);
                String  propertyCategory = ReflectionSupport.GetPropertyCategory(propertyName);

                UltraTreeNode node = null;

                // In categorized mode a property whose category is empty gets no node, because
                // node stays null, so it is not shown. In alphabetic mode every property becomes a
                // root node.
                if (categorized &&  propertyCategory.Length > 0)
                {
                    // Property nodes get a null key. AfterSelect relies on this to tell them apart
                    // from category headers, which are keyed by name.
                    node = this.ultraTree1.GetNodeByKey(propertyCategory).Nodes.Add(null, propertyName);
                }
                else if (!categorized)
                {
                    node = this.ultraTree1.Nodes.Add(null, propertyName);
                }

                if (node != null)
                {
                    node.SetCellValue(nameColumn, propertyName);

                    object propertyValue = ReflectionSupport.GetPropertyValue(propertyName);
                    node.SetCellValue(valueColumn, propertyValue);

                    node.SetCellValue(descriptionColumn, propertyDescription);

                    // A class-typed value gets its own properties as child nodes, recursively.
                    AddSubObjects(node, propertyValue, columnSet);
                }
            }


            if (categorized)
            {
                // The custom comparer is set only in categorized mode; alphabetic mode sorts the
                // Name column ascending without it.
                nameColumn.SortComparer = new CategoricalSortComparer();
            }

            nameColumn.SortType = SortType.Ascending;

            // Expands each category header so its properties are visible right after a rebuild.
            if (categorized)
            {
                for (int i = 0; i < this.ultraTree1.Nodes.Count; i++)
                {
                    this.ultraTree1.Nodes[i].Expanded = true;
                }
            }
            Cursor.Current = Cursors.Default;
        }

        /// <summary>
        /// Adds a root header row keyed by the category name. Its Value cell stays empty but gets
        /// the same dark background, so the whole row reads as one band.
        /// </summary>
        private void AddCategoryNode(String categoryName, UltraTreeColumnSet columnSet)
        {
            UltraTreeNodeColumn nameColumn = columnSet.Columns["Name"];
            UltraTreeNodeColumn valueColumn = columnSet.Columns["Value"];
    
            UltraTreeNode node = this.ultraTree1.Nodes.Add(categoryName);
            node.SetCellValue(nameColumn, categoryName);
            UltraTreeNodeCell nameCell = node.Cells[nameColumn];
            UltraTreeNodeCell valueCell = node.Cells[valueColumn];

            nameCell.Appearance.BackColor = SystemColors.ControlDark;
            nameCell.Appearance.ForeColor = SystemColors.ControlDarkDark;
            nameCell.Appearance.FontData.Bold = DefaultableBoolean.True;
            nameCell.Appearance.BorderColor = System.Drawing.Color.Transparent;

            valueCell.Appearance.BackColor = SystemColors.ControlDark;
            valueCell.Appearance.BorderColor = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Each object is expanded into sub-nodes at most once per tree; later occurrences are shown
        /// as leaf values.
        /// </summary>
        private void AddSubObjects(UltraTreeNode node, object subObject, UltraTreeColumnSet columnSet)
        {
            // Null values and UltraTree instances get no children.
            if (node == null || subObject == null || subObject is UltraTree)
                return;

            UltraTreeNodeColumn nameColumn = columnSet.Columns["Name"];
            UltraTreeNodeColumn valueColumn = columnSet.Columns["Value"];
            UltraTreeNodeColumn descriptionColumn = columnSet.Columns["Description"];
      
            Type type = subObject.GetType();

            // Value types and strings stay leaf values; only class instances are expanded.
            if (!type.IsClass || type == typeof(String))
                return;

            // Uses a reference comparison, so two distinct objects that compare equal are still
            // expanded separately. The object is recorded before its properties are walked, so a
            // cycle such as A to B to A stops at the second A.
            for (int j = 0; j < _expandedObjects.Count; j++)
            {
                if (object.ReferenceEquals(_expandedObjects[j], subObject))
                    return;
            }
            _expandedObjects.Add(subObject);

            ReflectionSupport r = new ReflectionSupport(subObject);

            for (int i = 0; i < r.PropertyNames.Length; i++)
            {
                String propertyName = r.PropertyNames[i];
                object propertyValue = r.GetPropertyValue(propertyName);
                String description = r.GetPropertyDescription(propertyName);

                // Skips any property whose value already appears on this node's ancestor path.
                if (VerifySubObject(node, valueColumn, propertyValue))
                {
                    UltraTreeNode subNode = node.Nodes.Add(null, propertyName);
                    subNode.SetCellValue(nameColumn, propertyName);
                    subNode.SetCellValue(valueColumn, propertyValue);
                    subNode.SetCellValue(descriptionColumn, description);
                    AddSubObjects(subNode, propertyValue, columnSet);
                }
            }
        }

        /// <summary>
        /// Walks from the given node up to the root and returns false if any Value cell on that
        /// path holds the value. With two object operands, == compares references rather than
        /// calling Equals. For example, a property that returns its own owner matches the owner's
        /// ancestor node and is skipped.
        /// </summary>
        private bool VerifySubObject(UltraTreeNode node, UltraTreeNodeColumn valueColumn, object propertyValue)
        {
            UltraTreeNode currentNode = node;

            while (currentNode != null)
            {
                if (currentNode.GetCellValue(valueColumn) == propertyValue)
                    return false;

                currentNode = currentNode.Parent;
            }

            return true;
        }


        private void ultraTree1_AfterSelect(object sender, Infragistics.Win.UltraWinTree.SelectEventArgs e)
        {
            // The panel updates only when exactly one node is newly selected; an empty selection
            // or a multiple selection leaves it unchanged.
            if (e.NewSelections.Count == 1)
            {
                UltraTreeNode node = e.NewSelections[0];

                // A null or empty key marks a property node, so selecting a category header leaves
                // the panel as it was. node.Text is the property name passed to Nodes.Add.
                if (node.Key == null || node.Key.Length == 0)
                {
                    UltraTreeNodeColumn descriptionColumn = node.DisplayColumnSetResolved.Columns["Description"];
                    String strDesc = node.GetCellValue(descriptionColumn) as String;

                    this.lblPropertyName.Text = node.Text;
                    this.lblDescription.Text = strDesc;
                }
            }
        }

        private void ultraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
        {
            // Other tool keys are ignored. The Main option set disallows all-up, so one of the two
            // buttons always stays checked.
            if (e.Tool.Key == "Categorized" || e.Tool.Key == "Alphabetic")
            {
                // Clicking either button rebuilds the tree, even when it was already the active
                // mode.
                categorized = e.Tool.Key == "Categorized";

                PopulateTree();
            }
        }
    }




}
