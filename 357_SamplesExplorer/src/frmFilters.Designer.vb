Namespace SamplesExplorer

Partial Class frmFilters
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlNextSampleButton As System.Windows.Forms.Panel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents tabControlMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageDrawFilters As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabControlDrawFilters As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageCustomSortIndicators As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlSortIndicatorsGrid As System.Windows.Forms.Panel
    Friend WithEvents ultraGridSortIndicators As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblSortIndicators As System.Windows.Forms.Label
    Friend WithEvents pnlSortIndicatorsSettings As System.Windows.Forms.Panel
    Friend WithEvents chkSortIndicatorsUseCardView As System.Windows.Forms.CheckBox
    Friend WithEvents grpSortIndicatorImages As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSortIndicatorNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSortIndicatorTriangle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSortIndicatorsSquiggle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSortIndicatorsMiniArrow As System.Windows.Forms.RadioButton
    Friend WithEvents rdoArrowSortIndicator As System.Windows.Forms.RadioButton
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlBasicDrawFiltersGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlBasicDrawFilterSettings As System.Windows.Forms.Panel
    Friend WithEvents chkBasicDrawFilterUseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblBasicDrawFilter As System.Windows.Forms.Label
    Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlSelectedCellForeColorGrid As System.Windows.Forms.Panel
    Friend WithEvents ultraGridSelectedCellForeColor As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnlSelectedCellForeColorSettings As System.Windows.Forms.Panel
    Friend WithEvents chkSelectedCellForeColorUseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblSelectedCellForeColor As System.Windows.Forms.Label
    Friend WithEvents ultraTabPageCreationFilters As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabControlCreationFilters As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageExpansionIndicators As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlExpansionIndicatorGrid As System.Windows.Forms.Panel
    Friend WithEvents ultraGridExpansionIndicators As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblExpansionIndicators As System.Windows.Forms.Label
    Friend WithEvents pnlExpansionIndicatorsSettings As System.Windows.Forms.Panel
    Friend WithEvents chkExpansionIndicatorsUseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlCheckBoxOnColumnHeaderGrid As System.Windows.Forms.Panel
    Friend WithEvents ultraGridCheckBoxOnColumnHeader As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnlCheckBoxOnColumnHeaderSettings As System.Windows.Forms.Panel
    Friend WithEvents chkCheckBoxOnColumnHeaderUseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblCheckBoxOnColumnHeader As System.Windows.Forms.Label
    Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlBasicCreationFilterGrid As System.Windows.Forms.Panel
    Friend WithEvents ultraGridBasicCreationFilter As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnlBasicCreationFilterSettings As System.Windows.Forms.Panel
    Friend WithEvents chkBasicCreationFilterUseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents lblBasicCreationFilter As System.Windows.Forms.Label
    Friend WithEvents ultraGridBasicDrawFilters As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chkBasicCreationFilterAddCustomIndicator As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFilters))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlBasicDrawFiltersGrid = New System.Windows.Forms.Panel()
        Me.ultraGridBasicDrawFilters = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.pnlBasicDrawFilterSettings = New System.Windows.Forms.Panel()
        Me.chkBasicDrawFilterUseFilter = New System.Windows.Forms.CheckBox()
        Me.lblBasicDrawFilter = New System.Windows.Forms.Label()
        Me.ultraTabPageCustomSortIndicators = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlSortIndicatorsGrid = New System.Windows.Forms.Panel()
        Me.ultraGridSortIndicators = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblSortIndicators = New System.Windows.Forms.Label()
        Me.pnlSortIndicatorsSettings = New System.Windows.Forms.Panel()
        Me.chkSortIndicatorsUseCardView = New System.Windows.Forms.CheckBox()
        Me.grpSortIndicatorImages = New System.Windows.Forms.GroupBox()
        Me.rdoSortIndicatorNormal = New System.Windows.Forms.RadioButton()
        Me.rdoSortIndicatorTriangle = New System.Windows.Forms.RadioButton()
        Me.rdoSortIndicatorsSquiggle = New System.Windows.Forms.RadioButton()
        Me.rdoSortIndicatorsMiniArrow = New System.Windows.Forms.RadioButton()
        Me.rdoArrowSortIndicator = New System.Windows.Forms.RadioButton()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlSelectedCellForeColorGrid = New System.Windows.Forms.Panel()
        Me.ultraGridSelectedCellForeColor = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.pnlSelectedCellForeColorSettings = New System.Windows.Forms.Panel()
        Me.chkSelectedCellForeColorUseFilter = New System.Windows.Forms.CheckBox()
        Me.lblSelectedCellForeColor = New System.Windows.Forms.Label()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlBasicCreationFilterGrid = New System.Windows.Forms.Panel()
        Me.ultraGridBasicCreationFilter = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.pnlBasicCreationFilterSettings = New System.Windows.Forms.Panel()
        Me.chkBasicCreationFilterAddCustomIndicator = New System.Windows.Forms.CheckBox()
        Me.chkBasicCreationFilterUseFilter = New System.Windows.Forms.CheckBox()
        Me.lblBasicCreationFilter = New System.Windows.Forms.Label()
        Me.ultraTabPageExpansionIndicators = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlExpansionIndicatorGrid = New System.Windows.Forms.Panel()
        Me.ultraGridExpansionIndicators = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblExpansionIndicators = New System.Windows.Forms.Label()
        Me.pnlExpansionIndicatorsSettings = New System.Windows.Forms.Panel()
        Me.chkExpansionIndicatorsUseFilter = New System.Windows.Forms.CheckBox()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlCheckBoxOnColumnHeaderGrid = New System.Windows.Forms.Panel()
        Me.ultraGridCheckBoxOnColumnHeader = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.pnlCheckBoxOnColumnHeaderSettings = New System.Windows.Forms.Panel()
        Me.chkCheckBoxOnColumnHeaderUseFilter = New System.Windows.Forms.CheckBox()
        Me.lblCheckBoxOnColumnHeader = New System.Windows.Forms.Label()
        Me.ultraTabPageDrawFilters = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraTabControlDrawFilters = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageCreationFilters = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraTabControlCreationFilters = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.pnlNextSampleButton = New System.Windows.Forms.Panel()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.tabControlMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.pnlBasicDrawFiltersGrid.SuspendLayout()
        CType(Me.ultraGridBasicDrawFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBasicDrawFilterSettings.SuspendLayout()
        Me.ultraTabPageCustomSortIndicators.SuspendLayout()
        Me.pnlSortIndicatorsGrid.SuspendLayout()
        CType(Me.ultraGridSortIndicators, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSortIndicatorsSettings.SuspendLayout()
        Me.grpSortIndicatorImages.SuspendLayout()
        Me.ultraTabPageControl4.SuspendLayout()
        Me.pnlSelectedCellForeColorGrid.SuspendLayout()
        CType(Me.ultraGridSelectedCellForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelectedCellForeColorSettings.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        Me.pnlBasicCreationFilterGrid.SuspendLayout()
        CType(Me.ultraGridBasicCreationFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBasicCreationFilterSettings.SuspendLayout()
        Me.ultraTabPageExpansionIndicators.SuspendLayout()
        Me.pnlExpansionIndicatorGrid.SuspendLayout()
        CType(Me.ultraGridExpansionIndicators, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExpansionIndicatorsSettings.SuspendLayout()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.pnlCheckBoxOnColumnHeaderGrid.SuspendLayout()
        CType(Me.ultraGridCheckBoxOnColumnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheckBoxOnColumnHeaderSettings.SuspendLayout()
        Me.ultraTabPageDrawFilters.SuspendLayout()
        CType(Me.ultraTabControlDrawFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControlDrawFilters.SuspendLayout()
        Me.ultraTabPageCreationFilters.SuspendLayout()
        CType(Me.ultraTabControlCreationFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControlCreationFilters.SuspendLayout()
        Me.pnlNextSampleButton.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.pnlBasicDrawFiltersGrid)
        Me.ultraTabPageControl2.Controls.Add(Me.pnlBasicDrawFilterSettings)
        Me.ultraTabPageControl2.Controls.Add(Me.lblBasicDrawFilter)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'pnlBasicDrawFiltersGrid
        '
        resources.ApplyResources(Me.pnlBasicDrawFiltersGrid, "pnlBasicDrawFiltersGrid")
        Me.pnlBasicDrawFiltersGrid.Controls.Add(Me.ultraGridBasicDrawFilters)
        Me.pnlBasicDrawFiltersGrid.Name = "pnlBasicDrawFiltersGrid"
        '
        'ultraGridBasicDrawFilters
        '
        resources.ApplyResources(Me.ultraGridBasicDrawFilters, "ultraGridBasicDrawFilters")
        Me.ultraGridBasicDrawFilters.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraGridBasicDrawFilters.DisplayLayout.Appearance = Appearance1
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Appearance2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.CellPadding = 3
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.HeaderAppearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.RowAppearance = Appearance4
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance5.BorderColor = System.Drawing.Color.Black
        Appearance5.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraGridBasicDrawFilters.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.ultraGridBasicDrawFilters.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.ultraGridBasicDrawFilters.Name = "ultraGridBasicDrawFilters"
        '
        'pnlBasicDrawFilterSettings
        '
        resources.ApplyResources(Me.pnlBasicDrawFilterSettings, "pnlBasicDrawFilterSettings")
        Me.pnlBasicDrawFilterSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlBasicDrawFilterSettings.Controls.Add(Me.chkBasicDrawFilterUseFilter)
        Me.pnlBasicDrawFilterSettings.Name = "pnlBasicDrawFilterSettings"
        '
        'chkBasicDrawFilterUseFilter
        '
        resources.ApplyResources(Me.chkBasicDrawFilterUseFilter, "chkBasicDrawFilterUseFilter")
        Me.chkBasicDrawFilterUseFilter.Checked = True
        Me.chkBasicDrawFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBasicDrawFilterUseFilter.Name = "chkBasicDrawFilterUseFilter"
        '
        'lblBasicDrawFilter
        '
        resources.ApplyResources(Me.lblBasicDrawFilter, "lblBasicDrawFilter")
        Me.lblBasicDrawFilter.BackColor = System.Drawing.Color.Transparent
        Me.lblBasicDrawFilter.Name = "lblBasicDrawFilter"
        '
        'ultraTabPageCustomSortIndicators
        '
        resources.ApplyResources(Me.ultraTabPageCustomSortIndicators, "ultraTabPageCustomSortIndicators")
        Me.ultraTabPageCustomSortIndicators.Controls.Add(Me.pnlSortIndicatorsGrid)
        Me.ultraTabPageCustomSortIndicators.Controls.Add(Me.lblSortIndicators)
        Me.ultraTabPageCustomSortIndicators.Controls.Add(Me.pnlSortIndicatorsSettings)
        Me.ultraTabPageCustomSortIndicators.Name = "ultraTabPageCustomSortIndicators"
        '
        'pnlSortIndicatorsGrid
        '
        resources.ApplyResources(Me.pnlSortIndicatorsGrid, "pnlSortIndicatorsGrid")
        Me.pnlSortIndicatorsGrid.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSortIndicatorsGrid.Controls.Add(Me.ultraGridSortIndicators)
        Me.pnlSortIndicatorsGrid.Name = "pnlSortIndicatorsGrid"
        '
        'ultraGridSortIndicators
        '
        resources.ApplyResources(Me.ultraGridSortIndicators, "ultraGridSortIndicators")
        Me.ultraGridSortIndicators.Cursor = System.Windows.Forms.Cursors.Default
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraGridSortIndicators.DisplayLayout.Appearance = Appearance6
        Me.ultraGridSortIndicators.DisplayLayout.InterBandSpacing = 10
        Appearance7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.ultraGridSortIndicators.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance8, "Appearance8")
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridSortIndicators.DisplayLayout.Override.HeaderAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(170, 184, 131)
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.ultraGridSortIndicators.DisplayLayout.Override.RowAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraGridSortIndicators.DisplayLayout.Override.RowSelectorAppearance = Appearance10
        Me.ultraGridSortIndicators.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraGridSortIndicators.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance11.BackColor = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.ultraGridSortIndicators.DisplayLayout.Override.SelectedRowAppearance = Appearance11
        Me.ultraGridSortIndicators.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(170, 184, 131)
        Me.ultraGridSortIndicators.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridSortIndicators.Name = "ultraGridSortIndicators"
        '
        'lblSortIndicators
        '
        resources.ApplyResources(Me.lblSortIndicators, "lblSortIndicators")
        Me.lblSortIndicators.BackColor = System.Drawing.Color.Transparent
        Me.lblSortIndicators.Name = "lblSortIndicators"
        '
        'pnlSortIndicatorsSettings
        '
        resources.ApplyResources(Me.pnlSortIndicatorsSettings, "pnlSortIndicatorsSettings")
        Me.pnlSortIndicatorsSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlSortIndicatorsSettings.Controls.Add(Me.chkSortIndicatorsUseCardView)
        Me.pnlSortIndicatorsSettings.Controls.Add(Me.grpSortIndicatorImages)
        Me.pnlSortIndicatorsSettings.Name = "pnlSortIndicatorsSettings"
        '
        'chkSortIndicatorsUseCardView
        '
        resources.ApplyResources(Me.chkSortIndicatorsUseCardView, "chkSortIndicatorsUseCardView")
        Me.chkSortIndicatorsUseCardView.BackColor = System.Drawing.Color.Transparent
        Me.chkSortIndicatorsUseCardView.Name = "chkSortIndicatorsUseCardView"
        Me.chkSortIndicatorsUseCardView.UseVisualStyleBackColor = False
        '
        'grpSortIndicatorImages
        '
        resources.ApplyResources(Me.grpSortIndicatorImages, "grpSortIndicatorImages")
        Me.grpSortIndicatorImages.BackColor = System.Drawing.Color.Transparent
        Me.grpSortIndicatorImages.Controls.Add(Me.rdoSortIndicatorNormal)
        Me.grpSortIndicatorImages.Controls.Add(Me.rdoSortIndicatorTriangle)
        Me.grpSortIndicatorImages.Controls.Add(Me.rdoSortIndicatorsSquiggle)
        Me.grpSortIndicatorImages.Controls.Add(Me.rdoSortIndicatorsMiniArrow)
        Me.grpSortIndicatorImages.Controls.Add(Me.rdoArrowSortIndicator)
        Me.grpSortIndicatorImages.Name = "grpSortIndicatorImages"
        Me.grpSortIndicatorImages.TabStop = False
        '
        'rdoSortIndicatorNormal
        '
        resources.ApplyResources(Me.rdoSortIndicatorNormal, "rdoSortIndicatorNormal")
        Me.rdoSortIndicatorNormal.Name = "rdoSortIndicatorNormal"
        '
        'rdoSortIndicatorTriangle
        '
        resources.ApplyResources(Me.rdoSortIndicatorTriangle, "rdoSortIndicatorTriangle")
        Me.rdoSortIndicatorTriangle.Name = "rdoSortIndicatorTriangle"
        '
        'rdoSortIndicatorsSquiggle
        '
        resources.ApplyResources(Me.rdoSortIndicatorsSquiggle, "rdoSortIndicatorsSquiggle")
        Me.rdoSortIndicatorsSquiggle.Name = "rdoSortIndicatorsSquiggle"
        '
        'rdoSortIndicatorsMiniArrow
        '
        resources.ApplyResources(Me.rdoSortIndicatorsMiniArrow, "rdoSortIndicatorsMiniArrow")
        Me.rdoSortIndicatorsMiniArrow.Checked = True
        Me.rdoSortIndicatorsMiniArrow.Name = "rdoSortIndicatorsMiniArrow"
        Me.rdoSortIndicatorsMiniArrow.TabStop = True
        '
        'rdoArrowSortIndicator
        '
        resources.ApplyResources(Me.rdoArrowSortIndicator, "rdoArrowSortIndicator")
        Me.rdoArrowSortIndicator.Name = "rdoArrowSortIndicator"
        '
        'ultraTabPageControl4
        '
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Controls.Add(Me.pnlSelectedCellForeColorGrid)
        Me.ultraTabPageControl4.Controls.Add(Me.pnlSelectedCellForeColorSettings)
        Me.ultraTabPageControl4.Controls.Add(Me.lblSelectedCellForeColor)
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'pnlSelectedCellForeColorGrid
        '
        resources.ApplyResources(Me.pnlSelectedCellForeColorGrid, "pnlSelectedCellForeColorGrid")
        Me.pnlSelectedCellForeColorGrid.Controls.Add(Me.ultraGridSelectedCellForeColor)
        Me.pnlSelectedCellForeColorGrid.Name = "pnlSelectedCellForeColorGrid"
        '
        'ultraGridSelectedCellForeColor
        '
        resources.ApplyResources(Me.ultraGridSelectedCellForeColor, "ultraGridSelectedCellForeColor")
        Me.ultraGridSelectedCellForeColor.Cursor = System.Windows.Forms.Cursors.Default
        Appearance12.BackColor = System.Drawing.Color.Black
        Appearance12.BackColor2 = System.Drawing.Color.Gray
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Appearance = Appearance12
        Me.ultraGridSelectedCellForeColor.DisplayLayout.InterBandSpacing = 10
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Appearance13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.Black
        Appearance14.BackColor2 = System.Drawing.Color.Gray
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance14.BorderColor = System.Drawing.Color.Lime
        Appearance14.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance14.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance14.FontData.Name = resources.GetString("resource.Name")
        Appearance14.FontData.SizeInPoints = CSng(resources.GetObject("resource.SizeInPoints"))
        Appearance14.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance14.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        Appearance14.ForeColor = System.Drawing.Color.Lime
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.CellAppearance = Appearance14
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.CellPadding = 2
        Appearance15.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance15.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1")
        Appearance15.FontData.Name = resources.GetString("resource.Name1")
        Appearance15.FontData.SizeInPoints = CSng(resources.GetObject("resource.SizeInPoints1"))
        Appearance15.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1")
        Appearance15.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1")
        Appearance15.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.HeaderAppearance = Appearance15
        Appearance16.BorderColor = System.Drawing.Color.Lime
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.RowAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Black
        Appearance17.ForeColor = System.Drawing.Color.Lime
        resources.ApplyResources(Appearance17, "Appearance17")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.RowSpacingAfter = 3
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.RowSpacingBefore = 3
        Appearance18.BackColor = System.Drawing.Color.Lime
        Appearance18.BackColor2 = System.Drawing.Color.ForestGreen
        Appearance18.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance18.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString2")
        Appearance18.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString2")
        Appearance18.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString2")
        Appearance18.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance18, "Appearance18")
        Me.ultraGridSelectedCellForeColor.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Me.ultraGridSelectedCellForeColor.DisplayLayout.RowConnectorColor = System.Drawing.Color.Lime
        Me.ultraGridSelectedCellForeColor.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ultraGridSelectedCellForeColor.Name = "ultraGridSelectedCellForeColor"
        Me.ultraGridSelectedCellForeColor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnlSelectedCellForeColorSettings
        '
        resources.ApplyResources(Me.pnlSelectedCellForeColorSettings, "pnlSelectedCellForeColorSettings")
        Me.pnlSelectedCellForeColorSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlSelectedCellForeColorSettings.Controls.Add(Me.chkSelectedCellForeColorUseFilter)
        Me.pnlSelectedCellForeColorSettings.Name = "pnlSelectedCellForeColorSettings"
        '
        'chkSelectedCellForeColorUseFilter
        '
        resources.ApplyResources(Me.chkSelectedCellForeColorUseFilter, "chkSelectedCellForeColorUseFilter")
        Me.chkSelectedCellForeColorUseFilter.Checked = True
        Me.chkSelectedCellForeColorUseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelectedCellForeColorUseFilter.Name = "chkSelectedCellForeColorUseFilter"
        '
        'lblSelectedCellForeColor
        '
        resources.ApplyResources(Me.lblSelectedCellForeColor, "lblSelectedCellForeColor")
        Me.lblSelectedCellForeColor.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectedCellForeColor.Name = "lblSelectedCellForeColor"
        '
        'ultraTabPageControl3
        '
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Controls.Add(Me.pnlBasicCreationFilterGrid)
        Me.ultraTabPageControl3.Controls.Add(Me.pnlBasicCreationFilterSettings)
        Me.ultraTabPageControl3.Controls.Add(Me.lblBasicCreationFilter)
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'pnlBasicCreationFilterGrid
        '
        resources.ApplyResources(Me.pnlBasicCreationFilterGrid, "pnlBasicCreationFilterGrid")
        Me.pnlBasicCreationFilterGrid.Controls.Add(Me.ultraGridBasicCreationFilter)
        Me.pnlBasicCreationFilterGrid.Name = "pnlBasicCreationFilterGrid"
        '
        'ultraGridBasicCreationFilter
        '
        resources.ApplyResources(Me.ultraGridBasicCreationFilter, "ultraGridBasicCreationFilter")
        Me.ultraGridBasicCreationFilter.Cursor = System.Windows.Forms.Cursors.Default
        Appearance19.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.ultraGridBasicCreationFilter.DisplayLayout.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.ultraGridBasicCreationFilter.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        Appearance21.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString3")
        Appearance21.FontData.Name = resources.GetString("resource.Name2")
        Appearance21.FontData.SizeInPoints = CSng(resources.GetObject("resource.SizeInPoints2"))
        Appearance21.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString3")
        Appearance21.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString3")
        Appearance21.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance21, "Appearance21")
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridBasicCreationFilter.DisplayLayout.Override.HeaderAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(89, 135, 214)
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(7, 59, 150)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance22, "Appearance22")
        Me.ultraGridBasicCreationFilter.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(251, 230, 148)
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(238, 149, 21)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.ultraGridBasicCreationFilter.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.ultraGridBasicCreationFilter.Name = "ultraGridBasicCreationFilter"
        '
        'pnlBasicCreationFilterSettings
        '
        resources.ApplyResources(Me.pnlBasicCreationFilterSettings, "pnlBasicCreationFilterSettings")
        Me.pnlBasicCreationFilterSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlBasicCreationFilterSettings.Controls.Add(Me.chkBasicCreationFilterAddCustomIndicator)
        Me.pnlBasicCreationFilterSettings.Controls.Add(Me.chkBasicCreationFilterUseFilter)
        Me.pnlBasicCreationFilterSettings.Name = "pnlBasicCreationFilterSettings"
        '
        'chkBasicCreationFilterAddCustomIndicator
        '
        resources.ApplyResources(Me.chkBasicCreationFilterAddCustomIndicator, "chkBasicCreationFilterAddCustomIndicator")
        Me.chkBasicCreationFilterAddCustomIndicator.Name = "chkBasicCreationFilterAddCustomIndicator"
        '
        'chkBasicCreationFilterUseFilter
        '
        resources.ApplyResources(Me.chkBasicCreationFilterUseFilter, "chkBasicCreationFilterUseFilter")
        Me.chkBasicCreationFilterUseFilter.Checked = True
        Me.chkBasicCreationFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBasicCreationFilterUseFilter.Name = "chkBasicCreationFilterUseFilter"
        '
        'lblBasicCreationFilter
        '
        resources.ApplyResources(Me.lblBasicCreationFilter, "lblBasicCreationFilter")
        Me.lblBasicCreationFilter.BackColor = System.Drawing.Color.Transparent
        Me.lblBasicCreationFilter.Name = "lblBasicCreationFilter"
        '
        'ultraTabPageExpansionIndicators
        '
        resources.ApplyResources(Me.ultraTabPageExpansionIndicators, "ultraTabPageExpansionIndicators")
        Me.ultraTabPageExpansionIndicators.Controls.Add(Me.pnlExpansionIndicatorGrid)
        Me.ultraTabPageExpansionIndicators.Controls.Add(Me.lblExpansionIndicators)
        Me.ultraTabPageExpansionIndicators.Controls.Add(Me.pnlExpansionIndicatorsSettings)
        Me.ultraTabPageExpansionIndicators.Name = "ultraTabPageExpansionIndicators"
        '
        'pnlExpansionIndicatorGrid
        '
        resources.ApplyResources(Me.pnlExpansionIndicatorGrid, "pnlExpansionIndicatorGrid")
        Me.pnlExpansionIndicatorGrid.BackColor = System.Drawing.SystemColors.Control
        Me.pnlExpansionIndicatorGrid.Controls.Add(Me.ultraGridExpansionIndicators)
        Me.pnlExpansionIndicatorGrid.Name = "pnlExpansionIndicatorGrid"
        '
        'ultraGridExpansionIndicators
        '
        resources.ApplyResources(Me.ultraGridExpansionIndicators, "ultraGridExpansionIndicators")
        Me.ultraGridExpansionIndicators.Cursor = System.Windows.Forms.Cursors.Default
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.ultraGridExpansionIndicators.DisplayLayout.Appearance = Appearance24
        Me.ultraGridExpansionIndicators.DisplayLayout.InterBandSpacing = 10
        Appearance25.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance26, "Appearance26")
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.HeaderAppearance = Appearance26
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(168, 167, 191)
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.RowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance28, "Appearance28")
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.RowSelectorAppearance = Appearance28
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance29.BackColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance29, "Appearance29")
        Me.ultraGridExpansionIndicators.DisplayLayout.Override.SelectedRowAppearance = Appearance29
        Me.ultraGridExpansionIndicators.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.ultraGridExpansionIndicators.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridExpansionIndicators.Name = "ultraGridExpansionIndicators"
        '
        'lblExpansionIndicators
        '
        resources.ApplyResources(Me.lblExpansionIndicators, "lblExpansionIndicators")
        Me.lblExpansionIndicators.BackColor = System.Drawing.Color.Transparent
        Me.lblExpansionIndicators.Name = "lblExpansionIndicators"
        '
        'pnlExpansionIndicatorsSettings
        '
        resources.ApplyResources(Me.pnlExpansionIndicatorsSettings, "pnlExpansionIndicatorsSettings")
        Me.pnlExpansionIndicatorsSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlExpansionIndicatorsSettings.Controls.Add(Me.chkExpansionIndicatorsUseFilter)
        Me.pnlExpansionIndicatorsSettings.Name = "pnlExpansionIndicatorsSettings"
        '
        'chkExpansionIndicatorsUseFilter
        '
        resources.ApplyResources(Me.chkExpansionIndicatorsUseFilter, "chkExpansionIndicatorsUseFilter")
        Me.chkExpansionIndicatorsUseFilter.Checked = True
        Me.chkExpansionIndicatorsUseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpansionIndicatorsUseFilter.Name = "chkExpansionIndicatorsUseFilter"
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.pnlCheckBoxOnColumnHeaderGrid)
        Me.ultraTabPageControl1.Controls.Add(Me.pnlCheckBoxOnColumnHeaderSettings)
        Me.ultraTabPageControl1.Controls.Add(Me.lblCheckBoxOnColumnHeader)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'pnlCheckBoxOnColumnHeaderGrid
        '
        resources.ApplyResources(Me.pnlCheckBoxOnColumnHeaderGrid, "pnlCheckBoxOnColumnHeaderGrid")
        Me.pnlCheckBoxOnColumnHeaderGrid.Controls.Add(Me.ultraGridCheckBoxOnColumnHeader)
        Me.pnlCheckBoxOnColumnHeaderGrid.Name = "pnlCheckBoxOnColumnHeaderGrid"
        '
        'ultraGridCheckBoxOnColumnHeader
        '
        resources.ApplyResources(Me.ultraGridCheckBoxOnColumnHeader, "ultraGridCheckBoxOnColumnHeader")
        Me.ultraGridCheckBoxOnColumnHeader.Cursor = System.Windows.Forms.Cursors.Default
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(61, 149, 255)
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        resources.ApplyResources(Appearance30, "Appearance30")
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Appearance = Appearance30
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.InterBandSpacing = 10
        Appearance31.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance31, "Appearance31")
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(61, 149, 255)
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(1, 68, 208)
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance32, "Appearance32")
        Appearance32.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.HeaderAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(1, 68, 208)
        resources.ApplyResources(Appearance33, "Appearance33")
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.RowAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.FromArgb(61, 149, 255)
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(1, 68, 208)
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance34, "Appearance34")
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.RowSelectorAppearance = Appearance34
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.RowSpacingBefore = 2
        Appearance35.BackColor = System.Drawing.Color.FromArgb(129, 169, 226)
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(221, 235, 254)
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance35, "Appearance35")
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.Override.SelectedRowAppearance = Appearance35
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.ultraGridCheckBoxOnColumnHeader.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridCheckBoxOnColumnHeader.Name = "ultraGridCheckBoxOnColumnHeader"
        '
        'pnlCheckBoxOnColumnHeaderSettings
        '
        resources.ApplyResources(Me.pnlCheckBoxOnColumnHeaderSettings, "pnlCheckBoxOnColumnHeaderSettings")
        Me.pnlCheckBoxOnColumnHeaderSettings.BackColor = System.Drawing.Color.Transparent
        Me.pnlCheckBoxOnColumnHeaderSettings.Controls.Add(Me.chkCheckBoxOnColumnHeaderUseFilter)
        Me.pnlCheckBoxOnColumnHeaderSettings.Name = "pnlCheckBoxOnColumnHeaderSettings"
        '
        'chkCheckBoxOnColumnHeaderUseFilter
        '
        resources.ApplyResources(Me.chkCheckBoxOnColumnHeaderUseFilter, "chkCheckBoxOnColumnHeaderUseFilter")
        Me.chkCheckBoxOnColumnHeaderUseFilter.Checked = True
        Me.chkCheckBoxOnColumnHeaderUseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCheckBoxOnColumnHeaderUseFilter.Name = "chkCheckBoxOnColumnHeaderUseFilter"
        '
        'lblCheckBoxOnColumnHeader
        '
        resources.ApplyResources(Me.lblCheckBoxOnColumnHeader, "lblCheckBoxOnColumnHeader")
        Me.lblCheckBoxOnColumnHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCheckBoxOnColumnHeader.Name = "lblCheckBoxOnColumnHeader"
        '
        'ultraTabPageDrawFilters
        '
        resources.ApplyResources(Me.ultraTabPageDrawFilters, "ultraTabPageDrawFilters")
        Me.ultraTabPageDrawFilters.Controls.Add(Me.ultraTabControlDrawFilters)
        Me.ultraTabPageDrawFilters.Name = "ultraTabPageDrawFilters"
        '
        'ultraTabControlDrawFilters
        '
        resources.ApplyResources(Me.ultraTabControlDrawFilters, "ultraTabControlDrawFilters")
        Me.ultraTabControlDrawFilters.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.ultraTabControlDrawFilters.Controls.Add(Me.ultraTabPageCustomSortIndicators)
        Me.ultraTabControlDrawFilters.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControlDrawFilters.Controls.Add(Me.ultraTabPageControl4)
        Me.ultraTabControlDrawFilters.Name = "ultraTabControlDrawFilters"
        Me.ultraTabControlDrawFilters.SharedControlsPage = Me.ultraTabSharedControlsPage2
        Me.ultraTabControlDrawFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab1.Key = "basicDrawFilter"
        UltraTab1.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "sortIndicatorDrawFilter"
        UltraTab2.TabPage = Me.ultraTabPageCustomSortIndicators
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "selectedCellForeColor"
        UltraTab3.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        Me.ultraTabControlDrawFilters.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.ultraTabControlDrawFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'ultraTabPageCreationFilters
        '
        resources.ApplyResources(Me.ultraTabPageCreationFilters, "ultraTabPageCreationFilters")
        Me.ultraTabPageCreationFilters.Controls.Add(Me.ultraTabControlCreationFilters)
        Me.ultraTabPageCreationFilters.Name = "ultraTabPageCreationFilters"
        '
        'ultraTabControlCreationFilters
        '
        resources.ApplyResources(Me.ultraTabControlCreationFilters, "ultraTabControlCreationFilters")
        Me.ultraTabControlCreationFilters.Controls.Add(Me.ultraTabSharedControlsPage3)
        Me.ultraTabControlCreationFilters.Controls.Add(Me.ultraTabPageExpansionIndicators)
        Me.ultraTabControlCreationFilters.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControlCreationFilters.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControlCreationFilters.Name = "ultraTabControlCreationFilters"
        Me.ultraTabControlCreationFilters.SharedControlsPage = Me.ultraTabSharedControlsPage3
        Me.ultraTabControlCreationFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab4.Key = "basicCreationFilter"
        UltraTab4.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.Key = "expansionIndicators"
        UltraTab5.TabPage = Me.ultraTabPageExpansionIndicators
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.Key = "checkboxOnColumnHeader"
        UltraTab6.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        Me.ultraTabControlCreationFilters.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6})
        Me.ultraTabControlCreationFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage3
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3")
        Me.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3"
        '
        'pnlNextSampleButton
        '
        resources.ApplyResources(Me.pnlNextSampleButton, "pnlNextSampleButton")
        Me.pnlNextSampleButton.Controls.Add(Me.btnTitle)
        Me.pnlNextSampleButton.Name = "pnlNextSampleButton"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'pnlMain
        '
        resources.ApplyResources(Me.pnlMain, "pnlMain")
        Me.pnlMain.Controls.Add(Me.tabControlMain)
        Me.pnlMain.Name = "pnlMain"
        '
        'tabControlMain
        '
        resources.ApplyResources(Me.tabControlMain, "tabControlMain")
        Me.tabControlMain.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tabControlMain.Controls.Add(Me.ultraTabPageDrawFilters)
        Me.tabControlMain.Controls.Add(Me.ultraTabPageCreationFilters)
        Me.tabControlMain.Name = "tabControlMain"
        Me.tabControlMain.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tabControlMain.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab7.Key = "drawfilters"
        UltraTab7.TabPage = Me.ultraTabPageDrawFilters
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        UltraTab8.Key = "creationfilters"
        UltraTab8.TabPage = Me.ultraTabPageCreationFilters
        resources.ApplyResources(UltraTab8, "UltraTab8")
        UltraTab8.ForceApplyResources = ""
        Me.tabControlMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8})
        Me.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'frmFilters
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlNextSampleButton)
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "frmFilters"
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.pnlBasicDrawFiltersGrid.ResumeLayout(False)
        CType(Me.ultraGridBasicDrawFilters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBasicDrawFilterSettings.ResumeLayout(False)
        Me.ultraTabPageCustomSortIndicators.ResumeLayout(False)
        Me.pnlSortIndicatorsGrid.ResumeLayout(False)
        CType(Me.ultraGridSortIndicators, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSortIndicatorsSettings.ResumeLayout(False)
        Me.grpSortIndicatorImages.ResumeLayout(False)
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.pnlSelectedCellForeColorGrid.ResumeLayout(False)
        CType(Me.ultraGridSelectedCellForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelectedCellForeColorSettings.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.pnlBasicCreationFilterGrid.ResumeLayout(False)
        CType(Me.ultraGridBasicCreationFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBasicCreationFilterSettings.ResumeLayout(False)
        Me.ultraTabPageExpansionIndicators.ResumeLayout(False)
        Me.pnlExpansionIndicatorGrid.ResumeLayout(False)
        CType(Me.ultraGridExpansionIndicators, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExpansionIndicatorsSettings.ResumeLayout(False)
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.pnlCheckBoxOnColumnHeaderGrid.ResumeLayout(False)
        CType(Me.ultraGridCheckBoxOnColumnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCheckBoxOnColumnHeaderSettings.ResumeLayout(False)
        Me.ultraTabPageDrawFilters.ResumeLayout(False)
        CType(Me.ultraTabControlDrawFilters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControlDrawFilters.ResumeLayout(False)
        Me.ultraTabPageCreationFilters.ResumeLayout(False)
        CType(Me.ultraTabControlCreationFilters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControlCreationFilters.ResumeLayout(False)
        Me.pnlNextSampleButton.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        CType(Me.tabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
