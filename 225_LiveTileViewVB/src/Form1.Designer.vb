Imports Infragistics.Win.UltraWinLiveTileView

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TileGroup1 As Infragistics.Win.UltraWinLiveTileView.TileGroup = New Infragistics.Win.UltraWinLiveTileView.TileGroup()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblSampleDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLiveTileView1 = New Infragistics.Win.UltraWinLiveTileView.UltraLiveTileView()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraComboTileResolution = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditor_TileSelection = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnRemoveLastTile = New Infragistics.Win.Misc.UltraButton()
        Me.lblTileResolution = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTypeOfTile = New Infragistics.Win.Misc.UltraLabel()
        Me.btnAddStaticTile = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnRemoveGroup = New Infragistics.Win.Misc.UltraButton()
        Me.btnAddGroup = New Infragistics.Win.Misc.UltraButton()
        Me.lblGroupCount = New Infragistics.Win.Misc.UltraLabel()
        Me.btnBackToTileView = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraLiveTileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.ultraComboTileResolution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor_TileSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSampleDescription)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraLiveTileView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraPanel1)
        '
        'lblSampleDescription
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.lblSampleDescription.Appearance = Appearance1
        resources.ApplyResources(Me.lblSampleDescription, "lblSampleDescription")
        Me.lblSampleDescription.Name = "lblSampleDescription"
        '
        'UltraLiveTileView1
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.UltraLiveTileView1.Appearance = Appearance2
        resources.ApplyResources(Me.UltraLiveTileView1, "UltraLiveTileView1")
        TileGroup1.Key = "Tile Samples"
        TileGroup1.Text = "Tile Samples"
        Me.UltraLiveTileView1.Groups.Add(TileGroup1)
        Me.UltraLiveTileView1.Name = "UltraLiveTileView1"
        Me.UltraLiveTileView1.SelectionCheckmarkColor = System.Drawing.Color.White
        '
        'UltraPanel1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance3.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.UltraPanel1.Appearance = Appearance3
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraGroupBox2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraGroupBox1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnBackToTileView)
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'UltraGroupBox2
        '
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance4
        Me.UltraGroupBox2.Controls.Add(Me.ultraComboTileResolution)
        Me.UltraGroupBox2.Controls.Add(Me.ultraComboEditor_TileSelection)
        Me.UltraGroupBox2.Controls.Add(Me.btnRemoveLastTile)
        Me.UltraGroupBox2.Controls.Add(Me.lblTileResolution)
        Me.UltraGroupBox2.Controls.Add(Me.lblTypeOfTile)
        Me.UltraGroupBox2.Controls.Add(Me.btnAddStaticTile)
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.UltraGroupBox2.HeaderAppearance = Appearance5
        resources.ApplyResources(Me.UltraGroupBox2, "UltraGroupBox2")
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        '
        'ultraComboTileResolution
        '
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Me.ultraComboTileResolution.Appearance = Appearance6
        Me.ultraComboTileResolution.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.ultraComboTileResolution.ButtonAppearance = Appearance7
        Me.ultraComboTileResolution.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        ValueListItem1.DataValue = "80"
        resources.ApplyResources(ValueListItem1, "ValueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "100"
        resources.ApplyResources(ValueListItem2, "ValueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "140"
        resources.ApplyResources(ValueListItem3, "ValueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "180"
        resources.ApplyResources(ValueListItem4, "ValueListItem4")
        ValueListItem4.ForceApplyResources = ""
        Me.ultraComboTileResolution.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        resources.ApplyResources(Me.ultraComboTileResolution, "ultraComboTileResolution")
        Me.ultraComboTileResolution.Name = "ultraComboTileResolution"
        Me.ultraComboTileResolution.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraComboEditor_TileSelection
        '
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Me.ultraComboEditor_TileSelection.Appearance = Appearance8
        Me.ultraComboEditor_TileSelection.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.ultraComboEditor_TileSelection.ButtonAppearance = Appearance9
        Me.ultraComboEditor_TileSelection.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        ValueListItem5.DataValue = "TileWideText01"
        resources.ApplyResources(ValueListItem5, "ValueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.DataValue = "TileWideText02"
        resources.ApplyResources(ValueListItem6, "ValueListItem6")
        ValueListItem6.ForceApplyResources = ""
        ValueListItem7.DataValue = "TileWideText03"
        resources.ApplyResources(ValueListItem7, "ValueListItem7")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem8.DataValue = "TileWideText04"
        resources.ApplyResources(ValueListItem8, "ValueListItem8")
        ValueListItem8.ForceApplyResources = ""
        ValueListItem9.DataValue = "TileWideText05"
        resources.ApplyResources(ValueListItem9, "ValueListItem9")
        ValueListItem9.ForceApplyResources = ""
        ValueListItem10.DataValue = "TileWideText06"
        resources.ApplyResources(ValueListItem10, "ValueListItem10")
        ValueListItem10.ForceApplyResources = ""
        ValueListItem11.DataValue = "TileWideText07"
        resources.ApplyResources(ValueListItem11, "ValueListItem11")
        ValueListItem11.ForceApplyResources = ""
        ValueListItem12.DataValue = "TileWideText08"
        resources.ApplyResources(ValueListItem12, "ValueListItem12")
        ValueListItem12.ForceApplyResources = ""
        ValueListItem13.DataValue = "TileWideText09"
        resources.ApplyResources(ValueListItem13, "ValueListItem13")
        ValueListItem13.ForceApplyResources = ""
        ValueListItem14.DataValue = "TileWideText10"
        resources.ApplyResources(ValueListItem14, "ValueListItem14")
        ValueListItem14.ForceApplyResources = ""
        ValueListItem15.DataValue = "TileWideText11"
        resources.ApplyResources(ValueListItem15, "ValueListItem15")
        ValueListItem15.ForceApplyResources = ""
        ValueListItem16.DataValue = "TileWideImage"
        resources.ApplyResources(ValueListItem16, "ValueListItem16")
        ValueListItem16.ForceApplyResources = ""
        ValueListItem17.DataValue = "TileWideImageCollection"
        resources.ApplyResources(ValueListItem17, "ValueListItem17")
        ValueListItem17.ForceApplyResources = ""
        ValueListItem18.DataValue = "TileWideImageAndText01"
        resources.ApplyResources(ValueListItem18, "ValueListItem18")
        ValueListItem18.ForceApplyResources = ""
        ValueListItem19.DataValue = "TileWideImageAndText02"
        resources.ApplyResources(ValueListItem19, "ValueListItem19")
        ValueListItem19.ForceApplyResources = ""
        ValueListItem20.DataValue = "TileWideBlockAndText01"
        resources.ApplyResources(ValueListItem20, "ValueListItem20")
        ValueListItem20.ForceApplyResources = ""
        ValueListItem21.DataValue = "TileWideBlockAndText02"
        resources.ApplyResources(ValueListItem21, "ValueListItem21")
        ValueListItem21.ForceApplyResources = ""
        ValueListItem22.DataValue = "TileWideSmallImageAndText01"
        resources.ApplyResources(ValueListItem22, "ValueListItem22")
        ValueListItem22.ForceApplyResources = ""
        ValueListItem23.DataValue = "TileWideSmallImageAndText02"
        resources.ApplyResources(ValueListItem23, "ValueListItem23")
        ValueListItem23.ForceApplyResources = ""
        ValueListItem24.DataValue = "TileWideSmallImageAndText03"
        resources.ApplyResources(ValueListItem24, "ValueListItem24")
        ValueListItem24.ForceApplyResources = ""
        ValueListItem25.DataValue = "TileWideSmallImageAndText04"
        resources.ApplyResources(ValueListItem25, "ValueListItem25")
        ValueListItem25.ForceApplyResources = ""
        ValueListItem26.DataValue = "TileWideSmallImageAndText05"
        resources.ApplyResources(ValueListItem26, "ValueListItem26")
        ValueListItem26.ForceApplyResources = ""
        ValueListItem27.DataValue = "TileMediumText01"
        resources.ApplyResources(ValueListItem27, "ValueListItem27")
        ValueListItem27.ForceApplyResources = ""
        ValueListItem28.DataValue = "TileMediumText02"
        resources.ApplyResources(ValueListItem28, "ValueListItem28")
        ValueListItem28.ForceApplyResources = ""
        ValueListItem29.DataValue = "TileMediumText03"
        resources.ApplyResources(ValueListItem29, "ValueListItem29")
        ValueListItem29.ForceApplyResources = ""
        ValueListItem30.DataValue = "TileMediumText04"
        resources.ApplyResources(ValueListItem30, "ValueListItem30")
        ValueListItem30.ForceApplyResources = ""
        ValueListItem31.DataValue = "TileMediumBlock"
        resources.ApplyResources(ValueListItem31, "ValueListItem31")
        ValueListItem31.ForceApplyResources = ""
        ValueListItem32.DataValue = "TileMediumImage"
        resources.ApplyResources(ValueListItem32, "ValueListItem32")
        ValueListItem32.ForceApplyResources = ""
        ValueListItem33.DataValue = "TileLargeImage"
        resources.ApplyResources(ValueListItem33, "ValueListItem33")
        ValueListItem33.ForceApplyResources = ""
        ValueListItem34.DataValue = "TileLargeBlockAndText01"
        resources.ApplyResources(ValueListItem34, "ValueListItem34")
        ValueListItem34.ForceApplyResources = ""
        ValueListItem35.DataValue = "TileLargeBlockAndText02"
        resources.ApplyResources(ValueListItem35, "ValueListItem35")
        ValueListItem35.ForceApplyResources = ""
        ValueListItem36.DataValue = "TileLargeImageAndText01"
        resources.ApplyResources(ValueListItem36, "ValueListItem36")
        ValueListItem36.ForceApplyResources = ""
        ValueListItem37.DataValue = "TileLargeImageAndText02"
        resources.ApplyResources(ValueListItem37, "ValueListItem37")
        ValueListItem37.ForceApplyResources = ""
        ValueListItem38.DataValue = "TileLargeImageAndTextOverlay01"
        resources.ApplyResources(ValueListItem38, "ValueListItem38")
        ValueListItem38.ForceApplyResources = ""
        ValueListItem39.DataValue = "TileLargeImageAndTextOverlay02"
        resources.ApplyResources(ValueListItem39, "ValueListItem39")
        ValueListItem39.ForceApplyResources = ""
        ValueListItem40.DataValue = "TileLargeImageAndTextOverlay03"
        resources.ApplyResources(ValueListItem40, "ValueListItem40")
        ValueListItem40.ForceApplyResources = ""
        ValueListItem41.DataValue = "TileLargeImageCollection"
        resources.ApplyResources(ValueListItem41, "ValueListItem41")
        ValueListItem41.ForceApplyResources = ""
        ValueListItem42.DataValue = "TileLargeImageCollectionAndText01"
        resources.ApplyResources(ValueListItem42, "ValueListItem42")
        ValueListItem42.ForceApplyResources = ""
        ValueListItem43.DataValue = "TileLargeImageCollectionAndText02"
        resources.ApplyResources(ValueListItem43, "ValueListItem43")
        ValueListItem43.ForceApplyResources = ""
        ValueListItem44.DataValue = "TileLargeSmallImagesAndTextList01"
        resources.ApplyResources(ValueListItem44, "ValueListItem44")
        ValueListItem44.ForceApplyResources = ""
        ValueListItem45.DataValue = "TileLargeSmallImagesAndTextList02"
        resources.ApplyResources(ValueListItem45, "ValueListItem45")
        ValueListItem45.ForceApplyResources = ""
        ValueListItem46.DataValue = "TileLargeSmallImagesAndTextList03"
        resources.ApplyResources(ValueListItem46, "ValueListItem46")
        ValueListItem46.ForceApplyResources = ""
        ValueListItem47.DataValue = "TileLargeSmallImagesAndTextList04"
        resources.ApplyResources(ValueListItem47, "ValueListItem47")
        ValueListItem47.ForceApplyResources = ""
        ValueListItem48.DataValue = "TileLargeText01"
        resources.ApplyResources(ValueListItem48, "ValueListItem48")
        ValueListItem48.ForceApplyResources = ""
        ValueListItem49.DataValue = "TileLargeText02"
        resources.ApplyResources(ValueListItem49, "ValueListItem49")
        ValueListItem49.ForceApplyResources = ""
        ValueListItem50.DataValue = "TileLargeText03"
        resources.ApplyResources(ValueListItem50, "ValueListItem50")
        ValueListItem50.ForceApplyResources = ""
        ValueListItem51.DataValue = "TileLargeText04"
        resources.ApplyResources(ValueListItem51, "ValueListItem51")
        ValueListItem51.ForceApplyResources = ""
        ValueListItem52.DataValue = "TileLargeText05"
        resources.ApplyResources(ValueListItem52, "ValueListItem52")
        ValueListItem52.ForceApplyResources = ""
        ValueListItem53.DataValue = "TileLargeText06"
        resources.ApplyResources(ValueListItem53, "ValueListItem53")
        ValueListItem53.ForceApplyResources = ""
        ValueListItem56.DataValue = "TileLargeText07"
        resources.ApplyResources(ValueListItem56, "ValueListItem56")
        ValueListItem56.ForceApplyResources = ""
        ValueListItem54.DataValue = "TileLargeText08"
        resources.ApplyResources(ValueListItem54, "ValueListItem54")
        ValueListItem54.ForceApplyResources = ""
        ValueListItem57.DataValue = "TileLargeTextList01"
        resources.ApplyResources(ValueListItem57, "ValueListItem57")
        ValueListItem57.ForceApplyResources = ""
        ValueListItem58.DataValue = "TileLargeTextList02"
        resources.ApplyResources(ValueListItem58, "ValueListItem58")
        ValueListItem58.ForceApplyResources = ""
        ValueListItem59.DataValue = "TileLargeTextList03"
        resources.ApplyResources(ValueListItem59, "ValueListItem59")
        ValueListItem59.ForceApplyResources = ""
        Me.ultraComboEditor_TileSelection.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem23, ValueListItem24, ValueListItem25, ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35, ValueListItem36, ValueListItem37, ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51, ValueListItem52, ValueListItem53, ValueListItem56, ValueListItem54, ValueListItem57, ValueListItem58, ValueListItem59})
        resources.ApplyResources(Me.ultraComboEditor_TileSelection, "ultraComboEditor_TileSelection")
        Me.ultraComboEditor_TileSelection.Name = "ultraComboEditor_TileSelection"
        Me.ultraComboEditor_TileSelection.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRemoveLastTile
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btnRemoveLastTile.Appearance = Appearance10
        Me.btnRemoveLastTile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        resources.ApplyResources(Me.btnRemoveLastTile, "btnRemoveLastTile")
        Me.btnRemoveLastTile.Name = "btnRemoveLastTile"
        Me.btnRemoveLastTile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblTileResolution
        '
        Appearance11.ForeColor = System.Drawing.Color.White
        Me.lblTileResolution.Appearance = Appearance11
        resources.ApplyResources(Me.lblTileResolution, "lblTileResolution")
        Me.lblTileResolution.Name = "lblTileResolution"
        '
        'lblTypeOfTile
        '
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.lblTypeOfTile.Appearance = Appearance12
        resources.ApplyResources(Me.lblTypeOfTile, "lblTypeOfTile")
        Me.lblTypeOfTile.Name = "lblTypeOfTile"
        '
        'btnAddStaticTile
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance13.ForeColor = System.Drawing.Color.White
        Me.btnAddStaticTile.Appearance = Appearance13
        Me.btnAddStaticTile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        resources.ApplyResources(Me.btnAddStaticTile, "btnAddStaticTile")
        Me.btnAddStaticTile.Name = "btnAddStaticTile"
        Me.btnAddStaticTile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox1.Controls.Add(Me.btnRemoveGroup)
        Me.UltraGroupBox1.Controls.Add(Me.btnAddGroup)
        Me.UltraGroupBox1.Controls.Add(Me.lblGroupCount)
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.UltraGroupBox1.HeaderAppearance = Appearance15
        resources.ApplyResources(Me.UltraGroupBox1, "UltraGroupBox1")
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        '
        'btnRemoveGroup
        '
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btnRemoveGroup.Appearance = Appearance16
        Me.btnRemoveGroup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        resources.ApplyResources(Me.btnRemoveGroup, "btnRemoveGroup")
        Me.btnRemoveGroup.Name = "btnRemoveGroup"
        Me.btnRemoveGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnAddGroup
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.btnAddGroup.Appearance = Appearance17
        Me.btnAddGroup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        resources.ApplyResources(Me.btnAddGroup, "btnAddGroup")
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblGroupCount
        '
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblGroupCount.Appearance = Appearance18
        Me.lblGroupCount.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Inset
        resources.ApplyResources(Me.lblGroupCount, "lblGroupCount")
        Me.lblGroupCount.Name = "lblGroupCount"
        '
        'btnBackToTileView
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.ForeColorDisabled = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.btnBackToTileView.Appearance = Appearance19
        Me.btnBackToTileView.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        resources.ApplyResources(Me.btnBackToTileView, "btnBackToTileView")
        Me.btnBackToTileView.Name = "btnBackToTileView"
        Me.btnBackToTileView.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTouchProvider1
        '
        Me.UltraTouchProvider1.ContainingControl = Me
        '
        'UltraLabel1
        '
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.UltraLabel1.Appearance = Appearance20
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Inset
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraLiveTileView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.ultraComboTileResolution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor_TileSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
