namespace SamplesBrowser
{
	using System;
	
	using System.Text;
	using System.Drawing;
	using System.Resources;
	using System.Windows.Forms;

	/// <summary>
	///    Summary description for frmMain.
	/// </summary>
	public partial class frmMain : System.Windows.Forms.Form
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance27 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance28 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinTree.Override ultraTree1_Override = new Infragistics.Win.UltraWinTree.Override();
			Infragistics.Win.UltraWinScrollBar.ScrollBarLook ultraTree1_ScrollBarLook_2 = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
			Infragistics.Win.Appearance appearance29 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance30 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinScrollBar.ScrollBarLook ultraGrid1_DisplayLayout_ScrollBarLook = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance31 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance50 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance32 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance34 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance36 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance37 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance38 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance39 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance40 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance41 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance42 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance43 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance44 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance45 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance46 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance47 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance48 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance49 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance51 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance52 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance53 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance54 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance57 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance58 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance59 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance60 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance61 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance62 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance63 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance64 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance65 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance66 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance67 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance68 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance69 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance70 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinTree.Override ultraTree3_Override = new Infragistics.Win.UltraWinTree.Override();
			Infragistics.Win.UltraWinScrollBar.ScrollBarLook ultraTree3_ScrollBarLook_2 = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
			Infragistics.Win.Appearance appearance71 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTabControl1_Tab0 = new Infragistics.Win.UltraWinTabControl.UltraTab();
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTabControl1_Tab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
			Infragistics.Win.Appearance appearance55 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance56 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance72 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance73 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance74 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("FavoritesTreeContextMenu");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool = new Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Sample");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open C# solution");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open VB solution");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Folder");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Delete");
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Launch Sample");
			Infragistics.Win.Appearance appearance75 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open C# solution");
			Infragistics.Win.Appearance appearance76 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open VB solution");
			Infragistics.Win.Appearance appearance77 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool11 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Delete");
			Infragistics.Win.Appearance appearance78 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Folder");
			Infragistics.Win.Appearance appearance79 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.Appearance appearance80 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.Appearance appearance81 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool ultraToolbar17_Tools_ButtonTool15 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.Appearance appearance82 = new Infragistics.Win.Appearance();
			this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.lvtMain = new Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView();
			this.pnlShowcaseSamplesBottom = new Infragistics.Win.Misc.UltraPanel();
			this.btnShowcaseFavorites = new Infragistics.Win.Misc.UltraButton();
			this.btnFeatureSamples = new Infragistics.Win.Misc.UltraButton();
			this.ufllLegacySamples1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllForums1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllVideos1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllDocumentation1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.splFavorites = new Infragistics.Win.Misc.UltraSplitter();
			this.pnlShowcaseLeft = new Infragistics.Win.Misc.UltraPanel();
			this.lblFavorites = new Infragistics.Win.Misc.UltraLabel();
			this.treFavorites = new Infragistics.Win.UltraWinTree.UltraTree();
			this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.pnlFeatureSamplesRight = new Infragistics.Win.Misc.UltraPanel();
			this.pnlSamplesList = new Infragistics.Win.Misc.UltraPanel();
			this.pnlFeatureSamplesAllSamples = new Infragistics.Win.Misc.UltraPanel();
			this.ugFeatureSamples = new Infragistics.Win.UltraWinGrid.UltraGrid();
			this.pnlFeatureSamplesBottom = new Infragistics.Win.Misc.UltraPanel();
			this.btnToggleLeftPane = new Infragistics.Win.Misc.UltraButton();
			this.btnShowcaseSamples = new Infragistics.Win.Misc.UltraButton();
			this.btnToggleRightPane = new Infragistics.Win.Misc.UltraButton();
			this.ufllForums2 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllDocumentation2 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllVideos2 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.ufllLegacySamples2 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
			this.splSamplePreview = new Infragistics.Win.Misc.UltraSplitter();
			this.pnlSamplePreview = new Infragistics.Win.Misc.UltraPanel();
			this.pnlSamplesPreviewButtons = new Infragistics.Win.Misc.UltraPanel();
			this.btnLaunchVBSolution = new Infragistics.Win.Misc.UltraButton();
			this.btnLaunchCSSolution = new Infragistics.Win.Misc.UltraButton();
			this.lblSamplePreviewDescription = new Infragistics.Win.Misc.UltraLabel();
			this.lblSamplePreviewName = new Infragistics.Win.Misc.UltraLabel();
			this.btnLaunchSample = new Infragistics.Win.Misc.UltraButton();
			this.upbSamplePreview = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
			this.splFeatureSamplesLeft = new Infragistics.Win.Misc.UltraSplitter();
			this.pnlFeatureSamplesLeft = new Infragistics.Win.Misc.UltraPanel();
			this.btnSelectNone = new Infragistics.Win.Misc.UltraButton();
			this.btnSelectAll = new Infragistics.Win.Misc.UltraButton();
			this.pnlSearch = new Infragistics.Win.Misc.UltraPanel();
			this.txtSearch = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
			this.treFilter = new Infragistics.Win.UltraWinTree.UltraTree();
			this.lblSelect = new Infragistics.Win.Misc.UltraLabel();
			this.udsFeatureSamples = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
			this.comboBox1 = new System.Windows.Forms.ComboBox();
			this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			this.pnlTitle = new Infragistics.Win.Misc.UltraPanel();
			this.uaiLaunchingSample = new Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator();
			this.upbLogo = new Infragistics.Win.UltraWinEditors.UltraPictureBox();
			this.lblTitle = new Infragistics.Win.Misc.UltraLabel();
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._frmMain_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmMain_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmMain_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._frmMain_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.LaunchSampleTimer = new System.Windows.Forms.Timer(this.components);
			this.modalPanelManager1 = new SamplesBrowser.ModalPanelManager(this.components);
			this.ultraControlContainerEditor1 = new Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(this.components);
			this.ultraTabPageControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.lvtMain)).BeginInit();
			this.pnlShowcaseSamplesBottom.ClientArea.SuspendLayout();
			this.pnlShowcaseSamplesBottom.SuspendLayout();
			this.pnlShowcaseLeft.ClientArea.SuspendLayout();
			this.pnlShowcaseLeft.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.treFavorites)).BeginInit();
			this.ultraTabPageControl3.SuspendLayout();
			this.pnlFeatureSamplesRight.ClientArea.SuspendLayout();
			this.pnlFeatureSamplesRight.SuspendLayout();
			this.pnlSamplesList.ClientArea.SuspendLayout();
			this.pnlSamplesList.SuspendLayout();
			this.pnlFeatureSamplesAllSamples.ClientArea.SuspendLayout();
			this.pnlFeatureSamplesAllSamples.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ugFeatureSamples)).BeginInit();
			this.pnlFeatureSamplesBottom.ClientArea.SuspendLayout();
			this.pnlFeatureSamplesBottom.SuspendLayout();
			this.pnlSamplePreview.ClientArea.SuspendLayout();
			this.pnlSamplePreview.SuspendLayout();
			this.pnlSamplesPreviewButtons.ClientArea.SuspendLayout();
			this.pnlSamplesPreviewButtons.SuspendLayout();
			this.pnlFeatureSamplesLeft.ClientArea.SuspendLayout();
			this.pnlFeatureSamplesLeft.SuspendLayout();
			this.pnlSearch.ClientArea.SuspendLayout();
			this.pnlSearch.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.txtSearch)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.treFilter)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.udsFeatureSamples)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
			this.ultraTabControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			this.pnlTitle.ClientArea.SuspendLayout();
			this.pnlTitle.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraControlContainerEditor1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraTabPageControl1
			// 
			this.ultraTabPageControl1.Controls.Add(this.lvtMain);
			this.ultraTabPageControl1.Controls.Add(this.pnlShowcaseSamplesBottom);
			this.ultraTabPageControl1.Controls.Add(this.splFavorites);
			this.ultraTabPageControl1.Controls.Add(this.pnlShowcaseLeft);
			resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
			this.ultraTabPageControl1.Name = "ultraTabPageControl1";
			// 
			// lvtMain
			// 
			appearance8.BackColor = System.Drawing.Color.White;
			this.lvtMain.Appearance = appearance8;
			appearance1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			this.lvtMain.ApplicationBar.Appearance = appearance1;
			appearance2.ForeColor = System.Drawing.Color.White;
			this.lvtMain.ApplicationBar.ButtonAppearance.Normal = appearance2;
			this.lvtMain.ApplicationBar.ShowDefaultButtons = false;
			resources.ApplyResources(this.lvtMain, "lvtMain");
			this.lvtMain.LeftClickInCustomizeModeBehavior = Infragistics.Win.UltraWinLiveTileView.LeftClickInCustomizeModeBehavior.AllowDragging;
			this.lvtMain.Name = "lvtMain";
			this.lvtMain.SelectionCheckmarkColor = System.Drawing.Color.White;
			appearance5.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(27)))), ((int)(((byte)(52)))), ((int)(((byte)(74)))));
			this.lvtMain.TileAppearance.HotTracking = appearance5;
			appearance6.ForeColor = System.Drawing.Color.Black;
			this.lvtMain.TileAppearance.Normal = appearance6;
			appearance9.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			this.lvtMain.TileAppearance.Selected = appearance9;
			this.lvtMain.TileSelection = Infragistics.Win.UltraWinLiveTileView.TileSelection.OnlyOne;
			this.lvtMain.UseFlatMode = Infragistics.Win.DefaultableBoolean.True;
			this.lvtMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.lvtMain.TileClick += new Infragistics.Win.UltraWinLiveTileView.TileClickHandler(this.lvtShowcase_TileClick);
			this.lvtMain.ExpandedStateChanging += new Infragistics.Win.UltraWinLiveTileView.ExpandedStateChangingHandler(this.lvtMain_ExpandedStateChanging);
			this.lvtMain.TileDragging += new Infragistics.Win.UltraWinLiveTileView.TileDraggingHandler(this.lvtMain_TileDragging);
			this.lvtMain.ApplicationBarInitializing += new Infragistics.Win.UltraWinLiveTileView.ApplicationBarInitializingHandler(this.lvtShowcase_ApplicationBarInitializing);
			this.lvtMain.ApplicationBarButtonClick += new Infragistics.Win.UltraWinLiveTileView.ApplicationBarButtonClickHandler(this.lvtShowcase_ApplicationBarButtonClick);
			this.lvtMain.GroupEnteringEditMode += new Infragistics.Win.UltraWinLiveTileView.GroupEnteringEditModeHandler(this.lvtMain_GroupEnteringEditMode);
			// 
			// pnlShowcaseSamplesBottom
			// 
			appearance10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(27)))), ((int)(((byte)(52)))), ((int)(((byte)(74)))));
			this.pnlShowcaseSamplesBottom.Appearance = appearance10;
			// 
			// pnlShowcaseSamplesBottom.ClientArea
			// 
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.btnShowcaseFavorites);
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.btnFeatureSamples);
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.ufllLegacySamples1);
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.ufllForums1);
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.ufllVideos1);
			this.pnlShowcaseSamplesBottom.ClientArea.Controls.Add(this.ufllDocumentation1);
			resources.ApplyResources(this.pnlShowcaseSamplesBottom, "pnlShowcaseSamplesBottom");
			this.pnlShowcaseSamplesBottom.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this.pnlShowcaseSamplesBottom.Name = "pnlShowcaseSamplesBottom";
			this.pnlShowcaseSamplesBottom.Resize += new System.EventHandler(this.pnlShowcaseSamplesBottom_Resize);
			// 
			// btnShowcaseFavorites
			// 
			appearance4.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance8.ImageBackground")));
			appearance4.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.btnShowcaseFavorites.Appearance = appearance4;
			this.btnShowcaseFavorites.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			appearance35.BorderColor = System.Drawing.Color.Transparent;
			this.btnShowcaseFavorites.HotTrackAppearance = appearance35;
			resources.ApplyResources(this.btnShowcaseFavorites, "btnShowcaseFavorites");
			this.btnShowcaseFavorites.Name = "btnShowcaseFavorites";
			appearance12.BorderColor = System.Drawing.Color.Transparent;
			this.btnShowcaseFavorites.PressedAppearance = appearance12;
			this.btnShowcaseFavorites.ShowFocusRect = false;
			this.btnShowcaseFavorites.ShowOutline = false;
			this.btnShowcaseFavorites.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnShowcaseFavorites.Click += new System.EventHandler(this.btnShowcaseFavorites_Click);
			// 
			// btnFeatureSamples
			// 
			appearance13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance13.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
			appearance13.ForeColor = System.Drawing.Color.White;
			this.btnFeatureSamples.Appearance = appearance13;
			this.btnFeatureSamples.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			resources.ApplyResources(this.btnFeatureSamples, "btnFeatureSamples");
			this.btnFeatureSamples.Name = "btnFeatureSamples";
			this.btnFeatureSamples.ShowFocusRect = false;
			this.btnFeatureSamples.ShowOutline = false;
			this.btnFeatureSamples.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnFeatureSamples.Click += new System.EventHandler(this.btnFeatureSamples_Click);
			// 
			// ufllLegacySamples1
			// 
			appearance11.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
			appearance11.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance11, "appearance12");
			this.ufllLegacySamples1.Appearance = appearance11;
			resources.ApplyResources(this.ufllLegacySamples1, "ufllLegacySamples1");
			appearance15.ForeColor = System.Drawing.Color.White;
			this.ufllLegacySamples1.LinkAppearance = appearance15;
			this.ufllLegacySamples1.Name = "ufllLegacySamples1";
			this.ufllLegacySamples1.TabStop = true;
			appearance16.ForeColor = System.Drawing.Color.White;
			this.ufllLegacySamples1.VisitedLinkAppearance = appearance16;
			// 
			// ufllForums1
			// 
			appearance17.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints2")));
			appearance17.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance17, "appearance15");
			this.ufllForums1.Appearance = appearance17;
			resources.ApplyResources(this.ufllForums1, "ufllForums1");
			appearance18.ForeColor = System.Drawing.Color.White;
			this.ufllForums1.LinkAppearance = appearance18;
			this.ufllForums1.Name = "ufllForums1";
			this.ufllForums1.TabStop = true;
			appearance19.ForeColor = System.Drawing.Color.White;
			this.ufllForums1.VisitedLinkAppearance = appearance19;
			// 
			// ufllVideos1
			// 
			appearance20.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints3")));
			appearance20.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance20, "appearance18");
			this.ufllVideos1.Appearance = appearance20;
			resources.ApplyResources(this.ufllVideos1, "ufllVideos1");
			appearance21.ForeColor = System.Drawing.Color.White;
			this.ufllVideos1.LinkAppearance = appearance21;
			this.ufllVideos1.Name = "ufllVideos1";
			this.ufllVideos1.TabStop = true;
			appearance22.ForeColor = System.Drawing.Color.White;
			this.ufllVideos1.VisitedLinkAppearance = appearance22;
			// 
			// ufllDocumentation1
			// 
			appearance23.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints4")));
			appearance23.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance23, "appearance21");
			this.ufllDocumentation1.Appearance = appearance23;
			resources.ApplyResources(this.ufllDocumentation1, "ufllDocumentation1");
			appearance24.ForeColor = System.Drawing.Color.White;
			this.ufllDocumentation1.LinkAppearance = appearance24;
			this.ufllDocumentation1.Name = "ufllDocumentation1";
			this.ufllDocumentation1.TabStop = true;
			appearance25.ForeColor = System.Drawing.Color.White;
			this.ufllDocumentation1.VisitedLinkAppearance = appearance25;
			// 
			// splFavorites
			// 
			appearance26.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None;
			appearance26.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance24.ImageBackground")));
			appearance26.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.splFavorites.Appearance = appearance26;
			this.splFavorites.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			this.splFavorites.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.splFavorites.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None;
			resources.ApplyResources(this.splFavorites, "splFavorites");
			this.splFavorites.MinSize = 0;
			this.splFavorites.Name = "splFavorites";
			this.splFavorites.RestoreExtent = 107;
			this.splFavorites.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// pnlShowcaseLeft
			// 
			appearance3.BackColor = System.Drawing.Color.White;
			this.pnlShowcaseLeft.Appearance = appearance3;
			// 
			// pnlShowcaseLeft.ClientArea
			// 
			this.pnlShowcaseLeft.ClientArea.Controls.Add(this.lblFavorites);
			this.pnlShowcaseLeft.ClientArea.Controls.Add(this.treFavorites);
			resources.ApplyResources(this.pnlShowcaseLeft, "pnlShowcaseLeft");
			this.pnlShowcaseLeft.Name = "pnlShowcaseLeft";
			appearance27.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints5")));
			appearance27.ForeColor = System.Drawing.Color.Black;
			this.lblFavorites.Appearance = appearance27;
			resources.ApplyResources(this.lblFavorites, "lblFavorites");
			this.lblFavorites.Name = "lblFavorites";
			appearance28.BackColor = System.Drawing.Color.White;
			this.treFavorites.Appearance = appearance28;
			this.treFavorites.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.ultraToolbarsManager1.SetContextMenuUltra(this.treFavorites, "FavoritesTreeContextMenu");
			this.treFavorites.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never;
			this.treFavorites.HideSelection = false;
			resources.ApplyResources(this.treFavorites, "treFavorites");
			this.treFavorites.Name = "treFavorites";
			this.treFavorites.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None;
			ultraTree1_Override.AllowCopy = Infragistics.Win.DefaultableBoolean.True;
			ultraTree1_Override.AllowCut = Infragistics.Win.DefaultableBoolean.True;
			ultraTree1_Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True;
			ultraTree1_Override.AllowPaste = Infragistics.Win.DefaultableBoolean.True;
			ultraTree1_Override.ImageSize = new System.Drawing.Size(16, 16);
			ultraTree1_Override.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.True;
			this.treFavorites.Override = ultraTree1_Override;
			ultraTree1_ScrollBarLook_2.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007;
			this.treFavorites.ScrollBarLook = ultraTree1_ScrollBarLook_2;
			this.treFavorites.UseFlatMode = Infragistics.Win.DefaultableBoolean.True;
			this.treFavorites.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.treFavorites.MouseDown += new System.Windows.Forms.MouseEventHandler(this.treFavorites_MouseDown);
			this.treFavorites.MouseUp += new System.Windows.Forms.MouseEventHandler(this.treFavorites_MouseUp);
			// 
			// ultraTabPageControl3
			// 
			this.ultraTabPageControl3.Controls.Add(this.pnlFeatureSamplesRight);
			this.ultraTabPageControl3.Controls.Add(this.splFeatureSamplesLeft);
			this.ultraTabPageControl3.Controls.Add(this.pnlFeatureSamplesLeft);
			resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
			this.ultraTabPageControl3.Name = "ultraTabPageControl3";
			// 
			// pnlFeatureSamplesRight.ClientArea
			// 
			this.pnlFeatureSamplesRight.ClientArea.Controls.Add(this.pnlSamplesList);
			this.pnlFeatureSamplesRight.ClientArea.Controls.Add(this.splSamplePreview);
			this.pnlFeatureSamplesRight.ClientArea.Controls.Add(this.pnlSamplePreview);
			resources.ApplyResources(this.pnlFeatureSamplesRight, "pnlFeatureSamplesRight");
			this.pnlFeatureSamplesRight.Name = "pnlFeatureSamplesRight";
			// 
			// pnlSamplesList.ClientArea
			// 
			this.pnlSamplesList.ClientArea.Controls.Add(this.pnlFeatureSamplesAllSamples);
			resources.ApplyResources(this.pnlSamplesList, "pnlSamplesList");
			this.pnlSamplesList.Name = "pnlSamplesList";
			// 
			// pnlFeatureSamplesAllSamples.ClientArea
			// 
			this.pnlFeatureSamplesAllSamples.ClientArea.Controls.Add(this.ugFeatureSamples);
			this.pnlFeatureSamplesAllSamples.ClientArea.Controls.Add(this.pnlFeatureSamplesBottom);
			resources.ApplyResources(this.pnlFeatureSamplesAllSamples, "pnlFeatureSamplesAllSamples");
			this.pnlFeatureSamplesAllSamples.Name = "pnlFeatureSamplesAllSamples";
			appearance29.BackColor = System.Drawing.SystemColors.Window;
			appearance29.ForeColor = System.Drawing.SystemColors.WindowText;
			this.ugFeatureSamples.DisplayLayout.Appearance = appearance29;
			this.ugFeatureSamples.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			appearance30.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(218)))), ((int)(((byte)(218)))), ((int)(((byte)(218)))));
			appearance30.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(51)))), ((int)(((byte)(51)))));
			this.ugFeatureSamples.DisplayLayout.Override.SelectedCellAppearance = appearance30;
			ultraGrid1_DisplayLayout_ScrollBarLook.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007;
			this.ugFeatureSamples.DisplayLayout.ScrollBarLook = ultraGrid1_DisplayLayout_ScrollBarLook;
			resources.ApplyResources(this.ugFeatureSamples, "ugFeatureSamples");
			this.ugFeatureSamples.Name = "ugFeatureSamples";
			this.ugFeatureSamples.UseFlatMode = Infragistics.Win.DefaultableBoolean.True;
			this.ugFeatureSamples.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.ugFeatureSamples.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugFeatureSamples_InitializeLayout);
			this.ugFeatureSamples.InitializeRow += new Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(this.ugFeatureSamples_InitializeRow);
			this.ugFeatureSamples.AfterSelectChange += new Infragistics.Win.UltraWinGrid.AfterSelectChangeEventHandler(this.ugFeatureSamples_AfterSelectChange);
			// 
			// pnlFeatureSamplesBottom
			// 
			appearance7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(27)))), ((int)(((byte)(52)))), ((int)(((byte)(74)))));
			this.pnlFeatureSamplesBottom.Appearance = appearance7;
			// 
			// pnlFeatureSamplesBottom.ClientArea
			// 
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.btnToggleLeftPane);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.btnShowcaseSamples);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.btnToggleRightPane);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.ufllForums2);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.ufllDocumentation2);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.ufllVideos2);
			this.pnlFeatureSamplesBottom.ClientArea.Controls.Add(this.ufllLegacySamples2);
			resources.ApplyResources(this.pnlFeatureSamplesBottom, "pnlFeatureSamplesBottom");
			this.pnlFeatureSamplesBottom.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this.pnlFeatureSamplesBottom.Name = "pnlFeatureSamplesBottom";
			this.pnlFeatureSamplesBottom.Resize += new System.EventHandler(this.pnlFeatureSamplesBottom_Resize);
			// 
			// btnToggleLeftPane
			// 
			appearance14.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance31.ImageBackground")));
			appearance14.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.btnToggleLeftPane.Appearance = appearance14;
			this.btnToggleLeftPane.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			appearance31.BorderColor = System.Drawing.Color.Transparent;
			this.btnToggleLeftPane.HotTrackAppearance = appearance31;
			resources.ApplyResources(this.btnToggleLeftPane, "btnToggleLeftPane");
			this.btnToggleLeftPane.Name = "btnToggleLeftPane";
			appearance50.BorderColor = System.Drawing.Color.Transparent;
			this.btnToggleLeftPane.PressedAppearance = appearance50;
			this.btnToggleLeftPane.ShowFocusRect = false;
			this.btnToggleLeftPane.ShowOutline = false;
			this.btnToggleLeftPane.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnToggleLeftPane.Click += new System.EventHandler(this.btnToggleLeftPane_Click);
			// 
			// btnShowcaseSamples
			// 
			appearance32.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance32.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints6")));
			appearance32.ForeColor = System.Drawing.Color.White;
			this.btnShowcaseSamples.Appearance = appearance32;
			this.btnShowcaseSamples.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			resources.ApplyResources(this.btnShowcaseSamples, "btnShowcaseSamples");
			this.btnShowcaseSamples.Name = "btnShowcaseSamples";
			this.btnShowcaseSamples.ShowFocusRect = false;
			this.btnShowcaseSamples.ShowOutline = false;
			this.btnShowcaseSamples.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnShowcaseSamples.Click += new System.EventHandler(this.btnFeatureSamples_Click);
			// 
			// btnToggleRightPane
			// 
			appearance33.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance35.ImageBackground")));
			appearance33.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.btnToggleRightPane.Appearance = appearance33;
			this.btnToggleRightPane.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			appearance34.BorderColor = System.Drawing.Color.Transparent;
			this.btnToggleRightPane.HotTrackAppearance = appearance34;
			resources.ApplyResources(this.btnToggleRightPane, "btnToggleRightPane");
			this.btnToggleRightPane.Name = "btnToggleRightPane";
			appearance36.BorderColor = System.Drawing.Color.Transparent;
			this.btnToggleRightPane.PressedAppearance = appearance36;
			this.btnToggleRightPane.ShowFocusRect = false;
			this.btnToggleRightPane.ShowOutline = false;
			this.btnToggleRightPane.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnToggleRightPane.Click += new System.EventHandler(this.btnToggleRightPane_Click);
			// 
			// ufllForums2
			// 
			appearance37.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints7")));
			appearance37.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance37, "appearance38");
			this.ufllForums2.Appearance = appearance37;
			resources.ApplyResources(this.ufllForums2, "ufllForums2");
			appearance38.ForeColor = System.Drawing.Color.White;
			this.ufllForums2.LinkAppearance = appearance38;
			this.ufllForums2.Name = "ufllForums2";
			this.ufllForums2.TabStop = true;
			appearance39.ForeColor = System.Drawing.Color.White;
			this.ufllForums2.VisitedLinkAppearance = appearance39;
			// 
			// ufllDocumentation2
			// 
			appearance40.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints8")));
			appearance40.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance40, "appearance41");
			this.ufllDocumentation2.Appearance = appearance40;
			resources.ApplyResources(this.ufllDocumentation2, "ufllDocumentation2");
			appearance41.ForeColor = System.Drawing.Color.White;
			this.ufllDocumentation2.LinkAppearance = appearance41;
			this.ufllDocumentation2.Name = "ufllDocumentation2";
			this.ufllDocumentation2.TabStop = true;
			appearance42.ForeColor = System.Drawing.Color.White;
			this.ufllDocumentation2.VisitedLinkAppearance = appearance42;
			// 
			// ufllVideos2
			// 
			appearance43.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints9")));
			appearance43.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance43, "appearance44");
			this.ufllVideos2.Appearance = appearance43;
			resources.ApplyResources(this.ufllVideos2, "ufllVideos2");
			appearance44.ForeColor = System.Drawing.Color.White;
			this.ufllVideos2.LinkAppearance = appearance44;
			this.ufllVideos2.Name = "ufllVideos2";
			this.ufllVideos2.TabStop = true;
			appearance45.ForeColor = System.Drawing.Color.White;
			this.ufllVideos2.VisitedLinkAppearance = appearance45;
			// 
			// ufllLegacySamples2
			// 
			appearance46.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints10")));
			appearance46.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance46, "appearance47");
			this.ufllLegacySamples2.Appearance = appearance46;
			resources.ApplyResources(this.ufllLegacySamples2, "ufllLegacySamples2");
			appearance47.ForeColor = System.Drawing.Color.White;
			this.ufllLegacySamples2.LinkAppearance = appearance47;
			this.ufllLegacySamples2.Name = "ufllLegacySamples2";
			this.ufllLegacySamples2.TabStop = true;
			appearance48.ForeColor = System.Drawing.Color.White;
			this.ufllLegacySamples2.VisitedLinkAppearance = appearance48;
			// 
			// splSamplePreview
			// 
			appearance49.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None;
			appearance49.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance50.ImageBackground")));
			appearance49.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.splSamplePreview.Appearance = appearance49;
			this.splSamplePreview.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			this.splSamplePreview.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.splSamplePreview.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None;
			resources.ApplyResources(this.splSamplePreview, "splSamplePreview");
			this.splSamplePreview.MinSize = 0;
			this.splSamplePreview.Name = "splSamplePreview";
			this.splSamplePreview.RestoreExtent = 107;
			this.splSamplePreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// pnlSamplePreview
			// 
			appearance51.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(36)))), ((int)(((byte)(69)))), ((int)(((byte)(93)))));
			this.pnlSamplePreview.Appearance = appearance51;
			// 
			// pnlSamplePreview.ClientArea
			// 
			this.pnlSamplePreview.ClientArea.Controls.Add(this.pnlSamplesPreviewButtons);
			this.pnlSamplePreview.ClientArea.Controls.Add(this.btnLaunchSample);
			this.pnlSamplePreview.ClientArea.Controls.Add(this.upbSamplePreview);
			resources.ApplyResources(this.pnlSamplePreview, "pnlSamplePreview");
			this.pnlSamplePreview.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this.pnlSamplePreview.Name = "pnlSamplePreview";
			this.pnlSamplePreview.Resize += new System.EventHandler(this.pnlSamplePreview_Resize);
			// 
			// pnlSamplesPreviewButtons
			// 
			appearance52.BackColor = System.Drawing.Color.White;
			this.pnlSamplesPreviewButtons.Appearance = appearance52;
			// 
			// pnlSamplesPreviewButtons.ClientArea
			// 
			this.pnlSamplesPreviewButtons.ClientArea.Controls.Add(this.btnLaunchVBSolution);
			this.pnlSamplesPreviewButtons.ClientArea.Controls.Add(this.btnLaunchCSSolution);
			this.pnlSamplesPreviewButtons.ClientArea.Controls.Add(this.lblSamplePreviewDescription);
			this.pnlSamplesPreviewButtons.ClientArea.Controls.Add(this.lblSamplePreviewName);
			resources.ApplyResources(this.pnlSamplesPreviewButtons, "pnlSamplesPreviewButtons");
			this.pnlSamplesPreviewButtons.Name = "pnlSamplesPreviewButtons";
			appearance53.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance53.ImageBackground")));
			appearance53.ImageBackgroundDisabled = ((System.Drawing.Image)(resources.GetObject("appearance53.ImageBackgroundDisabled")));
			appearance53.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.btnLaunchVBSolution.Appearance = appearance53;
			this.btnLaunchVBSolution.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			appearance54.BorderColor = System.Drawing.Color.Transparent;
			appearance54.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance54.ImageBackground")));
			this.btnLaunchVBSolution.HotTrackAppearance = appearance54;
			resources.ApplyResources(this.btnLaunchVBSolution, "btnLaunchVBSolution");
			this.btnLaunchVBSolution.Name = "btnLaunchVBSolution";
			appearance57.BorderColor = System.Drawing.Color.Transparent;
			this.btnLaunchVBSolution.PressedAppearance = appearance57;
			this.btnLaunchVBSolution.ShowFocusRect = false;
			this.btnLaunchVBSolution.ShowOutline = false;
			this.btnLaunchVBSolution.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnLaunchVBSolution.Click += new System.EventHandler(this.btnLaunchVBSolution_Click);
			appearance58.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance56.ImageBackground")));
			appearance58.ImageBackgroundDisabled = ((System.Drawing.Image)(resources.GetObject("appearance56.ImageBackgroundDisabled")));
			appearance58.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.btnLaunchCSSolution.Appearance = appearance58;
			this.btnLaunchCSSolution.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			appearance59.BorderColor = System.Drawing.Color.Transparent;
			appearance59.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance57.ImageBackground")));
			this.btnLaunchCSSolution.HotTrackAppearance = appearance59;
			resources.ApplyResources(this.btnLaunchCSSolution, "btnLaunchCSSolution");
			this.btnLaunchCSSolution.Name = "btnLaunchCSSolution";
			appearance60.BorderColor = System.Drawing.Color.Transparent;
			this.btnLaunchCSSolution.PressedAppearance = appearance60;
			this.btnLaunchCSSolution.ShowFocusRect = false;
			this.btnLaunchCSSolution.ShowOutline = false;
			this.btnLaunchCSSolution.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnLaunchCSSolution.Click += new System.EventHandler(this.btnLaunchCSSolution_Click);
			resources.ApplyResources(this.lblSamplePreviewDescription, "lblSamplePreviewDescription");
			appearance61.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(51)))), ((int)(((byte)(51)))));
			this.lblSamplePreviewDescription.Appearance = appearance61;
			this.lblSamplePreviewDescription.Name = "lblSamplePreviewDescription";
			appearance62.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints11")));
			appearance62.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(13)))), ((int)(((byte)(24)))), ((int)(((byte)(34)))));
			this.lblSamplePreviewName.Appearance = appearance62;
			resources.ApplyResources(this.lblSamplePreviewName, "lblSamplePreviewName");
			this.lblSamplePreviewName.Name = "lblSamplePreviewName";
			// 
			// btnLaunchSample
			// 
			resources.ApplyResources(this.btnLaunchSample, "btnLaunchSample");
			appearance63.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance63.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints12")));
			appearance63.ForeColor = System.Drawing.Color.White;
			this.btnLaunchSample.Appearance = appearance63;
			this.btnLaunchSample.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			this.btnLaunchSample.Name = "btnLaunchSample";
			this.btnLaunchSample.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnLaunchSample.Click += new System.EventHandler(this.btnLaunchSample_Click);
			// 
			// upbSamplePreview
			// 
			resources.ApplyResources(this.upbSamplePreview, "upbSamplePreview");
			this.upbSamplePreview.BorderShadowColor = System.Drawing.Color.Empty;
			this.upbSamplePreview.Image = resources.GetObject("upbSamplePreview.Image");
			this.upbSamplePreview.Name = "upbSamplePreview";
			// 
			// splFeatureSamplesLeft
			// 
			appearance64.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.None;
			appearance64.Image = resources.GetObject("appearance62.Image");
			appearance64.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance62.ImageBackground")));
			appearance64.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered;
			this.splFeatureSamplesLeft.Appearance = appearance64;
			this.splFeatureSamplesLeft.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			this.splFeatureSamplesLeft.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.splFeatureSamplesLeft.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None;
			resources.ApplyResources(this.splFeatureSamplesLeft, "splFeatureSamplesLeft");
			this.splFeatureSamplesLeft.MinSize = 0;
			this.splFeatureSamplesLeft.Name = "splFeatureSamplesLeft";
			this.splFeatureSamplesLeft.RestoreExtent = 219;
			this.splFeatureSamplesLeft.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// pnlFeatureSamplesLeft
			// 
			appearance65.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(24)))), ((int)(((byte)(47)))), ((int)(((byte)(65)))));
			this.pnlFeatureSamplesLeft.Appearance = appearance65;
			// 
			// pnlFeatureSamplesLeft.ClientArea
			// 
			this.pnlFeatureSamplesLeft.ClientArea.Controls.Add(this.btnSelectNone);
			this.pnlFeatureSamplesLeft.ClientArea.Controls.Add(this.btnSelectAll);
			this.pnlFeatureSamplesLeft.ClientArea.Controls.Add(this.pnlSearch);
			this.pnlFeatureSamplesLeft.ClientArea.Controls.Add(this.treFilter);
			this.pnlFeatureSamplesLeft.ClientArea.Controls.Add(this.lblSelect);
			resources.ApplyResources(this.pnlFeatureSamplesLeft, "pnlFeatureSamplesLeft");
			this.pnlFeatureSamplesLeft.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this.pnlFeatureSamplesLeft.Name = "pnlFeatureSamplesLeft";
			appearance66.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance66.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints13")));
			appearance66.ForeColor = System.Drawing.Color.White;
			this.btnSelectNone.Appearance = appearance66;
			this.btnSelectNone.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			resources.ApplyResources(this.btnSelectNone, "btnSelectNone");
			this.btnSelectNone.Name = "btnSelectNone";
			this.btnSelectNone.ShowFocusRect = false;
			this.btnSelectNone.ShowOutline = false;
			this.btnSelectNone.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnSelectNone.Click += new System.EventHandler(this.btnSelectNone_Click);
			appearance67.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance67.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints14")));
			appearance67.ForeColor = System.Drawing.Color.White;
			this.btnSelectAll.Appearance = appearance67;
			this.btnSelectAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
			resources.ApplyResources(this.btnSelectAll, "btnSelectAll");
			this.btnSelectAll.Name = "btnSelectAll";
			this.btnSelectAll.ShowFocusRect = false;
			this.btnSelectAll.ShowOutline = false;
			this.btnSelectAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.btnSelectAll.Click += new System.EventHandler(this.btnSelectAll_Click);
			appearance68.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(36)))), ((int)(((byte)(69)))), ((int)(((byte)(93)))));
			this.pnlSearch.Appearance = appearance68;
			// 
			// pnlSearch.ClientArea
			// 
			this.pnlSearch.ClientArea.Controls.Add(this.txtSearch);
			resources.ApplyResources(this.pnlSearch, "pnlSearch");
			this.pnlSearch.Name = "pnlSearch";
			resources.ApplyResources(this.txtSearch, "txtSearch");
			appearance69.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(51)))), ((int)(((byte)(51)))), ((int)(((byte)(51)))));
			this.txtSearch.Appearance = appearance69;
			this.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.txtSearch.Name = "txtSearch";
			this.txtSearch.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus;
			this.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.txtSearch.TextChanged += new System.EventHandler(this.txtSearch_TextChanged);
			resources.ApplyResources(this.treFilter, "treFilter");
			appearance70.BackColor = System.Drawing.Color.Transparent;
			this.treFilter.Appearance = appearance70;
			this.treFilter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.treFilter.ExpansionIndicatorImageCollapsed = ((System.Drawing.Image)(resources.GetObject("treFilter.ExpansionIndicatorImageCollapsed")));
			this.treFilter.ExpansionIndicatorImageCollapsedHotTracked = ((System.Drawing.Image)(resources.GetObject("treFilter.ExpansionIndicatorImageCollapsedHotTracked")));
			this.treFilter.ExpansionIndicatorImageExpanded = ((System.Drawing.Image)(resources.GetObject("treFilter.ExpansionIndicatorImageExpanded")));
			this.treFilter.ExpansionIndicatorImageExpandedHotTracked = ((System.Drawing.Image)(resources.GetObject("treFilter.ExpansionIndicatorImageExpandedHotTracked")));
			this.treFilter.ExpansionIndicatorSize = new System.Drawing.Size(12, 12);
			this.treFilter.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Never;
			this.treFilter.Name = "treFilter";
			ultraTree3_Override.TipStyleNode = Infragistics.Win.UltraWinTree.TipStyleNode.UseCustomText;
			this.treFilter.Override = ultraTree3_Override;
			ultraTree3_ScrollBarLook_2.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007;
			this.treFilter.ScrollBarLook = ultraTree3_ScrollBarLook_2;
			this.treFilter.UseFlatMode = Infragistics.Win.DefaultableBoolean.True;
			this.treFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			appearance71.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
			appearance71.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints15")));
			appearance71.ForeColor = System.Drawing.Color.White;
			this.lblSelect.Appearance = appearance71;
			resources.ApplyResources(this.lblSelect, "lblSelect");
			this.lblSelect.Name = "lblSelect";
			// 
			// udsFeatureSamples
			// 
			this.udsFeatureSamples.Band.Key = "";
			this.udsFeatureSamples.CellDataRequested += new Infragistics.Win.UltraWinDataSource.CellDataRequestedEventHandler(this.udsFeatureSamples_CellDataRequested);
			this.udsFeatureSamples.InitializeDataRow += new Infragistics.Win.UltraWinDataSource.InitializeDataRowEventHandler(this.udsFeatureSamples_InitializeDataRow);
			// 
			// comboBox1
			// 
			this.comboBox1.FormattingEnabled = true;
			resources.ApplyResources(this.comboBox1, "comboBox1");
			this.comboBox1.Name = "comboBox1";
			this.comboBox1.SelectedIndexChanged += new System.EventHandler(this.comboBox1_SelectedIndexChanged);
			// 
			// ultraTabControl1
			// 
			this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
			this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
			this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
			resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
			this.ultraTabControl1.Name = "ultraTabControl1";
			this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
			this.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat;
			ultraTabControl1_Tab0.Key = "Showcase Samples";
			ultraTabControl1_Tab0.TabPage = this.ultraTabPageControl1;
			resources.ApplyResources(ultraTabControl1_Tab0, "ultraTab1");
			ultraTabControl1_Tab0.ForceApplyResources = "";
			ultraTabControl1_Tab1.Key = "Feature Samples";
			ultraTabControl1_Tab1.TabPage = this.ultraTabPageControl3;
			resources.ApplyResources(ultraTabControl1_Tab1, "ultraTab3");
			ultraTabControl1_Tab1.ForceApplyResources = "";
			this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTabControl1_Tab0,
            ultraTabControl1_Tab1});
			// 
			// ultraTabSharedControlsPage1
			// 
			resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
			this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = this;
			// 
			// pnlTitle
			// 
			appearance55.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(27)))), ((int)(((byte)(52)))), ((int)(((byte)(74)))));
			this.pnlTitle.Appearance = appearance55;
			// 
			// pnlTitle.ClientArea
			// 
			this.pnlTitle.ClientArea.Controls.Add(this.uaiLaunchingSample);
			this.pnlTitle.ClientArea.Controls.Add(this.upbLogo);
			this.pnlTitle.ClientArea.Controls.Add(this.comboBox1);
			this.pnlTitle.ClientArea.Controls.Add(this.lblTitle);
			resources.ApplyResources(this.pnlTitle, "pnlTitle");
			this.pnlTitle.Name = "pnlTitle";
			appearance56.BackColor = System.Drawing.Color.White;
			appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.None;
			appearance56.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance56.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints16")));
			this.uaiLaunchingSample.Appearance = appearance56;
			this.uaiLaunchingSample.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
			this.uaiLaunchingSample.CausesValidation = true;
			resources.ApplyResources(this.uaiLaunchingSample, "uaiLaunchingSample");
			appearance72.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(153)))), ((int)(((byte)(255)))));
			appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.None;
			this.uaiLaunchingSample.MarqueeFillAppearance = appearance72;
			this.uaiLaunchingSample.MarqueeMarkerWidth = 100;
			this.uaiLaunchingSample.Name = "uaiLaunchingSample";
			this.uaiLaunchingSample.TabStop = true;
			this.uaiLaunchingSample.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			this.uaiLaunchingSample.ViewStyle = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.WindowsVista;
			// 
			// upbLogo
			// 
			resources.ApplyResources(this.upbLogo, "upbLogo");
			this.upbLogo.BorderShadowColor = System.Drawing.Color.Empty;
			this.upbLogo.Image = resources.GetObject("upbLogo.Image");
			this.upbLogo.Name = "upbLogo";
			// 
			// lblTitle
			// 
			appearance73.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints17")));
			appearance73.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(appearance73, "appearance73");
			this.lblTitle.Appearance = appearance73;
			resources.ApplyResources(this.lblTitle, "lblTitle");
			this.lblTitle.Name = "lblTitle";
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 0;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			this.ultraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardMdiChildrenNonMaximized;
			appearance74.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(27)))), ((int)(((byte)(52)))), ((int)(((byte)(74)))));
			appearance74.ForeColor = System.Drawing.Color.White;
			this.ultraToolbarsManager1.Ribbon.CaptionAreaAppearance = appearance74;
			this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
			this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007;
			popupMenuTool1.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.False;
			resources.ApplyResources(popupMenuTool1.SharedPropsInternal, "popupMenuTool1.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool3.InstanceProps.IsFirstInGroup = true;
			ultraToolbar17_Tools_ButtonTool4.InstanceProps.IsFirstInGroup = true;
			ultraToolbar17_Tools_ButtonTool7.InstanceProps.IsFirstInGroup = true;
			popupMenuTool1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            ultraToolbar17_Tools_ButtonTool,
            ultraToolbar17_Tools_ButtonTool1,
            ultraToolbar17_Tools_ButtonTool2,
            ultraToolbar17_Tools_ButtonTool3,
            ultraToolbar17_Tools_ButtonTool4,
            ultraToolbar17_Tools_ButtonTool5,
            ultraToolbar17_Tools_ButtonTool6,
            ultraToolbar17_Tools_ButtonTool7});
			popupMenuTool1.ForceApplyResources = "SharedPropsInternal";
			appearance75.Image = resources.GetObject("appearance75.Image");
			ultraToolbar17_Tools_ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance75;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool8.SharedPropsInternal, "buttonTool1.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool8.ForceApplyResources = "SharedPropsInternal";
			appearance76.Image = resources.GetObject("appearance76.Image");
			ultraToolbar17_Tools_ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = appearance76;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool9.SharedPropsInternal, "buttonTool2.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool9.ForceApplyResources = "SharedPropsInternal";
			appearance77.Image = resources.GetObject("appearance77.Image");
			ultraToolbar17_Tools_ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance77;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool10.SharedPropsInternal, "buttonTool3.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool10.ForceApplyResources = "SharedPropsInternal";
			appearance78.Image = resources.GetObject("appearance78.Image");
			ultraToolbar17_Tools_ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = appearance78;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool11.SharedPropsInternal, "buttonTool4.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool11.ForceApplyResources = "SharedPropsInternal";
			appearance79.Image = resources.GetObject("appearance79.Image");
			ultraToolbar17_Tools_ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = appearance79;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool12.SharedPropsInternal, "buttonTool5.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool12.ForceApplyResources = "SharedPropsInternal";
			appearance80.Image = resources.GetObject("appearance80.Image");
			ultraToolbar17_Tools_ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = appearance80;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool13.SharedPropsInternal, "buttonTool6.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool13.ForceApplyResources = "SharedPropsInternal";
			appearance81.Image = resources.GetObject("appearance81.Image");
			ultraToolbar17_Tools_ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = appearance81;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool14.SharedPropsInternal, "buttonTool7.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool14.ForceApplyResources = "SharedPropsInternal";
			appearance82.Image = resources.GetObject("appearance82.Image");
			ultraToolbar17_Tools_ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = appearance82;
			resources.ApplyResources(ultraToolbar17_Tools_ButtonTool15.SharedPropsInternal, "buttonTool8.SharedPropsInternal");
			ultraToolbar17_Tools_ButtonTool15.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            ultraToolbar17_Tools_ButtonTool8,
            ultraToolbar17_Tools_ButtonTool9,
            ultraToolbar17_Tools_ButtonTool10,
            ultraToolbar17_Tools_ButtonTool11,
            ultraToolbar17_Tools_ButtonTool12,
            ultraToolbar17_Tools_ButtonTool13,
            ultraToolbar17_Tools_ButtonTool14,
            ultraToolbar17_Tools_ButtonTool15});
			this.ultraToolbarsManager1.BeforeToolDropdown += new Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventHandler(this.ultraToolbarsManager1_BeforeToolDropdown);
			this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
			// 
			// _frmMain_Toolbars_Dock_Area_Left
			// 
			this._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this._frmMain_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left");
			this._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left";
			this._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _frmMain_Toolbars_Dock_Area_Right
			// 
			this._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this._frmMain_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right");
			this._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right";
			this._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _frmMain_Toolbars_Dock_Area_Top
			// 
			this._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top");
			this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
			this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _frmMain_Toolbars_Dock_Area_Bottom
			// 
			this._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this._frmMain_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom");
			this._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom";
			this._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// LaunchSampleTimer
			// 
			this.LaunchSampleTimer.Tick += new System.EventHandler(this.LaunchSampleTimer_Tick);
			// 
			// modalPanelManager1
			// 
			this.modalPanelManager1.AlphaLevel = 204;
			this.modalPanelManager1.Color = System.Drawing.Color.White;
			// 
			// ultraControlContainerEditor1
			// 
			this.ultraControlContainerEditor1.ContainingControl = this;
			this.ultraControlContainerEditor1.Name = "ultraControlContainerEditor1";
			// 
			// frmMain
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(231)))), ((int)(((byte)(229)))), ((int)(((byte)(220)))));
			this.Controls.Add(this.ultraTabControl1);
			this.Controls.Add(this.pnlTitle);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
			this.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(115)))), ((int)(((byte)(108)))), ((int)(((byte)(93)))));
			this.Name = "frmMain";
			this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmMain_FormClosing);
			this.Load += new System.EventHandler(this.frmMain_Load);
			this.Shown += new System.EventHandler(this.frmMain_Shown);
			this.ultraTabPageControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.lvtMain)).EndInit();
			this.pnlShowcaseSamplesBottom.ClientArea.ResumeLayout(false);
			this.pnlShowcaseSamplesBottom.ClientArea.PerformLayout();
			this.pnlShowcaseSamplesBottom.ResumeLayout(false);
			this.pnlShowcaseLeft.ClientArea.ResumeLayout(false);
			this.pnlShowcaseLeft.ClientArea.PerformLayout();
			this.pnlShowcaseLeft.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.treFavorites)).EndInit();
			this.ultraTabPageControl3.ResumeLayout(false);
			this.pnlFeatureSamplesRight.ClientArea.ResumeLayout(false);
			this.pnlFeatureSamplesRight.ResumeLayout(false);
			this.pnlSamplesList.ClientArea.ResumeLayout(false);
			this.pnlSamplesList.ResumeLayout(false);
			this.pnlFeatureSamplesAllSamples.ClientArea.ResumeLayout(false);
			this.pnlFeatureSamplesAllSamples.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ugFeatureSamples)).EndInit();
			this.pnlFeatureSamplesBottom.ClientArea.ResumeLayout(false);
			this.pnlFeatureSamplesBottom.ClientArea.PerformLayout();
			this.pnlFeatureSamplesBottom.ResumeLayout(false);
			this.pnlSamplePreview.ClientArea.ResumeLayout(false);
			this.pnlSamplePreview.ClientArea.PerformLayout();
			this.pnlSamplePreview.ResumeLayout(false);
			this.pnlSamplesPreviewButtons.ClientArea.ResumeLayout(false);
			this.pnlSamplesPreviewButtons.ClientArea.PerformLayout();
			this.pnlSamplesPreviewButtons.ResumeLayout(false);
			this.pnlFeatureSamplesLeft.ClientArea.ResumeLayout(false);
			this.pnlFeatureSamplesLeft.ClientArea.PerformLayout();
			this.pnlFeatureSamplesLeft.ResumeLayout(false);
			this.pnlSearch.ClientArea.ResumeLayout(false);
			this.pnlSearch.ClientArea.PerformLayout();
			this.pnlSearch.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.txtSearch)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.treFilter)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.udsFeatureSamples)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
			this.ultraTabControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			this.pnlTitle.ClientArea.ResumeLayout(false);
			this.pnlTitle.ClientArea.PerformLayout();
			this.pnlTitle.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraControlContainerEditor1)).EndInit();
			this.ResumeLayout(false);

		}
	}
}
