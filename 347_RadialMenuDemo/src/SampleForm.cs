/*
 * Builds a small rich-text editor whose formatting commands come from a radial menu docked near
 * the bottom-right corner of the centre panel. Each tab page holds one RichTextBox as its first
 * control, and every formatting method finds the active editor as SelectedTab.TabPage.Controls[0].
 * Menu events (click, check, list and value changes) are routed by tool Key into Apply/Update
 * methods that change the selection's font, colour, alignment, indent, bullet or clipboard state.
 * In the other direction, selection changes in an editor push the current font size and style
 * flags back into the menu. At load the menu's designer state is saved to XML next to the
 * executable, and Reset reloads that file.
 */
namespace RadialMenuDemo
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.IO;
    using System.Linq;
    using System.Reflection;
    using System.Windows.Forms;

    using Infragistics.Shared;
    using Infragistics.Win;
    using Infragistics.Win.Misc;
    using Infragistics.Win.UltraWinForm;
    using Infragistics.Win.UltraWinRadialMenu;
    using Infragistics.Win.UltraWinTabControl;
    using Infragistics.Win.UltraWinTabs;

    public partial class SampleForm : Form
    {
        #region Constructors (1)

        /// <summary>
        /// Wires the form: builds the designer controls, adds the first tab and its editor, then
        /// subscribes the layout, menu, button and tab events handled below.
        /// </summary>
        public SampleForm()
        {
            // Must run first, because SetupTabControlProperties and every subscription below use
            // controls that InitializeComponent creates.
            this.InitializeComponent();

            this.SetupTabControlProperties();

            this.Load += this.Form1Load;

            // Moving or resizing the form changes the screen position of the centre panel's
            // corner, so the menu is shown again at the new spot.
            this.Move += this.Form1Move;
            this.Resize += this.Form1Resize;

            this.SplitterRight.CollapsedChanged += this.SplitterRight_CollapsedChanged;
            this.SplitterTop.CollapsedChanged += this.SplitterTop_CollapsedChanged;
            this.SplitterRight.SplitterDragCompleted += this.SplitterRight_SplitterDragCompleted;
            this.SplitterTop.SplitterDragCompleted += this.SplitterTop_SplitterDragCompleted;

            // Menu events are dispatched by tool Key, so these handlers depend on the Key strings
            // set in the designer, such as "Bold", "Font Size" and "Parent Center".
            this.ultraRadialMenu1.CenterButtonClick += this.ultraRadialMenu1_CenterButtonClick;
            this.ultraRadialMenu1.ToolClick += this.ultraRadialMenu1_ToolClick;
            this.ultraRadialMenu1.ToolCheckedChanged += this.ultraRadialMenu1Tool_CheckedChanged;
            this.ultraRadialMenu1.ToolCheckedChanging += this.ultraRadialMenu1Tool_CheckedChanging;
            this.ultraRadialMenu1.ListToolSelectedValueChanged += this.ultraRadialMenu1_ListToolSelectedValueChanged;
            this.ultraRadialMenu1.ListToolSelectedValueCommitted +=
                this.ultraRadialMenu1_ListToolSelectedValueCommitted;
            this.ultraRadialMenu1.ToolValueChanged += this.ultraRadialMenu1_ToolValueChanged;

            this.btnAddPage.Click += this.btnAddPage_Click;
            this.btnReset.Click += this.btnReset_Click;

            // Editors get their SelectionChanged handler when their tab becomes selected, which is
            // how the font tools follow the caret.
            this.ultraTabControl1.SelectedTabChanged += this.ultraTabControl1_SelectedTabChanged;
        }

        #endregion Constructors

        #region Methods (41)

        // Public Methods (24)

        public void Form1Move(object sender, EventArgs e)
        {
            // Re-anchors the radial menu after the form moves.
            this.ShowRadialMenu();
        }

        /// <summary>
        /// Re-anchors the radial menu after the form is resized.
        /// </summary>
        public void Form1Resize(object sender, EventArgs e)
        {
            this.ShowRadialMenu();
        }

        /// <summary>
        /// Fills the captions, sample description and code-viewer paths from resources and sets the
        /// two buttons to a 10-point generic sans-serif font; Form1Load calls it before the menu is
        /// saved or shown.
        /// </summary>
        public void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            this.sampleInfo.SampleDescription = RadialMenuDemo.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            this.btnAddPage.Font = new Font(FontFamily.GenericSansSerif, 10f);
            this.btnReset.Font = new Font(FontFamily.GenericSansSerif, 10f);
        }

        /// <summary>
        /// Shows the menu with its top-left corner worked out from the bottom-right corner of
        /// PanelCenter, in screen coordinates.
        /// </summary>
        public void ShowRadialMenu()
        {
            // The corner is built in form client coordinates. For example, a panel at (0,0) sized
            // 800x600 and a 200x200 menu give (800,600), then (800-209, 600-182) = (591,418),
            // which is then converted to screen coordinates.
            Point location = this.PanelCenter.Location;
            location.Offset(this.PanelCenter.Width, this.PanelCenter.Height);
            location.Offset(-(this.ultraRadialMenu1.MenuSettings.Size.Width + 9),
                            -(this.ultraRadialMenu1.MenuSettings.Size.Height - 18));
            // Show takes a screen point, so the client-relative point is mapped through the form.
            location = this.PointToScreen(location);

            this.ultraRadialMenu1.Show(this, location);
        }

        /// <summary>
        /// Replaces the designer captions and key tips of the top-level tools and their nested
        /// children with resource strings, looking each child up by its Key in the parent's Tools.
        /// </summary>
        public void LocalizeToolsCaptions()
        {
            // Only the direct children of the centre tool are switched on; deeper tools are
            // reached by chained key lookups such as Tools["Indent"].Tools["Indent More"].
            foreach (RadialMenuTool tool in this.ultraRadialMenu1.CenterTool.Tools)
            {
                switch (tool.Key)
                {
                    // The "Color" group takes the Font caption and key tip, the same strings used
                    // for its "Font Color" child.
                    case "Color":
                        tool.Text = Properties.Resources.Tool_Font_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Font_Keytip;
                        tool.Tools["Fill Color"].Text = Properties.Resources.Tool_Fill_Caption;
                        tool.Tools["Fill Color"].KeyTip = Properties.Resources.Tool_Fill_Keytip;
                        tool.Tools["Font Color"].Text = Properties.Resources.Tool_Font_Caption;
                        tool.Tools["Font Color"].KeyTip = Properties.Resources.Tool_Font_Keytip;
                        tool.Tools["Highlight Color"].Text = Properties.Resources.Tool_Highlight_Caption;
                        tool.Tools["Highlight Color"].KeyTip = Properties.Resources.Tool_Highlight_Keytip;
                        break;
                    case "Font Type":
                        tool.Text = Properties.Resources.Tool_Font_Type_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Font_Type_Keytip;
                        // The font list is filled here as well, so it holds the installed fonts
                        // once captions are set.
                        this.RemoveInvalidFonts();
                        break;
                    // The group and its first child share the Key "Bold", so tool.Tools["Bold"] is
                    // the child, not the group itself.
                    case "Bold":
                        tool.Text = Properties.Resources.Tool_Bold_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Bold_Keytip;
                        tool.Tools["Bold"].Text = Properties.Resources.Tool_Bold_Caption;
                        tool.Tools["Bold"].KeyTip = Properties.Resources.Tool_Bold_Keytip;
                        tool.Tools["Italic"].Text = Properties.Resources.Tool_Italic_Caption;
                        tool.Tools["Italic"].KeyTip = Properties.Resources.Tool_Italic_Keytip;
                        tool.Tools["Underline"].Text = Properties.Resources.Tool_Underline_Caption;
                        tool.Tools["Underline"].KeyTip = Properties.Resources.Tool_Underline_Keytip;
                        break;
                    // The alignment group is keyed "Parent Center" but captioned with the
                    // centre-alignment text, like its "Center" child.
                    case "Parent Center":
                        tool.Text = Properties.Resources.Tool_Align_Center_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Align_Center_Keytip;
                        tool.Tools["Align Left"].Text = Properties.Resources.Tool_Align_Left_Caption;
                        tool.Tools["Align Left"].KeyTip = Properties.Resources.Tool_Align_Left_Keytip;
                        tool.Tools["Center"].Text = Properties.Resources.Tool_Align_Center_Caption;
                        tool.Tools["Center"].KeyTip = Properties.Resources.Tool_Align_Center_Keytip;
                        tool.Tools["Align Right"].Text = Properties.Resources.Tool_Align_Right_Caption;
                        tool.Tools["Align Right"].KeyTip = Properties.Resources.Tool_Align_Right_Keytip;
                        tool.Tools["Indent"].Text = Properties.Resources.Tool_Indent_Caption;
                        tool.Tools["Indent"].KeyTip = Properties.Resources.Tool_Indent_Keytip;
                        tool.Tools["Indent"].Tools["Indent More"].Text = Properties.Resources.Tool_Indent_More_Caption;
                        tool.Tools["Indent"].Tools["Indent More"].KeyTip = Properties.Resources.Tool_Indent_More_Keytip;
                        tool.Tools["Indent"].Tools["Indent Less"].Text = Properties.Resources.Tool_Indent_Less_Caption;
                        tool.Tools["Indent"].Tools["Indent Less"].KeyTip = Properties.Resources.Tool_Indent_Less_Keytip;
                        break;
                    case "Bullet":
                        tool.Text = Properties.Resources.Tool_Bullet_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Bullet_Keytip;
                        break;
                    case "Undo":
                        tool.Text = Properties.Resources.Tool_Undo_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Undo_Keytip;
                        tool.Tools["Undo"].Text = Properties.Resources.Tool_Undo_Caption;
                        tool.Tools["Undo"].KeyTip = Properties.Resources.Tool_Undo_Undo_Keytip;
                        tool.Tools["Redo"].Text = Properties.Resources.Tool_Redo_Caption;
                        tool.Tools["Redo"].KeyTip = Properties.Resources.Tool_Redo_Keytip;
                        break;
                    case "Copy":
                        tool.Text = Properties.Resources.Tool_Copy_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Copy_Keytip;
                        tool.Tools["Cut"].Text = Properties.Resources.Tool_Cut_Caption;
                        tool.Tools["Cut"].KeyTip = Properties.Resources.Tool_Cut_Keytip;
                        tool.Tools["Copy"].Text = Properties.Resources.Tool_Copy_Caption;
                        tool.Tools["Copy"].KeyTip = Properties.Resources.Tool_Copy_Copy_Keytip;
                        tool.Tools["Paste"].Text = Properties.Resources.Tool_Paste_Caption;
                        tool.Tools["Paste"].KeyTip = Properties.Resources.Tool_Paste_Keytip;
                        break;
                    case "Font Size":
                        tool.Text = Properties.Resources.Tool_Font_Size_Caption;
                        tool.KeyTip = Properties.Resources.Tool_Font_Size_Keytip;
                        break;
                }
            }
        }

        /// <summary>
        /// Moves the font-size gauge to the size of the active editor's selection, truncated to an
        /// int, so the menu shows what is under the caret.
        /// </summary>
        public void EvaluateFontSize()
        {
            var currentRichTextBox = this.ultraTabControl1.SelectedTab.TabPage.Controls[0] as RichTextBox;
            // SelectionFont is null when the selection holds more than one font, and then there is
            // no single size to show.
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            RadialMenuTool fontSizeTool = this.ultraRadialMenu1.CenterTool.FindToolByKey("Font Size");
            if (fontSizeTool == null)
            {
                return;
            }

            // The "Font Size" numeric tool keeps its gauge as its first child, as set up in the
            // designer.
            var fontSizeGauge = fontSizeTool.Tools[0] as RadialMenuNumericGaugeTool;
            if (fontSizeGauge == null)
            {
                return;
            }

            // A truncated size of 13 leaves the gauge untouched; for example 12.5 becomes 12 and
            // is written, while 13.0 and 13.9 both become 13 and are skipped.
            if (currentRichTextBox.SelectionFont != null && (int)currentRichTextBox.SelectionFont.Size != 13)
            {
                // The gauge only shows the selection's size here; its ToolValueChanged must not
                // write that size back to the text.
                this.syncingFontSizeGauge = true;
                try
                {
                    // Setting Value raises the menu's ToolValueChanged; the flag set just above
                    // makes that handler return without changing the text.
                    fontSizeGauge.Value = (int)currentRichTextBox.SelectionFont.Size;
                }
                finally
                {
                    // Cleared in finally so that an exception while setting the value does not
                    // leave later gauge changes ignored.
                    this.syncingFontSizeGauge = false;
                }
            }
        }

        /// <summary>
        /// True only while EvaluateFontSize is writing the gauge; ultraRadialMenu1_ToolValueChanged
        /// checks it to tell user edits from this sync.
        /// </summary>
        private bool syncingFontSizeGauge;

        /// <summary>
        /// Rebuilds the "Font Type" list so it holds only installed font families that support the
        /// Regular style.
        /// </summary>
        public void RemoveInvalidFonts()
        {
            // The search starts at the root of the tool tree, so the list tool is found wherever
            // it sits below the centre tool.
            var fontListTool =
                this.ultraRadialMenu1.CenterTool.FindRootTool().FindToolByKey("Font Type") as RadialMenuFontListTool;
            if (fontListTool == null)
            {
                return;
            }

            // A family without Regular would make the later new Font(name, size, style) calls with
            // a regular style hard to satisfy, so such families are left out.
            List<FontFamily> fontFamilies =
                FontFamily.Families.Where(family => family.IsStyleAvailable(FontStyle.Regular)).ToList();

            // Clearing first keeps repeated calls, one per selection change, from adding the same
            // names again.
            fontListTool.ValueList.ValueListItems.Clear();
            foreach (FontFamily fontFamily in fontFamilies)
            {
                fontListTool.ValueList.ValueListItems.Add(fontFamily.Name);
            }
        }

        /// <summary>
        /// Routes a clicked or chosen tool to its action by Key; keys that match no case do
        /// nothing.
        /// </summary>
        public void ProcessToolClick(RadialMenuTool tool)
        {
            switch (tool.Key)
            {
                // The "Color" group has no action of its own; it passes on to the colour category
                // last toggled, such as "Font Color", which then applies that category's Color.
                case "Color":
                    var colorTool = tool.LastToggledChildTool as RadialMenuColorTool;
                    if (colorTool != null)
                    {
                        this.ProcessToolClick(colorTool);
                    }

                    break;
                case "Cut":
                case "Copy":
                case "Paste":
                    this.ApplyCutCopyPaste(tool);
                    break;
                case "Undo":
                case "Redo":
                    this.ApplyUndoRedo(tool);
                    break;
                case "Parent Center":
                case "Align Left":
                case "Center":
                case "Align Right":
                    this.ApplyTextAlignment(tool);
                    break;
                case "Indent":
                case "Indent More":
                case "Indent Less":
                    this.ApplyIndentation(tool);
                    break;
                case "Bullet":
                    this.ApplyBullet(tool);
                    break;
                case "Font Type":
                    this.UpdateFontName((RadialMenuFontListTool)tool);
                    break;
                case "Font Size":
                    this.UpdateFontSize((RadialMenuNumericTool)tool);
                    break;
                case "Font Color":
                    this.ApplyFontColor((RadialMenuColorTool)tool);
                    break;
                case "Highlight Color":
                    this.ApplyHighlightColor((RadialMenuColorTool)tool);
                    break;
                // Fill colour has no action, so choosing a fill colour leaves the text unchanged.
                case "Fill Color":
                    break;
            }
        }

        /// <summary>
        /// Sets the active editor's selection text colour to the category tool's Color, which the
        /// menu sets from the colour well picked under it.
        /// </summary>
        public void ApplyFontColor(RadialMenuColorTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // Set the selection color of text
            currentRichTextBox.SelectionColor = rmTool.Color;
        }

        /// <summary>
        /// Paints the selection's background with the "Highlight Color" category's current Color.
        /// </summary>
        public void ApplyHighlightColor(RadialMenuColorTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // Set the color to highlight text
            currentRichTextBox.SelectionBackColor = rmTool.Color;
        }

        /// <summary>
        /// Applies the list tool's selected font name to the selection while keeping its size and
        /// style.
        /// </summary>
        public void UpdateFontName(RadialMenuFontListTool rmTool)
        {
            // No chosen value means there is no font name to apply.
            if (rmTool == null || rmTool.SelectedValue == null)
            {
                return;
            }

            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // when changing the fontname, the font selection stays the same size, but needed to pass the styles also or they get lost
            currentRichTextBox.SelectionFont = currentRichTextBox.SelectionFont == null
                                                   ? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size,
                                                              Control.DefaultFont.Style)
                                                   : new Font(rmTool.SelectedValue.ToString(),
                                                              currentRichTextBox.SelectionFont.Size,
                                                              currentRichTextBox.SelectionFont.Style);
        }

        /// <summary>
        /// Turns Bold on or off in the shared _toolsFontStyle field and applies that whole style to
        /// the selection.
        /// </summary>
        public void ApplyBoldText(bool isChecked)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            // A selection with mixed fonts has no SelectionFont, so no style is applied.
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            if (isChecked)
            {
                // The style comes from the field, not from the selection. For example, a field of
                // Bold plus ticking Italic applies Bold|Italic even if the selected text was
                // plain, and the name and size come from the current SelectionFont.
                this._toolsFontStyle |= FontStyle.Bold;
            }
            else
            {
                this._toolsFontStyle &= ~FontStyle.Bold;
            }

            currentRichTextBox.SelectionFont = new Font(currentRichTextBox.SelectionFont.Name,
                                                        currentRichTextBox.SelectionFont.Size, this._toolsFontStyle);
        }

        /// <summary>
        /// Same as ApplyBoldText for the Italic flag, sharing the same _toolsFontStyle field.
        /// </summary>
        public void ApplyItalicText(bool isChecked)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            if (isChecked)
            {
                this._toolsFontStyle |= FontStyle.Italic;
            }
            else
            {
                this._toolsFontStyle &= ~FontStyle.Italic;
            }

            currentRichTextBox.SelectionFont = new Font(currentRichTextBox.SelectionFont.Name,
                                                        currentRichTextBox.SelectionFont.Size, this._toolsFontStyle);
        }

        /// <summary>
        /// Same as ApplyBoldText for the Underline flag, sharing the same _toolsFontStyle field.
        /// </summary>
        public void ApplyUnderlineText(bool isChecked)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            if (isChecked)
            {
                this._toolsFontStyle |= FontStyle.Underline;
            }
            else
            {
                this._toolsFontStyle &= ~FontStyle.Underline;
            }

            currentRichTextBox.SelectionFont = new Font(currentRichTextBox.SelectionFont.Name,
                                                        currentRichTextBox.SelectionFont.Size, this._toolsFontStyle);
        }

        /// <summary>
        /// Sets paragraph alignment from the alignment tools and keeps the "Parent Center" group's
        /// check mark in step with its children.
        /// </summary>
        public void ApplyTextAlignment(RadialMenuTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // Each case acts only when the tool is now checked, so a tool being unchecked as a
            // radio side effect does not realign the text.
            switch (rmTool.Key)
            {
                case "Parent Center":
                    if (rmTool.Checked)
                    {
                        currentRichTextBox.SelectionAlignment = HorizontalAlignment.Center;
                        // Checking the group also checks its "Center" child, so the group and the
                        // child agree.
                        rmTool.FindToolByKey("Center").Checked = rmTool.Checked;
                    }
                        
                    break;
                case "Center":
                    if (rmTool.Checked)
                    {
                        currentRichTextBox.SelectionAlignment = HorizontalAlignment.Center;
                        // Picking "Center" checks the parent group, while "Align Left" and "Align
                        // Right" below uncheck it; the group is checked exactly when centring is
                        // chosen.
                        rmTool.ParentTool.SetChecked(true, false);
                    }

                    break;
                case "Align Left":
                    if (rmTool.Checked)
                    {
                        currentRichTextBox.SelectionAlignment = HorizontalAlignment.Left;
                        rmTool.ParentTool.SetChecked(false, false);
                    }

                    break;
                case "Align Right":
                    if (rmTool.Checked)
                    {
                        currentRichTextBox.SelectionAlignment = HorizontalAlignment.Right;
                        rmTool.ParentTool.SetChecked(false, false);
                    }

                    break;
            }
        }

        /// <summary>
        /// Toggles bullets for the selected paragraphs based on their current state, and sets the
        /// editor's bullet indent to 15 on every call.
        /// </summary>
        public void ApplyBullet(RadialMenuTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            currentRichTextBox.SelectionBullet = !currentRichTextBox.SelectionBullet;
            currentRichTextBox.BulletIndent = 15;
        }

        /// <summary>
        /// Moves the selected paragraphs' left indent by 15 pixels; clicking the "Indent" group
        /// counts as indenting more.
        /// </summary>
        public void ApplyIndentation(RadialMenuTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }
            switch (rmTool.Key)
            {
                case "Indent":
                case "Indent More":
                    currentRichTextBox.SelectionIndent += 15;
                    break;
                case "Indent Less":
                    currentRichTextBox.SelectionIndent -= 15;
                    break;
            }
        }

        /// <summary>
        /// Sends Cut, Copy or Paste to the active editor, chosen by Key.
        /// </summary>
        public void ApplyCutCopyPaste(RadialMenuTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            switch (rmTool.Key)
            {
                case "Cut":
                    currentRichTextBox.Cut();
                    break;
                case "Copy":
                    currentRichTextBox.Copy();
                    break;
                case "Paste":
                    currentRichTextBox.Paste();
                    break;
            }
        }

        /// <summary>
        /// Sends Undo or Redo to the active editor's own history, chosen by Key.
        /// </summary>
        public void ApplyUndoRedo(RadialMenuTool rmTool)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            switch (rmTool.Key)
            {
                case "Undo":
                    currentRichTextBox.Undo();
                    break;
                case "Redo":
                    currentRichTextBox.Redo();
                    break;
            }
        }

        /// <summary>
        /// Applies the size held by the font-size gauge to the selection while keeping its name and
        /// style.
        /// </summary>
        public void UpdateFontSize(RadialMenuNumericTool rmTool)
        {
            var toolValue = 0f;
            var rmToolFontSize = rmTool.Tools[0] as RadialMenuNumericGaugeTool;
            if (rmToolFontSize != null)
            {
                toolValue = rmToolFontSize.Value;
            }

            // Zero means no gauge was found or it holds no usable size, so nothing is applied.
            if (!(toolValue > 0))
            {
                return;
            }

            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // when changing the fontsize, the name stays the same, but needed to pass the styles also or they get lost
            currentRichTextBox.SelectionFont = currentRichTextBox.SelectionFont == null
                                                   ? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size,
                                                              Control.DefaultFont.Style)
                                                   : new Font(currentRichTextBox.SelectionFont.Name, (float)toolValue,
                                                              currentRichTextBox.SelectionFont.Style);
        }

        /// <summary>
        /// Expands the menu, sets the centre image and copies the selection's bold, underline and
        /// italic state onto the matching check tools.
        /// </summary>
        public void ReevaluateFontTools()
        {
            // The image name is also a guard; the sync below runs only when it is set.
            if (this._centerIconText == null)
            {
                return;
            }

            this.ultraRadialMenu1.Expanded = true;
            this.ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image =
                GetImage(this._centerIconText);

            // Must run before the loops below, which read the flags it fills.
            this.CurrentFontState();

            // Both the group and its child use the Key "Bold", so the search may return either;
            // the two branches below cover each case.
            RadialMenuTool boldTool = this.ultraRadialMenu1.CenterTool.FindToolByKey("Bold");
            if (boldTool == null)
            {
                return;
            }

            // When the child was found, its parent is the group, and its siblings are set by Key.
            if (boldTool.ParentTool.Key == "Bold")
            {
                foreach (RadialMenuTool tool in boldTool.ParentTool.Tools)
                {
                    if (tool.Key == "Bold")
                    {
                        tool.Checked = this._boldIsChecked;
                    }

                    if (tool.Key == "Underline")
                    {
                        tool.Checked = this._underlineIsChecked;
                    }

                    if (tool.Key == "Italic")
                    {
                        tool.Checked = this._italicIsChecked;
                    }
                }
            }

            // When the group was found, its children are looked up and set directly.
            if (boldTool.FindToolByKey("Bold") != null)
            {
                boldTool.FindToolByKey("Bold").Checked = this._boldIsChecked;
                boldTool.FindToolByKey("Underline").Checked = this._underlineIsChecked;
                boldTool.FindToolByKey("Italic").Checked = this._italicIsChecked;
            }
        }

        /// <summary>
        /// Reads the active selection's font into the three style flags that ReevaluateFontTools
        /// copies onto the menu; it leaves them as they were when there is no single selection
        /// font.
        /// </summary>
        public void CurrentFontState()
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            this._underlineIsChecked = false;
            this._italicIsChecked = false;
            // Underline and italic start false and are raised only when the font has them, while
            // bold is copied straight from the font.
            this._boldIsChecked = currentRichTextBox.SelectionFont.Bold;

            if (currentRichTextBox.SelectionFont.Underline)
            {
                this._underlineIsChecked = true;
            }

            if (currentRichTextBox.SelectionFont.Italic)
            {
                this._italicIsChecked = true;
            }
        }

        /// <summary>
        /// Sets up the tab control and adds the first tab with its RichTextBox, keeping the
        /// one-editor-per-tab layout that the Controls[0] lookups rely on.
        /// </summary>
        public void SetupTabControlProperties()
        {
            this.ultraTabControl1.TabOrientation = TabOrientation.LeftTop;
            this.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            this.ultraTabControl1.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left |
                                           AnchorStyles.Right;
            this.ultraTabControl1.CloseButtonLocation = TabCloseButtonLocation.Tab;
            // A tab height of 124 with a width of 0 is passed to the tab control for tabs placed
            // on the left.
            this.ultraTabControl1.TabSize = new Size(0, 124);
            // RemoveFocusRectangle is used as the tab control's draw filter.
            this.ultraTabControl1.DrawFilter = new RemoveFocusRectangle();

            var firstTab = new UltraTab(true) { Text = Properties.Resources.Tab_Page_1 };
            this.ultraTabControl1.Tabs.Add(firstTab);

            // This editor gets its SelectionChanged handler through
            // ultraTabControl1_SelectedTabChanged, not here.
            this._richTextEditor = new RichTextBox
                {
                    Dock = DockStyle.Fill,
                    BorderStyle = BorderStyle.None,
                    Text = Properties.Resources.Initial_Text
                };
            firstTab.TabPage.Controls.Add(this._richTextEditor);
        }

        /// <summary>
        /// Writes the menu's current settings to RadialMenuInitalSettings.xml in the executable's
        /// folder; btnReset_Click reads the same path back.
        /// </summary>
        public void SaveRadialManuInitialSettings()
        {
            string path = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath),
                "RadialMenuInitalSettings.xml");
            this.ultraRadialMenu1.SaveAsXml(path);
        }

        // Private Methods (17)

        private void Form1Load(object sender, EventArgs e)
        {
            // The order matters: settings are saved before LocalizeToolsCaptions runs, so the XML
            // keeps the designer captions and Reset must localize again after loading it.
            this.InitializeForm();

            this.ultraRadialMenu1.ImageTransparentColor = Color.Magenta;

            this.SaveRadialManuInitialSettings();

            this.ShowRadialMenu();

            this.LocalizeToolsCaptions();
        }

        /// <summary>
        /// Loads an image embedded in this assembly by resource name.
        /// </summary>
        private static Image GetImage(string imageName)
        {
            return AssemblyEx.GetImageResource(Assembly.GetExecutingAssembly(), imageName);
        }

        /// <summary>
        /// Adds a tab with a new editor, selects it and attaches the selection handler.
        /// </summary>
        private void btnAddPage_Click(object sender, EventArgs e)
        {
            var richTextEditor = new RichTextBox { Dock = DockStyle.Fill, BorderStyle = BorderStyle.None };
            // The key is "new" plus the count after adding; with one tab present the new key is
            // "new2".
            UltraTab addPageTab = this.ultraTabControl1.Tabs.Add(
                string.Format("new{0}", this.ultraTabControl1.Tabs.Count + 1), Properties.Resources.Tab_New_Page);

            addPageTab.TabPage.Controls.Add(richTextEditor);

            addPageTab.Selected = true;

            // Removing before adding keeps at most one subscription, because removing a handler
            // that is not attached does nothing.
            richTextEditor.SelectionChanged -= this.RichTextEditorSelectionChanged;
            richTextEditor.SelectionChanged += this.RichTextEditorSelectionChanged;
        }

        /// <summary>
        /// Puts the menu back to its saved start state and refills the active editor with the
        /// initial text.
        /// </summary>
        private void btnReset_Click(object sender, EventArgs e)
        {
            this.ultraRadialMenu1.ResetAppearances();
            this.ultraRadialMenu1.ResetMenuSettings();
            this.ultraRadialMenu1.ResetScrollBarLook();
            this.ultraRadialMenu1.ResetToolSettings();
            // The centre tool is cleared before its image is set and before LoadFromXml restores
            // the tool tree saved at load.
            this.ultraRadialMenu1.CenterTool = null;
            this.ultraRadialMenu1.ResetExpanded();

            if (this._centerIconText == null)
            {
                return;
            }

            this.ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image =
                GetImage(this._centerIconText);

            string path = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath),
                "RadialMenuInitalSettings.xml");
            this.ultraRadialMenu1.LoadFromXml(path);

            // The list is refilled after the XML load, so it again holds the fonts installed now.
            this.RemoveInvalidFonts();

            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab != null)
            {
                var richTextEditor = selectedTab.TabPage.Controls[0] as RichTextBox;
                if (richTextEditor != null)
                {
                    richTextEditor.ResetText();
                    richTextEditor.Text = Properties.Resources.Initial_Text;
                }
            }

            // Needed because the saved XML holds the captions from before localization.
            this.LocalizeToolsCaptions();
        }

        /// <summary>
        /// Collapsing or expanding a splitter moves PanelCenter's corner, so the menu is shown
        /// again.
        /// </summary>
        private void SplitterRight_CollapsedChanged(object sender, EventArgs e)
        {
            this.ShowRadialMenu();
        }

        private void SplitterTop_CollapsedChanged(object sender, EventArgs e)
        {
            this.ShowRadialMenu();
        }

        /// <summary>
        /// A finished splitter drag resizes PanelCenter, so the menu is anchored again.
        /// </summary>
        private void SplitterRight_SplitterDragCompleted(object sender, SplitterDragCompletedEventArgs e)
        {
            this.ShowRadialMenu();
        }

        private void SplitterTop_SplitterDragCompleted(object sender, SplitterDragCompletedEventArgs e)
        {
            this.ShowRadialMenu();
        }

        /// <summary>
        /// Keeps the menu in step with the caret: it syncs the size gauge, refills the font list
        /// and, when text is selected, refreshes the style check tools.
        /// </summary>
        private void RichTextEditorSelectionChanged(object sender, EventArgs e)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            // Mixed fonts in the selection give a null SelectionFont, and then the menu is left
            // unchanged.
            if (currentRichTextBox == null || currentRichTextBox.SelectionFont == null)
            {
                return;
            }

            this.EvaluateFontSize();

            this.RemoveInvalidFonts();

            // Enable tools in context
            if (currentRichTextBox.SelectedText.Length > 0)
            {
                this.ReevaluateFontTools();
            }
        }

        /// <summary>
        /// Swaps the centre-button image when the button collapses the menu, choosing by Expanded
        /// as read during the event.
        /// </summary>
        private void ultraRadialMenu1_CenterButtonClick(object sender, CenterButtonClickEventArgs e)
        {
            if (this._centerIcon01 == null || this._centerIconText == null)
            {
                return;
            }

            // Expanded true at this point selects the _centerIcon01 image; otherwise the
            // _centerIconText image is used.
            if (e.Action == CenterButtonClickAction.Collapse)
            {
                this.ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image =
                    this.ultraRadialMenu1.Expanded ? GetImage(this._centerIcon01) : GetImage(this._centerIconText);
            }
        }

        /// <summary>
        /// Turns a menu click into an action; a click on a colour well acts on the colour category
        /// above it instead of the well itself.
        /// </summary>
        private void ultraRadialMenu1_ToolClick(object sender, RadialMenuToolClickEventArgs e)
        {
            var toolName = e.Tool.Key;
            switch (toolName)
            {
                case "FontColor":
                case "HighlightColor":
                case "FillColor":
                    return;

                default:
                    var colorWell = e.Tool as RadialMenuColorWellTool;
                    if (colorWell != null)
                    {
                        // For example, a red well under "Font Color" finds that
                        // RadialMenuColorTool, and ProcessToolClick then applies its Color through
                        // ApplyFontColor.
                        var toolCategory = colorWell.FindAncestor(typeof(RadialMenuColorTool)) as RadialMenuColorTool;
                        if (toolCategory != null)
                        {
                            this.ProcessToolClick(toolCategory);
                            break;
                        }
                    }

                    // Every tool other than a colour well with a colour-tool ancestor is routed by
                    // its own Key.
                    this.ProcessToolClick(e.Tool);

                    break;
            }
        }

        /// <summary>
        /// Applies a style check change to the text; for "Bold" it first mirrors the new state
        /// between the group and its same-key child.
        /// </summary>
        private void ultraRadialMenu1Tool_CheckedChanged(object sender, RadialMenuToolCheckedChangedEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "Bold":
                    RadialMenuTool menu = e.Tool.ParentTool;
                    // When the child changed, the group gets the same check state.
                    if (menu.Key == "Bold")
                    {
                        menu.Checked = e.Tool.Checked;
                    }

                    // When the group changed, its "Bold" child gets the same check state.
                    menu = e.Tool.FindToolByKey("Bold");
                    if(menu != null)
                    {
                        menu.Checked = e.Tool.Checked;
                    }

                    this.ApplyBoldText(e.Tool.Checked);
                    break;
                case "Underline":
                    this.ApplyUnderlineText(e.Tool.Checked);
                    break;
                case "Italic":
                    this.ApplyItalicText(e.Tool.Checked);
                    break;
            }
        }

        /// <summary>
        /// A click that would uncheck the checked "Parent Center" group is cancelled, so only the
        /// alignment children uncheck it, through SetChecked in ApplyTextAlignment.
        /// </summary>
        private void ultraRadialMenu1Tool_CheckedChanging(object sender, RadialMenuToolCheckedChangingEventArgs e)
        {
            if (e.Tool.Key == "Parent Center")
            {
                if (e.Tool.Checked)
                {
                    e.Cancel = true;
                }
            }
        }

        /// <summary>
        /// Shows the chosen list item as the list tool's caption.
        /// </summary>
        private void ultraRadialMenu1_ListToolSelectedValueChanged(object sender,
                                                                   RadialMenuListToolSelectedValueChangedEventArgs e)
        {
            var fontNameListTool = (RadialMenuListTool)e.Tool;
            if (fontNameListTool == null)
            {
                return;
            }

            e.Tool.Text = fontNameListTool.ValueList.SelectedItem.ToString();
        }

        /// <summary>
        /// Applies the committed font name to the active selection, keeping size and style, or the
        /// control's default font when the selection has mixed fonts.
        /// </summary>
        private void ultraRadialMenu1_ListToolSelectedValueCommitted(object sender,
                                                                     RadialMenuListToolSelectedValueCommittedEventArgs e
            )
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            var fontNameListTool = (RadialMenuListTool)e.Tool;
            if (fontNameListTool == null)
            {
                return;
            }

            currentRichTextBox.SelectionFont = currentRichTextBox.SelectionFont == null
                                                   ? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size,
                                                              Control.DefaultFont.Style)
                                                   : new Font(fontNameListTool.SelectedValue.ToString(),
                                                              currentRichTextBox.SelectionFont.Size,
                                                              currentRichTextBox.SelectionFont.Style);
        }

        /// <summary>
        /// Applies a size the user picks on the gauge to the selection, keeping its name and style.
        /// </summary>
        private void ultraRadialMenu1_ToolValueChanged(object sender, RadialMenuToolValueChangedEventArgs e)
        {
            UltraTab selectedTab = this.ultraTabControl1.SelectedTab;
            // While EvaluateFontSize is copying the selection's size into the gauge, the change is
            // ignored so it is not written back to the text.
            if (selectedTab == null || this.syncingFontSizeGauge)
            {
                return;
            }

            // Only the numeric gauge supplies a size; other tools leave the value at 0 and are
            // ignored.
            var toolValue = 0f;
            var numbericTool = e.Tool as RadialMenuNumericGaugeTool;
            if (numbericTool != null)
            {
                toolValue = numbericTool.Value;
            }

            if (toolValue <= 0)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // when changing the fontsize, the name stays the same, but needed to pass the styles also or they get lost
            if (currentRichTextBox.SelectionFont != null)
            {
                currentRichTextBox.SelectionFont = new Font(currentRichTextBox.SelectionFont.Name, (float)toolValue,
                                                            currentRichTextBox.SelectionFont.Style);
            }
        }

        /// <summary>
        /// Attaches the selection handler to the editor of the tab just selected, so the font tools
        /// follow whichever tab is active.
        /// </summary>
        private void ultraTabControl1_SelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
        {
            UltraTab selectedTab = e.Tab;
            if (selectedTab == null)
            {
                return;
            }

            var currentRichTextBox = selectedTab.TabPage.Controls[0] as RichTextBox;
            if (currentRichTextBox == null)
            {
                return;
            }

            // Removing first keeps one subscription even when the same tab is selected many times.
            currentRichTextBox.SelectionChanged -= this.RichTextEditorSelectionChanged;
            currentRichTextBox.SelectionChanged += this.RichTextEditorSelectionChanged;
        }

        #endregion Methods
    }
}
