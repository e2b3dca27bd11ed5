/*
 * Loads four database tables into a DataSet and shows patients in a free-form tree that uses three
 * column sets. It also builds a second tree of animals from an XML file. Form1_Load fixes the
 * order: InitializeDataSet fills dataSet, InitializeColumnSets recolors the patient column sets
 * and binds three drop-downs to the lookup tables, PopulateTreeWithPatientData adds one top node
 * per patient row with Address and Stats children, and PopulateTreeWithAnimalData builds a column
 * set for each animal element from its attributes. The dataSet field is shared state and stays
 * null until InitializeDataSet runs, so the later steps depend on that order. The physicians
 * drop-down gets a computed FullName column through its InitializeLayout and InitializeRow
 * handlers.
 */
#region Using directives

using System;
using System.ComponentModel;
using System.Drawing;
using System.Data;
using System.Windows.Forms;
using System.Xml;
using System.Text;

using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.Misc;

#endregion

namespace UltraTree_DataBinding_CS
{
    public class Form1 : System.Windows.Forms.Form
    {
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private Infragistics.Win.UltraWinTree.UltraTree treeAnimals;
        private Infragistics.Win.UltraWinTree.UltraTree treePatients;
        private Infragistics.Win.UltraWinGrid.UltraDropDown uddPhysicians;
        private Infragistics.Win.UltraWinGrid.UltraDropDown uddHospitals;
        private Infragistics.Win.UltraWinGrid.UltraDropDown uddHealthCarePlans;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private System.ComponentModel.Container components;
		/// <summary>
		/// Stays null until InitializeDataSet runs; InitializeColumnSets and
		/// PopulateTreeWithPatientData look up its tables by name, so they must run after it.
		/// </summary>
		private DataSet dataSet = null;
        /// <summary>
        /// Created as a field initializer, so it exists before the constructor runs;
        /// InitializeDataSet uses it to fetch each table by name.
        /// </summary>
        private DataHelper dataHelper = new DataHelper( "UltraGrid.mdb" );

		public Form1()
		{
			
            //
            // Required for Windows Form Designer support
            //
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Child components are released only on an explicit Dispose call (disposing true), not
			// when the method is reached from the finalizer.
			if( disposing )
			{
                if( components != null )
                {
                    components.Dispose();
                }
			}
			base.Dispose( disposing );
		}
		

        #region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.UltraWinTree.UltraTreeColumnSet ultraTreeColumnSet1 = new Infragistics.Win.UltraWinTree.UltraTreeColumnSet();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn1 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn2 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn3 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeColumnSet ultraTreeColumnSet2 = new Infragistics.Win.UltraWinTree.UltraTreeColumnSet();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn4 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn5 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn6 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn7 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn8 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn9 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn10 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeColumnSet ultraTreeColumnSet3 = new Infragistics.Win.UltraWinTree.UltraTreeColumnSet();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn11 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn12 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn13 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn14 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn15 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn16 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn17 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.UltraTreeNodeColumn ultraTreeNodeColumn18 = new Infragistics.Win.UltraWinTree.UltraTreeNodeColumn();
            Infragistics.Win.UltraWinTree.Override override1 = new Infragistics.Win.UltraWinTree.Override();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.uddHealthCarePlans = new Infragistics.Win.UltraWinGrid.UltraDropDown();
            this.uddHospitals = new Infragistics.Win.UltraWinGrid.UltraDropDown();
            this.uddPhysicians = new Infragistics.Win.UltraWinGrid.UltraDropDown();
            this.treePatients = new Infragistics.Win.UltraWinTree.UltraTree();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.treeAnimals = new Infragistics.Win.UltraWinTree.UltraTree();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.uddHealthCarePlans)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uddHospitals)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uddPhysicians)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.treePatients)).BeginInit();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treeAnimals)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.uddHealthCarePlans);
            this.ultraTabPageControl2.Controls.Add(this.uddHospitals);
            this.ultraTabPageControl2.Controls.Add(this.uddPhysicians);
            this.ultraTabPageControl2.Controls.Add(this.treePatients);
            this.ultraTabPageControl2.Controls.Add(this.ultraLabel1);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // uddHealthCarePlans
            // 
            resources.ApplyResources(this.uddHealthCarePlans, "uddHealthCarePlans");
            this.uddHealthCarePlans.Name = "uddHealthCarePlans";
            // 
            // uddHospitals
            // 
            resources.ApplyResources(this.uddHospitals, "uddHospitals");
            this.uddHospitals.Name = "uddHospitals";
            // 
            // uddPhysicians
            // 
            resources.ApplyResources(this.uddPhysicians, "uddPhysicians");
            this.uddPhysicians.Name = "uddPhysicians";
            this.uddPhysicians.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.uddPhysicians_InitializeLayout);
            this.uddPhysicians.InitializeRow += new Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(this.uddPhysicians_InitializeRow);
            // 
            // treePatients
            // 
            ultraTreeColumnSet1.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None;
            appearance1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(196)))), ((int)(((byte)(192)))), ((int)(((byte)(214)))));
            appearance1.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(66)))), ((int)(((byte)(62)))), ((int)(((byte)(96)))));
            appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance1.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(51)))), ((int)(((byte)(51)))));
            appearance1.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(appearance1, "appearance1");
            ultraTreeColumnSet1.CellAppearance = appearance1;
            ultraTreeNodeColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn1.DataType = typeof(string);
            ultraTreeNodeColumn1.Key = "First Name";
            ultraTreeNodeColumn1.LayoutInfo.PreferredCellSize = new System.Drawing.Size(66, 0);
            ultraTreeNodeColumn1.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(66, 0);
            ultraTreeNodeColumn1.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn1.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn2.DataType = typeof(string);
            ultraTreeNodeColumn2.Key = "Middle Name";
            ultraTreeNodeColumn2.LayoutInfo.PreferredCellSize = new System.Drawing.Size(77, 19);
            ultraTreeNodeColumn2.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(77, 23);
            ultraTreeNodeColumn2.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn2.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn3.DataType = typeof(string);
            ultraTreeNodeColumn3.Key = "Last Name";
            ultraTreeNodeColumn3.LayoutInfo.PreferredCellSize = new System.Drawing.Size(65, 0);
            ultraTreeNodeColumn3.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(65, 0);
            ultraTreeNodeColumn3.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn3.LayoutInfo.SpanY = 2;
            ultraTreeColumnSet1.Columns.Add(ultraTreeNodeColumn1);
            ultraTreeColumnSet1.Columns.Add(ultraTreeNodeColumn2);
            ultraTreeColumnSet1.Columns.Add(ultraTreeNodeColumn3);
            ultraTreeColumnSet1.Key = "Patients";
            appearance2.BackColor = System.Drawing.Color.White;
            appearance2.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(195)))), ((int)(((byte)(195)))), ((int)(((byte)(195)))));
            appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance2.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(153)))), ((int)(((byte)(153)))), ((int)(((byte)(153)))));
            resources.ApplyResources(appearance2, "appearance2");
            ultraTreeColumnSet2.CellAppearance = appearance2;
            resources.ApplyResources(appearance3, "appearance3");
            ultraTreeColumnSet2.ColumnHeaderAppearance = appearance3;
            ultraTreeNodeColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn4.DataType = typeof(string);
            ultraTreeNodeColumn4.Key = "Address Line 1";
            ultraTreeNodeColumn4.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn4.LayoutInfo.OriginY = 0;
            ultraTreeNodeColumn4.LayoutInfo.PreferredCellSize = new System.Drawing.Size(374, 19);
            ultraTreeNodeColumn4.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(374, 23);
            ultraTreeNodeColumn4.LayoutInfo.SpanX = 6;
            ultraTreeNodeColumn4.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn5.DataType = typeof(string);
            ultraTreeNodeColumn5.Key = "Address Line 2";
            ultraTreeNodeColumn5.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn5.LayoutInfo.OriginY = 2;
            ultraTreeNodeColumn5.LayoutInfo.PreferredCellSize = new System.Drawing.Size(374, 19);
            ultraTreeNodeColumn5.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(374, 23);
            ultraTreeNodeColumn5.LayoutInfo.SpanX = 6;
            ultraTreeNodeColumn5.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn6.DataType = typeof(string);
            ultraTreeNodeColumn6.Key = "City";
            ultraTreeNodeColumn6.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn6.LayoutInfo.OriginY = 4;
            ultraTreeNodeColumn6.LayoutInfo.PreferredCellSize = new System.Drawing.Size(173, 19);
            ultraTreeNodeColumn6.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(173, 23);
            ultraTreeNodeColumn6.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn6.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn7.DataType = typeof(string);
            ultraTreeNodeColumn7.Key = "State";
            ultraTreeNodeColumn7.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn7.LayoutInfo.OriginY = 4;
            ultraTreeNodeColumn7.LayoutInfo.PreferredCellSize = new System.Drawing.Size(65, 19);
            ultraTreeNodeColumn7.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(65, 23);
            ultraTreeNodeColumn7.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn7.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn8.DataType = typeof(string);
            ultraTreeNodeColumn8.Key = "Zip Code";
            ultraTreeNodeColumn8.LayoutInfo.OriginX = 4;
            ultraTreeNodeColumn8.LayoutInfo.OriginY = 4;
            ultraTreeNodeColumn8.LayoutInfo.PreferredCellSize = new System.Drawing.Size(223, 19);
            ultraTreeNodeColumn8.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(223, 23);
            ultraTreeNodeColumn8.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn8.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn9.DataType = typeof(string);
            ultraTreeNodeColumn9.Key = "Phone Number";
            ultraTreeNodeColumn9.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn9.LayoutInfo.OriginY = 6;
            ultraTreeNodeColumn9.LayoutInfo.PreferredCellSize = new System.Drawing.Size(173, 19);
            ultraTreeNodeColumn9.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(173, 23);
            ultraTreeNodeColumn9.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn9.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn10.DataType = typeof(string);
            ultraTreeNodeColumn10.Key = "Email";
            ultraTreeNodeColumn10.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn10.LayoutInfo.OriginY = 6;
            ultraTreeNodeColumn10.LayoutInfo.PreferredCellSize = new System.Drawing.Size(288, 19);
            ultraTreeNodeColumn10.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(288, 23);
            ultraTreeNodeColumn10.LayoutInfo.SpanX = 4;
            ultraTreeNodeColumn10.LayoutInfo.SpanY = 2;
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn4);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn5);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn6);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn7);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn8);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn9);
            ultraTreeColumnSet2.Columns.Add(ultraTreeNodeColumn10);
            ultraTreeColumnSet2.Key = "Address";
            ultraTreeColumnSet2.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None;
            ultraTreeColumnSet2.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.Separate;
            appearance4.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(136)))), ((int)(((byte)(136)))), ((int)(((byte)(136)))));
            resources.ApplyResources(appearance4, "appearance4");
            ultraTreeColumnSet3.CellAppearance = appearance4;
            appearance5.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(251)))), ((int)(((byte)(230)))), ((int)(((byte)(148)))));
            appearance5.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(238)))), ((int)(((byte)(149)))), ((int)(((byte)(21)))));
            appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            resources.ApplyResources(appearance5, "appearance5");
            ultraTreeColumnSet3.ColumnHeaderAppearance = appearance5;
            ultraTreeNodeColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn11.DataType = typeof(string);
            ultraTreeNodeColumn11.Key = "Date of Birth";
            ultraTreeNodeColumn11.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn11.LayoutInfo.OriginY = 0;
            ultraTreeNodeColumn11.LayoutInfo.PreferredCellSize = new System.Drawing.Size(140, 19);
            ultraTreeNodeColumn11.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn11.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn12.DataType = typeof(string);
            ultraTreeNodeColumn12.Key = "Height";
            ultraTreeNodeColumn12.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn12.LayoutInfo.OriginY = 2;
            ultraTreeNodeColumn12.LayoutInfo.PreferredCellSize = new System.Drawing.Size(140, 19);
            ultraTreeNodeColumn12.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn12.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn13.DataType = typeof(string);
            ultraTreeNodeColumn13.Key = "Weight";
            ultraTreeNodeColumn13.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn13.LayoutInfo.OriginY = 4;
            ultraTreeNodeColumn13.LayoutInfo.PreferredCellSize = new System.Drawing.Size(140, 19);
            ultraTreeNodeColumn13.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(47, 23);
            ultraTreeNodeColumn13.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn13.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn14.DataType = typeof(string);
            ultraTreeNodeColumn14.Key = "Blood Type";
            ultraTreeNodeColumn14.LayoutInfo.OriginX = 0;
            ultraTreeNodeColumn14.LayoutInfo.OriginY = 6;
            ultraTreeNodeColumn14.LayoutInfo.PreferredCellSize = new System.Drawing.Size(140, 19);
            ultraTreeNodeColumn14.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn14.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn15.DataType = typeof(string);
            ultraTreeNodeColumn15.Key = "Date of Last Physical";
            ultraTreeNodeColumn15.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn15.LayoutInfo.OriginY = 6;
            ultraTreeNodeColumn15.LayoutInfo.PreferredCellSize = new System.Drawing.Size(140, 19);
            ultraTreeNodeColumn15.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn15.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn16.DataType = typeof(string);
            ultraTreeNodeColumn16.Key = "Physician";
            ultraTreeNodeColumn16.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn16.LayoutInfo.OriginY = 0;
            ultraTreeNodeColumn16.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn16.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn17.DataType = typeof(string);
            ultraTreeNodeColumn17.Key = "Hospital";
            ultraTreeNodeColumn17.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn17.LayoutInfo.OriginY = 2;
            ultraTreeNodeColumn17.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn17.LayoutInfo.SpanY = 2;
            ultraTreeNodeColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Always;
            ultraTreeNodeColumn18.DataType = typeof(string);
            ultraTreeNodeColumn18.Key = "HealthCare Plan";
            ultraTreeNodeColumn18.LayoutInfo.OriginX = 2;
            ultraTreeNodeColumn18.LayoutInfo.OriginY = 4;
            ultraTreeNodeColumn18.LayoutInfo.PreferredCellSize = new System.Drawing.Size(100, 19);
            ultraTreeNodeColumn18.LayoutInfo.PreferredLabelSize = new System.Drawing.Size(92, 23);
            ultraTreeNodeColumn18.LayoutInfo.SpanX = 2;
            ultraTreeNodeColumn18.LayoutInfo.SpanY = 2;
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn11);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn12);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn13);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn14);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn15);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn16);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn17);
            ultraTreeColumnSet3.Columns.Add(ultraTreeNodeColumn18);
            ultraTreeColumnSet3.HeaderStyle = Infragistics.Win.HeaderStyle.Standard;
            ultraTreeColumnSet3.Key = "Stats";
            ultraTreeColumnSet3.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.Top;
            ultraTreeColumnSet3.LabelStyle = Infragistics.Win.UltraWinTree.NodeLayoutLabelStyle.WithCellData;
            this.treePatients.ColumnSettings.ColumnSets.Add(ultraTreeColumnSet1);
            this.treePatients.ColumnSettings.ColumnSets.Add(ultraTreeColumnSet2);
            this.treePatients.ColumnSettings.ColumnSets.Add(ultraTreeColumnSet3);
            resources.ApplyResources(this.treePatients, "treePatients");
            this.treePatients.Name = "treePatients";
            override1.ColumnSetIndex = 2;
            this.treePatients.Override = override1;
            // 
            // ultraLabel1
            // 
            appearance8.FontData.Name = resources.GetString("resource.Name");
            appearance8.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            this.ultraLabel1.Appearance = appearance8;
            this.ultraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.treeAnimals);
            this.ultraTabPageControl1.Controls.Add(this.ultraLabel2);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // treeAnimals
            // 
            resources.ApplyResources(this.treeAnimals, "treeAnimals");
            this.treeAnimals.Name = "treeAnimals";
            // 
            // ultraLabel2
            // 
            appearance9.FontData.Name = resources.GetString("resource.Name1");
            appearance9.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
            this.ultraLabel2.Appearance = appearance9;
            this.ultraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // ultraTabControl1
            // 
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit;
            ultraTab1.Key = "Patients";
            ultraTab1.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "Animals";
            ultraTab2.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraTabControl1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.ultraTabPageControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.uddHealthCarePlans)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uddHospitals)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uddPhysicians)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.treePatients)).EndInit();
            this.ultraTabPageControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treeAnimals)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

		#endregion

		[STAThread]
		static void Main() 
		{
            // The style library is loaded before Application.Run constructs Form1, so its styles
            // are already in place when the form's controls are created.
            Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load( styleLibrary.GetIsl() );
			Application.Run(new Form1());
		}

		private void InitializeDataSet()
		{
			dataSet = new DataSet();

			// Each table is renamed after it is fetched, so later lookups such as
			// dataSet.Tables["Patients"] or ["HealthPlans"] find it whatever name GetTable
			// returned.
			DataTable dtPatients = dataHelper.GetTable("Patients");
			dtPatients.TableName = "Patients";
			dataSet.Tables.Add(dtPatients);
			
			DataTable dtPhysicians = dataHelper.GetTable("Physicians");
			dtPhysicians.TableName = "Physicians";
			dataSet.Tables.Add(dtPhysicians);
			
			DataTable dtHospitals = dataHelper.GetTable("Hospitals");
			dtHospitals.TableName = "Hospitals";
			dataSet.Tables.Add(dtHospitals);
			
			DataTable dtHealthCarePlans = dataHelper.GetTable("HealthPlans");
			dtHealthCarePlans.TableName = "HealthPlans";
			dataSet.Tables.Add(dtHealthCarePlans);		
		}
		private void InitializeColumnSets()
		{
            // These keys must match the Key values given to the column sets in
            // InitializeComponent; renaming one there breaks the lookup here and in
            // PopulateTreeWithPatientData.
            UltraTreeColumnSet patientsColumnSet = this.treePatients.ColumnSettings.ColumnSets[ "Patients" ] as UltraTreeColumnSet;
            // Sets new colors on the CellAppearance assigned in InitializeComponent, so at load
            // these pink, yellow and chartreuse gradients take the place of the designer colors.
            patientsColumnSet.CellAppearance.BackColor = Color.Pink;
            patientsColumnSet.CellAppearance.BackColor2 = Color.White;
            patientsColumnSet.CellAppearance.BackGradientStyle = GradientStyle.Vertical;

            UltraTreeColumnSet addressColumnSet = this.treePatients.ColumnSettings.ColumnSets[ "Address" ] as UltraTreeColumnSet;
            addressColumnSet.CellAppearance.BackColor = Color.Yellow;
            addressColumnSet.CellAppearance.BackColor2 = Color.White;
            addressColumnSet.CellAppearance.BackGradientStyle = GradientStyle.Vertical;

            UltraTreeColumnSet statsColumnSet = this.treePatients.ColumnSettings.ColumnSets["Stats"] as UltraTreeColumnSet;
            statsColumnSet.CellAppearance.BackColor = Color.Chartreuse;
            statsColumnSet.CellAppearance.BackColor2 = Color.White;
            statsColumnSet.CellAppearance.BackGradientStyle = GradientStyle.Vertical;

			// Format the datetime columns using the current system culture.
			//
			statsColumnSet.Columns["Date Of Birth"].Format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
			// Both date columns use the current culture's short date pattern, for example M/d/yyyy
			// under en-US, so the date display follows the user's locale.
			statsColumnSet.Columns["Date Of Last Physical"].Format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
			
			// Each drop-down becomes the value list of one Stats column: the cell stores the
			// ValueMember ID and shows the DisplayMember text. A Physician cell that holds a
			// PhysicianID shows that physician's FullName, which the InitializeLayout and
			// InitializeRow handlers create.
			uddPhysicians.DataSource = dataSet.Tables["Physicians"];
			uddPhysicians.ValueMember = "PhysicianID";
			uddPhysicians.DisplayMember = "FullName";
			statsColumnSet.Columns["Physician"].ValueList = uddPhysicians;

			uddHospitals.DataSource = dataSet.Tables["Hospitals"];
			uddHospitals.ValueMember = "HospitalID";
			uddHospitals.DisplayMember = "Name";
			statsColumnSet.Columns["Hospital"].ValueList = uddHospitals;
			
			uddHealthCarePlans.DataSource = dataSet.Tables["HealthPlans"];
			uddHealthCarePlans.ValueMember = "HeathPlanID";
			uddHealthCarePlans.DisplayMember = "Name";
			statsColumnSet.Columns["HealthCare Plan"].ValueList = uddHealthCarePlans;
		}
        
		private void PopulateTreeWithAnimalData()
		{
            XmlDocument doc = new XmlDocument();
            // The XML path is DataHelper.DataPath followed by "\Animals.xml".
            doc.Load( DataHelper.DataPath + @"\Animals.xml" );

            XmlElement root = doc.DocumentElement;
            
            this.treeAnimals.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.FreeForm;

			// Clears existing nodes so that a repeated call does not stack a second copy of the
			// tree.
			this.treeAnimals.Nodes.Clear();

			// Add a node for the "Animals" element
            UltraTreeNode animalRootNode = this.treeAnimals.Nodes.Add( null, root.Name );

            foreach ( XmlElement animalTypeElement in root.ChildNodes )
            {
                // Add a node for the animal type
                string categoryValue = animalTypeElement.GetAttribute( @"category" );

                UltraTreeNode animalTypeNode = animalRootNode.Nodes.Add( null, categoryValue );

                foreach ( XmlElement animalElement in animalTypeElement.ChildNodes )
                {
                    // Create a column set that will serve as the layout for individual animal 
                    // elements. This corresponds to an animal category.
                    UltraTreeColumnSet animalColumnSet = new UltraTreeColumnSet();
                    // Each animal element gets its own column set, keyed by its type attribute, so
                    // animals with different attribute lists can each have their own layout.
                    animalColumnSet.Key = animalElement.GetAttribute( @"type" );
                    this.treeAnimals.ColumnSettings.ColumnSets.Add( animalColumnSet );

                    // Add a node for each animal with the proper column set
                    UltraTreeNode animalNode = animalTypeNode.Nodes.Add( null, animalElement.Name );
                    // The node is tied to its column set before any columns are added, so the
                    // Cells lookup below works against that set.
                    animalNode.Override.ColumnSet = animalColumnSet;

                    foreach ( XmlAttribute attribute in animalElement.Attributes )
                    {
                        // Adds one column per XML attribute, named after the attribute, then
                        // stores the attribute's text in the matching cell; an element with
                        // attributes type and name gets columns "type" and "name".
                        UltraTreeNodeColumn col = animalColumnSet.Columns.Add( attribute.Name );
                        animalNode.Cells[ attribute.Name ].Value = attribute.Value;

                        // Resizes the new column over all nodes so it fits the value just stored.
                        col.PerformAutoResize( ColumnAutoSizeMode.AllNodes );
                    }
                }
            }

            // Expands every level, so each animal's cells are visible without clicking.
            this.treeAnimals.ExpandAll();
		}
		
		private void PopulateTreeWithPatientData()
		{
            this.treePatients.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.FreeForm;
            // Level-0 nodes (the patients) take the Patients column set by default; the child
            // nodes below override this one node at a time.
            this.treePatients.NodeLevelOverrides[0].ColumnSet = this.treePatients.ColumnSettings.ColumnSets[ "Patients" ] as UltraTreeColumnSet;
            
            foreach ( DataRow patient in dataSet.Tables["Patients"].Rows )
            {
				// Each patient row yields one top-level node, created from its PatientID string,
				// that holds the three name cells.
				UltraTreeNode node = this.treePatients.Nodes.Add( patient["PatientID"].ToString() );
                node.Cells["First Name"].Value = patient["FirstName"];
                node.Cells["Middle Name"].Value = patient["MiddleName"];
                node.Cells["Last Name"].Value = patient["LastName"];

				// Address node
				//
				UltraTreeNode nodeAddress = node.Nodes.Add();
				// The column set is assigned before any cells are written, because the cell keys
				// used below come from the Address set.
				nodeAddress.Override.ColumnSet = this.treePatients.ColumnSettings.ColumnSets[ "Address" ] as UltraTreeColumnSet;
                nodeAddress.Cells["Address Line 1"].Value = patient["Address1"];
                nodeAddress.Cells["Address Line 2"].Value = patient["Address2"];
                nodeAddress.Cells["City"].Value = patient["City"];
                nodeAddress.Cells["State"].Value = patient["State"];
                nodeAddress.Cells["Zip Code"].Value = patient["ZipCode"];
                nodeAddress.Cells["Phone Number"].Value = patient["Phone"];
                nodeAddress.Cells["Email"].Value = patient["Email"];

				// Stats node
				UltraTreeNode nodeStats = node.Nodes.Add();
				nodeStats.Override.ColumnSet = this.treePatients.ColumnSettings.ColumnSets["Stats"] as UltraTreeColumnSet;
				nodeStats.Cells["Date Of Birth"].Value = patient["DateOfBirth"];
				nodeStats.Cells["Height"].Value =  patient["Height"];
				nodeStats.Cells["Weight"].Value = patient["Weight"];
				nodeStats.Cells["Blood Type"].Value = patient["BloodType"];
				nodeStats.Cells["Date Of Last Physical"].Value = patient["DateOfLastPhysical"];
				// These three cells store raw IDs; the drop-down value lists bound in
				// InitializeColumnSets turn them into names on display.
				nodeStats.Cells["Physician"].Value = patient["PhysicianID"];
				nodeStats.Cells["Hospital"].Value = patient["HospitalID"];
				nodeStats.Cells["HealthCare Plan"].Value = patient["HealthCareID"];
          }

            // Expands everything so the Address and Stats children of every patient show.
            this.treePatients.ExpandAll();

            // Since this is a freeform style tree, we won't allow the user to resize the column which 
            // would affect all rows/nodes in the tree. Instead, if this is desired they could use 'AllNodes' 
            // which would affect the column widths of universal columns of all nodes. We are going to 
            // autosize each column to widths conveninet for viewing the current data.
            //
            foreach ( UltraTreeColumnSet columnSet in this.treePatients.ColumnSettings.ColumnSets )
            {
                foreach ( UltraTreeNodeColumn column in columnSet.Columns )
                {
                    // Every column in every column set is auto-sized over all nodes, fitting its
                    // width to the data now loaded.
                    column.PerformAutoResize( ColumnAutoSizeMode.AllNodes );
                }
            }

        }	
		
		private void Form1_Load(object sender, System.EventArgs e)
		{
			// Order matters: the DataSet must exist before the column sets bind to its tables and
			// before patient rows are read from it.
			InitializeDataSet();
			InitializeColumnSets();
			PopulateTreeWithPatientData();
			PopulateTreeWithAnimalData();
		}

        /// <summary>
        /// Adds the unbound FullName column only if the layout does not already have one, so the
        /// DisplayMember set in InitializeColumnSets and the InitializeRow handler have a column to
        /// use.
        /// </summary>
        private void uddPhysicians_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            // If the FullName column doesn't exist, add a new column to the layout.
			if ( ! e.Layout.Bands[0].Columns.Exists( "FullName" ) )
            {
                e.Layout.Bands[0].Columns.Add( "FullName" ).DataType = typeof( System.String );
			}
        }

        private void uddPhysicians_InitializeRow(object sender, Infragistics.Win.UltraWinGrid.InitializeRowEventArgs e)
        {
            // Joins the three name parts with single spaces: A, B and C give "A B C"; a DBNull
            // part becomes an empty string through ToString, which leaves a double space.
            e.Row.Cells["FullName"].Value = string.Format( "{0} {1} {2}", 
                e.Row.Cells["FirstName"].Value.ToString(), 
                e.Row.Cells["MiddleName"].Value.ToString(), 
                e.Row.Cells["LastName"].Value.ToString() );
        }
    }
}
