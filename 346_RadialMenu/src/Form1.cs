/*
 * Hosts a set of tabbed RichTextBox editors and a radial menu that formats the text of whichever
 * tab is selected. The constructor builds the designer controls, then adds the first tab and its
 * editor and styles the label and buttons. On Load, the captions are localized, the menu's
 * starting state is saved as XML beside the executable, and the menu is shown. Menu events reach
 * ProcessToolClick by tool Key, and from there the Apply and Update methods, each of which takes
 * Controls[0] of the selected tab as its RichTextBox. Selection changes flow the other way,
 * copying the selection's size and bold, italic and underline state back into the menu.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics.CodeAnalysis;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using RadialMenu.Properties;
using RadialMenuDemo; // RemoveFocusRectangle (347_RadialMenuDemo's file, linked)

namespace RadialMenu
{
	public partial class Form1 : Form
	{
		#region Constructor

		/// <summary>
		/// InitializeComponent must run first because every setup call after it touches
		/// designer-created controls, and SetupTabControlProperties must run before Load because
		/// Form1Load subscribes to the _richTextEditor it creates.
		/// </summary>
		public Form1()
		{
			InitializeComponent();
			SetupTabControlProperties();
			SetupLabelControlProperties();
			AddButtonControlProperties();
			ResetButtonControlProperties();
		}

		#endregion // Constructor

		#region Private Members

		/// <summary>
		/// Editor of the first tab only; tabs added later get their own RichTextBox, reached
		/// through the tab's Controls[0].
		/// </summary>
		private RichTextBox _richTextEditor;
		/// <summary>
		/// Style flags shared by ApplyBoldText, ApplyItalicText and ApplyUnderlineText; they are
		/// never reloaded from the selection, so each call writes the flags the earlier toggles
		/// left, starting from Regular.
		/// </summary>
		private FontStyle _toolsFontStyle;
		/// <summary>
		/// These three mirror the selection font; CurrentFontState fills them and
		/// ReevaluateFontTools copies them into the tools' checks.
		/// </summary>
		private bool _boldIsChecked;
		private bool _underlineIsChecked;
		private bool _italicIsChecked;
		/// <summary>
		/// True only while EvaluateFontSize writes the gauge, so UltraRadialMenu1ToolValueChanged
		/// skips resizing the text for that write.
		/// </summary>
		private bool _syncingFontSizeGauge;
		/// <summary>
		/// Opened once for the form's lifetime and null if the manifest name is not found; each
		/// user checks for null and rewinds through BitmapFromStart.
		/// </summary>
		private readonly Stream _centerIcon01 =
			EmbeddedImagesAssembly.GetManifestResourceStream("RadialMenu.Images.CenterIcon_01.png");
		private readonly Stream _centerIconText =
			EmbeddedImagesAssembly.GetManifestResourceStream("RadialMenu.Images.CenterIcon_Text.png");

		#endregion // Private Members

		#region Private Methods

		/// <summary>
		/// Anchors the menu at the bottom-right corner of the tab control; it runs on Load, Move
		/// and Resize, so the menu follows the form.
		/// </summary>
		public void ShowRadialMenu()
		{
			// Show the radial menu on top of the text editor.
			Point intersectionPoint = ultraTabControl1.Location;
			// Moves from the top-left to the bottom-right corner, e.g. (0,0) with a 600x400 tab
			// control gives (600,400).
			intersectionPoint.Offset(ultraTabControl1.Width, ultraTabControl1.Height);
			// Steps back by the menu size and down by splitContainer2's height: a 200x200 menu and
			// a height of 50 turn (600,400) into (400,250).
			intersectionPoint.Offset(-ultraRadialMenu1.MenuSettings.Size.Width, -ultraRadialMenu1.MenuSettings.Size.Height + splitContainer2.Height);
			// Converted with the form's PointToScreen, so the point is taken as relative to the
			// form's client area.
			intersectionPoint = PointToScreen(intersectionPoint);
			ultraRadialMenu1.Show(this, intersectionPoint);
		}

		private void Form1Load(object sender, EventArgs e)
		{
			// Captions are set before the save below, so the XML used by Reset holds the localized
			// texts.
			LocalizeToolsCaptions();
			ultraRadialMenu1.ImageTransparentColor = Color.Magenta;
			// Saved before any user change, so this file is the baseline that
			// UltraButtonResetClick loads back.
			SaveRadialManuInitialSettings();
			ShowRadialMenu();
			_richTextEditor.SelectionChanged += RichTextEditorSelectionChanged;
		}

		[SuppressMessage("ReSharper", "UnusedParameter.Local")]
		public void Form1Move(object sender, EventArgs e)
		{
			ShowRadialMenu();
		}

		[SuppressMessage("ReSharper", "UnusedParameter.Local")]
		public void Form1Resize(object sender, EventArgs e)
		{
			ShowRadialMenu();
		}

		/// <summary>
		/// Runs on every caret or selection move in a subscribed editor, pushing the selection's
		/// formatting into the menu.
		/// </summary>
		void RichTextEditorSelectionChanged(object sender, EventArgs e)
		{
			var textBox = ultraTabControl1.SelectedTab.TabPage.Controls[0] as RichTextBox;
			// SelectionFont is null when the selection mixes fonts, and then nothing is synced.
			if (textBox == null ||
				textBox.SelectionFont == null)
				return;

			EvaluateFontSize();
			// Refills the font list on every selection change.
			RemoveInvalidFonts();

			// An empty selection (a bare caret) only syncs the size gauge; a non-empty one also
			// expands the menu and updates the style checks.
			if (textBox.SelectedText.Length > 0)
				ReevaluateFontTools();
		}

		void UltraRadialMenu1CenterButtonClick(object sender, CenterButtonClickEventArgs e)
		{
			// If image stream is not defined, then exit the operation.
			if (_centerIcon01 == null || _centerIconText == null)
				return;

			// Reacts only to the expand action, picking the first icon while the menu is expanded
			// and the text icon while it is collapsed.
			if (e.Action == CenterButtonClickAction.MenuExpanded)
				ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image = ultraRadialMenu1.Expanded ?
																								 BitmapFromStart(_centerIcon01) :
																								 BitmapFromStart(_centerIconText);
		}

		/// <summary>
		/// Rewinds the kept stream, since an earlier read left it at its end, and builds a new
		/// Bitmap from it.
		/// </summary>
		private static Bitmap BitmapFromStart(Stream stream)
		{
			stream.Position = 0;
			return new Bitmap(Image.FromStream(stream));
		}

		void UltraRadialMenu1ToolClick(object sender, RadialMenuToolClickEventArgs e)
		{
			var toolKey = e.Tool.Key;
			if (toolKey == "FontColor" ||
			    toolKey == "HighlightColor" ||
			    toolKey == "FillColor")
				return;

			// A colour well sits inside another well inside a colour tool, so FindAncestor climbs
			// to the RadialMenuColorTool; ProcessToolClick then sees "Font Color" or "Highlight
			// Color" and applies that tool's Color.
			var colorWellTool = e.Tool as RadialMenuColorWellTool;
			if (colorWellTool != null)
			{
				var colorTool = colorWellTool.FindAncestor(typeof(RadialMenuColorTool)) as RadialMenuColorTool;
				if (colorTool != null)
					ProcessToolClick(colorTool);
				else
					ProcessToolClick(e.Tool);
			}
			else
				ProcessToolClick(e.Tool);
		}

		/// <summary>
		/// The menu holds two tools keyed "Bold", the group and its child; a change to either is
		/// copied to the other before the text is styled.
		/// </summary>
		void UltraRadialMenu1ToolCheckedChanged(object sender, RadialMenuToolCheckedChangedEventArgs e)
		{
			var toolKey = e.Tool.Key;
			if (toolKey == "Bold")
			{
				// When the child changed, its parent is the "Bold" group, which takes the same
				// check.
				RadialMenuTool toolTmp = e.Tool.ParentTool;
				if (toolTmp.Key == "Bold")
					toolTmp.Checked = e.Tool.Checked;
				// When the group changed, this finds its "Bold" child; from the child it returns
				// null and nothing happens.
				toolTmp = e.Tool.FindToolByKey("Bold");
				if (toolTmp != null)
					toolTmp.Checked = e.Tool.Checked;
				ApplyBoldText(e.Tool.Checked);
			}
			else if (toolKey == "Italic")
				ApplyItalicText(e.Tool.Checked);
			else if (toolKey == "Underline")
				ApplyUnderlineText(e.Tool.Checked);
		}

		/// <summary>
		/// Stops the user from unchecking the alignment group directly; ApplyTextAlignment clears
		/// it with SetChecked when left or right is chosen.
		/// </summary>
		void UltraRadialMenu1ToolCheckedChanging(object sender, RadialMenuToolCheckedChangingEventArgs e)
		{
			var toolKey = e.Tool.Key;
			if (toolKey == "Parent Center" &&
			    e.Tool.Checked)
				e.Cancel = true;
		}

		void UltraRadialMenu1ListToolSelectedValueChanged(object sender, RadialMenuListToolSelectedValueChangedEventArgs e)
		{
			// Get a reference to the list tool.
			var listTool = (RadialMenuListTool)e.Tool;
			if (listTool == null)
				return;

			// The list tool's caption follows the highlighted font name before it is committed.
			e.Tool.Text = listTool.ValueList.SelectedItem.ToString();
		}

		void UltraRadialMenu1ListToolSelectedValueCommitted(object sender, RadialMenuListToolSelectedValueCommittedEventArgs e)
		{
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Get a reference to the list tool.
			var listTool = (RadialMenuListTool)e.Tool;
			if (listTool == null)
				return;

			// A mixed-font selection gets the control's default font instead, and the chosen name
			// is not used.
			textBox.SelectionFont =
				textBox.SelectionFont == null
					? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size, Control.DefaultFont.Style)
					: new Font(listTool.SelectedValue.ToString(), textBox.SelectionFont.Size, textBox.SelectionFont.Style);
		}

		/// <summary>
		/// Resizes the selection as the gauge moves; only a RadialMenuNumericGaugeTool supplies a
		/// value, and any other tool leaves the size at 0, so nothing changes.
		/// </summary>
		void UltraRadialMenu1ToolValueChanged(object sender, RadialMenuToolValueChangedEventArgs e)
		{
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null || _syncingFontSizeGauge)
				return;

			// Get the current value from the numeric gauge tool.
			var fontSize = 0f;
			var numericTool = e.Tool as RadialMenuNumericGaugeTool;
			if (numericTool != null)
				fontSize = numericTool.Value;

			// If value is greater than 0, then change font size.
			if (fontSize > 0)
			{
				var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
				if (textBox == null)
					return;

				if (textBox.SelectionFont != null)
					textBox.SelectionFont = new Font(textBox.SelectionFont.Name, fontSize, textBox.SelectionFont.Style);
			}
		}

		[SuppressMessage("ReSharper", "UnusedParameter.Local")]
		void UltraButtonAddPageClick(object sender, EventArgs e)
		{
			// Every tab holds a single RichTextBox at Controls[0], which all handlers rely on.
			var newTextBox = new RichTextBox
			{
				Dock = DockStyle.Fill,
				BorderStyle = BorderStyle.None
			};

			// The key is "new" plus the count after adding, e.g. one existing tab gives "new2".
			var newTab = ultraTabControl1.Tabs.Add(string.Format("new{0}", ultraTabControl1.Tabs.Count + 1), Resources.Tab_New_Page);
			newTab.TabPage.Controls.Add(newTextBox);
			newTab.Selected = true;
			// Subscribed here because Form1Load only wires the first tab's editor.
			newTextBox.SelectionChanged += RichTextEditorSelectionChanged;
		}

		[SuppressMessage("ReSharper", "UnusedParameter.Local")]
		void UltraButtonResetClick(object sender, EventArgs e)
		{
			// Reset the menu to its original settings.
			ultraRadialMenu1.ResetAppearances();
			// These resets and the cleared CenterTool drop the current state before the saved XML
			// is loaded back.
			ultraRadialMenu1.ResetMenuSettings();
			ultraRadialMenu1.ResetScrollBarLook();
			ultraRadialMenu1.ResetToolSettings();
			ultraRadialMenu1.CenterTool = null;
			ultraRadialMenu1.ResetExpanded();

			// If image stream is not defined, then exit the operation.
			if (_centerIconText == null)
				return;

			ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image = BitmapFromStart(_centerIconText);
			// Must match the path in SaveRadialManuInitialSettings, file name spelling included.
			string settingsFilePath =
				Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml");
			ultraRadialMenu1.LoadFromXml(settingsFilePath);
			// Refills the font list after the load.
			RemoveInvalidFonts();
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;
			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;
			// Only the selected tab's text is restored; the other tabs keep their contents.
			textBox.ResetText();
			textBox.Text = Resources.Initial_Text;
		}

		void UltraTabControl1SelectedTabChanged(object sender, SelectedTabChangedEventArgs e)
		{
			var tab = e.Tab;
			if (tab == null)
				return;

			var textBox = tab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Wires the handler each time a tab becomes selected.
			textBox.SelectionChanged += RichTextEditorSelectionChanged;
		}

		#endregion // Private Methods

		#region Public Methods

		/// <summary>
		/// Walks only the center tool's direct children; nested tools are reached through the Tools
		/// indexer by key, so these keys must match the Key values set in the designer.
		/// </summary>
		public void LocalizeToolsCaptions()
		{
			// Get a reference to the tools collection.
			foreach (var tool in ultraRadialMenu1.CenterTool.Tools)
				switch (tool.Key)
				{
					case "Color":
						// The "Color" group carries the same caption as its "Font Color" child.
						tool.Text = Resources.Tool_Caption_Font;
						tool.Tools["Fill Color"].Text = Resources.Tool_Caption_Fill;
						tool.Tools["Font Color"].Text = Resources.Tool_Caption_Font;
						tool.Tools["Highlight Color"].Text = Resources.Tool_Caption_Highlight;
						break;

					case "Font Type":
						tool.Text = Resources.Tool_Caption_Font_Type;
						RemoveInvalidFonts();
						break;

					case "Bold":
						tool.Text = Resources.Tool_Caption_Bold;
						tool.Tools["Bold"].Text = Resources.Tool_Caption_Bold;
						tool.Tools["Italic"].Text = Resources.Tool_Caption_Italic;
						tool.Tools["Underline"].Text = Resources.Tool_Caption_Underline;
						break;

					case "Parent Center":
						tool.Text = Resources.Tool_Caption_Center;
						tool.Tools["Align Left"].Text = Resources.Tool_Caption_Align_Left;
						tool.Tools["Center"].Text = Resources.Tool_Caption_Center;
						tool.Tools["Align Right"].Text = Resources.Tool_Caption_Align_Right;
						tool.Tools["Indent"].Text = Resources.Tool_Caption_Indent;
						tool.Tools["Indent"].Tools["Indent More"].Text = Resources.Tool_Caption_Indent_More;
						tool.Tools["Indent"].Tools["Indent Less"].Text = Resources.Tool_Caption_Indent_Less;
						break;

					case "Bullet":
						tool.Text = Resources.Tool_Caption_Bullet;
						break;

					case "Undo":
						tool.Text = Resources.Tool_Caption_Undo;
						tool.Tools["Undo"].Text = Resources.Tool_Caption_Undo;
						tool.Tools["Redo"].Text = Resources.Tool_Caption_Redo;
						break;

					case "Copy":
						tool.Text = Resources.Tool_Caption_Copy;
						tool.Tools["Cut"].Text = Resources.Tool_Caption_Cut;
						tool.Tools["Copy"].Text = Resources.Tool_Caption_Copy;
						tool.Tools["Paste"].Text = Resources.Tool_Caption_Paste;
						break;

					case "Font Size":
						tool.Text = Resources.Tool_Caption_Font_Size;
						break;
				}
		}

		/// <summary>
		/// Copies the selection's size into the gauge without changing the text.
		/// </summary>
		public void EvaluateFontSize()
		{
			// Get a reference to the RichBoxText instance.
			var textBox = ultraTabControl1.SelectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null ||
				textBox.SelectionFont == null)
				return;

			RadialMenuTool fontSizeTool = ultraRadialMenu1.CenterTool.FindToolByKey("Font Size");
			if (fontSizeTool == null)
				return;

			// Assumes the gauge is the first child, as the designer adds it as the only child of
			// "Font Size".
			var numericTool = fontSizeTool.Tools[0] as RadialMenuNumericGaugeTool;
			if (numericTool == null)
				return;

			// The size is truncated and the value 13 is skipped: 11.25 sets the gauge to 11, while
			// 13.5 leaves it as it was.
			if (textBox.SelectionFont != null &&
				((int)textBox.SelectionFont.Size) != 13)
			{
				// The gauge only shows the selection's size here; its ToolValueChanged must not
				// write that size back to the text.
				_syncingFontSizeGauge = true;
				try
				{
					numericTool.Value = (int)textBox.SelectionFont.Size;
				}
				finally
				{
					_syncingFontSizeGauge = false;
				}
			}
		}

		/// <summary>
		/// Rebuilds the Font Type list, found from the root tool, from the installed families.
		/// </summary>
		public void RemoveInvalidFonts()
		{
			var fontListTool = ultraRadialMenu1.CenterTool.FindRootTool().FindToolByKey("Font Type") as RadialMenuFontListTool;
			if (fontListTool == null)
				return;
			// Get a list of all fonts that are available so that a regular style is available.
			List<FontFamily> allFonts = FontFamily.Families.Where(p => p.IsStyleAvailable(FontStyle.Regular)).ToList();
			fontListTool.ValueList.ValueListItems.Clear();
			foreach (FontFamily font in allFonts)
				fontListTool.ValueList.ValueListItems.Add(font.Name);
		}

		/// <summary>
		/// Dispatches on Key; "Fill Color" matches but does nothing, and the casts for "Font Type"
		/// and "Font Size" rely on the tool types the designer gives those keys.
		/// </summary>
		public void ProcessToolClick(RadialMenuTool tool)
		{
			switch (tool.Key)
			{
				case "Copy":
				case "Cut":
				case "Paste":
					ApplyCutCopyPaste(tool);
					break;
				case "Undo":
				case "Redo":
					ApplyUndoRedo(tool);
					break;
				case "Align Left":
				case "Center":
				case "Align Right":
				case "Parent Center":
					ApplyTextAlignment(tool);
					break;
				case "Indent":
				case "Indent More":
				case "Indent Less":
					ApplyIndentation(tool);
					break;
				case "Bullet":
					ApplyBullet(tool);
					break;
				case "Font Type":
					UpdateFontName((RadialMenuFontListTool)tool);
					break;
				case "Font Size":
					UpdateFontSize((RadialMenuNumericTool)tool);
					break;
				case "Font Color":
					ApplyFontColor((RadialMenuColorTool)tool);
					break;
				case "Highlight Color":
					ApplyHighlightColor((RadialMenuColorTool)tool);
					break;
				case "Fill Color":
					break;
				case "Color":
					// Let's call the same handling function, but pass in the
					// color tool instead of the top-level tool.
					var colorTool = tool.LastToggledChildTool as RadialMenuColorTool;
					if (colorTool != null)
						ProcessToolClick(colorTool);
					break;
			}
		}

		public void ApplyFontColor(RadialMenuColorTool rmTool)
		{
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			// Get a reference to the RichBoxText instance.
			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Set the selected color to the text box.
			textBox.SelectionColor = rmTool.Color;
		}

		public void ApplyHighlightColor(RadialMenuColorTool rmTool)
		{
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			// Get a reference to the RichBoxText instance.
			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Set the selected color to the text box.
			textBox.SelectionBackColor = rmTool.Color;
		}

		public void UpdateFontName(RadialMenuFontListTool rmTool)
		{
			if (rmTool == null ||
				rmTool.SelectedValue == null)
				return;

			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Keeps the size and style and swaps only the family; a mixed-font selection gets the
			// default font.
			textBox.SelectionFont =
				textBox.SelectionFont == null
					? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size, Control.DefaultFont.Style)
					: new Font(rmTool.SelectedValue.ToString(), textBox.SelectionFont.Size, textBox.SelectionFont.Style);
		}

		public void ApplyBoldText(bool isChecked)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null || textBox.SelectionFont == null)
				return;

			// Changes only the bold flag of the shared style, e.g. Italic becomes Bold|Italic, and
			// clearing it gives Italic again.
			if (isChecked)
				_toolsFontStyle |= FontStyle.Bold;
			else
				_toolsFontStyle &= ~FontStyle.Bold;

			// Apply the font changes to the selected text.
			textBox.SelectionFont = new Font(textBox.SelectionFont.Name, textBox.SelectionFont.Size, _toolsFontStyle);
		}

		public void ApplyItalicText(bool isChecked)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null || textBox.SelectionFont == null)
				return;

			// Same pattern as bold, for the italic flag in the shared _toolsFontStyle.
			if (isChecked)
				_toolsFontStyle |= FontStyle.Italic;
			else
				_toolsFontStyle &= ~FontStyle.Italic;

			// Apply the font changes to the selected text.
			textBox.SelectionFont = new Font(textBox.SelectionFont.Name, textBox.SelectionFont.Size, _toolsFontStyle);
		}

		public void ApplyUnderlineText(bool isChecked)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null || textBox.SelectionFont == null)
				return;

			// Same pattern as bold, for the underline flag in the shared _toolsFontStyle.
			if (isChecked)
				_toolsFontStyle |= FontStyle.Underline;
			else
				_toolsFontStyle &= ~FontStyle.Underline;

			// Apply the font changes to the selected text.
			textBox.SelectionFont = new Font(textBox.SelectionFont.Name, textBox.SelectionFont.Size, _toolsFontStyle);
		}

		/// <summary>
		/// Acts only when the clicked tool is checked; unchecking changes neither the alignment nor
		/// the other tools.
		/// </summary>
		public void ApplyTextAlignment(RadialMenuTool rmTool)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			switch (rmTool.Key)
			{
				case "Parent Center":
					if (rmTool.Checked)
					{
						textBox.SelectionAlignment = HorizontalAlignment.Center;
						// Checking the group also checks its "Center" child, so both show
						// centering.
						rmTool.FindToolByKey("Center").Checked = rmTool.Checked;	
					}
                    break;

                case "Center":
                    if (rmTool.Checked)
                    {
						textBox.SelectionAlignment = HorizontalAlignment.Center;
						// Centering from the child also checks the parent group.
						rmTool.ParentTool.SetChecked(rmTool.Checked, false);
                    }
                    break;

                case "Align Left":
                    if (rmTool.Checked)
                    {
                        textBox.SelectionAlignment = HorizontalAlignment.Left;
                        // Left or right alignment clears the parent group's check.
                        rmTool.ParentTool.SetChecked(false, false);
                    }
                    break;

                case "Align Right":
                    if (rmTool.Checked)
                    {
                        textBox.SelectionAlignment = HorizontalAlignment.Right;
                        rmTool.ParentTool.SetChecked(false, false);
                    }
                    break;
            }
        }

		public void ApplyBullet(RadialMenuTool rmTool)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Change the bullet state of the selected text.
			textBox.SelectionBullet = !textBox.SelectionBullet;
			// Sets the bullet indent to 15 on each toggle.
			textBox.BulletIndent = 15;
		}

		public void ApplyIndentation(RadialMenuTool rmTool)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// The Indent tool acts like the "Indect More" tool.
			string text = rmTool.Key;

			// Steps of 15: an indent of 30 becomes 45 with Indent or Indent More and 15 with
			// Indent Less.
			switch (text)
			{
				case "Indent":
				case "Indent More":
					textBox.SelectionIndent += 15;
					break;

				case "Indent Less":
					textBox.SelectionIndent -= 15;
					break;
			}
		}

		public void ApplyCutCopyPaste(RadialMenuTool rmTool)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			string toolKey = rmTool.Key;

			// Uses the RichTextBox's own clipboard commands on its current selection.
			switch (toolKey)
			{
				case "Cut":
					textBox.Cut();
					break;

				case "Copy":
					textBox.Copy();
					break;

				case "Paste":
					textBox.Paste();
					break;
			}
		}

		public void ApplyUndoRedo(RadialMenuTool rmTool)
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			string toolKey = rmTool.Key;

			// Uses the editor's own undo and redo.
			switch (toolKey)
			{
				case "Undo":
					textBox.Undo();
					break;

				case "Redo":
					textBox.Redo();
					break;
			}
		}

		public void UpdateFontSize(RadialMenuNumericTool rmTool)
		{
			var fontSize = 0f;
			// Reads the gauge, its first child; a missing gauge or a value of 0 or less returns
			// below.
			var numericTool = rmTool.Tools[0] as RadialMenuNumericGaugeTool;
			if (numericTool != null)
				fontSize = numericTool.Value;

			// If value is greater than 0, then change font size.
			if (fontSize <= 0)
				return;

			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null)
				return;

			// Sets the new size and keeps the family and style; a mixed-font selection gets the
			// default font and the gauge value is not used.
			textBox.SelectionFont =
				textBox.SelectionFont == null
					? new Font(Control.DefaultFont.Name, Control.DefaultFont.Size, Control.DefaultFont.Style)
					: new Font(textBox.SelectionFont.Name, fontSize, textBox.SelectionFont.Style);
		}

		/// <summary>
		/// Called for non-empty selections: it expands the menu, shows the text icon, then copies
		/// the selection's style flags into the tools; with no icon stream, it returns before any
		/// of this.
		/// </summary>
		public void ReevaluateFontTools()
		{
			// If image stream is not defined, then exit operation.
			if (_centerIconText == null)
				return;

			ultraRadialMenu1.Expanded = true;
			ultraRadialMenu1.CenterTool.ToolSettings.CenterButtonAppearance.Image = BitmapFromStart(_centerIconText);

			CurrentFontState();

			RadialMenuTool boldToolTmp = ultraRadialMenu1.CenterTool.FindToolByKey("Bold");
			if (boldToolTmp == null)
				return;

			// FindToolByKey may return either "Bold" tool; if it found the child, its siblings in
			// the group are updated.
			if (boldToolTmp.ParentTool.Key == "Bold")
				foreach (RadialMenuTool toolTmp in boldToolTmp.ParentTool.Tools)
				{
					if (toolTmp.Key == "Bold")
						toolTmp.Checked = _boldIsChecked;
					if (toolTmp.Key == "Underline")
						toolTmp.Checked = _underlineIsChecked;
					if (toolTmp.Key == "Italic")
						toolTmp.Checked = _italicIsChecked;
				}

			// If it found the group, its children are updated by key.
			if (boldToolTmp.FindToolByKey("Bold") != null)
			{
				boldToolTmp.FindToolByKey("Bold").Checked = _boldIsChecked;
				boldToolTmp.FindToolByKey("Underline").Checked = _underlineIsChecked;
				boldToolTmp.FindToolByKey("Italic").Checked = _italicIsChecked;
			}
		}

		public void CurrentFontState()
		{
			// Get a reference to the active tab.
			UltraTab selectedTab = ultraTabControl1.SelectedTab;
			if (selectedTab == null)
				return;

			var textBox = selectedTab.TabPage.Controls[0] as RichTextBox;
			if (textBox == null || textBox.SelectionFont == null)
				return;

			// Cleared and set afresh; a mixed-font selection returns early and keeps the earlier
			// values.
			_boldIsChecked = _underlineIsChecked = _italicIsChecked = false;
			if (textBox.SelectionFont.Bold)
				_boldIsChecked = true;
			if (textBox.SelectionFont.Underline)
				_underlineIsChecked = true;
			if (textBox.SelectionFont.Italic)
				_italicIsChecked = true;
		}

		public void SetupTabControlProperties()
		{
			// Change the tab alignment to the left.
			ultraTabControl1.TabOrientation = TabOrientation.LeftTop;
			ultraTabControl1.TextOrientation = TextOrientation.Horizontal;
			ultraTabControl1.Style = UltraTabControlStyle.VisioOffice2007;
			ultraTabControl1.CloseButtonLocation = TabCloseButtonLocation.Tab;
			ultraTabControl1.TabSize = new Size(0, 164);

			// The following properties are set to differentiate this sample from the default behavior.
			ultraTabControl1.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
			ultraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			ultraTabControl1.Dock = DockStyle.Fill;
			ultraTabControl1.TabHeaderAreaAppearance.BackColor = SystemColors.Control;
			ultraTabControl1.Appearance.BorderColor = Color.Plum;
			ultraTabControl1.HotTrackAppearance.BackColor = Color.Thistle;
			ultraTabControl1.HotTrackCloseButtonAppearance.BackColor = Color.Orchid;
			ultraTabControl1.DrawFilter = new RemoveFocusRectangle();

			// Create a new tab and add it to the TabControl.
			var newTab = new UltraTab(true)
			{
				Text = Resources.Tab_Page_1
			};
			ultraTabControl1.Tabs.Add(newTab);

			// Create and add a RichTextEditor to this newly created tab.
			_richTextEditor = new RichTextBox
			{
				Dock = DockStyle.Fill,
				BorderStyle = BorderStyle.None,
				Text = Resources.Initial_Text
			};

			// The editor becomes Controls[0] of the first tab.
			newTab.TabPage.Controls.Add(_richTextEditor);
		}

		public void SetupLabelControlProperties()
		{
			ultraLabel_SampleDescription.Text = Resources.Label_Sample_Description;
			ultraLabel_SampleDescription.Anchor = (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right);
			ultraLabel_SampleDescription.Dock = DockStyle.Fill;
			ultraLabel_SampleDescription.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
		}

		public void AddButtonControlProperties()
		{
			ultraButton_AddPage.Text = Resources.Button_Add_Page;
			// Buttons sit side by side: Add at x=2, Reset at 2 + 80 + 2 = 84.
			ultraButton_AddPage.Location = new Point(2, 2);
			ultraButton_AddPage.Size = new Size(80, 40);
			ultraButton_AddPage.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
			ultraButton_AddPage.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			ultraButton_AddPage.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
			ultraButton_AddPage.MinimumSize = new Size(80, 22);
			ultraButton_AddPage.MaximumSize = new Size(80, 80);
			ultraButton_AddPage.Anchor = AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Top;
			ultraButton_AddPage.Appearance.BorderColor = Color.Silver;
			ultraButton_AddPage.HotTrackAppearance.BackColor = Color.Thistle;
			ultraButton_AddPage.HotTrackAppearance.BorderColor = Color.Plum;
			ultraButton_AddPage.DrawFilter = new RemoveFocusRectangle();
		}

		public void ResetButtonControlProperties()
		{
			ultraButton_Reset.Text = Resources.Button_Reset;
			ultraButton_Reset.Location = new Point(84, 2);
			ultraButton_Reset.Size = new Size(80, 40);
			ultraButton_Reset.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
			ultraButton_Reset.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			ultraButton_Reset.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
			ultraButton_Reset.MinimumSize = new Size(80, 22);
			ultraButton_Reset.MaximumSize = new Size(80, 80);
			ultraButton_Reset.Anchor = AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Top;
			ultraButton_Reset.Appearance.BorderColor = Color.Silver;
			ultraButton_Reset.HotTrackAppearance.BackColor = Color.Thistle;
			ultraButton_Reset.HotTrackAppearance.BorderColor = Color.Plum;
			ultraButton_Reset.DrawFilter = new RemoveFocusRectangle();
		}

		public void SaveRadialManuInitialSettings()
		{
			string settingsFilePath =
				Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml");
			// Writes the menu's current state as XML next to the executable, the same file that
			// UltraButtonResetClick reads back.
			ultraRadialMenu1.SaveAsXml(settingsFilePath);
		}

		#endregion // Public Methods
	}
}
