using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinLiveTileView;
using System.Windows.Forms.VisualStyles;
using Infragistics.Win.Touch;

namespace LiveTileViewCS
{
    public partial class Form1 : Form
    {
#if OTHER_FORM_CODE // these two blocks are another version of the form's code, repeating Form1.cs's members; Form1.cs's copy is built
        //this variable value controls the tile size we are going to work with, going forwards in the code.
        private int NumberOfCountTiles = 0;

        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.SplitContainer splitContainer1;
        private Infragistics.Win.Misc.UltraLabel lblSampleDescription;
        private Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView ultraLiveTileView1;
        private Infragistics.Win.Misc.UltraPanel ultraPanel1;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboEditor_TileSelection;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor ultraComboTileResolution;
        private Infragistics.Win.Misc.UltraLabel lblTileResolution;
        private Infragistics.Win.Misc.UltraLabel lblTypeOfTile;
        private Infragistics.Win.Misc.UltraButton btnRemoveLastTile;
        private Infragistics.Win.Misc.UltraButton btnAddStaticTile;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox2;
        private Infragistics.Win.Misc.UltraLabel lblGroupCount;
        private Infragistics.Win.Misc.UltraButton btnAddGroup;
        private Infragistics.Win.Misc.UltraButton btnRemoveGroup;
        private Infragistics.Win.Misc.UltraButton btnBackToTileView;
        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;

        public Form1()
        {
            this.InitializeComponent();
        }
#endif

        /// <summary>
        /// Builds the controls. The single group added here becomes Groups[0], which every tile add
        /// and remove handler below uses. The view starts at Scale80Percent.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinLiveTileView.TileGroup tileGroup1 = new Infragistics.Win.UltraWinLiveTileView.TileGroup();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem9 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem28 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem29 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem30 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem31 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem32 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem33 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem34 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem35 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem36 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem37 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem38 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem39 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem40 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem41 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem42 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem43 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem44 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem45 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem46 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem47 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem48 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem10 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem11 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem12 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem13 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem14 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem15 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem22 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem16 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem23 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem24 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem17 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem18 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem25 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem19 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem26 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem27 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem49 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem20 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem50 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem21 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem51 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem52 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem53 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem54 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem55 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem56 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem57 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem58 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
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
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.lblSampleDescription = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLiveTileView1 = new Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.ultraComboEditor_TileSelection = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraComboTileResolution = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblTileResolution = new Infragistics.Win.Misc.UltraLabel();
            this.lblTypeOfTile = new Infragistics.Win.Misc.UltraLabel();
            this.btnRemoveLastTile = new Infragistics.Win.Misc.UltraButton();
            this.btnAddStaticTile = new Infragistics.Win.Misc.UltraButton();
            this.ultraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
            this.lblGroupCount = new Infragistics.Win.Misc.UltraLabel();
            this.btnAddGroup = new Infragistics.Win.Misc.UltraButton();
            this.btnRemoveGroup = new Infragistics.Win.Misc.UltraButton();
            this.btnBackToTileView = new Infragistics.Win.Misc.UltraButton();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraLiveTileView1)).BeginInit();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TileSelection)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboTileResolution)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).BeginInit();
            this.ultraGroupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            this.SuspendLayout();
            // 
            // splitContainer1
            // 
            this.splitContainer1.BackColor = System.Drawing.Color.FromArgb(85, 85, 85);
            resources.ApplyResources(this.splitContainer1, "splitContainer1");
            this.splitContainer1.Name = "splitContainer1";
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.lblSampleDescription);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(30, 30, 30);
            this.splitContainer1.Panel2.Controls.Add(this.ultraLiveTileView1);
            this.splitContainer1.Panel2.Controls.Add(this.ultraPanel1);
            // 
            // lblSampleDescription
            // 
            appearance1.BackColor = System.Drawing.Color.FromArgb(30, 30, 30);
            appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None;
            appearance1.ForeColor = System.Drawing.Color.White;
            this.lblSampleDescription.Appearance = appearance1;
            resources.ApplyResources(this.lblSampleDescription, "lblSampleDescription");
            this.lblSampleDescription.Name = "lblSampleDescription";
            this.lblSampleDescription.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // ultraLiveTileView1
            // 
            appearance2.BackColor = System.Drawing.Color.FromArgb(30, 30, 30);
            appearance2.BackColor2 = System.Drawing.Color.FromArgb(30, 30, 30);
            this.ultraLiveTileView1.Appearance = appearance2;
            resources.ApplyResources(this.ultraLiveTileView1, "ultraLiveTileView1");
            tileGroup1.Key = "Tile Samples";
            tileGroup1.Text = "Tile Samples";
            this.ultraLiveTileView1.Groups.Add(tileGroup1);
            this.ultraLiveTileView1.Name = "ultraLiveTileView1";
            this.ultraLiveTileView1.ResolutionScale = Infragistics.Win.UltraWinLiveTileView.ResolutionScale.Scale80Percent;
            this.ultraLiveTileView1.SelectionCheckmarkColor = System.Drawing.Color.White;
            this.ultraLiveTileView1.TileSelectionChanged += new Infragistics.Win.UltraWinLiveTileView.TileSelectionChangedHandler(this.OnUltraLiveTileView1TileSelectionChanged);
            this.ultraLiveTileView1.TileClick += new Infragistics.Win.UltraWinLiveTileView.TileClickHandler(this.UltraLiveTileView1TileClick);
            this.ultraLiveTileView1.ExpandedStateChanged += new Infragistics.Win.UltraWinLiveTileView.ExpandedStateChangedHandler(this.UltraLiveTileView1ExpandedStateChanged);
            // 
            // ultraPanel1
            // 
            appearance3.BackColor = System.Drawing.Color.FromArgb(30, 30, 30);
            appearance3.BorderColor = System.Drawing.Color.FromArgb(85, 85, 85);
            this.ultraPanel1.Appearance = appearance3;
            this.ultraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraGroupBox1);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraGroupBox2);
            this.ultraPanel1.ClientArea.Controls.Add(this.btnBackToTileView);
            resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
            this.ultraPanel1.Name = "ultraPanel1";
            // 
            // ultraGroupBox1
            // 
            appearance4.BorderColor = System.Drawing.Color.FromArgb(68, 112, 183);
            this.ultraGroupBox1.ContentAreaAppearance = appearance4;
            this.ultraGroupBox1.Controls.Add(this.ultraComboEditor_TileSelection);
            this.ultraGroupBox1.Controls.Add(this.ultraComboTileResolution);
            this.ultraGroupBox1.Controls.Add(this.lblTileResolution);
            this.ultraGroupBox1.Controls.Add(this.lblTypeOfTile);
            this.ultraGroupBox1.Controls.Add(this.btnRemoveLastTile);
            this.ultraGroupBox1.Controls.Add(this.btnAddStaticTile);
            appearance5.ForeColor = System.Drawing.Color.White;
            this.ultraGroupBox1.HeaderAppearance = appearance5;
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // ultraComboEditor_TileSelection
            // 
            appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            this.ultraComboEditor_TileSelection.Appearance = appearance6;
            this.ultraComboEditor_TileSelection.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            appearance7.BackColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance7.ForeColor = System.Drawing.Color.White;
            this.ultraComboEditor_TileSelection.ButtonAppearance = appearance7;
            this.ultraComboEditor_TileSelection.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            this.ultraComboEditor_TileSelection.DropDownListWidth = 250;
            valueListItem9.DataValue = "TileWideText01";
            resources.ApplyResources(valueListItem9, "valueListItem9");
            valueListItem9.ForceApplyResources = "";
            valueListItem28.DataValue = "TileWideText02";
            resources.ApplyResources(valueListItem28, "valueListItem28");
            valueListItem28.ForceApplyResources = "";
            valueListItem29.DataValue = "TileWideText03";
            resources.ApplyResources(valueListItem29, "valueListItem29");
            valueListItem29.ForceApplyResources = "";
            valueListItem30.DataValue = "TileWideText04";
            resources.ApplyResources(valueListItem30, "valueListItem30");
            valueListItem30.ForceApplyResources = "";
            valueListItem31.DataValue = "TileWideText05";
            resources.ApplyResources(valueListItem31, "valueListItem31");
            valueListItem31.ForceApplyResources = "";
            valueListItem32.DataValue = "TileWideText06";
            resources.ApplyResources(valueListItem32, "valueListItem32");
            valueListItem32.ForceApplyResources = "";
            valueListItem33.DataValue = "TileWideText07";
            resources.ApplyResources(valueListItem33, "valueListItem33");
            valueListItem33.ForceApplyResources = "";
            valueListItem34.DataValue = "TileWideText08";
            resources.ApplyResources(valueListItem34, "valueListItem34");
            valueListItem34.ForceApplyResources = "";
            valueListItem35.DataValue = "TileWideText09";
            resources.ApplyResources(valueListItem35, "valueListItem35");
            valueListItem35.ForceApplyResources = "";
            valueListItem36.DataValue = "TileWideText10";
            resources.ApplyResources(valueListItem36, "valueListItem36");
            valueListItem36.ForceApplyResources = "";
            valueListItem37.DataValue = "TileWideText11";
            resources.ApplyResources(valueListItem37, "valueListItem37");
            valueListItem37.ForceApplyResources = "";
            valueListItem38.DataValue = "TileWideImage";
            resources.ApplyResources(valueListItem38, "valueListItem38");
            valueListItem38.ForceApplyResources = "";
            valueListItem39.DataValue = "TileWideImageCollection";
            resources.ApplyResources(valueListItem39, "valueListItem39");
            valueListItem39.ForceApplyResources = "";
            valueListItem40.DataValue = "TileWideImageAndText01";
            resources.ApplyResources(valueListItem40, "valueListItem40");
            valueListItem40.ForceApplyResources = "";
            valueListItem41.DataValue = "TileWideImageAndText02";
            resources.ApplyResources(valueListItem41, "valueListItem41");
            valueListItem41.ForceApplyResources = "";
            valueListItem42.DataValue = "TileWideBlockAndText01";
            resources.ApplyResources(valueListItem42, "valueListItem42");
            valueListItem42.ForceApplyResources = "";
            valueListItem43.DataValue = "TileWideBlockAndText02";
            resources.ApplyResources(valueListItem43, "valueListItem43");
            valueListItem43.ForceApplyResources = "";
            valueListItem44.DataValue = "TileWideSmallImageAndText01";
            resources.ApplyResources(valueListItem44, "valueListItem44");
            valueListItem44.ForceApplyResources = "";
            valueListItem45.DataValue = "TileWideSmallImageAndText02";
            resources.ApplyResources(valueListItem45, "valueListItem45");
            valueListItem45.ForceApplyResources = "";
            valueListItem46.DataValue = "TileWideSmallImageAndText03";
            resources.ApplyResources(valueListItem46, "valueListItem46");
            valueListItem46.ForceApplyResources = "";
            valueListItem47.DataValue = "TileWideSmallImageAndText04";
            resources.ApplyResources(valueListItem47, "valueListItem47");
            valueListItem47.ForceApplyResources = "";
            valueListItem48.DataValue = "TileWideSmallImageAndText05";
            resources.ApplyResources(valueListItem48, "valueListItem48");
            valueListItem48.ForceApplyResources = "";
            valueListItem10.DataValue = "TileMediumText01";
            resources.ApplyResources(valueListItem10, "valueListItem10");
            valueListItem10.ForceApplyResources = "";
            valueListItem11.DataValue = "TileMediumText02";
            resources.ApplyResources(valueListItem11, "valueListItem11");
            valueListItem11.ForceApplyResources = "";
            valueListItem12.DataValue = "TileMediumText03";
            resources.ApplyResources(valueListItem12, "valueListItem12");
            valueListItem12.ForceApplyResources = "";
            valueListItem13.DataValue = "TileMediumText04";
            resources.ApplyResources(valueListItem13, "valueListItem13");
            valueListItem13.ForceApplyResources = "";
            valueListItem1.DataValue = "TileMediumBlock";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "TileMediumImage";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "TileLargeImage";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "TileLargeBlockAndText01";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem14.DataValue = "TileLargeBlockAndText02";
            resources.ApplyResources(valueListItem14, "valueListItem14");
            valueListItem14.ForceApplyResources = "";
            valueListItem15.DataValue = "TileLargeImageAndText01";
            resources.ApplyResources(valueListItem15, "valueListItem15");
            valueListItem15.ForceApplyResources = "";
            valueListItem22.DataValue = "TileLargeImageAndText02";
            resources.ApplyResources(valueListItem22, "valueListItem22");
            valueListItem22.ForceApplyResources = "";
            valueListItem16.DataValue = "TileLargeImageAndTextOverlay01";
            resources.ApplyResources(valueListItem16, "valueListItem16");
            valueListItem16.ForceApplyResources = "";
            valueListItem23.DataValue = "TileLargeImageAndTextOverlay02";
            resources.ApplyResources(valueListItem23, "valueListItem23");
            valueListItem23.ForceApplyResources = "";
            valueListItem24.DataValue = "TileLargeImageAndTextOverlay03";
            resources.ApplyResources(valueListItem24, "valueListItem24");
            valueListItem24.ForceApplyResources = "";
            valueListItem17.DataValue = "TileLargeImageCollection";
            resources.ApplyResources(valueListItem17, "valueListItem17");
            valueListItem17.ForceApplyResources = "";
            valueListItem18.DataValue = "TileLargeImageCollectionAndText01";
            resources.ApplyResources(valueListItem18, "valueListItem18");
            valueListItem18.ForceApplyResources = "";
            valueListItem25.DataValue = "TileLargeImageCollectionAndText02";
            resources.ApplyResources(valueListItem25, "valueListItem25");
            valueListItem25.ForceApplyResources = "";
            valueListItem19.DataValue = "TileLargeSmallImagesAndTextList01";
            resources.ApplyResources(valueListItem19, "valueListItem19");
            valueListItem19.ForceApplyResources = "";
            valueListItem26.DataValue = "TileLargeSmallImagesAndTextList02";
            resources.ApplyResources(valueListItem26, "valueListItem26");
            valueListItem26.ForceApplyResources = "";
            valueListItem27.DataValue = "TileLargeSmallImagesAndTextList03";
            resources.ApplyResources(valueListItem27, "valueListItem27");
            valueListItem27.ForceApplyResources = "";
            valueListItem49.DataValue = "TileLargeSmallImagesAndTextList04";
            resources.ApplyResources(valueListItem49, "valueListItem49");
            valueListItem49.ForceApplyResources = "";
            valueListItem20.DataValue = "TileLargeText01";
            resources.ApplyResources(valueListItem20, "valueListItem20");
            valueListItem20.ForceApplyResources = "";
            valueListItem50.DataValue = "TileLargeText02";
            resources.ApplyResources(valueListItem50, "valueListItem50");
            valueListItem50.ForceApplyResources = "";
            valueListItem21.DataValue = "TileLargeText03";
            resources.ApplyResources(valueListItem21, "valueListItem21");
            valueListItem21.ForceApplyResources = "";
            valueListItem51.DataValue = "TileLargeText04";
            resources.ApplyResources(valueListItem51, "valueListItem51");
            valueListItem51.ForceApplyResources = "";
            valueListItem52.DataValue = "TileLargeText05";
            resources.ApplyResources(valueListItem52, "valueListItem52");
            valueListItem52.ForceApplyResources = "";
            valueListItem53.DataValue = "TileLargeText06";
            resources.ApplyResources(valueListItem53, "valueListItem53");
            valueListItem53.ForceApplyResources = "";
            valueListItem54.DataValue = "TileLargeText07";
            resources.ApplyResources(valueListItem54, "valueListItem54");
            valueListItem54.ForceApplyResources = "";
            valueListItem55.DataValue = "TileLargeText08";
            resources.ApplyResources(valueListItem55, "valueListItem55");
            valueListItem55.ForceApplyResources = "";
            valueListItem56.DataValue = "TileLargeTextList01";
            resources.ApplyResources(valueListItem56, "valueListItem56");
            valueListItem56.ForceApplyResources = "";
            valueListItem57.DataValue = "TileLargeTextList02";
            resources.ApplyResources(valueListItem57, "valueListItem57");
            valueListItem57.ForceApplyResources = "";
            valueListItem58.DataValue = "TileLargeTextList03";
            resources.ApplyResources(valueListItem58, "valueListItem58");
            valueListItem58.ForceApplyResources = "";
            this.ultraComboEditor_TileSelection.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem9,
            valueListItem28,
            valueListItem29,
            valueListItem30,
            valueListItem31,
            valueListItem32,
            valueListItem33,
            valueListItem34,
            valueListItem35,
            valueListItem36,
            valueListItem37,
            valueListItem38,
            valueListItem39,
            valueListItem40,
            valueListItem41,
            valueListItem42,
            valueListItem43,
            valueListItem44,
            valueListItem45,
            valueListItem46,
            valueListItem47,
            valueListItem48,
            valueListItem10,
            valueListItem11,
            valueListItem12,
            valueListItem13,
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4,
            valueListItem14,
            valueListItem15,
            valueListItem22,
            valueListItem16,
            valueListItem23,
            valueListItem24,
            valueListItem17,
            valueListItem18,
            valueListItem25,
            valueListItem19,
            valueListItem26,
            valueListItem27,
            valueListItem49,
            valueListItem20,
            valueListItem50,
            valueListItem21,
            valueListItem51,
            valueListItem52,
            valueListItem53,
            valueListItem54,
            valueListItem55,
            valueListItem56,
            valueListItem57,
            valueListItem58});
            resources.ApplyResources(this.ultraComboEditor_TileSelection, "ultraComboEditor_TileSelection");
            this.ultraComboEditor_TileSelection.Name = "ultraComboEditor_TileSelection";
            this.ultraComboEditor_TileSelection.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.ultraComboEditor_TileSelection.SelectionChanged += new System.EventHandler(this.OnUltraComboEditorTileSelectionChanged);
            // 
            // ultraComboTileResolution
            // 
            appearance8.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            this.ultraComboTileResolution.Appearance = appearance8;
            this.ultraComboTileResolution.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            appearance9.BackColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance9.ForeColor = System.Drawing.Color.White;
            this.ultraComboTileResolution.ButtonAppearance = appearance9;
            this.ultraComboTileResolution.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            valueListItem5.DataValue = "80";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            valueListItem6.DataValue = "100";
            resources.ApplyResources(valueListItem6, "valueListItem6");
            valueListItem6.ForceApplyResources = "";
            valueListItem7.DataValue = "140";
            resources.ApplyResources(valueListItem7, "valueListItem7");
            valueListItem7.ForceApplyResources = "";
            valueListItem8.DataValue = "180";
            resources.ApplyResources(valueListItem8, "valueListItem8");
            valueListItem8.ForceApplyResources = "";
            this.ultraComboTileResolution.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem5,
            valueListItem6,
            valueListItem7,
            valueListItem8});
            resources.ApplyResources(this.ultraComboTileResolution, "ultraComboTileResolution");
            this.ultraComboTileResolution.Name = "ultraComboTileResolution";
            this.ultraComboTileResolution.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.ultraComboTileResolution.SelectionChanged += new System.EventHandler(this.OnUltraComboTileResolutionValueChanged);
            // 
            // lblTileResolution
            // 
            appearance10.ForeColor = System.Drawing.Color.White;
            this.lblTileResolution.Appearance = appearance10;
            resources.ApplyResources(this.lblTileResolution, "lblTileResolution");
            this.lblTileResolution.Name = "lblTileResolution";
            // 
            // lblTypeOfTile
            // 
            appearance11.ForeColor = System.Drawing.Color.White;
            this.lblTypeOfTile.Appearance = appearance11;
            resources.ApplyResources(this.lblTypeOfTile, "lblTypeOfTile");
            this.lblTypeOfTile.Name = "lblTypeOfTile";
            // 
            // btnRemoveLastTile
            // 
            appearance12.BackColor = System.Drawing.Color.FromArgb(30, 30, 30);
            appearance12.BorderColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance12.ForeColor = System.Drawing.Color.FromArgb(68, 112, 183);
            this.btnRemoveLastTile.Appearance = appearance12;
            this.btnRemoveLastTile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.btnRemoveLastTile, "btnRemoveLastTile");
            this.btnRemoveLastTile.Name = "btnRemoveLastTile";
            this.btnRemoveLastTile.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnRemoveLastTile.Click += new System.EventHandler(this.OnRemoveTileClick);
            // 
            // btnAddStaticTile
            // 
            appearance13.BackColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance13.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance13.ForeColor = System.Drawing.Color.White;
            this.btnAddStaticTile.Appearance = appearance13;
            this.btnAddStaticTile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.btnAddStaticTile, "btnAddStaticTile");
            this.btnAddStaticTile.Name = "btnAddStaticTile";
            this.btnAddStaticTile.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnAddStaticTile.Click += new System.EventHandler(this.OnAddStaticTileClick);
            // 
            // ultraGroupBox2
            // 
            appearance14.BorderColor = System.Drawing.Color.FromArgb(68, 112, 183);
            this.ultraGroupBox2.ContentAreaAppearance = appearance14;
            this.ultraGroupBox2.Controls.Add(this.lblGroupCount);
            this.ultraGroupBox2.Controls.Add(this.btnAddGroup);
            this.ultraGroupBox2.Controls.Add(this.btnRemoveGroup);
            resources.ApplyResources(this.ultraGroupBox2, "ultraGroupBox2");
            appearance15.ForeColor = System.Drawing.Color.White;
            this.ultraGroupBox2.HeaderAppearance = appearance15;
            this.ultraGroupBox2.Name = "ultraGroupBox2";
            // 
            // lblGroupCount
            // 
            appearance16.BorderColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance16.ForeColor = System.Drawing.Color.FromArgb(68, 112, 183);
            this.lblGroupCount.Appearance = appearance16;
            this.lblGroupCount.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.lblGroupCount, "lblGroupCount");
            this.lblGroupCount.Name = "lblGroupCount";
            // 
            // btnAddGroup
            // 
            appearance17.BackColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance17.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance17.ForeColor = System.Drawing.Color.White;
            this.btnAddGroup.Appearance = appearance17;
            this.btnAddGroup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.btnAddGroup, "btnAddGroup");
            this.btnAddGroup.Name = "btnAddGroup";
            this.btnAddGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnAddGroup.Click += new System.EventHandler(this.OnAddGroupClick);
            // 
            // btnRemoveGroup
            // 
            appearance18.BorderColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance18.ForeColor = System.Drawing.Color.FromArgb(68, 112, 183);
            this.btnRemoveGroup.Appearance = appearance18;
            this.btnRemoveGroup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.btnRemoveGroup, "btnRemoveGroup");
            this.btnRemoveGroup.Name = "btnRemoveGroup";
            this.btnRemoveGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnRemoveGroup.Click += new System.EventHandler(this.OnRemoveGroupClick);
            // 
            // btnBackToTileView
            // 
            appearance19.BackColor = System.Drawing.Color.FromArgb(68, 112, 183);
            appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance19.ForeColor = System.Drawing.Color.White;
            appearance19.ForeColorDisabled = System.Drawing.Color.White;
            this.btnBackToTileView.Appearance = appearance19;
            this.btnBackToTileView.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.btnBackToTileView, "btnBackToTileView");
            this.btnBackToTileView.Name = "btnBackToTileView";
            this.btnBackToTileView.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.btnBackToTileView.Click += new System.EventHandler(this.OnBackToTileViewClick);
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.splitContainer1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1Load);
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
            this.splitContainer1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraLiveTileView1)).EndInit();
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            this.ultraGroupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboEditor_TileSelection)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraComboTileResolution)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox2)).EndInit();
            this.ultraGroupBox2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.ResumeLayout(false);
        }

#if OTHER_FORM_CODE
        private void Form1Load(object sender, EventArgs e)
        {
            // Setting this index raises SelectionChanged, which clears and refills the template
            // list. That is why the resolution is chosen first and the template index is set
            // afterwards.
            ultraComboTileResolution.SelectedIndex = 0;
            ultraComboEditor_TileSelection.SelectedIndex = 0; 
             
        }

        // This function adds tile size to the tile view group and adjust the height of the tileview
        private void AddTiles(string TileResolution, int scale, string tileSelected)
        {
            // Lowercasing lets "Large", "medium" and "Wide" from the caller match the lowercase
            // cases.
            switch (TileResolution.ToLower())
            {
                case "large":
                    {
                        // Each scale maps to a fixed view size. The size depends only on the
                        // resolution and scale pair, not on how many tiles exist. For example,
                        // large at scale 5 always gives 630×200. A scale with no case inserts no
                        // tile and leaves the size unchanged.
                        switch (scale)
                        {

                            case 1:
                                {
                                    // Inserting at index 0 puts the newest tile first, so Tiles[0]
                                    // on the next line is the tile just added. The remove handler
                                    // relies on this to take the newest tile.
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    // The caller has already incremented the counter, so the first
                                    // tile added is named "Tile1".
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(176, 200);
                                    break;
                                }

                            case 3:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(400, 200);
                                    break;
                                }

                            case 5:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(630, 200);
                                    break;
                                }

                            case 7:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(856, 200);
                                    break;
                                }

                            case 9:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(1106, 200);
                                    break;
                                }

                            case 11:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(1360, 200);
                                    break;
                                }
                        }
                        break;
                    }


                case "medium":
                    {
                        // Medium sizes grow in steps: 154, 330, 530 and 682 wide, all 170 high.
                        switch (scale)
                        {

                            case 1:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(154, 170);
                                    break;
                                }

                            case 2:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(330, 170);
                                    break;
                                }
                            case 3:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(530, 170);
                                    break;
                                }

                            case 4:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(682, 170);
                                    break;
                                }
                        }
                        break;
                    }

                case "wide":
                    {
                        // Wide has no case for scale 1, so at that scale no wide-resolution tile
                        // is added.
                        switch (scale)
                        {


                            case 2:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(510, 170);
                                    break;
                                }

                            case 3:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(866, 170);
                                    break;
                                }

                            case 4:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(1050, 170);
                                    break;
                                }

                            case 5:
                                {
                                    ultraLiveTileView1.Groups[0].Tiles.Insert(0, tileSelected);
                                    ultraLiveTileView1.Groups[0].Tiles[0].Text = "Tile" + NumberOfCountTiles;
                                    ultraLiveTileView1.Size = new System.Drawing.Size(1370, 170);
                                    break;
                                }
                        }
                        break;
                    }
            }
        }


        // This function adds tiles to the TileView like Metro tiles of Windows 8 
        private void OnAddStaticTileClick(object sender, EventArgs e)
        {
            NumberOfCountTiles = NumberOfCountTiles + 1;

            // Suspending layout groups the insert and the resize in AddTiles into one layout pass.
            // It is resumed after the switch below.
            this.ultraLiveTileView1.SuspendLayout();

            string _TileResolution = ultraComboTileResolution.Text;
            // The scale is the integer value of the ResolutionScale enum. Only the values that
            // have a case below add a tile; any other value adds nothing.
            int _scale = (int)(ultraLiveTileView1.ResolutionScale);

            // "ultraComboEditor1.SelectedItem" returns objects of ValueListItem class, which is a wrapper class around the caption and value of the items in it. 
            // If the items are of String type you can just use ultraComboEditor1.SelectedItem.ToString()
            // If the items are of Integer type you can just use ultraComboEditor1.SelectedItem.ToString()
            // Generic method if you don't know the data type of the items is ult.SelectedItem.DataValue.ToString()

            string _tileSelected = (ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString());
            // This match uses the displayed text and is case-sensitive ("Large", "Medium",
            // "Wide"). AddTiles lowercases its argument, so the mixed case passed below still
            // matches there.
            switch (_TileResolution)
            {

                case "Large":
                    {
                        switch (_scale)
                        {
                            case 1:
                                {
                                    AddTiles("Large", 1, _tileSelected);
                                    break;
                                }
                            case 3:
                                {
                                    AddTiles("Large", 3, _tileSelected);
                                    break;
                                }
                            case 5:
                                {
                                    AddTiles("Large", 5, _tileSelected);
                                    break;
                                }
                            case 7:
                                {
                                    AddTiles("Large", 7, _tileSelected);
                                    break;
                                }
                            case 9:
                                {
                                    AddTiles("Large", 9, _tileSelected);
                                    break;
                                }
                            case 11:
                                {
                                    AddTiles("Large", 11, _tileSelected);
                                    break;
                                }
                        }
                        break;
                    }

                case "Medium":
                    {
                        switch (_scale)
                        {
                            case 1:
                                {
                                    AddTiles("medium", 1, _tileSelected);
                                    break;
                                }
                            case 2:
                                {
                                    AddTiles("medium", 2, _tileSelected);
                                    break;
                                }
                            case 3:
                                {
                                    AddTiles("medium", 3, _tileSelected);
                                    break;
                                }
                            case 4:
                                {
                                    AddTiles("medium", 4, _tileSelected);
                                    break;
                                }
                        }

                        break;
                    }
                case "Wide":
                    {
                        switch (_scale)
                        {
                            case 2:
                                {
                                   AddTiles("Wide", 2, _tileSelected);
                                    break;
                                }
                            case 3:
                                {
                                    AddTiles("Wide", 3, _tileSelected);
                                    break;
                                }
                            case 4:
                                {
                                    AddTiles("Wide", 4, _tileSelected);
                                    break;
                                }
                            case 5:
                                {
                                    AddTiles("Wide", 5, _tileSelected);
                                    break;
                                }
                        }
                        break;
                    }
            }
            ultraLiveTileView1.ResumeLayout();
            
        }


        // This filters down the tiles to be inserted into the tileview in ultraComboEditor1SelectionChanged.
        // E.g. If user selects large tiles then Large tiles block will be available for selection. 

        private void AddTilesInItemSelectionChanged(int nCount)
        {
            // Clearing drops the current selection, so callers must set SelectedIndex again before
            // the list is read.
            this.ultraComboEditor_TileSelection.Items.Clear();
            // Wide templates are left out when nCount is 7 or 9.
            if(!(nCount==9||nCount==7))
            {
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText03");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText04");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText05");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText06");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText07");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText08");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText09");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText10");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideText11");

            this.ultraComboEditor_TileSelection.Items.Add("TileWideImage");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideImageCollection");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideImageAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideImageAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideBlockAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideBlockAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideSmallImageAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideSmallImageAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideSmallImageAndText03");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideSmallImageAndText04");
            this.ultraComboEditor_TileSelection.Items.Add("TileWideSmallImageAndText05");
            }
            // Medium templates are left out when nCount is 11.
            if (!(nCount == 11))
            {
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumText01");
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumText02");
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumText03");
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumText04");
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumBlock");
                this.ultraComboEditor_TileSelection.Items.Add("TileMediumImage");
            }
            // Large templates are listed for every nCount.
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText03");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText04");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText05");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText06");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText07");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeText08");

            this.ultraComboEditor_TileSelection.Items.Add("TileLargeTextList01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeTextList02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeTextList03");

            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImage");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeBlockAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeBlockAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageAndTextOverlay01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageAndTextOverlay02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageAndTextOverlay03");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageCollection");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageCollectionAndText01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeImageCollectionAndText02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeSmallImagesAndTextList01");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeSmallImagesAndTextList02");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeSmallImagesAndTextList03");
            this.ultraComboEditor_TileSelection.Items.Add("TileLargeSmallImagesAndTextList04");
        }


        private void OnUltraComboEditorTileSelectionChanged(object sender, EventArgs e)
        {
            // A chosen template is kept; the list is refilled only while nothing is selected.
            if (this.ultraComboEditor_TileSelection.SelectedIndex >= 0)
            {
                return;
            }
            // Only indexes 0 to 3 are handled. With no selection (-1) nothing runs, so
            // SelectedItem is never dereferenced while it is null.
            switch (this.ultraComboTileResolution.SelectedIndex)
            {
                case 0:
                    {
                        // int.Parse requires the DataValue to be integer text; the designer sets
                        // "80", "100", "140" and "180". Other text throws FormatException.
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.SelectedItem.DataValue.ToString()));
                        break;
                    }
                case 1:
                    {
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.SelectedItem.DataValue.ToString()));
                        break;
                    }
                case 2:
                    {
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.SelectedItem.DataValue.ToString()));
                        break;
                    }
                case 3:
                    {
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.SelectedItem.DataValue.ToString()));
                        break;
                    }
            }
        }

        // OnUltraComboTileResolutionValueChanged method gets called if there is a change in value in ultraComboEditor_TileResolution
        // In this method we add the Tiles to the ultraComboEditor_TileSelection. At selected index based on the value.

        private void OnUltraComboTileResolutionValueChanged(object sender, EventArgs e)
        {
            // Case n reads Items[n], which is the same item as the selection. With no selection
            // (-1) the template list is left as it is.
            switch (ultraComboTileResolution.SelectedIndex)
            {
                case 0:
                    {
                        ultraComboEditor_TileSelection.Items.Clear();
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.Items[0].DataValue.ToString()));
                        // The refill leaves nothing selected. Resetting to the first template
                        // keeps SelectedItem non-null, because the add handler dereferences it
                        // without a check.
                        ultraComboEditor_TileSelection.SelectedIndex = 0;
                        break;
                    }
                case 1:
                    {
                        ultraComboEditor_TileSelection.Items.Clear();
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.Items[1].DataValue.ToString()));
                        ultraComboEditor_TileSelection.SelectedIndex = 0;
                        break;
                    }
                case 2:
                    {
                        ultraComboEditor_TileSelection.Items.Clear();
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.Items[2].DataValue.ToString()));
                        ultraComboEditor_TileSelection.SelectedIndex = 0;
                        break;
                    }
                case 3:
                    {
                        ultraComboEditor_TileSelection.Items.Clear();
                        AddTilesInItemSelectionChanged(int.Parse(this.ultraComboTileResolution.Items[3].DataValue.ToString()));
                        ultraComboEditor_TileSelection.SelectedIndex = 0;
                        break;
                    }
            }

        }

        private void OnBackToTileViewClick(object sender, EventArgs e)
        {
            // Move back to the first tile
            ultraLiveTileView1.DisplayOptions.AutoScrollToFirstTileOnClick = true;

            // Show the favorites groups and the collapsed state of groups
            ultraLiveTileView1.DisplayOptions.ShowFavoritesGroup = true;
            // Collapsed-state groups are turned off here, while the favorites group is turned on.
            ultraLiveTileView1.DisplayOptions.ShowCollapsedStateGroup = false;

            //Revert the ultralivetileview1 to HomePageState
            while (ultraLiveTileView1.ExpandState!= (ExpandState)Infragistics.Win.UltraWinLiveTileView.HomePageState.Collapsed)
            {
                // One Collapse may not reach the home state, so the action is repeated until
                // ExpandState compares equal to HomePageState.Collapsed cast to ExpandState.
                ultraLiveTileView1.PerformAction((UltraLiveTileViewAction)Infragistics.Win.UltraWinLiveTileView.Action.Collapse);
            }

            // Hide touch cursor for the TileView
            ultraLiveTileView1.DisplayOptions.TouchCursorLoadOnInteractionOnly = true;

            // The button is hidden only after the view is back at the collapsed home state.
            this.btnBackToTileView.Visible = false;
        }

        private void OnRemoveTileClick(object sender, EventArgs e)
        {

            // An empty first group returns before the counter or the size is touched, so
            // RemoveAt(0) below never runs on an empty list.
            if(ultraLiveTileView1.Groups[0].Tiles.Count==0)
            {
                return;
            }
            // The counter never goes below zero.
            if (NumberOfCountTiles > 0)
            {
                NumberOfCountTiles = NumberOfCountTiles - 1;
            }

            switch (ultraComboTileResolution.Text.ToLower())
            {

                case "large":
                case "medium":
                    {
                        // The width shrinks relative to its current value: 180 for large and
                        // medium, 360 for wide. For example, a medium view at 682 becomes 502.
                        // Text that matches neither case leaves the size unchanged but still
                        // removes a tile.
                        ultraLiveTileView1.Size = new System.Drawing.Size(ultraLiveTileView1.Size.Width - 180, ultraLiveTileView1.Size.Height);
                        break;
                    }
                case "wide":
                    {
                        ultraLiveTileView1.Size = new System.Drawing.Size(ultraLiveTileView1.Size.Width - 360, ultraLiveTileView1.Size.Height);
                        break;
                    }
            }
            // Index 0 holds the most recently inserted tile, because AddTiles always inserts at 0.
            ultraLiveTileView1.Groups[0].Tiles.RemoveAt(0);


        }

        private void OnAddGroupClick(object sender, EventArgs e)
        {
            TileGroup newGroup = new TileGroup();
            // Key and Text get the same string, numbered from the count before the add. With one
            // group, the new one is "Tile Sample2". This form only ever removes the last group, so
            // count-based keys don't repeat among the groups present.
            newGroup.Key = newGroup.Text = "Tile Sample" + (ultraLiveTileView1.Groups.Count + 1);
            ultraLiveTileView1.Groups.Add(newGroup);
            // The count is read after Add, so the label includes the new group.
            this.lblGroupCount.Text = "Group Count: " + ultraLiveTileView1.Groups.Count;
        }

        private void OnRemoveGroupClick(object sender, EventArgs e)
        {
            
           // At least one group is always kept, because the tile handlers index Groups[0]
           // directly.
           if (ultraLiveTileView1.Groups.Count>1)
            {
                // The last group is removed, and that is always the most recently added one.
                ultraLiveTileView1.Groups.RemoveAt(ultraLiveTileView1.Groups.Count - 1);
                this.lblGroupCount.Text = "Group Count: " + ultraLiveTileView1.Groups.Count;
            }
        }


        private void OnUltraLiveTileView1TileSelectionChanged(object sender, TileSelectionChangedEventArgs e)
        {
            // The button shows while SelectedTiles is null and hides otherwise. A tile click shows
            // it unconditionally in the handler below.
            this.btnBackToTileView.Visible = ultraLiveTileView1.SelectedTiles == null;
        }

        private void UltraLiveTileView1TileClick(object sender, TileClickEventArgs e)
        {
            this.btnBackToTileView.Visible = true;
        }

        private void UltraLiveTileView1ExpandedStateChanged(object sender, ExpandedStateChangedEventArgs e)
        {
            // Any state other than Collapsed counts as expanded.
            bool isExpanded = (e.NewState != HomePageState.Collapsed);

            // when a tile group is in expanded state, 
            // we show "back to Tile View" button for going back to initial state
            this.btnBackToTileView.Visible = isExpanded;
        }
#endif
    }
}
