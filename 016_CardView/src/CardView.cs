using System;
using System.Collections.Generic;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using CardView.Data;
using CardView.Properties;
using Infragistics.Extension;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using Padding = System.Windows.Forms.Padding;


namespace CardView
{


    /// <summary>
    /// This sample demonstrates the following features:
    /// <list type="bullet">
    /// <item>CardView</item>
    /// <item>Styles</item>
    /// <item>UltraGridCardView</item>
    /// <item>CardSettings</item>
    /// </list>
    /// </summary>
    public partial class CardView : Form
    {

        // A list to keep track of loaded styles.
        private readonly List<string> _loadedStyleLibraryList = new List<string>();

        public CardView()
        {
            this.InitializeComponent();
            // The Load event handler method is generally where you will do any initialization of the form that is required.
            this.Load += this.Form1Load;

            // Handlers are attached after InitializeComponent, so values the designer sets, such
            // as chkBand0 being checked, raise none of them.
            this.cmbCardStyle.ValueChanged += this.cmbCardStyle_ValueChanged;
            this.cmbCardSettings.ValueChanged += this.cmbCardSettings_ValueChanged;
            this.cmbAppStyleLibrary.ValueChanged += this.cmbAppStyleLibrary_ValueChanged;

            this.chkCardScrolling.CheckStateChanged += this.chkCardScrolling_CheckedChanged;
            this.chkBand0.CheckedChanged += this.chkBand0_CheckedChanged;
            this.chkBand1.CheckedChanged += this.chkBand1_CheckedChanged;

        }

        #region eventHandlers

        private void Form1Load(object sender, EventArgs e)
        {
            this.InitializeForm();
            // Binding has to come before the two combo initializers below. Setting their
            // SelectedIndex raises ValueChanged, and those handlers index DisplayLayout.Bands,
            // which holds the category and product levels only once the data source is set.
            this.BindingData();
            this.InitializeComboCardSettingStyle();
            this.InitializeComboCardStyle();
            this.InitializeCardViewInBands();
        }


        private void cmbCardStyle_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = this.cmbCardStyle;
            if (combo == null) return;
            this.ApplyCardStyling(combo.SelectedIndex);
        }

        private void cmbCardSettings_ValueChanged(object sender, EventArgs e)
        {
            UltraComboEditor combo = this.cmbCardSettings;
            if (combo == null) return;

            // Band 0 when the first box is checked, otherwise band 1. ApplyCardStyling and the
            // scrolling handler pick the band by the same rule, so every card control acts on the
            // same band.
            int bandIndex = this.chkBand0.Checked ? 0 : 1;

            UltraGridBand band = this.ultraGrid1.DisplayLayout.Bands[bandIndex];
            if (band == null) return;

            // Cases follow the order in which InitializeComboCardSettingStyle adds the items. An
            // index outside 0 to 3, such as -1 with nothing selected, leaves the style unchanged.
            switch (combo.SelectedIndex)
            {
                case 0:
                    band.CardSettings.Style = CardStyle.Compressed;
                    break;
                case 1:
                    band.CardSettings.Style = CardStyle.MergedLabels;
                    break;
                case 2:
                    band.CardSettings.Style = CardStyle.StandardLabels;
                    break;
                case 3:
                    band.CardSettings.Style = CardStyle.VariableHeight;
                    break;
            }
        }

        private void cmbAppStyleLibrary_ValueChanged(object sender, EventArgs e)
        {
            // The display text is the library key and Value is the manifest resource name, as
            // InitializeForm stored them.
            this.LoadStyleLibrary(this.cmbAppStyleLibrary.SelectedItem.DisplayText,
                ((this.cmbAppStyleLibrary.Value).ToString()));
        }


        private void chkCardScrolling_CheckedChanged(object sender, EventArgs e)
        {
            int bandIndex = this.chkBand0.Checked ? 0 : 1;

            UltraGridBand band = this.ultraGrid1.DisplayLayout.Bands[bandIndex];
            if (band == null) return;

            // This flips the band's current value instead of reading the check box, so band and
            // box must start in step. InitializeCardViewInBands and ViewSelectedBand set the value
            // to match the box.
            band.CardSettings.CardScrollbars = band.CardSettings.CardScrollbars == CardScrollbars.None
            ? CardScrollbars.Automatic
            : CardScrollbars.None;
        }

        private void chkBand0_CheckedChanged(object sender, EventArgs e)
        {
            // Both boxes must exist before one can mirror the other.
            if (this.chkBand0 == null || this.chkBand1 == null) return;
            // Each box's handler writes the inverse into the other box, so the two stay mutually
            // exclusive and exactly one band is the target of the card controls.
            this.chkBand1.Checked = !this.chkBand0.Checked;

            int bandIndex = this.chkBand0.Checked ? 0 : 1;
            this.ViewSelectedBand(bandIndex);
        }

        private void chkBand1_CheckedChanged(object sender, EventArgs e)
        {
            if (this.chkBand0 == null || this.chkBand1 == null) return;
            this.chkBand0.Checked = !this.chkBand1.Checked;

            // Band 1 when this box is checked, otherwise band 0, mirroring the rule in the
            // chkBand0 handler.
            int bandIndex = this.chkBand1.Checked ? 1 : 0;
            this.ViewSelectedBand(bandIndex);
        }

        #endregion //eventHandlers

        public void InitializeForm()
        {

            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;

            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Adding Style Libaries to App Style combo box
            int indexOSThemes = -1;

            foreach (string styleLibraryResourceName in GetStyleLibraryResourceNames())
            {
                if (styleLibraryResourceName.Contains("SampleBrowser"))
                {
                    // Items.Count before the Add is the index the new item will get. If several
                    // names contain "SampleBrowser" the last one wins. If none does, nothing is
                    // preselected and no library is loaded at start.
                    indexOSThemes = this.cmbAppStyleLibrary.Items.Count;
                }
                string displayName = styleLibraryResourceName.Replace(".isl", "");
                // The display name is the text after the last dot once ".isl" is removed, e.g.
                // "A.B.Dark.isl" gives "A.B.Dark" and then "Dark". Replace removes every ".isl",
                // not only the suffix. This display name becomes the style library key in
                // LoadStyleLibrary.
                this.cmbAppStyleLibrary.Items.Add(styleLibraryResourceName, displayName.Remove(0, displayName.LastIndexOf('.') + 1));
            }
            // "None" is added last, so it stays after the sorted libraries, and it is the only
            // item when no .isl resource is embedded.
            this.cmbAppStyleLibrary.Items.Add("None", "None");

            if (indexOSThemes >= 0)
            {
                // Setting SelectedIndex raises ValueChanged, so the chosen library is loaded and
                // applied while the form is loading.
                this.cmbAppStyleLibrary.SelectedIndex = indexOSThemes;
            }
        }


        public void InitializeComboCardSettingStyle()
        {
            UltraComboEditor combo = this.cmbCardSettings;
            if (combo == null) return;

            combo.Items.Add(CardStyle.Compressed);
            combo.Items.Add(CardStyle.MergedLabels);
            combo.Items.Add(CardStyle.StandardLabels);
            combo.Items.Add(CardStyle.VariableHeight);

            // Index 1 is MergedLabels. Setting it raises ValueChanged, which applies that layout
            // to the selected band.
            combo.SelectedIndex = 1;
        }

        public void InitializeComboCardStyle()
        {
            UltraComboEditor combo = this.cmbCardStyle;
            if (combo == null) return;

            combo.Items.Add("Default");
            combo.Items.Add("Traditional");
            combo.Items.Add("Corporate");
            combo.Items.Add("Conservative");
            combo.Items.Add("Techno");
            combo.Items.Add("High Contrast");
            combo.Items.Add("3D");
            combo.Items.Add("Gradient Style 1");
            combo.Items.Add("Gradient Style 2");
            combo.Items.Add("Gradient Style 3");
            combo.Items.Add("Borders Style 1");
            combo.Items.Add("Borders Style 2");
            combo.Items.Add("Borders Style 3");

            // Setting index 0 raises ValueChanged and applies the "Default" preset to the selected
            // band.
            combo.SelectedIndex = 0;
        }

        public void InitializeCardViewInBands()
        {
            this.chkBand0.Checked = true;
            // The designer already leaves chkBand0 checked, so card view and scrollbars for band 0
            // are set directly here rather than through the check box handler.
            this.ultraGrid1.DisplayLayout.Bands[0].CardView = true;
            this.ultraGrid1.DisplayLayout.Bands[0].CardSettings.CardScrollbars = CardScrollbars.None;
        }

        public void ViewSelectedBand(int bandLevel)
        {
            // Card view is cleared on every band first so that at most one level shows as cards.
            // The new band's scrollbars then follow the check box, since the scrolling handler
            // only toggled the previous band.
            foreach (UltraGridBand band in this.ultraGrid1.DisplayLayout.Bands)
            {
                band.CardView = false;
            }
            this.ultraGrid1.DisplayLayout.Bands[bandLevel].CardView = true;
            this.ultraGrid1.DisplayLayout.Bands[bandLevel].CardSettings.CardScrollbars = this.chkCardScrolling.Checked ? CardScrollbars.Automatic : CardScrollbars.None;
        }

        public void BindingData()
        {

            this.ultraGrid1.DataSource = DataUtil.CategoriesAndProducts;
            // Expanding recursively makes the product rows under every category visible, so band 1
            // has cards to show when it is selected.
            this.ultraGrid1.Rows.ExpandAll(true);

        }


        private void ApplyCardStyling(int selectedIndex)
        {

            int bandIndex = this.chkBand0.Checked ? 0 : 1;

            UltraGridBand band = this.ultraGrid1.DisplayLayout.Bands[bandIndex];

            if (band == null) return;

            //Reset 
            band.CardSettings.Reset();
            // Every preset starts from reset card settings, override and header visibility, so
            // nothing from the previous preset carries over, and scrollbars follow the scrolling
            // check box after a preset change. The grid-wide UseOsThemes is turned back on below because
            // Techno and Borders Style 2 and 3 switch it off, and it is not part of the band.
            band.CardSettings.CardScrollbars = this.chkCardScrolling.Checked ? CardScrollbars.Automatic : CardScrollbars.None;
            band.Override.Reset();
            band.ResetHeaderVisible();

            // For 3D theme
            this.ultraGrid1.UseOsThemes = DefaultableBoolean.True;

            // Alpha levels run from 0 to 255, so 128 draws the header at about half opacity. It is
            // set before the switch so that it applies under every preset.
            band.Override.HeaderAppearance.AlphaLevel = 128;

            // Cases follow the order in which InitializeComboCardStyle adds the names, 0 "Default"
            // through 12 "Borders Style 3". Adding or reordering a name needs the matching case
            // moved too. Any other index keeps only the reset state set above.
            switch (selectedIndex)
            {
                case 0: // "Default"

                    // Reduce width of card so the default card styling fits without the application of styling.
                    band.CardSettings.LabelWidth = 85;
                    // The label takes 85 of the 140, leaving 55 for the values. The presets below
                    // use 95 of 140 (45 left) or 85 of 200 (115 left).
                    band.CardSettings.Width = 140;
                    break;

                case 1: // "Traditional"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // Space among cells
                    band.Override.CellSpacing = 0;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;

                case 2: // "Corporate"

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.RaisedSoft;

                    // Space among cards
                    band.Override.CardSpacing = 10;

                    // Align Header Text
                    band.Override.HeaderAppearance.TextHAlign = HAlign.Right;

                    // Bold Header
                    band.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True;

                    // Card background color
                    band.Override.CellAppearance.BackColor = Color.WhiteSmoke;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 95;
                    band.CardSettings.Width = 140;

                    break;

                case 3: // "Conservative"

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Solid;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Dotted;

                    // Caption formatting
                    band.Override.CardCaptionAppearance.BackColor = Color.DarkGoldenrod;
                    band.Override.CardCaptionAppearance.FontData.SizeInPoints = 10;

                    // Card background color
                    band.Override.CellAppearance.BackColor = Color.Ivory;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 95;
                    band.CardSettings.Width = 140;
                    break;

                case 4: // "Techno"

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Space among cards
                    band.Override.CardSpacing = 5;

                    // For OS Themed Look and Feel like Borders and Header
                    this.ultraGrid1.UseOsThemes = DefaultableBoolean.False;

                    // Card area border
                    band.Override.BorderStyleCardArea = UIElementBorderStyle.Solid;

                    // Header borders.
                    band.Override.BorderStyleHeader = UIElementBorderStyle.Dotted;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Solid;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Rounded4;

                    // Header appearance
                    band.Override.HeaderAppearance.BackColor = Color.Silver;
                    band.Override.HeaderAppearance.BackColor2 = Color.White;
                    band.Override.HeaderAppearance.BackGradientStyle = GradientStyle.Elliptical;

                    // Card area appearance
                    band.Override.CardAreaAppearance.BackColor = Color.LightGray;

                    // Caption appearance
                    band.Override.CardCaptionAppearance.BackColor = Color.DarkGray;
                    band.Override.CardCaptionAppearance.BackColor2 = Color.White;
                    band.Override.CardCaptionAppearance.BackGradientStyle = GradientStyle.Rectangular;
                    band.Override.CardCaptionAppearance.ForeColor = Color.Black;
                    band.Override.SelectedCardCaptionAppearance.ForeColor = Color.Black;

                    // Card background color
                    band.Override.CellAppearance.BackColor = Color.White;
                    band.Override.CellAppearance.BackColor2 = Color.DarkGray;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Horizontal;
                    band.Override.CellAppearance.ForeColor = Color.Black;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 95;
                    band.CardSettings.Width = 140;
                    break;

                case 5: // "High Contrast"

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Dashed;

                    // Header formatting
                    band.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True;
                    band.Override.HeaderAppearance.BackColor = Color.Black;
                    band.Override.HeaderAppearance.ForeColor = Color.Lime;

                    // Caption formatting
                    band.Override.CardCaptionAppearance.BackColor = Color.LimeGreen;
                    band.Override.CardCaptionAppearance.ForeColor = Color.Black;

                    // Card formatting
                    band.Override.CellAppearance.BackColor = Color.Black;
                    band.Override.CellAppearance.ForeColor = Color.Lime;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 95;
                    band.CardSettings.Width = 140;
                    break;

                case 6: // "3D"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Etched;

                    // Card area border
                    band.Override.BorderStyleCardArea = UIElementBorderStyle.Inset;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Raised;

                    // Space among cards
                    band.Override.CardSpacing = 10;

                    // Bold Header
                    band.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;

                case 7: // "Gradient Style 1"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Inset;

                    // Caption formatting
                    band.Override.CardCaptionAppearance.BackColor = Color.RoyalBlue;
                    band.Override.CardCaptionAppearance.BackColor2 = Color.White;
                    band.Override.CardCaptionAppearance.BackGradientStyle = GradientStyle.Circular;
                    band.Override.CardCaptionAppearance.FontData.Bold = DefaultableBoolean.True;

                    // Header appearance
                    band.Override.HeaderAppearance.BackColor = Color.WhiteSmoke;

                    // Card background color
                    band.Override.CellAppearance.BackColor = Color.White;
                    band.Override.CellAppearance.BackColor2 = Color.RoyalBlue;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Horizontal;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;

                case 8: // "Gradient Style 2"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Solid;

                    // Align Caption Text
                    band.Override.CardCaptionAppearance.TextHAlign = HAlign.Left;

                    // Bold Caption
                    band.Override.CardCaptionAppearance.FontData.Bold = DefaultableBoolean.True;

                    // Caption Text Color
                    band.Override.CardCaptionAppearance.ForeColor = Color.Lavender;

                    // Header formatting
                    band.Override.HeaderAppearance.BackColor = Color.LightSteelBlue;
                    band.Override.HeaderAppearance.BackColor2 = Color.Lavender;
                    band.Override.HeaderAppearance.BackGradientStyle = GradientStyle.BackwardDiagonal;
                    band.Override.HeaderAppearance.TextHAlign = HAlign.Right;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;

                case 9: // "Gradient Style 3"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Space among cards
                    band.Override.CardSpacing = 10;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Dashed;

                    // Caption formatting
                    band.Override.CardCaptionAppearance.BackColor = Color.LightSeaGreen;
                    band.Override.CardCaptionAppearance.BackColor2 = Color.Turquoise;
                    band.Override.CardCaptionAppearance.BackGradientStyle = GradientStyle.Circular;
                    band.Override.CardCaptionAppearance.FontData.Bold = DefaultableBoolean.True;

                    // Header formatting
                    band.Override.HeaderAppearance.BackColor = Color.PaleTurquoise;
                    band.Override.HeaderAppearance.BackColor2 = Color.DarkTurquoise;
                    band.Override.HeaderAppearance.BackGradientStyle = GradientStyle.Rectangular;
                    band.Override.HeaderAppearance.TextHAlign = HAlign.Right;

                    // Card formatting
                    band.Override.CellAppearance.BackColor = Color.White;
                    band.Override.CellAppearance.BackColor2 = Color.Gainsboro;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Rectangular;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;

                case 10: // "Borders Style 1"

                    // Space among cells
                    band.Override.CellSpacing = 0;

                    // Space among cards
                    band.Override.CardSpacing = 0;

                    // Card area border
                    band.Override.BorderStyleCardArea = UIElementBorderStyle.Solid;

                    // Header borders.
                    band.Override.BorderStyleHeader = UIElementBorderStyle.Rounded4;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Rounded4;

                    // Card formatting
                    band.Override.CellAppearance.BackColor2 = Color.Gainsboro;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Horizontal;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 95;
                    band.CardSettings.Width = 140;
                    break;

                case 11: // "Borders Style 2"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // For OS Themed Look and Feel like Borders and Header
                    this.ultraGrid1.UseOsThemes = DefaultableBoolean.False;

                    // Space among cells
                    band.Override.CellSpacing = 0;

                    // Space among cards
                    band.Override.CardSpacing = 3;

                    // Card area border
                    band.Override.BorderStyleCardArea = UIElementBorderStyle.Solid;

                    // Header borders.
                    band.Override.BorderStyleHeader = UIElementBorderStyle.Rounded4;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Rounded4;

                    // Show header
                    band.HeaderVisible = true;

                    // Card formatting
                    band.Override.CellAppearance.BackColor2 = Color.Gainsboro;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Horizontal;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;
                case 12: // "Borders Style 3"

                    band.CardSettings.Style = CardStyle.StandardLabels;

                    // For OS Themed Look and Feel like Borders and Header
                    this.ultraGrid1.UseOsThemes = DefaultableBoolean.False;

                    // Space among cells
                    band.Override.CellSpacing = 1;

                    // Space among cards
                    band.Override.CardSpacing = 0;

                    // Card area border
                    band.Override.BorderStyleCardArea = UIElementBorderStyle.Solid;

                    // Header borders.
                    band.Override.BorderStyleHeader = UIElementBorderStyle.Solid;

                    // Cell border
                    band.Override.BorderStyleCell = UIElementBorderStyle.Rounded4;

                    // Row borders
                    band.Override.BorderStyleRow = UIElementBorderStyle.Solid;

                    // Card formatting
                    band.Override.CellAppearance.BackColor2 = Color.Gainsboro;
                    band.Override.CellAppearance.BackGradientStyle = GradientStyle.Horizontal;
                    band.Override.HeaderAppearance.TextHAlign = HAlign.Right;

                    // Get more room for the card content
                    band.CardSettings.LabelWidth = 85;
                    band.CardSettings.Width = 200;
                    break;
            }
        }


        #region AppStyling Methods


        /// <summary>
        /// Check if applied style library if not loads library file
        /// and applies.
        /// </summary>
        /// <param name="styleLibraryKey">Style library key.</param>
        /// <param name="resourcePath">Library name for the style</param>
        private void LoadStyleLibrary(string styleLibraryKey, string resourcePath)
        {
            // If style library is not yet loaded then load. Store loaded step library to the list.
            if (!_loadedStyleLibraryList.Contains(styleLibraryKey))
            {
                // The lookup runs even for "None", whose load is skipped. A using block accepts a
                // null stream when no resource has that name.
                using (System.IO.Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourcePath))
                {
                    if (!styleLibraryKey.Equals("None"))
                    {
                        // The key passed here is the name SetStyleLibraryName gives the grid, so
                        // the two must stay identical for the library to take effect.
                        StyleManager.Load(stream, false, styleLibraryKey);
                    }
                }
                // The key is recorded even when nothing was loaded, so each library is read from
                // the assembly at most once. Reselecting it only reassigns the name below.
                _loadedStyleLibraryList.Add(styleLibraryKey);
            }

            // Set style library name to the control.
            SetStyleLibraryName(this.ultraGrid1, styleLibraryKey);
        }


        /// <summary>
        /// Gets the style library resource names.
        /// </summary>
        /// <returns>Return list of style library settings resource files.</returns>
        internal static string[] GetStyleLibraryResourceNames()
        {
            List<string> styleLibraryResources = new List<string>(Assembly.GetExecutingAssembly().GetManifestResourceNames());
            // Sorting before filtering puts the theme combo in alphabetical order. An assembly
            // without .isl resources yields an empty array.
            styleLibraryResources.Sort();
            return styleLibraryResources.FindAll((i) => i.EndsWith(".isl")).ToArray();
        }
        private void SetStyleLibraryName(Control control, string styleLibraryName)
        {
            Infragistics.Win.UltraControlBase ultraControl = control as Infragistics.Win.UltraControlBase;

            if (ultraControl == null) return;

            // "None" maps to an empty StyleLibraryName, which detaches the grid from every loaded
            // library. Controls that are not UltraControlBase are ignored.
            if (styleLibraryName.Equals("None"))
            {
                ultraControl.StyleLibraryName = string.Empty;
                return;
            }

            ultraControl.StyleLibraryName = styleLibraryName;
        }
        #endregion //AppStyling Methods
    }
}
