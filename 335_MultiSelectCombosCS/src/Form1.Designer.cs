namespace MultiSelect_Combos_CS
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("System");
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow1 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "PC"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow2 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Mac"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow3 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Atari"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow4 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Commadore 64"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow5 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Nintendo"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow6 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Super Nintendo"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow7 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Sega Genesis"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow8 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "TurboGraphx 16"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow9 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Nintendo 64"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow10 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Wii"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow11 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Xbox 360"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow12 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "System",
            "Playstation 3"});
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Exclamation");
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow13 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Golly"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow14 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Gosh"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow15 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Darn"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow16 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Shucks"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow17 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Gee-Wiz"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow18 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Great Scott"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow19 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Holy Mackeral"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow20 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Gadzooks"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow21 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Rats"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow22 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Phooey"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow23 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Drat"});
            Infragistics.Win.UltraWinDataSource.UltraDataRow ultraDataRow24 = new Infragistics.Win.UltraWinDataSource.UltraDataRow(new object[] {
            "Exclamation",
            "Balderdash"});
            Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Exclamation");
            this.ultraComboEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraDataSource2 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.ultraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            this.ultraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
            this.txtComboEditorListSeparator = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraLabel13 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel12 = new Infragistics.Win.Misc.UltraLabel();
            this.lstComboEditorIndeterminateItems = new Infragistics.Win.UltraWinListView.UltraListView();
            this.lstComboEditorSelectedItems = new Infragistics.Win.UltraWinListView.UltraListView();
            this.cmbComboEditorCheckBoxStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.btnResetComboEditor = new Infragistics.Win.Misc.UltraButton();
            this.cmbComboEditorCheckBoxAlignment = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.btnCheckAllComboEditor = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
            this.btnUncheckAllComboEditor = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
            this.cmbComboEditorEditorValueSource = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbComboEditorItemCheckArea = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel9 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel11 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel10 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.cmbComboEditorValueSource = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.cmbComboItemCheckArea = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.btnUncheckAllCombo = new Infragistics.Win.Misc.UltraButton();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.txtComboListSeparator = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
            this.lstSelectedComboItems = new Infragistics.Win.UltraWinListView.UltraListView();
            this.btnResetCombo = new Infragistics.Win.Misc.UltraButton();
            this.btnCheckAllCombo = new Infragistics.Win.Misc.UltraButton();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraCombo = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.ultraGroupBox3 = new Infragistics.Win.Misc.UltraGroupBox();
            this.ultraComboEditor1 = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).BeginInit();
            this.ultraGroupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtComboEditorListSeparator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstComboEditorIndeterminateItems)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstComboEditorSelectedItems)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorCheckBoxStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorCheckBoxAlignment)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorEditorValueSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorItemCheckArea)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorValueSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboItemCheckArea)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtComboListSeparator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstSelectedComboItems)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCombo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox3)).BeginInit();
            this.ultraGroupBox3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraComboEditor
            // 
            this.ultraComboEditor.DataMember = "Band 0";
            this.ultraComboEditor.DataSource = this.ultraDataSource2;
            this.ultraComboEditor.DisplayMember = "System";
            resources.ApplyResources(this.ultraComboEditor, "ultraComboEditor");
            this.ultraComboEditor.Name = "ultraComboEditor";
            this.ultraComboEditor.ValueMember = "System";
            this.ultraComboEditor.PropertyChanged += new Infragistics.Win.PropertyChangedEventHandler(this.ultraComboEditor_PropertyChanged);
            // 
            // ultraDataSource2
            // 
            this.ultraDataSource2.Band.Columns.AddRange(new object[] {
            ultraDataColumn1});
            this.ultraDataSource2.Rows.AddRange(new object[] {
            ultraDataRow1,
            ultraDataRow2,
            ultraDataRow3,
            ultraDataRow4,
            ultraDataRow5,
            ultraDataRow6,
            ultraDataRow7,
            ultraDataRow8,
            ultraDataRow9,
            ultraDataRow10,
            ultraDataRow11,
            ultraDataRow12});
            // 
            // ultraDataSource1
            // 
            this.ultraDataSource1.Band.Columns.AddRange(new object[] {
            ultraDataColumn2});
            this.ultraDataSource1.Rows.AddRange(new object[] {
            ultraDataRow13,
            ultraDataRow14,
            ultraDataRow15,
            ultraDataRow16,
            ultraDataRow17,
            ultraDataRow18,
            ultraDataRow19,
            ultraDataRow20,
            ultraDataRow21,
            ultraDataRow22,
            ultraDataRow23,
            ultraDataRow24});
            // 
            // lblDescription
            // 
            appearance1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(231)))), ((int)(((byte)(242)))), ((int)(((byte)(250)))));
            appearance1.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
            resources.ApplyResources(appearance1, "appearance1");
            this.lblDescription.Appearance = appearance1;
            this.lblDescription.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // ultraGroupBox2
            // 
            this.ultraGroupBox2.Controls.Add(this.txtComboEditorListSeparator);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel13);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel12);
            this.ultraGroupBox2.Controls.Add(this.lstComboEditorIndeterminateItems);
            this.ultraGroupBox2.Controls.Add(this.ultraComboEditor);
            this.ultraGroupBox2.Controls.Add(this.lstComboEditorSelectedItems);
            this.ultraGroupBox2.Controls.Add(this.cmbComboEditorCheckBoxStyle);
            this.ultraGroupBox2.Controls.Add(this.btnResetComboEditor);
            this.ultraGroupBox2.Controls.Add(this.cmbComboEditorCheckBoxAlignment);
            this.ultraGroupBox2.Controls.Add(this.btnCheckAllComboEditor);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel7);
            this.ultraGroupBox2.Controls.Add(this.btnUncheckAllComboEditor);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel6);
            this.ultraGroupBox2.Controls.Add(this.cmbComboEditorEditorValueSource);
            this.ultraGroupBox2.Controls.Add(this.cmbComboEditorItemCheckArea);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel9);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel11);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel8);
            this.ultraGroupBox2.Controls.Add(this.ultraLabel10);
            resources.ApplyResources(this.ultraGroupBox2, "ultraGroupBox2");
            this.ultraGroupBox2.Name = "ultraGroupBox2";
            // 
            // txtComboEditorListSeparator
            // 
            resources.ApplyResources(this.txtComboEditorListSeparator, "txtComboEditorListSeparator");
            this.txtComboEditorListSeparator.MaxLength = 3;
            this.txtComboEditorListSeparator.Name = "txtComboEditorListSeparator";
            this.txtComboEditorListSeparator.ValueChanged += new System.EventHandler(this.txtComboEditorListSeparator_ValueChanged);
            // 
            // ultraLabel13
            // 
            appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            appearance2.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            resources.ApplyResources(appearance2, "appearance2");
            this.ultraLabel13.Appearance = appearance2;
            resources.ApplyResources(this.ultraLabel13, "ultraLabel13");
            this.ultraLabel13.Name = "ultraLabel13";
            // 
            // ultraLabel12
            // 
            appearance3.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
            appearance3.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
            resources.ApplyResources(appearance3, "appearance3");
            this.ultraLabel12.Appearance = appearance3;
            resources.ApplyResources(this.ultraLabel12, "ultraLabel12");
            this.ultraLabel12.Name = "ultraLabel12";
            // 
            // lstComboEditorIndeterminateItems
            // 
            resources.ApplyResources(this.lstComboEditorIndeterminateItems, "lstComboEditorIndeterminateItems");
            this.lstComboEditorIndeterminateItems.Name = "lstComboEditorIndeterminateItems";
            this.lstComboEditorIndeterminateItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List;
            this.lstComboEditorIndeterminateItems.ViewSettingsList.ImageSize = new System.Drawing.Size(0, 0);
            this.lstComboEditorIndeterminateItems.ViewSettingsList.MultiColumn = false;
            // 
            // lstComboEditorSelectedItems
            // 
            resources.ApplyResources(this.lstComboEditorSelectedItems, "lstComboEditorSelectedItems");
            this.lstComboEditorSelectedItems.Name = "lstComboEditorSelectedItems";
            this.lstComboEditorSelectedItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List;
            this.lstComboEditorSelectedItems.ViewSettingsList.ImageSize = new System.Drawing.Size(0, 0);
            this.lstComboEditorSelectedItems.ViewSettingsList.MultiColumn = false;
            // 
            // cmbComboEditorCheckBoxStyle
            // 
            this.cmbComboEditorCheckBoxStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboEditorCheckBoxStyle, "cmbComboEditorCheckBoxStyle");
            this.cmbComboEditorCheckBoxStyle.Name = "cmbComboEditorCheckBoxStyle";
            this.cmbComboEditorCheckBoxStyle.ValueChanged += new System.EventHandler(this.cmbComboEditorCheckBoxStyle_ValueChanged);
            // 
            // btnResetComboEditor
            // 
            resources.ApplyResources(this.btnResetComboEditor, "btnResetComboEditor");
            this.btnResetComboEditor.Name = "btnResetComboEditor";
            this.btnResetComboEditor.Click += new System.EventHandler(this.btnResetComboEditor_Click);
            // 
            // cmbComboEditorCheckBoxAlignment
            // 
            this.cmbComboEditorCheckBoxAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboEditorCheckBoxAlignment, "cmbComboEditorCheckBoxAlignment");
            this.cmbComboEditorCheckBoxAlignment.Name = "cmbComboEditorCheckBoxAlignment";
            this.cmbComboEditorCheckBoxAlignment.ValueChanged += new System.EventHandler(this.cmbComboEditorCheckBoxAlignment_ValueChanged);
            // 
            // btnCheckAllComboEditor
            // 
            resources.ApplyResources(this.btnCheckAllComboEditor, "btnCheckAllComboEditor");
            this.btnCheckAllComboEditor.Name = "btnCheckAllComboEditor";
            this.btnCheckAllComboEditor.Click += new System.EventHandler(this.btnCheckAllComboEditor_Click);
            // 
            // ultraLabel7
            // 
            resources.ApplyResources(appearance4, "appearance4");
            this.ultraLabel7.Appearance = appearance4;
            resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
            this.ultraLabel7.Name = "ultraLabel7";
            // 
            // btnUncheckAllComboEditor
            // 
            resources.ApplyResources(this.btnUncheckAllComboEditor, "btnUncheckAllComboEditor");
            this.btnUncheckAllComboEditor.Name = "btnUncheckAllComboEditor";
            this.btnUncheckAllComboEditor.Click += new System.EventHandler(this.btnUncheckAllComboEditor_Click);
            // 
            // ultraLabel6
            // 
            resources.ApplyResources(appearance5, "appearance5");
            this.ultraLabel6.Appearance = appearance5;
            resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
            this.ultraLabel6.Name = "ultraLabel6";
            // 
            // cmbComboEditorEditorValueSource
            // 
            this.cmbComboEditorEditorValueSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboEditorEditorValueSource, "cmbComboEditorEditorValueSource");
            this.cmbComboEditorEditorValueSource.Name = "cmbComboEditorEditorValueSource";
            this.cmbComboEditorEditorValueSource.ValueChanged += new System.EventHandler(this.cmbComboEditorEditorValueSource_ValueChanged);
            // 
            // cmbComboEditorItemCheckArea
            // 
            this.cmbComboEditorItemCheckArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboEditorItemCheckArea, "cmbComboEditorItemCheckArea");
            this.cmbComboEditorItemCheckArea.Name = "cmbComboEditorItemCheckArea";
            this.cmbComboEditorItemCheckArea.ValueChanged += new System.EventHandler(this.cmbComboEditorItemCheckArea_ValueChanged);
            // 
            // ultraLabel9
            // 
            resources.ApplyResources(appearance6, "appearance6");
            this.ultraLabel9.Appearance = appearance6;
            resources.ApplyResources(this.ultraLabel9, "ultraLabel9");
            this.ultraLabel9.Name = "ultraLabel9";
            // 
            // ultraLabel11
            // 
            resources.ApplyResources(appearance7, "appearance7");
            this.ultraLabel11.Appearance = appearance7;
            resources.ApplyResources(this.ultraLabel11, "ultraLabel11");
            this.ultraLabel11.Name = "ultraLabel11";
            // 
            // ultraLabel8
            // 
            resources.ApplyResources(appearance8, "appearance8");
            this.ultraLabel8.Appearance = appearance8;
            resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
            this.ultraLabel8.Name = "ultraLabel8";
            // 
            // ultraLabel10
            // 
            resources.ApplyResources(appearance9, "appearance9");
            this.ultraLabel10.Appearance = appearance9;
            resources.ApplyResources(this.ultraLabel10, "ultraLabel10");
            this.ultraLabel10.Name = "ultraLabel10";
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(appearance10, "appearance10");
            this.ultraLabel1.Appearance = appearance10;
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(appearance11, "appearance11");
            this.ultraLabel2.Appearance = appearance11;
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // cmbComboEditorValueSource
            // 
            this.cmbComboEditorValueSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboEditorValueSource, "cmbComboEditorValueSource");
            this.cmbComboEditorValueSource.Name = "cmbComboEditorValueSource";
            this.cmbComboEditorValueSource.ValueChanged += new System.EventHandler(this.cmbComboEditorValueSource_ValueChanged);
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(appearance12, "appearance12");
            this.ultraLabel3.Appearance = appearance12;
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // cmbComboItemCheckArea
            // 
            this.cmbComboItemCheckArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbComboItemCheckArea, "cmbComboItemCheckArea");
            this.cmbComboItemCheckArea.Name = "cmbComboItemCheckArea";
            this.cmbComboItemCheckArea.ValueChanged += new System.EventHandler(this.cmbComboItemCheckArea_ValueChanged);
            // 
            // btnUncheckAllCombo
            // 
            resources.ApplyResources(this.btnUncheckAllCombo, "btnUncheckAllCombo");
            this.btnUncheckAllCombo.Name = "btnUncheckAllCombo";
            this.btnUncheckAllCombo.Click += new System.EventHandler(this.btnUncheckAllCombo_Click);
            // 
            // ultraGroupBox1
            // 
            this.ultraGroupBox1.Controls.Add(this.txtComboListSeparator);
            this.ultraGroupBox1.Controls.Add(this.ultraLabel5);
            this.ultraGroupBox1.Controls.Add(this.lstSelectedComboItems);
            this.ultraGroupBox1.Controls.Add(this.btnResetCombo);
            this.ultraGroupBox1.Controls.Add(this.btnCheckAllCombo);
            this.ultraGroupBox1.Controls.Add(this.btnUncheckAllCombo);
            this.ultraGroupBox1.Controls.Add(this.cmbComboItemCheckArea);
            this.ultraGroupBox1.Controls.Add(this.ultraLabel3);
            this.ultraGroupBox1.Controls.Add(this.cmbComboEditorValueSource);
            this.ultraGroupBox1.Controls.Add(this.ultraLabel4);
            this.ultraGroupBox1.Controls.Add(this.ultraLabel2);
            this.ultraGroupBox1.Controls.Add(this.ultraLabel1);
            this.ultraGroupBox1.Controls.Add(this.ultraCombo);
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // txtComboListSeparator
            // 
            resources.ApplyResources(this.txtComboListSeparator, "txtComboListSeparator");
            this.txtComboListSeparator.MaxLength = 3;
            this.txtComboListSeparator.Name = "txtComboListSeparator";
            this.txtComboListSeparator.ValueChanged += new System.EventHandler(this.txtComboListSeparator_ValueChanged);
            // 
            // ultraLabel5
            // 
            appearance13.FontData.BoldAsString = resources.GetString("resource.BoldAsString2");
            appearance13.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints2")));
            resources.ApplyResources(appearance13, "appearance13");
            this.ultraLabel5.Appearance = appearance13;
            resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
            this.ultraLabel5.Name = "ultraLabel5";
            // 
            // lstSelectedComboItems
            // 
            resources.ApplyResources(this.lstSelectedComboItems, "lstSelectedComboItems");
            this.lstSelectedComboItems.Name = "lstSelectedComboItems";
            this.lstSelectedComboItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List;
            this.lstSelectedComboItems.ViewSettingsList.ImageSize = new System.Drawing.Size(0, 0);
            this.lstSelectedComboItems.ViewSettingsList.MultiColumn = false;
            // 
            // btnResetCombo
            // 
            resources.ApplyResources(this.btnResetCombo, "btnResetCombo");
            this.btnResetCombo.Name = "btnResetCombo";
            this.btnResetCombo.Click += new System.EventHandler(this.btnResetCombo_Click);
            // 
            // btnCheckAllCombo
            // 
            resources.ApplyResources(this.btnCheckAllCombo, "btnCheckAllCombo");
            this.btnCheckAllCombo.Name = "btnCheckAllCombo";
            this.btnCheckAllCombo.Click += new System.EventHandler(this.btnCheckAllCombo_Click);
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(appearance14, "appearance14");
            this.ultraLabel4.Appearance = appearance14;
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            this.ultraLabel4.Name = "ultraLabel4";
            // 
            // ultraCombo
            // 
            resources.ApplyResources(this.ultraCombo, "ultraCombo");
            this.ultraCombo.DataSource = this.ultraDataSource1;
            ultraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append;
            ultraGridColumn1.Header.VisiblePosition = 0;
            ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn1});
            this.ultraCombo.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
            this.ultraCombo.DisplayLayout.GroupByBox.Hidden = true;
            this.ultraCombo.Name = "ultraCombo";
            this.ultraCombo.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ultraCombo_InitializeLayout);
            this.ultraCombo.PropertyChanged += new Infragistics.Win.PropertyChangedEventHandler(this.ultraCombo_PropertyChanged);
            // 
            // ultraGroupBox3
            // 
            this.ultraGroupBox3.Controls.Add(this.ultraComboEditor1);
            this.ultraGroupBox3.Controls.Add(this.ultraGrid1);
            resources.ApplyResources(this.ultraGroupBox3, "ultraGroupBox3");
            this.ultraGroupBox3.Name = "ultraGroupBox3";
            // 
            // ultraComboEditor1
            // 
            resources.ApplyResources(this.ultraComboEditor1, "ultraComboEditor1");
            this.ultraComboEditor1.Name = "ultraComboEditor1";
            // 
            // ultraGrid1
            // 
            appearance15.BackColor = System.Drawing.SystemColors.Window;
            appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ultraGrid1.DisplayLayout.Appearance = appearance15;
            this.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.True;
            appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance16.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.GroupByBox.Appearance = appearance16;
            appearance17.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = appearance17;
            this.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance18.BackColor2 = System.Drawing.SystemColors.Control;
            appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance18.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = appearance18;
            this.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1;
            this.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
            appearance19.BackColor = System.Drawing.SystemColors.Window;
            appearance19.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = appearance19;
            appearance20.BackColor = System.Drawing.SystemColors.Highlight;
            appearance20.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = appearance20;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance21.BackColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = appearance21;
            appearance22.BorderColor = System.Drawing.Color.Silver;
            appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance22;
            this.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ultraGrid1.DisplayLayout.Override.CellPadding = 0;
            appearance23.BackColor = System.Drawing.SystemColors.Control;
            appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance23.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = appearance23;
            resources.ApplyResources(appearance24, "appearance24");
            this.ultraGrid1.DisplayLayout.Override.HeaderAppearance = appearance24;
            this.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance25.BackColor = System.Drawing.SystemColors.Window;
            appearance25.BorderColor = System.Drawing.Color.Silver;
            this.ultraGrid1.DisplayLayout.Override.RowAppearance = appearance25;
            this.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance26.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = appearance26;
            this.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
            this.ultraGrid1.Name = "ultraGrid1";
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(250)))), ((int)(((byte)(250)))), ((int)(((byte)(250)))));
            this.Controls.Add(this.ultraGroupBox3);
            this.Controls.Add(this.ultraGroupBox2);
            this.Controls.Add(this.ultraGroupBox1);
            this.Controls.Add(this.lblDescription);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDataSource1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).EndInit();
            this.ultraGroupBox2.ResumeLayout(false);
            this.ultraGroupBox2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtComboEditorListSeparator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstComboEditorIndeterminateItems)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstComboEditorSelectedItems)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorCheckBoxStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorCheckBoxAlignment)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorEditorValueSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorItemCheckArea)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboEditorValueSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbComboItemCheckArea)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            this.ultraGroupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtComboListSeparator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lstSelectedComboItems)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCombo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox3)).EndInit();
            this.ultraGroupBox3.ResumeLayout(false);
            this.ultraGroupBox3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource ultraDataSource1;
        private Infragistics.Win.Misc.UltraLabel lblDescription;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox2;
        private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboEditorValueSource;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboItemCheckArea;
        private Infragistics.Win.Misc.UltraButton btnUncheckAllCombo;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private Infragistics.Win.Misc.UltraButton btnResetCombo;
        private Infragistics.Win.Misc.UltraButton btnCheckAllCombo;
        private Infragistics.Win.Misc.UltraLabel ultraLabel4;
        private Infragistics.Win.UltraWinGrid.UltraCombo ultraCombo;
        private Infragistics.Win.UltraWinListView.UltraListView lstSelectedComboItems;
        private Infragistics.Win.Misc.UltraLabel ultraLabel5;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtComboListSeparator;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor txtComboEditorListSeparator;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboEditorCheckBoxStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboEditorCheckBoxAlignment;
        private Infragistics.Win.Misc.UltraLabel ultraLabel7;
        private Infragistics.Win.Misc.UltraLabel ultraLabel6;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboEditorEditorValueSource;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbComboEditorItemCheckArea;
        private Infragistics.Win.Misc.UltraLabel ultraLabel9;
        private Infragistics.Win.Misc.UltraLabel ultraLabel11;
        private Infragistics.Win.Misc.UltraLabel ultraLabel8;
        private Infragistics.Win.Misc.UltraLabel ultraLabel10;
        private Infragistics.Win.Misc.UltraLabel ultraLabel13;
        private Infragistics.Win.Misc.UltraLabel ultraLabel12;
        private Infragistics.Win.UltraWinListView.UltraListView lstComboEditorIndeterminateItems;
        private Infragistics.Win.UltraWinListView.UltraListView lstComboEditorSelectedItems;
        private Infragistics.Win.Misc.UltraButton btnResetComboEditor;
        private Infragistics.Win.Misc.UltraButton btnCheckAllComboEditor;
        private Infragistics.Win.Misc.UltraButton btnUncheckAllComboEditor;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource ultraDataSource2;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox3;
        private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor1;


    }
}
