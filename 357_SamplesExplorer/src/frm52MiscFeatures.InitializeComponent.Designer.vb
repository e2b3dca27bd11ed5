Namespace SamplesExplorer
Partial Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm52MiscFeatures))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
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
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand10 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand11 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand12 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand13 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand14 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlDoubleClickEvents = New System.Windows.Forms.Panel()
        Me.btnDoubleClickEvents_ClearLog = New Infragistics.Win.Misc.UltraButton()
        Me.lblDoubleClickEvents_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.lstDoubleClickEvents_Log = New System.Windows.Forms.ListBox()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlHideTheCaption = New System.Windows.Forms.Panel()
        Me.lblHideTheCaption_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbHideTheCaption_Value = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlButtonStyleProperty = New System.Windows.Forms.Panel()
        Me.lblButtonStyleProperty_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbButtonStyleProperty_Styles = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlEditAndSelectText = New System.Windows.Forms.Panel()
        Me.lblEditAndSelectText_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbEditAndSelectText_CellClickAction = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlSpecialRowSeparator = New System.Windows.Forms.Panel()
        Me.ultraGroupBoxSpecialRowSeparator = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmbSpecialRowSeparatorBorderStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelSeparatorHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraNumericEditorSeparatorHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraButtonSeparatorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraCheckEditorSpecialRowSeparator_Default = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_None = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_FilterRow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_Headers = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_SummaryRow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_FixedRows = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorSpecialRowSeparator_All = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlHeaderAndRowSelectorStyles = New System.Windows.Forms.Panel()
        Me.lblHeaderAndRowSelectorStyle_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHeaderAndRowSelectorStyles_RowSelector = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHeaderAndRowSelectorStyles_Header = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlIndentationOptions = New System.Windows.Forms.Panel()
        Me.lblIndentationOptions_GrpByRow = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIndentationOptions_ExpIndicator = New Infragistics.Win.Misc.UltraLabel()
        Me.trkIndentationOptions_GrpByRow = New System.Windows.Forms.TrackBar()
        Me.trkIndentationOptions_ExpIndicator = New System.Windows.Forms.TrackBar()
        Me.ultraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlWrapHeaderText = New System.Windows.Forms.Panel()
        Me.chkWrapHeaderText_Wrapped = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlGroupByBreakBehavior = New System.Windows.Forms.Panel()
        Me.lblGroupByBreakBehavior_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGroupByBreakBehavior_GroupByMode = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbGroupByBreakBehavior_GroupByMode = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlGroupByRowExpansionOptions = New System.Windows.Forms.Panel()
        Me.lblGroupByRowExpansionOptions_InitialExpansionState = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGroupByRowExpansionOptions_ExpansionStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlLogicalOperatorProperty = New System.Windows.Forms.Panel()
        Me.lblLogicalOperator_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbLogicalOperator_LogicalOp = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlRowNumbers = New System.Windows.Forms.Panel()
        Me.lblRowNumbers_RowSelectorWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRowNumbers_RowSelectorNumberStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.trkRowNumbers_RowSelectorWidth = New System.Windows.Forms.TrackBar()
        Me.cmbRowNumbers_RowSelectorNumberStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlColumnMovingAndSpanResizing = New System.Windows.Forms.Panel()
        Me.lblColumnMovingAndSpanResizing_Note = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumnMovingAndSpanResizing_LabelSpanSizing = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumnMovingAndSpanResizing_CellSpanSizing = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumnMovingAndSpanResizing_ColumnMoving = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.grpBoxControlPanel = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.lblCodeSnippet = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBoxGrid = New Infragistics.Win.Misc.UltraGroupBox()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grpBoxExplanation = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.lblExplanation = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGap = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlAutoFit_ExtendLastColumn = New System.Windows.Forms.Panel()
        Me.ultraLabelAutoFitStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbAutoFitStyle = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.tabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.ultraTabPageControl11.SuspendLayout()
        Me.pnlDoubleClickEvents.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        Me.pnlHideTheCaption.SuspendLayout()
        CType(Me.cmbHideTheCaption_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl9.SuspendLayout()
        Me.pnlButtonStyleProperty.SuspendLayout()
        CType(Me.cmbButtonStyleProperty_Styles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl7.SuspendLayout()
        Me.pnlEditAndSelectText.SuspendLayout()
        CType(Me.cmbEditAndSelectText_CellClickAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.pnlSpecialRowSeparator.SuspendLayout()
        CType(Me.ultraGroupBoxSpecialRowSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxSpecialRowSeparator.SuspendLayout()
        CType(Me.cmbSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_Default, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_None, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_FilterRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_Headers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_SummaryRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_FixedRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_All, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl8.SuspendLayout()
        Me.pnlHeaderAndRowSelectorStyles.SuspendLayout()
        CType(Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHeaderAndRowSelectorStyles_HeaderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.pnlIndentationOptions.SuspendLayout()
        CType(Me.trkIndentationOptions_GrpByRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkIndentationOptions_ExpIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl10.SuspendLayout()
        Me.pnlWrapHeaderText.SuspendLayout()
        CType(Me.chkWrapHeaderText_Wrapped, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl12.SuspendLayout()
        Me.pnlGroupByBreakBehavior.SuspendLayout()
        CType(Me.cmbGroupByBreakBehavior_GroupByMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.pnlGroupByRowExpansionOptions.SuspendLayout()
        CType(Me.cmbGroupByRowExpansionOptions_InitialExpansionState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroupByRowExpansionOptions_ExpansionStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl5.SuspendLayout()
        Me.pnlLogicalOperatorProperty.SuspendLayout()
        CType(Me.cmbLogicalOperator_LogicalOp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        Me.pnlRowNumbers.SuspendLayout()
        CType(Me.trkRowNumbers_RowSelectorWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRowNumbers_RowSelectorNumberStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl6.SuspendLayout()
        Me.pnlColumnMovingAndSpanResizing.SuspendLayout()
        CType(Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbColumnMovingAndSpanResizing_CellSpanSizing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbColumnMovingAndSpanResizing_ColumnMoving, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoxControlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxControlPanel.SuspendLayout()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.grpBoxGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxGrid.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoxExplanation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxExplanation.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.pnlAutoFit_ExtendLastColumn.SuspendLayout()
        CType(Me.cmbAutoFitStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.ultraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl11
        '
        Me.ultraTabPageControl11.Controls.Add(Me.pnlDoubleClickEvents)
        resources.ApplyResources(Me.ultraTabPageControl11, "ultraTabPageControl11")
        Me.ultraTabPageControl11.Name = "ultraTabPageControl11"
        '
        'pnlDoubleClickEvents
        '
        Me.pnlDoubleClickEvents.Controls.Add(Me.btnDoubleClickEvents_ClearLog)
        Me.pnlDoubleClickEvents.Controls.Add(Me.lblDoubleClickEvents_Note)
        Me.pnlDoubleClickEvents.Controls.Add(Me.lstDoubleClickEvents_Log)
        resources.ApplyResources(Me.pnlDoubleClickEvents, "pnlDoubleClickEvents")
        Me.pnlDoubleClickEvents.Name = "pnlDoubleClickEvents"
        '
        'btnDoubleClickEvents_ClearLog
        '
        resources.ApplyResources(Me.btnDoubleClickEvents_ClearLog, "btnDoubleClickEvents_ClearLog")
        Me.btnDoubleClickEvents_ClearLog.Name = "btnDoubleClickEvents_ClearLog"
        '
        'lblDoubleClickEvents_Note
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.lblDoubleClickEvents_Note.Appearance = Appearance1
        resources.ApplyResources(Me.lblDoubleClickEvents_Note, "lblDoubleClickEvents_Note")
        Me.lblDoubleClickEvents_Note.Name = "lblDoubleClickEvents_Note"
        '
        'lstDoubleClickEvents_Log
        '
        resources.ApplyResources(Me.lstDoubleClickEvents_Log, "lstDoubleClickEvents_Log")
        Me.lstDoubleClickEvents_Log.Name = "lstDoubleClickEvents_Log"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.pnlHideTheCaption)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'pnlHideTheCaption
        '
        Me.pnlHideTheCaption.Controls.Add(Me.lblHideTheCaption_Note)
        Me.pnlHideTheCaption.Controls.Add(Me.cmbHideTheCaption_Value)
        resources.ApplyResources(Me.pnlHideTheCaption, "pnlHideTheCaption")
        Me.pnlHideTheCaption.Name = "pnlHideTheCaption"
        '
        'lblHideTheCaption_Note
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblHideTheCaption_Note.Appearance = Appearance2
        resources.ApplyResources(Me.lblHideTheCaption_Note, "lblHideTheCaption_Note")
        Me.lblHideTheCaption_Note.Name = "lblHideTheCaption_Note"
        '
        'cmbHideTheCaption_Value
        '
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbHideTheCaption_Value.DisplayLayout.Appearance = Appearance3
        Me.cmbHideTheCaption_Value.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbHideTheCaption_Value.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbHideTheCaption_Value.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbHideTheCaption_Value.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHideTheCaption_Value.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHideTheCaption_Value.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.cmbHideTheCaption_Value.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHideTheCaption_Value.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.cmbHideTheCaption_Value.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbHideTheCaption_Value.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.CellAppearance = Appearance10
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.RowAppearance = Appearance13
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbHideTheCaption_Value.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.cmbHideTheCaption_Value.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbHideTheCaption_Value.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbHideTheCaption_Value.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbHideTheCaption_Value.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbHideTheCaption_Value.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbHideTheCaption_Value, "cmbHideTheCaption_Value")
        Me.cmbHideTheCaption_Value.Name = "cmbHideTheCaption_Value"
        '
        'ultraTabPageControl9
        '
        Me.ultraTabPageControl9.Controls.Add(Me.pnlButtonStyleProperty)
        resources.ApplyResources(Me.ultraTabPageControl9, "ultraTabPageControl9")
        Me.ultraTabPageControl9.Name = "ultraTabPageControl9"
        '
        'pnlButtonStyleProperty
        '
        Me.pnlButtonStyleProperty.Controls.Add(Me.lblButtonStyleProperty_Note)
        Me.pnlButtonStyleProperty.Controls.Add(Me.cmbButtonStyleProperty_Styles)
        resources.ApplyResources(Me.pnlButtonStyleProperty, "pnlButtonStyleProperty")
        Me.pnlButtonStyleProperty.Name = "pnlButtonStyleProperty"
        '
        'lblButtonStyleProperty_Note
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.lblButtonStyleProperty_Note.Appearance = Appearance15
        resources.ApplyResources(Me.lblButtonStyleProperty_Note, "lblButtonStyleProperty_Note")
        Me.lblButtonStyleProperty_Note.Name = "lblButtonStyleProperty_Note"
        '
        'cmbButtonStyleProperty_Styles
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Appearance = Appearance16
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.CellAppearance = Appearance23
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.RowAppearance = Appearance26
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbButtonStyleProperty_Styles.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbButtonStyleProperty_Styles.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbButtonStyleProperty_Styles.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbButtonStyleProperty_Styles, "cmbButtonStyleProperty_Styles")
        Me.cmbButtonStyleProperty_Styles.Name = "cmbButtonStyleProperty_Styles"
        '
        'ultraTabPageControl7
        '
        Me.ultraTabPageControl7.Controls.Add(Me.pnlEditAndSelectText)
        resources.ApplyResources(Me.ultraTabPageControl7, "ultraTabPageControl7")
        Me.ultraTabPageControl7.Name = "ultraTabPageControl7"
        '
        'pnlEditAndSelectText
        '
        Me.pnlEditAndSelectText.Controls.Add(Me.lblEditAndSelectText_Note)
        Me.pnlEditAndSelectText.Controls.Add(Me.cmbEditAndSelectText_CellClickAction)
        resources.ApplyResources(Me.pnlEditAndSelectText, "pnlEditAndSelectText")
        Me.pnlEditAndSelectText.Name = "pnlEditAndSelectText"
        '
        'lblEditAndSelectText_Note
        '
        resources.ApplyResources(Appearance28, "Appearance28")
        Me.lblEditAndSelectText_Note.Appearance = Appearance28
        resources.ApplyResources(Me.lblEditAndSelectText_Note, "lblEditAndSelectText_Note")
        Me.lblEditAndSelectText_Note.Name = "lblEditAndSelectText_Note"
        '
        'cmbEditAndSelectText_CellClickAction
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Appearance = Appearance29
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Highlight
        Appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.CellAppearance = Appearance36
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.CellPadding = 0
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        resources.ApplyResources(Appearance38, "Appearance38")
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.RowAppearance = Appearance39
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.Override.TemplateAddRowAppearance = Appearance40
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbEditAndSelectText_CellClickAction.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbEditAndSelectText_CellClickAction.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbEditAndSelectText_CellClickAction.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbEditAndSelectText_CellClickAction, "cmbEditAndSelectText_CellClickAction")
        Me.cmbEditAndSelectText_CellClickAction.Name = "cmbEditAndSelectText_CellClickAction"
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.pnlSpecialRowSeparator)
        resources.ApplyResources(Me.UltraTabPageControl14, "UltraTabPageControl14")
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        '
        'pnlSpecialRowSeparator
        '
        Me.pnlSpecialRowSeparator.Controls.Add(Me.ultraGroupBoxSpecialRowSeparator)
        resources.ApplyResources(Me.pnlSpecialRowSeparator, "pnlSpecialRowSeparator")
        Me.pnlSpecialRowSeparator.Name = "pnlSpecialRowSeparator"
        '
        'ultraGroupBoxSpecialRowSeparator
        '
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.cmbSpecialRowSeparatorBorderStyle)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraLabel13)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraLabelSeparatorHeight)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraNumericEditorSeparatorHeight)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraButtonSeparatorAppearance)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_Default)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_None)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_FilterRow)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_Headers)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_SummaryRow)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_FixedRows)
        Me.ultraGroupBoxSpecialRowSeparator.Controls.Add(Me.ultraCheckEditorSpecialRowSeparator_All)
        resources.ApplyResources(Me.ultraGroupBoxSpecialRowSeparator, "ultraGroupBoxSpecialRowSeparator")
        Me.ultraGroupBoxSpecialRowSeparator.Name = "ultraGroupBoxSpecialRowSeparator"
        '
        'cmbSpecialRowSeparatorBorderStyle
        '
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Appearance = Appearance41
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Highlight
        Appearance46.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance46
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.CardAreaAppearance = Appearance47
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.CellAppearance = Appearance48
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.CellPadding = 0
        Appearance49.BackColor = System.Drawing.SystemColors.Control
        Appearance49.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance49.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance49
        resources.ApplyResources(Appearance50, "Appearance50")
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.HeaderAppearance = Appearance50
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.RowAppearance = Appearance51
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance52
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSpecialRowSeparatorBorderStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbSpecialRowSeparatorBorderStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbSpecialRowSeparatorBorderStyle, "cmbSpecialRowSeparatorBorderStyle")
        Me.cmbSpecialRowSeparatorBorderStyle.Name = "cmbSpecialRowSeparatorBorderStyle"
        '
        'ultraLabel13
        '
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ultraLabelSeparatorHeight
        '
        resources.ApplyResources(Me.ultraLabelSeparatorHeight, "ultraLabelSeparatorHeight")
        Me.ultraLabelSeparatorHeight.Name = "ultraLabelSeparatorHeight"
        '
        'ultraNumericEditorSeparatorHeight
        '
        resources.ApplyResources(Me.ultraNumericEditorSeparatorHeight, "ultraNumericEditorSeparatorHeight")
        Me.ultraNumericEditorSeparatorHeight.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorSeparatorHeight.MaxValue = 500
        Me.ultraNumericEditorSeparatorHeight.MinValue = -1
        Me.ultraNumericEditorSeparatorHeight.Name = "ultraNumericEditorSeparatorHeight"
        Me.ultraNumericEditorSeparatorHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditorSeparatorHeight.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.ultraNumericEditorSeparatorHeight.Value = -1
        '
        'ultraButtonSeparatorAppearance
        '
        resources.ApplyResources(Me.ultraButtonSeparatorAppearance, "ultraButtonSeparatorAppearance")
        Me.ultraButtonSeparatorAppearance.Name = "ultraButtonSeparatorAppearance"
        '
        'ultraCheckEditorSpecialRowSeparator_Default
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_Default, "ultraCheckEditorSpecialRowSeparator_Default")
        Me.ultraCheckEditorSpecialRowSeparator_Default.Name = "ultraCheckEditorSpecialRowSeparator_Default"
        '
        'ultraCheckEditorSpecialRowSeparator_None
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_None, "ultraCheckEditorSpecialRowSeparator_None")
        Me.ultraCheckEditorSpecialRowSeparator_None.Name = "ultraCheckEditorSpecialRowSeparator_None"
        '
        'ultraCheckEditorSpecialRowSeparator_FilterRow
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_FilterRow, "ultraCheckEditorSpecialRowSeparator_FilterRow")
        Me.ultraCheckEditorSpecialRowSeparator_FilterRow.Name = "ultraCheckEditorSpecialRowSeparator_FilterRow"
        '
        'ultraCheckEditorSpecialRowSeparator_Headers
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_Headers, "ultraCheckEditorSpecialRowSeparator_Headers")
        Me.ultraCheckEditorSpecialRowSeparator_Headers.Name = "ultraCheckEditorSpecialRowSeparator_Headers"
        '
        'ultraCheckEditorSpecialRowSeparator_TemplateAddRow
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow, "ultraCheckEditorSpecialRowSeparator_TemplateAddRow")
        Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow.Name = "ultraCheckEditorSpecialRowSeparator_TemplateAddRow"
        '
        'ultraCheckEditorSpecialRowSeparator_SummaryRow
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_SummaryRow, "ultraCheckEditorSpecialRowSeparator_SummaryRow")
        Me.ultraCheckEditorSpecialRowSeparator_SummaryRow.Name = "ultraCheckEditorSpecialRowSeparator_SummaryRow"
        '
        'ultraCheckEditorSpecialRowSeparator_FixedRows
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_FixedRows, "ultraCheckEditorSpecialRowSeparator_FixedRows")
        Me.ultraCheckEditorSpecialRowSeparator_FixedRows.Name = "ultraCheckEditorSpecialRowSeparator_FixedRows"
        '
        'ultraCheckEditorSpecialRowSeparator_All
        '
        resources.ApplyResources(Me.ultraCheckEditorSpecialRowSeparator_All, "ultraCheckEditorSpecialRowSeparator_All")
        Me.ultraCheckEditorSpecialRowSeparator_All.Name = "ultraCheckEditorSpecialRowSeparator_All"
        '
        'ultraTabPageControl8
        '
        Me.ultraTabPageControl8.Controls.Add(Me.pnlHeaderAndRowSelectorStyles)
        resources.ApplyResources(Me.ultraTabPageControl8, "ultraTabPageControl8")
        Me.ultraTabPageControl8.Name = "ultraTabPageControl8"
        '
        'pnlHeaderAndRowSelectorStyles
        '
        Me.pnlHeaderAndRowSelectorStyles.Controls.Add(Me.lblHeaderAndRowSelectorStyle_Note)
        Me.pnlHeaderAndRowSelectorStyles.Controls.Add(Me.lblHeaderAndRowSelectorStyles_RowSelector)
        Me.pnlHeaderAndRowSelectorStyles.Controls.Add(Me.lblHeaderAndRowSelectorStyles_Header)
        Me.pnlHeaderAndRowSelectorStyles.Controls.Add(Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle)
        Me.pnlHeaderAndRowSelectorStyles.Controls.Add(Me.cmbHeaderAndRowSelectorStyles_HeaderStyle)
        resources.ApplyResources(Me.pnlHeaderAndRowSelectorStyles, "pnlHeaderAndRowSelectorStyles")
        Me.pnlHeaderAndRowSelectorStyles.Name = "pnlHeaderAndRowSelectorStyles"
        '
        'lblHeaderAndRowSelectorStyle_Note
        '
        resources.ApplyResources(Appearance53, "Appearance53")
        Me.lblHeaderAndRowSelectorStyle_Note.Appearance = Appearance53
        resources.ApplyResources(Me.lblHeaderAndRowSelectorStyle_Note, "lblHeaderAndRowSelectorStyle_Note")
        Me.lblHeaderAndRowSelectorStyle_Note.Name = "lblHeaderAndRowSelectorStyle_Note"
        '
        'lblHeaderAndRowSelectorStyles_RowSelector
        '
        resources.ApplyResources(Appearance54, "Appearance54")
        Me.lblHeaderAndRowSelectorStyles_RowSelector.Appearance = Appearance54
        resources.ApplyResources(Me.lblHeaderAndRowSelectorStyles_RowSelector, "lblHeaderAndRowSelectorStyles_RowSelector")
        Me.lblHeaderAndRowSelectorStyles_RowSelector.Name = "lblHeaderAndRowSelectorStyles_RowSelector"
        '
        'lblHeaderAndRowSelectorStyles_Header
        '
        resources.ApplyResources(Appearance55, "Appearance55")
        Me.lblHeaderAndRowSelectorStyles_Header.Appearance = Appearance55
        resources.ApplyResources(Me.lblHeaderAndRowSelectorStyles_Header, "lblHeaderAndRowSelectorStyles_Header")
        Me.lblHeaderAndRowSelectorStyles_Header.Name = "lblHeaderAndRowSelectorStyles_Header"
        '
        'cmbHeaderAndRowSelectorStyles_RowSelectorStyle
        '
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Appearance = Appearance56
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.GroupByBox.Appearance = Appearance57
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance58
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance59.BackColor2 = System.Drawing.SystemColors.Control
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance59
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Highlight
        Appearance61.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance61
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.CardAreaAppearance = Appearance62
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.CellAppearance = Appearance63
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.CellPadding = 0
        Appearance64.BackColor = System.Drawing.SystemColors.Control
        Appearance64.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance64
        resources.ApplyResources(Appearance65, "Appearance65")
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.HeaderAppearance = Appearance65
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.RowAppearance = Appearance66
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance67
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle, "cmbHeaderAndRowSelectorStyles_RowSelectorStyle")
        Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle.Name = "cmbHeaderAndRowSelectorStyles_RowSelectorStyle"
        '
        'cmbHeaderAndRowSelectorStyles_HeaderStyle
        '
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Appearance = Appearance68
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.GroupByBox.Appearance = Appearance69
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance70
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance71.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance71.BackColor2 = System.Drawing.SystemColors.Control
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance71
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.SystemColors.Highlight
        Appearance73.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance73
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance74.BackColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.CardAreaAppearance = Appearance74
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.CellAppearance = Appearance75
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.CellPadding = 0
        Appearance76.BackColor = System.Drawing.SystemColors.Control
        Appearance76.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance76.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance76
        resources.ApplyResources(Appearance77, "Appearance77")
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.HeaderAppearance = Appearance77
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.RowAppearance = Appearance78
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance79
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbHeaderAndRowSelectorStyles_HeaderStyle, "cmbHeaderAndRowSelectorStyles_HeaderStyle")
        Me.cmbHeaderAndRowSelectorStyles_HeaderStyle.Name = "cmbHeaderAndRowSelectorStyles_HeaderStyle"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.pnlIndentationOptions)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'pnlIndentationOptions
        '
        Me.pnlIndentationOptions.Controls.Add(Me.lblIndentationOptions_GrpByRow)
        Me.pnlIndentationOptions.Controls.Add(Me.lblIndentationOptions_ExpIndicator)
        Me.pnlIndentationOptions.Controls.Add(Me.trkIndentationOptions_GrpByRow)
        Me.pnlIndentationOptions.Controls.Add(Me.trkIndentationOptions_ExpIndicator)
        resources.ApplyResources(Me.pnlIndentationOptions, "pnlIndentationOptions")
        Me.pnlIndentationOptions.Name = "pnlIndentationOptions"
        '
        'lblIndentationOptions_GrpByRow
        '
        Appearance80.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance80, "Appearance80")
        Me.lblIndentationOptions_GrpByRow.Appearance = Appearance80
        resources.ApplyResources(Me.lblIndentationOptions_GrpByRow, "lblIndentationOptions_GrpByRow")
        Me.lblIndentationOptions_GrpByRow.Name = "lblIndentationOptions_GrpByRow"
        '
        'lblIndentationOptions_ExpIndicator
        '
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Me.lblIndentationOptions_ExpIndicator.Appearance = Appearance81
        resources.ApplyResources(Me.lblIndentationOptions_ExpIndicator, "lblIndentationOptions_ExpIndicator")
        Me.lblIndentationOptions_ExpIndicator.Name = "lblIndentationOptions_ExpIndicator"
        '
        'trkIndentationOptions_GrpByRow
        '
        Me.trkIndentationOptions_GrpByRow.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.trkIndentationOptions_GrpByRow, "trkIndentationOptions_GrpByRow")
        Me.trkIndentationOptions_GrpByRow.Maximum = 40
        Me.trkIndentationOptions_GrpByRow.Minimum = -1
        Me.trkIndentationOptions_GrpByRow.Name = "trkIndentationOptions_GrpByRow"
        Me.trkIndentationOptions_GrpByRow.Value = -1
        '
        'trkIndentationOptions_ExpIndicator
        '
        Me.trkIndentationOptions_ExpIndicator.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.trkIndentationOptions_ExpIndicator, "trkIndentationOptions_ExpIndicator")
        Me.trkIndentationOptions_ExpIndicator.Maximum = 40
        Me.trkIndentationOptions_ExpIndicator.Minimum = -1
        Me.trkIndentationOptions_ExpIndicator.Name = "trkIndentationOptions_ExpIndicator"
        Me.trkIndentationOptions_ExpIndicator.Value = -1
        '
        'ultraTabPageControl10
        '
        Me.ultraTabPageControl10.Controls.Add(Me.pnlWrapHeaderText)
        resources.ApplyResources(Me.ultraTabPageControl10, "ultraTabPageControl10")
        Me.ultraTabPageControl10.Name = "ultraTabPageControl10"
        '
        'pnlWrapHeaderText
        '
        Me.pnlWrapHeaderText.Controls.Add(Me.chkWrapHeaderText_Wrapped)
        resources.ApplyResources(Me.pnlWrapHeaderText, "pnlWrapHeaderText")
        Me.pnlWrapHeaderText.Name = "pnlWrapHeaderText"
        '
        'chkWrapHeaderText_Wrapped
        '
        Appearance82.BackColor = System.Drawing.Color.Transparent
        Me.chkWrapHeaderText_Wrapped.Appearance = Appearance82
        Me.chkWrapHeaderText_Wrapped.BackColor = System.Drawing.Color.Transparent
        Me.chkWrapHeaderText_Wrapped.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWrapHeaderText_Wrapped.Checked = True
        Me.chkWrapHeaderText_Wrapped.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkWrapHeaderText_Wrapped, "chkWrapHeaderText_Wrapped")
        Me.chkWrapHeaderText_Wrapped.Name = "chkWrapHeaderText_Wrapped"
        '
        'ultraTabPageControl12
        '
        Me.ultraTabPageControl12.Controls.Add(Me.pnlGroupByBreakBehavior)
        resources.ApplyResources(Me.ultraTabPageControl12, "ultraTabPageControl12")
        Me.ultraTabPageControl12.Name = "ultraTabPageControl12"
        '
        'pnlGroupByBreakBehavior
        '
        Me.pnlGroupByBreakBehavior.Controls.Add(Me.lblGroupByBreakBehavior_Note)
        Me.pnlGroupByBreakBehavior.Controls.Add(Me.lblGroupByBreakBehavior_GroupByMode)
        Me.pnlGroupByBreakBehavior.Controls.Add(Me.cmbGroupByBreakBehavior_GroupByMode)
        resources.ApplyResources(Me.pnlGroupByBreakBehavior, "pnlGroupByBreakBehavior")
        Me.pnlGroupByBreakBehavior.Name = "pnlGroupByBreakBehavior"
        '
        'lblGroupByBreakBehavior_Note
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupByBreakBehavior_Note.Appearance = Appearance83
        resources.ApplyResources(Me.lblGroupByBreakBehavior_Note, "lblGroupByBreakBehavior_Note")
        Me.lblGroupByBreakBehavior_Note.Name = "lblGroupByBreakBehavior_Note"
        '
        'lblGroupByBreakBehavior_GroupByMode
        '
        Appearance84.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupByBreakBehavior_GroupByMode.Appearance = Appearance84
        resources.ApplyResources(Me.lblGroupByBreakBehavior_GroupByMode, "lblGroupByBreakBehavior_GroupByMode")
        Me.lblGroupByBreakBehavior_GroupByMode.Name = "lblGroupByBreakBehavior_GroupByMode"
        '
        'cmbGroupByBreakBehavior_GroupByMode
        '
        UltraGridBand7.ColHeadersVisible = False
        Me.cmbGroupByBreakBehavior_GroupByMode.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cmbGroupByBreakBehavior_GroupByMode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.cmbGroupByBreakBehavior_GroupByMode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroupByBreakBehavior_GroupByMode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroupByBreakBehavior_GroupByMode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbGroupByBreakBehavior_GroupByMode.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbGroupByBreakBehavior_GroupByMode, "cmbGroupByBreakBehavior_GroupByMode")
        Me.cmbGroupByBreakBehavior_GroupByMode.Name = "cmbGroupByBreakBehavior_GroupByMode"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.pnlGroupByRowExpansionOptions)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'pnlGroupByRowExpansionOptions
        '
        Me.pnlGroupByRowExpansionOptions.Controls.Add(Me.lblGroupByRowExpansionOptions_InitialExpansionState)
        Me.pnlGroupByRowExpansionOptions.Controls.Add(Me.lblGroupByRowExpansionOptions_ExpansionStyle)
        Me.pnlGroupByRowExpansionOptions.Controls.Add(Me.cmbGroupByRowExpansionOptions_InitialExpansionState)
        Me.pnlGroupByRowExpansionOptions.Controls.Add(Me.cmbGroupByRowExpansionOptions_ExpansionStyle)
        resources.ApplyResources(Me.pnlGroupByRowExpansionOptions, "pnlGroupByRowExpansionOptions")
        Me.pnlGroupByRowExpansionOptions.Name = "pnlGroupByRowExpansionOptions"
        '
        'lblGroupByRowExpansionOptions_InitialExpansionState
        '
        resources.ApplyResources(Me.lblGroupByRowExpansionOptions_InitialExpansionState, "lblGroupByRowExpansionOptions_InitialExpansionState")
        Me.lblGroupByRowExpansionOptions_InitialExpansionState.Name = "lblGroupByRowExpansionOptions_InitialExpansionState"
        '
        'lblGroupByRowExpansionOptions_ExpansionStyle
        '
        resources.ApplyResources(Me.lblGroupByRowExpansionOptions_ExpansionStyle, "lblGroupByRowExpansionOptions_ExpansionStyle")
        Me.lblGroupByRowExpansionOptions_ExpansionStyle.Name = "lblGroupByRowExpansionOptions_ExpansionStyle"
        '
        'cmbGroupByRowExpansionOptions_InitialExpansionState
        '
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Appearance = Appearance85
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.GroupByBox.Appearance = Appearance86
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance87
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance88.BackColor2 = System.Drawing.SystemColors.Control
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.GroupByBox.PromptAppearance = Appearance88
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.MaxRowScrollRegions = 1
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.ActiveCellAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.Highlight
        Appearance90.ForeColor = System.Drawing.SystemColors.HighlightText
        resources.ApplyResources(Appearance90, "Appearance90")
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.CardAreaAppearance = Appearance91
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Appearance92.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.CellAppearance = Appearance92
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.CellPadding = 0
        Appearance93.BackColor = System.Drawing.SystemColors.Control
        Appearance93.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance93.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance93.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance93, "Appearance93")
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.GroupByRowAppearance = Appearance93
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.RowAppearance = Appearance94
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.Override.TemplateAddRowAppearance = Appearance95
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbGroupByRowExpansionOptions_InitialExpansionState, "cmbGroupByRowExpansionOptions_InitialExpansionState")
        Me.cmbGroupByRowExpansionOptions_InitialExpansionState.Name = "cmbGroupByRowExpansionOptions_InitialExpansionState"
        '
        'cmbGroupByRowExpansionOptions_ExpansionStyle
        '
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Appearance = Appearance96
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.Highlight
        Appearance101.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance102, "Appearance102")
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.CellAppearance = Appearance103
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        resources.ApplyResources(Appearance105, "Appearance105")
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.HeaderAppearance = Appearance105
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance106, "Appearance106")
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.RowAppearance = Appearance106
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance107
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbGroupByRowExpansionOptions_ExpansionStyle, "cmbGroupByRowExpansionOptions_ExpansionStyle")
        Me.cmbGroupByRowExpansionOptions_ExpansionStyle.Name = "cmbGroupByRowExpansionOptions_ExpansionStyle"
        '
        'ultraTabPageControl5
        '
        Me.ultraTabPageControl5.Controls.Add(Me.pnlLogicalOperatorProperty)
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'pnlLogicalOperatorProperty
        '
        Me.pnlLogicalOperatorProperty.Controls.Add(Me.lblLogicalOperator_Note)
        Me.pnlLogicalOperatorProperty.Controls.Add(Me.cmbLogicalOperator_LogicalOp)
        resources.ApplyResources(Me.pnlLogicalOperatorProperty, "pnlLogicalOperatorProperty")
        Me.pnlLogicalOperatorProperty.Name = "pnlLogicalOperatorProperty"
        '
        'lblLogicalOperator_Note
        '
        resources.ApplyResources(Me.lblLogicalOperator_Note, "lblLogicalOperator_Note")
        Me.lblLogicalOperator_Note.Name = "lblLogicalOperator_Note"
        '
        'cmbLogicalOperator_LogicalOp
        '
        Appearance108.BackColor = System.Drawing.SystemColors.Window
        Appearance108.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Appearance = Appearance108
        UltraGridBand10.ColHeadersVisible = False
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.BandsSerializer.Add(UltraGridBand10)
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance109.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance109.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance109.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.GroupByBox.Appearance = Appearance109
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance110
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance111.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance111.BackColor2 = System.Drawing.SystemColors.Control
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.GroupByBox.PromptAppearance = Appearance111
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.MaxRowScrollRegions = 1
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Appearance112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.ActiveCellAppearance = Appearance112
        Appearance113.BackColor = System.Drawing.SystemColors.Highlight
        Appearance113.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.ActiveRowAppearance = Appearance113
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.CardAreaAppearance = Appearance114
        Appearance115.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance115, "Appearance115")
        Appearance115.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.CellAppearance = Appearance115
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.CellPadding = 0
        Appearance116.BackColor = System.Drawing.SystemColors.Control
        Appearance116.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance116.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance116.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance116.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.GroupByRowAppearance = Appearance116
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Appearance117.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance117, "Appearance117")
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.RowAppearance = Appearance117
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance118.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance118, "Appearance118")
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.Override.TemplateAddRowAppearance = Appearance118
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbLogicalOperator_LogicalOp.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbLogicalOperator_LogicalOp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbLogicalOperator_LogicalOp.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbLogicalOperator_LogicalOp, "cmbLogicalOperator_LogicalOp")
        Me.cmbLogicalOperator_LogicalOp.Name = "cmbLogicalOperator_LogicalOp"
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.pnlRowNumbers)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'pnlRowNumbers
        '
        Me.pnlRowNumbers.Controls.Add(Me.lblRowNumbers_RowSelectorWidth)
        Me.pnlRowNumbers.Controls.Add(Me.lblRowNumbers_RowSelectorNumberStyle)
        Me.pnlRowNumbers.Controls.Add(Me.trkRowNumbers_RowSelectorWidth)
        Me.pnlRowNumbers.Controls.Add(Me.cmbRowNumbers_RowSelectorNumberStyle)
        resources.ApplyResources(Me.pnlRowNumbers, "pnlRowNumbers")
        Me.pnlRowNumbers.Name = "pnlRowNumbers"
        '
        'lblRowNumbers_RowSelectorWidth
        '
        resources.ApplyResources(Appearance119, "Appearance119")
        Me.lblRowNumbers_RowSelectorWidth.Appearance = Appearance119
        resources.ApplyResources(Me.lblRowNumbers_RowSelectorWidth, "lblRowNumbers_RowSelectorWidth")
        Me.lblRowNumbers_RowSelectorWidth.Name = "lblRowNumbers_RowSelectorWidth"
        '
        'lblRowNumbers_RowSelectorNumberStyle
        '
        resources.ApplyResources(Me.lblRowNumbers_RowSelectorNumberStyle, "lblRowNumbers_RowSelectorNumberStyle")
        Me.lblRowNumbers_RowSelectorNumberStyle.Name = "lblRowNumbers_RowSelectorNumberStyle"
        '
        'trkRowNumbers_RowSelectorWidth
        '
        resources.ApplyResources(Me.trkRowNumbers_RowSelectorWidth, "trkRowNumbers_RowSelectorWidth")
        Me.trkRowNumbers_RowSelectorWidth.Maximum = 60
        Me.trkRowNumbers_RowSelectorWidth.Name = "trkRowNumbers_RowSelectorWidth"
        '
        'cmbRowNumbers_RowSelectorNumberStyle
        '
        Appearance120.BackColor = System.Drawing.SystemColors.Window
        Appearance120.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Appearance = Appearance120
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand11.ColHeadersVisible = False
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand11)
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance121.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance121.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance121.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.GroupByBox.Appearance = Appearance121
        Appearance122.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance122
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance123.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance123.BackColor2 = System.Drawing.SystemColors.Control
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance123.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance123
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance124.BackColor = System.Drawing.SystemColors.Window
        Appearance124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance124
        Appearance125.BackColor = System.Drawing.SystemColors.Highlight
        Appearance125.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance125
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance126.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.CardAreaAppearance = Appearance126
        Appearance127.BorderColor = System.Drawing.Color.Silver
        Appearance127.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.CellAppearance = Appearance127
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.CellPadding = 0
        Appearance128.BackColor = System.Drawing.SystemColors.Control
        Appearance128.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance128.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance128.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance128, "Appearance128")
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance128
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance129.BackColor = System.Drawing.SystemColors.Window
        Appearance129.BorderColor = System.Drawing.Color.Silver
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.RowAppearance = Appearance129
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance130.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance130
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbRowNumbers_RowSelectorNumberStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbRowNumbers_RowSelectorNumberStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbRowNumbers_RowSelectorNumberStyle, "cmbRowNumbers_RowSelectorNumberStyle")
        Me.cmbRowNumbers_RowSelectorNumberStyle.Name = "cmbRowNumbers_RowSelectorNumberStyle"
        '
        'ultraTabPageControl6
        '
        Me.ultraTabPageControl6.Controls.Add(Me.pnlColumnMovingAndSpanResizing)
        Me.ultraTabPageControl6.Controls.Add(Me.grpBoxControlPanel)
        Me.ultraTabPageControl6.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.ultraTabPageControl6.Controls.Add(Me.grpBoxGrid)
        Me.ultraTabPageControl6.Controls.Add(Me.grpBoxExplanation)
        Me.ultraTabPageControl6.Controls.Add(Me.lblGap)
        resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
        Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
        '
        'pnlColumnMovingAndSpanResizing
        '
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.lblColumnMovingAndSpanResizing_Note)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.lblColumnMovingAndSpanResizing_LabelSpanSizing)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.lblColumnMovingAndSpanResizing_CellSpanSizing)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.lblColumnMovingAndSpanResizing_ColumnMoving)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.cmbColumnMovingAndSpanResizing_CellSpanSizing)
        Me.pnlColumnMovingAndSpanResizing.Controls.Add(Me.cmbColumnMovingAndSpanResizing_ColumnMoving)
        resources.ApplyResources(Me.pnlColumnMovingAndSpanResizing, "pnlColumnMovingAndSpanResizing")
        Me.pnlColumnMovingAndSpanResizing.Name = "pnlColumnMovingAndSpanResizing"
        '
        'lblColumnMovingAndSpanResizing_Note
        '
        resources.ApplyResources(Me.lblColumnMovingAndSpanResizing_Note, "lblColumnMovingAndSpanResizing_Note")
        Me.lblColumnMovingAndSpanResizing_Note.Name = "lblColumnMovingAndSpanResizing_Note"
        '
        'lblColumnMovingAndSpanResizing_LabelSpanSizing
        '
        resources.ApplyResources(Me.lblColumnMovingAndSpanResizing_LabelSpanSizing, "lblColumnMovingAndSpanResizing_LabelSpanSizing")
        Me.lblColumnMovingAndSpanResizing_LabelSpanSizing.Name = "lblColumnMovingAndSpanResizing_LabelSpanSizing"
        '
        'lblColumnMovingAndSpanResizing_CellSpanSizing
        '
        resources.ApplyResources(Me.lblColumnMovingAndSpanResizing_CellSpanSizing, "lblColumnMovingAndSpanResizing_CellSpanSizing")
        Me.lblColumnMovingAndSpanResizing_CellSpanSizing.Name = "lblColumnMovingAndSpanResizing_CellSpanSizing"
        '
        'lblColumnMovingAndSpanResizing_ColumnMoving
        '
        resources.ApplyResources(Me.lblColumnMovingAndSpanResizing_ColumnMoving, "lblColumnMovingAndSpanResizing_ColumnMoving")
        Me.lblColumnMovingAndSpanResizing_ColumnMoving.Name = "lblColumnMovingAndSpanResizing_ColumnMoving"
        '
        'cmbColumnMovingAndSpanResizing_LabelSpanSizing
        '
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Appearance = Appearance131
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand12.ColHeadersVisible = False
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.BandsSerializer.Add(UltraGridBand12)
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance132.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.GroupByBox.Appearance = Appearance132
        Appearance133.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance133
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance134.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance134.BackColor2 = System.Drawing.SystemColors.Control
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance134.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.GroupByBox.PromptAppearance = Appearance134
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.MaxRowScrollRegions = 1
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.ActiveCellAppearance = Appearance135
        Appearance136.BackColor = System.Drawing.SystemColors.Highlight
        Appearance136.ForeColor = System.Drawing.SystemColors.HighlightText
        resources.ApplyResources(Appearance136, "Appearance136")
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.ActiveRowAppearance = Appearance136
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance137.BackColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.CardAreaAppearance = Appearance137
        Appearance138.BorderColor = System.Drawing.Color.Silver
        Appearance138.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.CellAppearance = Appearance138
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.CellPadding = 0
        Appearance139.BackColor = System.Drawing.SystemColors.Control
        Appearance139.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance139.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance139.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.GroupByRowAppearance = Appearance139
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance140.BackColor = System.Drawing.SystemColors.Window
        Appearance140.BorderColor = System.Drawing.Color.Silver
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.RowAppearance = Appearance140
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance141.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.Override.TemplateAddRowAppearance = Appearance141
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing, "cmbColumnMovingAndSpanResizing_LabelSpanSizing")
        Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing.Name = "cmbColumnMovingAndSpanResizing_LabelSpanSizing"
        '
        'cmbColumnMovingAndSpanResizing_CellSpanSizing
        '
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Appearance = Appearance142
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand13.ColHeadersVisible = False
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.BandsSerializer.Add(UltraGridBand13)
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance143.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance143.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance143.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.GroupByBox.Appearance = Appearance143
        Appearance144.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance144
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance145.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance145.BackColor2 = System.Drawing.SystemColors.Control
        Appearance145.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance145.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.GroupByBox.PromptAppearance = Appearance145
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.MaxRowScrollRegions = 1
        Appearance146.BackColor = System.Drawing.SystemColors.Window
        Appearance146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.ActiveCellAppearance = Appearance146
        Appearance147.BackColor = System.Drawing.SystemColors.Highlight
        Appearance147.ForeColor = System.Drawing.SystemColors.HighlightText
        resources.ApplyResources(Appearance147, "Appearance147")
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.ActiveRowAppearance = Appearance147
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.CardAreaAppearance = Appearance148
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Appearance149.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.CellAppearance = Appearance149
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.CellPadding = 0
        Appearance150.BackColor = System.Drawing.SystemColors.Control
        Appearance150.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance150.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance150.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance150.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance150, "Appearance150")
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.GroupByRowAppearance = Appearance150
        resources.ApplyResources(Appearance151, "Appearance151")
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.HeaderAppearance = Appearance151
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance152.BackColor = System.Drawing.SystemColors.Window
        Appearance152.BorderColor = System.Drawing.Color.Silver
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.RowAppearance = Appearance152
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance153.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.Override.TemplateAddRowAppearance = Appearance153
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbColumnMovingAndSpanResizing_CellSpanSizing, "cmbColumnMovingAndSpanResizing_CellSpanSizing")
        Me.cmbColumnMovingAndSpanResizing_CellSpanSizing.Name = "cmbColumnMovingAndSpanResizing_CellSpanSizing"
        '
        'cmbColumnMovingAndSpanResizing_ColumnMoving
        '
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Appearance154.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Appearance = Appearance154
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand14.ColHeadersVisible = False
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.BandsSerializer.Add(UltraGridBand14)
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance155.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance155.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance155.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance155.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.GroupByBox.Appearance = Appearance155
        Appearance156.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance156
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance157.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance157.BackColor2 = System.Drawing.SystemColors.Control
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance157.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.GroupByBox.PromptAppearance = Appearance157
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.MaxRowScrollRegions = 1
        Appearance158.BackColor = System.Drawing.SystemColors.Window
        Appearance158.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.ActiveCellAppearance = Appearance158
        Appearance159.BackColor = System.Drawing.SystemColors.Highlight
        Appearance159.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.ActiveRowAppearance = Appearance159
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.CardAreaAppearance = Appearance160
        Appearance161.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance161, "Appearance161")
        Appearance161.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.CellAppearance = Appearance161
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.CellPadding = 0
        Appearance162.BackColor = System.Drawing.SystemColors.Control
        Appearance162.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance162.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance162.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance162.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.GroupByRowAppearance = Appearance162
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance163.BackColor = System.Drawing.SystemColors.Window
        Appearance163.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance163, "Appearance163")
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.RowAppearance = Appearance163
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance164.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance164, "Appearance164")
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.Override.TemplateAddRowAppearance = Appearance164
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbColumnMovingAndSpanResizing_ColumnMoving, "cmbColumnMovingAndSpanResizing_ColumnMoving")
        Me.cmbColumnMovingAndSpanResizing_ColumnMoving.Name = "cmbColumnMovingAndSpanResizing_ColumnMoving"
        '
        'grpBoxControlPanel
        '
        Me.grpBoxControlPanel.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.grpBoxControlPanel.Controls.Add(Me.ultraExpandableGroupBoxPanel2)
        resources.ApplyResources(Me.grpBoxControlPanel, "grpBoxControlPanel")
        Me.grpBoxControlPanel.ExpandedSize = New System.Drawing.Size(640, 128)
        resources.ApplyResources(Appearance165, "Appearance165")
        Me.grpBoxControlPanel.HeaderAppearance = Appearance165
        Me.grpBoxControlPanel.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.grpBoxControlPanel.Name = "grpBoxControlPanel"
        Me.grpBoxControlPanel.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraExpandableGroupBoxPanel2
        '
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2")
        Me.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2"
        '
        'ultraExpandableGroupBox1
        '
        Me.ultraExpandableGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel3)
        resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
        Me.ultraExpandableGroupBox1.Expanded = False
        Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(800, 130)
        resources.ApplyResources(Appearance166, "Appearance166")
        Me.ultraExpandableGroupBox1.HeaderAppearance = Appearance166
        Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraExpandableGroupBoxPanel3
        '
        Me.ultraExpandableGroupBoxPanel3.Controls.Add(Me.lblCodeSnippet)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel3, "ultraExpandableGroupBoxPanel3")
        Me.ultraExpandableGroupBoxPanel3.Name = "ultraExpandableGroupBoxPanel3"
        '
        'lblCodeSnippet
        '
        resources.ApplyResources(Me.lblCodeSnippet, "lblCodeSnippet")
        Me.lblCodeSnippet.Name = "lblCodeSnippet"
        '
        'grpBoxGrid
        '
        Me.grpBoxGrid.ContentPadding.Bottom = 2
        Me.grpBoxGrid.ContentPadding.Left = 2
        Me.grpBoxGrid.ContentPadding.Right = 2
        Me.grpBoxGrid.ContentPadding.Top = 2
        Me.grpBoxGrid.Controls.Add(Me.grid)
        resources.ApplyResources(Me.grpBoxGrid, "grpBoxGrid")
        Me.grpBoxGrid.Name = "grpBoxGrid"
        Me.grpBoxGrid.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Rectangular
        '
        'grid
        '
        Appearance167.BackColor = System.Drawing.SystemColors.Window
        Appearance167.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grid.DisplayLayout.Appearance = Appearance167
        Me.grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance168.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance168.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance168.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance168, "Appearance168")
        Me.grid.DisplayLayout.GroupByBox.Appearance = Appearance168
        Appearance169.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance169, "Appearance169")
        Me.grid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance169
        Me.grid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance170.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance170.BackColor2 = System.Drawing.SystemColors.Control
        Appearance170.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance170.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance170, "Appearance170")
        Me.grid.DisplayLayout.GroupByBox.PromptAppearance = Appearance170
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance171.BackColor = System.Drawing.SystemColors.Window
        Appearance171.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Appearance171, "Appearance171")
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance171
        Appearance172.BackColor = System.Drawing.SystemColors.Highlight
        Appearance172.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance172
        Me.grid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance173.BackColor = System.Drawing.SystemColors.Window
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance173
        Appearance174.BorderColor = System.Drawing.Color.Silver
        Appearance174.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grid.DisplayLayout.Override.CellAppearance = Appearance174
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grid.DisplayLayout.Override.CellPadding = 0
        Appearance175.BackColor = System.Drawing.SystemColors.Control
        Appearance175.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance175.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance175.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance175.BorderColor = System.Drawing.SystemColors.Window
        Me.grid.DisplayLayout.Override.GroupByRowAppearance = Appearance175
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.grid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance176.BackColor = System.Drawing.SystemColors.Window
        Appearance176.BorderColor = System.Drawing.Color.Silver
        Me.grid.DisplayLayout.Override.RowAppearance = Appearance176
        Me.grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance177.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance177
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.grid, "grid")
        Me.grid.Name = "grid"
        '
        'grpBoxExplanation
        '
        Me.grpBoxExplanation.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.grpBoxExplanation.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        resources.ApplyResources(Me.grpBoxExplanation, "grpBoxExplanation")
        Me.grpBoxExplanation.Expanded = False
        Me.grpBoxExplanation.ExpandedSize = New System.Drawing.Size(800, 128)
        Me.grpBoxExplanation.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.grpBoxExplanation.Name = "grpBoxExplanation"
        Me.grpBoxExplanation.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.lblExplanation)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'lblExplanation
        '
        resources.ApplyResources(Me.lblExplanation, "lblExplanation")
        Me.lblExplanation.Name = "lblExplanation"
        '
        'lblGap
        '
        Me.lblGap.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblGap, "lblGap")
        Me.lblGap.Name = "lblGap"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.pnlAutoFit_ExtendLastColumn)
        resources.ApplyResources(Me.UltraTabPageControl13, "UltraTabPageControl13")
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        '
        'pnlAutoFit_ExtendLastColumn
        '
        Me.pnlAutoFit_ExtendLastColumn.Controls.Add(Me.ultraLabelAutoFitStyle)
        Me.pnlAutoFit_ExtendLastColumn.Controls.Add(Me.cmbAutoFitStyle)
        resources.ApplyResources(Me.pnlAutoFit_ExtendLastColumn, "pnlAutoFit_ExtendLastColumn")
        Me.pnlAutoFit_ExtendLastColumn.Name = "pnlAutoFit_ExtendLastColumn"
        '
        'ultraLabelAutoFitStyle
        '
        resources.ApplyResources(Appearance178, "Appearance178")
        Me.ultraLabelAutoFitStyle.Appearance = Appearance178
        resources.ApplyResources(Me.ultraLabelAutoFitStyle, "ultraLabelAutoFitStyle")
        Me.ultraLabelAutoFitStyle.Name = "ultraLabelAutoFitStyle"
        '
        'cmbAutoFitStyle
        '
        Appearance179.BackColor = System.Drawing.SystemColors.Window
        Appearance179.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbAutoFitStyle.DisplayLayout.Appearance = Appearance179
        Me.cmbAutoFitStyle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand15.ColHeadersVisible = False
        Me.cmbAutoFitStyle.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.cmbAutoFitStyle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbAutoFitStyle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance180.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance180.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance180.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance180.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbAutoFitStyle.DisplayLayout.GroupByBox.Appearance = Appearance180
        Appearance181.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbAutoFitStyle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance181
        Me.cmbAutoFitStyle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance182.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance182.BackColor2 = System.Drawing.SystemColors.Control
        Appearance182.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance182.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbAutoFitStyle.DisplayLayout.GroupByBox.PromptAppearance = Appearance182
        Me.cmbAutoFitStyle.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbAutoFitStyle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance183.BackColor = System.Drawing.SystemColors.Window
        Appearance183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbAutoFitStyle.DisplayLayout.Override.ActiveCellAppearance = Appearance183
        Appearance184.BackColor = System.Drawing.SystemColors.Highlight
        Appearance184.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbAutoFitStyle.DisplayLayout.Override.ActiveRowAppearance = Appearance184
        Me.cmbAutoFitStyle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbAutoFitStyle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance185.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAutoFitStyle.DisplayLayout.Override.CardAreaAppearance = Appearance185
        Appearance186.BorderColor = System.Drawing.Color.Silver
        Appearance186.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbAutoFitStyle.DisplayLayout.Override.CellAppearance = Appearance186
        Me.cmbAutoFitStyle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbAutoFitStyle.DisplayLayout.Override.CellPadding = 0
        Appearance187.BackColor = System.Drawing.SystemColors.Control
        Appearance187.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance187.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance187.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance187.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbAutoFitStyle.DisplayLayout.Override.GroupByRowAppearance = Appearance187
        resources.ApplyResources(Appearance188, "Appearance188")
        Me.cmbAutoFitStyle.DisplayLayout.Override.HeaderAppearance = Appearance188
        Me.cmbAutoFitStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.cmbAutoFitStyle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance189.BackColor = System.Drawing.SystemColors.Window
        Appearance189.BorderColor = System.Drawing.Color.Silver
        Me.cmbAutoFitStyle.DisplayLayout.Override.RowAppearance = Appearance189
        Me.cmbAutoFitStyle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance190.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbAutoFitStyle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance190
        Me.cmbAutoFitStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbAutoFitStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbAutoFitStyle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbAutoFitStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbAutoFitStyle.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbAutoFitStyle, "cmbAutoFitStyle")
        Me.cmbAutoFitStyle.Name = "cmbAutoFitStyle"
        '
        'tabControl
        '
        Appearance191.BackColor = System.Drawing.SystemColors.Control
        Appearance191.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tabControl.ClientAreaAppearance = Appearance191
        Me.tabControl.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl1)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl2)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl3)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl4)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl5)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl6)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl7)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl8)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl9)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl10)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl11)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl12)
        Me.tabControl.Controls.Add(Me.UltraTabPageControl13)
        Me.tabControl.Controls.Add(Me.UltraTabPageControl14)
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.InterRowSpacing = New Infragistics.Win.DefaultableInteger(2)
        Me.tabControl.MaxVisibleTabRows = 7
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.grpBoxControlPanel, Me.ultraExpandableGroupBox1, Me.grpBoxGrid, Me.grpBoxExplanation, Me.lblGap})
        Me.tabControl.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tabControl.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.[True]
        Me.tabControl.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tabControl.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tabControl.TabLayoutStyle = CType(9, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        UltraTab1.Key = "doubleClickEvents"
        UltraTab1.TabPage = Me.ultraTabPageControl11
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "hideTheCaption"
        UltraTab2.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "buttonStyleProperty"
        UltraTab3.TabPage = Me.ultraTabPageControl9
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "editAndSelectText"
        UltraTab4.TabPage = Me.ultraTabPageControl7
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.Key = "SpecialRowSeparator"
        UltraTab5.TabPage = Me.UltraTabPageControl14
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.Key = "headerAndRowSelectorStyles"
        UltraTab6.TabPage = Me.ultraTabPageControl8
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab7.Key = "indentationOptions"
        UltraTab7.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        UltraTab8.Key = "wrapHeaderText"
        UltraTab8.TabPage = Me.ultraTabPageControl10
        resources.ApplyResources(UltraTab8, "UltraTab8")
        UltraTab8.ForceApplyResources = ""
        UltraTab9.Key = "groupByBreakBehavior"
        UltraTab9.TabPage = Me.ultraTabPageControl12
        resources.ApplyResources(UltraTab9, "UltraTab9")
        UltraTab9.ForceApplyResources = ""
        UltraTab10.Key = "expansionOptions"
        UltraTab10.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab10, "UltraTab10")
        UltraTab10.ForceApplyResources = ""
        UltraTab11.Key = "logicalOperator"
        UltraTab11.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab11, "UltraTab11")
        UltraTab11.ForceApplyResources = ""
        UltraTab12.Key = "rowNumbers"
        UltraTab12.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab12, "UltraTab12")
        UltraTab12.ForceApplyResources = ""
        UltraTab13.Key = "columnMovingAndSpanResizing"
        UltraTab13.TabPage = Me.ultraTabPageControl6
        resources.ApplyResources(UltraTab13, "UltraTab13")
        UltraTab13.ForceApplyResources = ""
        UltraTab14.Key = "AutoFit_ExtendLastColumn"
        UltraTab14.TabPage = Me.UltraTabPageControl13
        resources.ApplyResources(UltraTab14, "UltraTab14")
        UltraTab14.ForceApplyResources = ""
        Me.tabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab13, UltraTab14})
        Me.tabControl.TabsPerRow = 2
        Me.tabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'ultraTabSharedControlsPage1
        '
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxControlPanel)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxGrid)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxExplanation)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblGap)
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'frm52MiscFeatures
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frm52MiscFeatures"
        Me.ultraTabPageControl11.ResumeLayout(False)
        Me.pnlDoubleClickEvents.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.pnlHideTheCaption.ResumeLayout(False)
        Me.pnlHideTheCaption.PerformLayout()
        CType(Me.cmbHideTheCaption_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl9.ResumeLayout(False)
        Me.pnlButtonStyleProperty.ResumeLayout(False)
        Me.pnlButtonStyleProperty.PerformLayout()
        CType(Me.cmbButtonStyleProperty_Styles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl7.ResumeLayout(False)
        Me.pnlEditAndSelectText.ResumeLayout(False)
        Me.pnlEditAndSelectText.PerformLayout()
        CType(Me.cmbEditAndSelectText_CellClickAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.pnlSpecialRowSeparator.ResumeLayout(False)
        CType(Me.ultraGroupBoxSpecialRowSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxSpecialRowSeparator.ResumeLayout(False)
        Me.ultraGroupBoxSpecialRowSeparator.PerformLayout()
        CType(Me.cmbSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_Default, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_None, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_FilterRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_Headers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_TemplateAddRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_SummaryRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_FixedRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSpecialRowSeparator_All, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl8.ResumeLayout(False)
        Me.pnlHeaderAndRowSelectorStyles.ResumeLayout(False)
        Me.pnlHeaderAndRowSelectorStyles.PerformLayout()
        CType(Me.cmbHeaderAndRowSelectorStyles_RowSelectorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHeaderAndRowSelectorStyles_HeaderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.pnlIndentationOptions.ResumeLayout(False)
        Me.pnlIndentationOptions.PerformLayout()
        CType(Me.trkIndentationOptions_GrpByRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkIndentationOptions_ExpIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl10.ResumeLayout(False)
        Me.pnlWrapHeaderText.ResumeLayout(False)
        CType(Me.chkWrapHeaderText_Wrapped, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl12.ResumeLayout(False)
        Me.pnlGroupByBreakBehavior.ResumeLayout(False)
        Me.pnlGroupByBreakBehavior.PerformLayout()
        CType(Me.cmbGroupByBreakBehavior_GroupByMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.pnlGroupByRowExpansionOptions.ResumeLayout(False)
        Me.pnlGroupByRowExpansionOptions.PerformLayout()
        CType(Me.cmbGroupByRowExpansionOptions_InitialExpansionState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroupByRowExpansionOptions_ExpansionStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl5.ResumeLayout(False)
        Me.pnlLogicalOperatorProperty.ResumeLayout(False)
        Me.pnlLogicalOperatorProperty.PerformLayout()
        CType(Me.cmbLogicalOperator_LogicalOp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.pnlRowNumbers.ResumeLayout(False)
        Me.pnlRowNumbers.PerformLayout()
        CType(Me.trkRowNumbers_RowSelectorWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRowNumbers_RowSelectorNumberStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl6.ResumeLayout(False)
        Me.pnlColumnMovingAndSpanResizing.ResumeLayout(False)
        Me.pnlColumnMovingAndSpanResizing.PerformLayout()
        CType(Me.cmbColumnMovingAndSpanResizing_LabelSpanSizing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbColumnMovingAndSpanResizing_CellSpanSizing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbColumnMovingAndSpanResizing_ColumnMoving, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBoxControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxControlPanel.ResumeLayout(False)
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel3.ResumeLayout(False)
        CType(Me.grpBoxGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxGrid.ResumeLayout(False)
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBoxExplanation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxExplanation.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.pnlAutoFit_ExtendLastColumn.ResumeLayout(False)
        Me.pnlAutoFit_ExtendLastColumn.PerformLayout()
        CType(Me.cmbAutoFitStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
