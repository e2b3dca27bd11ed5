/*
 * A Windows Forms editor whose ribbon has three popup galleries (color, font family, font size)
 * that preview formatting on the selected text of a rich text box while an item is hovered, and
 * apply it when the item is clicked. Each preview first undoes any earlier preview through the
 * text box's own undo, then sets the new format and raises isLivePreviewActive. A click undoes the
 * preview before applying for real. lastValidSelectionFont is the shared base for every new font
 * and for the family and size gallery captions, so it must be set before InitializeRibbon runs.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace LivePreview_CS
{
	public class Form1 : System.Windows.Forms.Form
	{
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private System.Windows.Forms.Panel Form1_Fill_Panel;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Top;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Bottom;
        private System.Windows.Forms.RichTextBox richTextBox1;
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Base font for building previews and applied fonts. It starts as the form's Font and
        /// changes only when the selection has a single font or when a family or size is applied,
        /// never during a preview.
        /// </summary>
        private Font lastValidSelectionFont;
        private PopupGalleryTool fontColorGallery;
        private PopupGalleryTool fontSizeGallery;
        private PopupGalleryTool fontFamilyGallery;
        /// <summary>
        /// True while exactly one preview change sits on the text box's undo stack, so
        /// HideLivePreview undoes it once and no more.
        /// </summary>
        private bool isLivePreviewActive;

		public Form1()
		{
			InitializeComponent();
            // Set before InitializeRibbon because the gallery setup reads its Name and Size for
            // the captions.
            lastValidSelectionFont = Font;
            InitializeRibbon();
		}
        /// <summary>
        /// The toolbars manager is created with the components container, so disposing that
        /// container disposes the manager too.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
                components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// Only the ToolClick and SelectionChanged handlers are wired here; the ribbon tab, group,
        /// galleries and their events are built in code by InitializeRibbon.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this.Form1_Fill_Panel = new System.Windows.Forms.Panel();
            this.richTextBox1 = new System.Windows.Forms.RichTextBox();
            this._Form1_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.Form1_Fill_Panel.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            // 
            // Form1_Fill_Panel
            // 
            this.Form1_Fill_Panel.Controls.Add(this.richTextBox1);
            this.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.Form1_Fill_Panel, "Form1_Fill_Panel");
            this.Form1_Fill_Panel.Name = "Form1_Fill_Panel";
            // 
            // richTextBox1
            // 
            this.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            resources.ApplyResources(this.richTextBox1, "richTextBox1");
            this.richTextBox1.Name = "richTextBox1";
            this.richTextBox1.SelectionChanged += new System.EventHandler(this.richTextBox1_SelectionChanged);
            // 
            // _Form1_Toolbars_Dock_Area_Left
            // 
            this._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left");
            this._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left";
            this._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Right
            // 
            this._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right");
            this._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right";
            this._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Top
            // 
            this._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top");
            this._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top";
            this._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Bottom
            // 
            this._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom");
            this._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom";
            this._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.Form1_Fill_Panel);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Top);
            this.Name = "Form1";
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.Form1_Fill_Panel.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Windows Forms needs a single-threaded apartment on the UI thread.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.Run(new Form1());
        }

        private void HideLivePreview()
        {
            if (isLivePreviewActive)
            {
                // Let the text box handle undoing because it keeps track of its undo
                // state and we don't want to undo more than was previous done.
                richTextBox1.Undo();
                // Cleared so that a second call does not undo a real edit made by the user.
                isLivePreviewActive = false;
            }
        }

        /// <summary>
        /// Adds one item per KnownColor value, keyed and titled by the color name. The Color is
        /// stored in Tag, and the gallery handlers cast it back.
        /// </summary>
        private void InitializeColorGallery()
        {
            fontColorGallery.SharedProps.Caption = Properties.Resources.BackColor;
            fontColorGallery.SharedProps.KeyTip = "C";
            fontColorGallery.ItemSettings.Appearance.BorderColor = Color.Gray;
            fontColorGallery.ItemPadding.Bottom = 1;
            fontColorGallery.ItemPadding.Right = 1;
            // Small square swatches with a one-pixel gap at the right and bottom.
            fontColorGallery.ItemSizeInPreview = new Size(15, 15);
            fontColorGallery.MinPreviewColumns = 10;

            foreach (KnownColor knownColor in Enum.GetValues(typeof(KnownColor)))
            {
                Color c = Color.FromKnownColor(knownColor);
                GalleryToolItem item = fontColorGallery.Items.Add(c.Name);
                item.Settings.Appearance.BackColor = c;
                item.Title = c.Name;
                // For example, Red gives "R = 255, G = 0, B = 0".
                item.Description = "R = " + c.R + ", G = " + c.G + ", B = " + c.B;
                item.Tag = c;
            }
        }

        private void InitializeFontSizeGallery()
        {
            fontSizeGallery.SharedProps.KeyTip = "S";
            fontSizeGallery.ItemStyle = ItemStyle.TextOnlyAlways;
            // Sets the caption from lastValidSelectionFont.Size; this runs before the items below
            // are added.
            UpdateFontSizeGallery();
            fontSizeGallery.ShowPreviewInRibbon = false;
            fontSizeGallery.MinDropDownColumns = 1;
            fontSizeGallery.MaxDropDownColumns = 1;

            // Steps of 0.5 are exact in float, so the values are 6, 6.5 … 25, which is 39 items.
            // The key is fontSize.ToString(), the same format UpdateFontSizeGallery looks up.
            for (float fontSize = 6; fontSize <= 25; fontSize += 0.5f)
            {
                GalleryToolItem item = fontSizeGallery.Items.Add(fontSize.ToString());
                item.Title = fontSize.ToString();
                // Stored as a boxed float, which is why the handlers cast with (float).
                item.Tag = fontSize;
            }
        }

        private void InitializeFontFamilyGallery()
        {
            fontFamilyGallery.SharedProps.KeyTip = "F";
            fontFamilyGallery.ItemStyle = ItemStyle.TextOnlyAlways;
            UpdateFontFamilyGallery();
            fontFamilyGallery.ShowPreviewInRibbon = false;
            fontFamilyGallery.MinDropDownColumns = 1;
            fontFamilyGallery.MaxDropDownColumns = 1;

            // Each installed font family becomes an item keyed by its name and drawn in its own
            // typeface.
            foreach (FontFamily fontFamily in FontFamily.Families)
            {
                // cambria math can only display math symbols so don't list it
                if (fontFamily.Name == "Cambria Math")
                    continue;

                GalleryToolItem item = fontFamilyGallery.Items.Add(fontFamily.Name);
                item.Settings.Appearance.FontData.Name = fontFamily.Name;
                item.Title = fontFamily.Name;

                // Builds a span for each style the family supports, each span drawn in that
                // family, so the tooltip shows samples, e.g. " Regular Bold Italic".
                string markupText = "";
                if (fontFamily.IsStyleAvailable(FontStyle.Regular))
                    markupText = markupText + " <span style=\"font-family:" + fontFamily.Name + ";\">" +
                                Properties.Resources.Regular + "</span>";
                if (fontFamily.IsStyleAvailable(FontStyle.Bold))
                    markupText = markupText + " <span style=\"font-family:" + fontFamily.Name +
                                "; font-weight:bold;\">" + Properties.Resources.Bold + "</span>";
                if (fontFamily.IsStyleAvailable(FontStyle.Italic))
                    markupText = markupText + " <span style=\"font-family:" + fontFamily.Name +
                                "; font-style:italic;\">" + Properties.Resources.Italic + "</span>";
                if (fontFamily.IsStyleAvailable(FontStyle.Underline))
                    markupText = markupText + " <span style=\"font-family:" + fontFamily.Name +
                                "; text-decoration:underline;\">" + Properties.Resources.Underline + "</span>";

                item.Description = Properties.Resources.StylesAvailable + markupText;
                // Holds the FontFamily that the handlers pass to CreateFontFromFontFamily.
                item.Tag = fontFamily;
            }
        }

        private void InitializeRibbon()
        {
            ultraToolbarsManager1.Ribbon.Visible = true;
            // The images are read from the parent of the executable's directory.
            ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = Image.FromFile(System.IO.Path.GetDirectoryName(Application.ExecutablePath) + @"/../igMenu.png");
            var tool1 = new ButtonTool("Exit");
            ultraToolbarsManager1.Tools.Add(tool1);
            tool1.SharedProps.AppearancesSmall.Appearance.Image = Image.FromFile(System.IO.Path.GetDirectoryName(Application.ExecutablePath) + @"/../exit.png");
            tool1.SharedProps.Caption = Properties.Resources.Exit;
            tool1.SharedProps.DisplayStyle = ToolDisplayStyle.ImageAndText;
            tool1.SharedProps.KeyTip = "X";
            // The footer only references the tool by key; ultraToolbarsManager1_ToolClick closes
            // the form on "Exit".
            ultraToolbarsManager1.Ribbon.ApplicationMenu.FooterToolbar.Tools.AddTool("Exit");

            RibbonTab homeTab = ultraToolbarsManager1.Ribbon.Tabs.Add("Home");
            homeTab.KeyTip = "H";
            homeTab.Caption = Properties.Resources.Home;

            RibbonGroup formatGroup = homeTab.Groups.Add("Format");
            formatGroup.KeyTip = "ZF";
            formatGroup.Caption = Properties.Resources.Format;

            // The keys "FontColor", "FontFamily" and "FontSize" must match the switch cases in
            // both gallery handlers.
            fontColorGallery = new PopupGalleryTool("FontColor");
            ultraToolbarsManager1.Tools.Add(fontColorGallery);

            fontFamilyGallery = new PopupGalleryTool("FontFamily");
            ultraToolbarsManager1.Tools.Add(fontFamilyGallery);

            fontSizeGallery = new PopupGalleryTool("FontSize");
            ultraToolbarsManager1.Tools.Add(fontSizeGallery);

            formatGroup.Tools.AddTool("FontColor");
            formatGroup.Tools.AddTool("FontFamily");
            formatGroup.Tools.AddTool("FontSize");

            ultraToolbarsManager1.GalleryToolActiveItemChange += ultraToolbarsManager1_GalleryToolActiveItemChange;
            ultraToolbarsManager1.GalleryToolItemClick += ultraToolbarsManager1_GalleryToolItemClick;

            // The galleries are filled only after they are registered with the manager and placed
            // in the group.
            InitializeColorGallery();
            InitializeFontFamilyGallery();
            InitializeFontSizeGallery();
        }

        /// <summary>
        /// Color is not part of Font, so lastValidSelectionFont and the captions stay as they are.
        /// </summary>
        private void ApplyNewFontColor(Color color)
        {
            richTextBox1.SelectionColor = color;
        }

        private void UpdateLivePreviewFontColor(Color newColor)
        {
            // The old preview is undone first so that the later undo reverts only this newest
            // change.
            HideLivePreview();
            richTextBox1.SelectionColor = newColor;
            isLivePreviewActive = true;
        }

        private void ApplyNewFontFamily(FontFamily newFontFamily)
        {
            // Null when the family offers none of the four tried styles; in that case nothing
            // changes.
            Font font = CreateFontFromFontFamily(newFontFamily);
            if (null == font)
                return;

            richTextBox1.SelectionFont = font;
            // Recorded so that later previews and size changes build on this family.
            lastValidSelectionFont = font;
            UpdateFontFamilyGallery();
        }

        /// <summary>
        /// Keeps the size and style of lastValidSelectionFont and falls back to Regular, then Bold,
        /// Italic and Underline. Example: last font is Bold Italic 12 and the family has only
        /// Regular, so the result is Regular 12.
        /// </summary>
        private Font CreateFontFromFontFamily(FontFamily family)
        {
            FontStyle fontStyle = lastValidSelectionFont.Style;
            if (!family.IsStyleAvailable(fontStyle)) {
                // If the currently selected font style is not available in the new font family then
                // try to use a different font style.
                if (family.IsStyleAvailable(FontStyle.Regular))
                    fontStyle = FontStyle.Regular;
                else if (family.IsStyleAvailable(FontStyle.Bold))
                    fontStyle = FontStyle.Bold;
                else if (family.IsStyleAvailable(FontStyle.Italic))
                    fontStyle = FontStyle.Italic;
                else if (family.IsStyleAvailable(FontStyle.Underline))
                    fontStyle = FontStyle.Underline;
                else
                    return null; // style is not available for this font family
            }
            return new Font(family, lastValidSelectionFont.Size, fontStyle);
        }

        /// <summary>
        /// Shows the font name in the caption and highlights the matching item. If the name is not
        /// in the list (Cambria Math, for example), the highlight is cleared with null.
        /// </summary>
        private void UpdateFontFamilyGallery()
        {
            fontFamilyGallery.SharedProps.Caption = Properties.Resources.Font +
                    lastValidSelectionFont.Name;

            if (fontFamilyGallery.Items.Exists(lastValidSelectionFont.FontFamily.Name))
                fontFamilyGallery.SelectedItemKey = lastValidSelectionFont.FontFamily.Name;
            else
                fontFamilyGallery.SelectedItemKey = null;
        }

        private void UpdateLivePreviewFontFamily(FontFamily newFontFamily)
        {
            HideLivePreview();

            Font font = CreateFontFromFontFamily(newFontFamily);
            // This returns after HideLivePreview, so the flag stays false and nothing is left to
            // undo.
            if (null == font)
                return;

            richTextBox1.SelectionFont = font;
            isLivePreviewActive = true;
        }

        private void ApplyNewFontSize(float newSize)
        {
            Font font = CreateFontFromSize(newSize);
            richTextBox1.SelectionFont = font;
            lastValidSelectionFont = font;
            UpdateFontSizeGallery();
        }

        /// <summary>
        /// Keeps the family and style. Example: Arial Bold 10 with 14.5 becomes Arial Bold 14.5.
        /// </summary>
        private Font CreateFontFromSize(float newSize)
        {
            return new Font(lastValidSelectionFont.FontFamily, newSize, lastValidSelectionFont.Style);
        }

        private void UpdateFontSizeGallery()
        {
            fontSizeGallery.SharedProps.Caption = Properties.Resources.Size +
                    lastValidSelectionFont.Size;

            // A size of 11 matches key "11"; a size of 26 or 7.25 is not in the list and clears
            // the highlight.
            if (fontSizeGallery.Items.Exists(lastValidSelectionFont.Size.ToString()))
                fontSizeGallery.SelectedItemKey = lastValidSelectionFont.Size.ToString();
            else
                fontSizeGallery.SelectedItemKey = null;
        }

        private void UpdateLivePreviewFontSize(float newSize)
        {
            HideLivePreview();

            Font font = CreateFontFromSize(newSize);
            richTextBox1.SelectionFont = font;
            isLivePreviewActive = true;
        }

        private void richTextBox1_SelectionChanged(object sender, EventArgs e)
        {
            // If the selection font is null then multiple fonts or font sizes are applied to the selected text.
            Font font = richTextBox1.SelectionFont;
            // A null font means mixed fonts are selected, so the last single font is kept as the
            // base.
            if (null != font)
                lastValidSelectionFont = font;
            UpdateFontFamilyGallery();
            UpdateFontSizeGallery();
        }

        private void ultraToolbarsManager1_GalleryToolActiveItemChange(object sender, GalleryToolItemEventArgs e)
        {
            // With nothing selected there is no text to preview on.
            if (richTextBox1.SelectionLength == 0)
                return;

            // A null item means the pointer has left the gallery items.
            if (null != e.Item)
            {
                ActiveControl = null;
                switch (e.GalleryTool.Key)
                {
                    case "FontColor": UpdateLivePreviewFontColor((Color)e.Item.Tag); break;
                    case "FontFamily": UpdateLivePreviewFontFamily((FontFamily)e.Item.Tag); break;
                    case "FontSize": UpdateLivePreviewFontSize((float)e.Item.Tag); break;
                }
            }
            else
            {
                switch (e.GalleryTool.Key)
                {
                    case "FontColor":
                    case "FontFamily":
                    // Any of the three galleries ends the current preview.
                    case "FontSize": HideLivePreview(); break;
                }

                // Undoing will shift the focus. However since the font is removed from the dropdown
                // we need control to remain with the richtextbox1.
                ActiveControl = richTextBox1;
            }
        }

        private void ultraToolbarsManager1_GalleryToolItemClick(object sender, GalleryToolItemEventArgs e)
        {
            // The preview is undone before applying. Otherwise the flag would stay true, and the
            // next hover would undo the applied format instead.
            HideLivePreview();
            switch (e.GalleryTool.Key)
            {
                case "FontColor": ApplyNewFontColor((Color)e.Item.Tag); break;
                case "FontFamily": ApplyNewFontFamily((FontFamily)e.Item.Tag); break;
                case "FontSize": ApplyNewFontSize((float)e.Item.Tag); break;
            }
        }

        /// <summary>
        /// Only the "Exit" key is handled; it closes the form.
        /// </summary>
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "Exit":
                    Close();
                    break;
            }
        }
    }

}
