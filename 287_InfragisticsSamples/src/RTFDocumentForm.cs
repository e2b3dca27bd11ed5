/*
 * An MDI child form for editing rich text. Toolbar and menu tools reach the RichTextBox through
 * the ToolClick and ToolValueChanged handlers, which apply formatting, clipboard, search and
 * spelling actions to the current selection. Going the other way, SelectionChanged copies the
 * selection's font, style and alignment back into those tools, with the toolbar events switched
 * off so the copy is not applied again. For spelling, a mouse-down records the error under the
 * pointer in lastClickedSpellingError; the context menu's dropdown handler builds suggestions from
 * that error, and the AddToDictionary, IgnoreAll and Suggestions clicks act on it. Saving writes
 * RTF, then updates the parent form's MRU list and this form's title.
 */
using System;

using Infragistics.Win.UltraWinSpellChecker;

namespace Infragistics.Samples
{
	/// <summary>
	/// A simple, multi-functional RTF editor
	/// </summary>
	public class RTFDocumentForm : System.Windows.Forms.Form
	{
		/// <summary>
		/// The fully qualified file name of the currently opened document.
		/// </summary>
		public string fullFileName;

		#region Constants

		/// <summary>
		/// The maximum number of spelling suggestions to show when the user requests them through the context menu.
		/// </summary>
		private const int MaxSuggestions = 5;

		#endregion //Constants

		#region Private Members

		/// <summary>
		/// Set by each mouse-down in the text box: the error under the pointer when nothing is
		/// selected, otherwise null. The context menu preparation reads it, and so do the
		/// AddToDictionary, IgnoreAll and Suggestions clicks, so they act on whatever the last
		/// mouse-down recorded.
		/// </summary>
		private Infragistics.Win.UltraWinSpellChecker.Error lastClickedSpellingError;

		#endregion //Private Members

		#region Public Properties

        #region RichTextBox

        /// <summary>
        /// A read-only reference to the content pane of the form.
        /// </summary>
        public System.Windows.Forms.RichTextBox RichTextBox1 => this.richTextBox1;
        #endregion //RichTextBox

        #endregion //Public Properties

        #region Constructor&Destructor

        public RTFDocumentForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		#endregion Constructor&Destructor

		#region Event Handlers

		/// <summary>
		/// Dispatches on the tool's string key, which must match the keys given to the tools in
		/// InitializeComponent. For Bold, Italic and Underline, a selection that spans several
		/// fonts has a null SelectionFont. In that case the whole font is rebuilt from the toolbar
		/// state instead of one flag being toggled.
		/// </summary>
		private void ultraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
		{
            switch (e.Tool.Key)
            {
                case "Save":
                    {
                        this.SaveDocument();
                    }
                    break;
                case "Bold":
                    {
                        if (null == richTextBox1.SelectionFont)
                            richTextBox1.SelectionFont = GetCurrentFontInfo();
                        else
                        {
                            // The button's Checked value is the wanted state: true ORs the flag in
                            // and false masks it out. Example: Bold|Italic (1|2 = 3) with Italic
                            // now unchecked gives 3 & ~2 = 1, which is Bold only.
                            bool bold = ((Infragistics.Win.UltraWinToolbars.StateButtonTool)(e.Tool)).Checked;
                            if (bold)
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style | System.Drawing.FontStyle.Bold);
                            else
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style & ~System.Drawing.FontStyle.Bold);
                        }
                    }
                    break;
                case "Italic":
                    {
                        if (null == richTextBox1.SelectionFont)
                            richTextBox1.SelectionFont = GetCurrentFontInfo();
                        else
                        {
                            bool italic = ((Infragistics.Win.UltraWinToolbars.StateButtonTool)(e.Tool)).Checked;
                            if (italic)
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style | System.Drawing.FontStyle.Italic);
                            else
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style & ~System.Drawing.FontStyle.Italic);
                        }
                    }
                    break;
                case "Underline":
                    {
                        if (null == richTextBox1.SelectionFont)
                            richTextBox1.SelectionFont = GetCurrentFontInfo();
                        else
                        {
                            bool underline = ((Infragistics.Win.UltraWinToolbars.StateButtonTool)(e.Tool)).Checked;
                            if (underline)
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style | System.Drawing.FontStyle.Underline);
                            else
                                richTextBox1.SelectionFont = new System.Drawing.Font(richTextBox1.SelectionFont, richTextBox1.SelectionFont.Style & ~System.Drawing.FontStyle.Underline);
                        }
                    }
                    break;
                case "Align Left":
                    {
                        richTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left;
                    }
                    break;
                case "Align Center":
                    {
                        richTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center;
                    }
                    break;
                case "Align Right":
                    {
                        richTextBox1.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Right;
                    }
                    break;
                case "Color":
                    {
                        Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool = ((Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)(e.Tool));
                        richTextBox1.SelectionColor = popupColorPickerTool.SelectedColor;
                    }
                    break;
                case "Cut":
                    {
                        this.richTextBox1.Cut();
                    }
                    break;
                case "Copy":
                    {
                        this.richTextBox1.Copy();
                    }
                    break;
                case "Paste":
                    {
                        this.richTextBox1.Paste();
                    }
                    break;
                case "Undo":
                    {
                        if (this.richTextBox1.CanUndo)
                            this.richTextBox1.Undo();
                    }
                    break;
                case "Find":
                    {
                        // An empty result skips the search; the input box also returns an empty
                        // string when the user cancels. Find selects the first match in the text.
                        string findPhrase = Microsoft.VisualBasic.Interaction.InputBox(Infragistics.Samples.Properties.Resources.FindText, Infragistics.Samples.Properties.Resources.Find, "", -1, -1);
                        if (findPhrase != "")
                            this.richTextBox1.Find(findPhrase);
                    }
                    break;
                case "Font":
                // Both keys open the same font dialog, seeded with the selection's font. The
                // selection changes only when the user confirms with OK.
                case "Font Size":
                    {
                        this.fontDialog1.Font = richTextBox1.SelectionFont;
                        if (this.fontDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                            richTextBox1.SelectionFont = fontDialog1.Font;
                    }
                    break;
                case "Spelling":
                    {
                        this.ultraSpellChecker1.ShowSpellCheck(this.richTextBox1);
                    }
                    break;
                case "AddToDictionary":
                    {
                        // The word comes from the error recorded by the last mouse-down in the
                        // text box.
                        this.ultraSpellChecker1.AddWordToUserDictionary(this.lastClickedSpellingError.CheckedWord);
                    }
                    break;
                case "IgnoreAll":
                    {
                        this.ultraSpellChecker1.IgnoreAll(this.lastClickedSpellingError.CheckedWord);
                    }
                    break;
                case "Suggestions":
                    {
                        // EndIndex is treated as inclusive. For an error spanning 10..14,
                        // Select(10, 14 + 1 - 10) selects 5 characters, and assigning SelectedText
                        // replaces them with the chosen suggestion.
                        string replacementWord = e.ListToolItem.Text;
                        string rtfText = this.richTextBox1.Text;
                        this.richTextBox1.Select(this.lastClickedSpellingError.StartIndex,
                            this.lastClickedSpellingError.EndIndex + 1 - this.lastClickedSpellingError.StartIndex);
                        this.richTextBox1.SelectedText = replacementWord;
                    }
                    break;
            }
		}

		// This routine returns a Font object built from the current state of the font tools.
		private System.Drawing.Font GetCurrentFontInfo()
		{
			// Builds the font from the toolbar alone, for selections whose SelectionFont is null.
			// Each checked state button ORs in its flag; for example, Bold and Underline checked
			// gives 1|4 = 5. The family comes from the Font list's text and the size from
			// float.Parse of the Font Size text, so a non-numeric size such as "abc" throws here.
			System.Drawing.Font retval;
			System.Drawing.FontStyle fs = System.Drawing.FontStyle.Regular;
			if(((Infragistics.Win.UltraWinToolbars.StateButtonTool)(
				this.ultraToolbarsManager1.Tools["Bold"])).
				Checked == true)
				fs |= System.Drawing.FontStyle.Bold;
			if(((Infragistics.Win.UltraWinToolbars.StateButtonTool)(
				this.ultraToolbarsManager1.Tools["Italic"])).
				Checked == true)
				fs |= System.Drawing.FontStyle.Italic;
			if(((Infragistics.Win.UltraWinToolbars.StateButtonTool)(
				this.ultraToolbarsManager1.Tools["Underline"])).
				Checked == true)
				fs |= System.Drawing.FontStyle.Underline;

			Infragistics.Win.UltraWinToolbars.FontListTool fontList = (Infragistics.Win.UltraWinToolbars.FontListTool)(
				this.ultraToolbarsManager1.Tools["Font"]);
			Infragistics.Win.UltraWinToolbars.ComboBoxTool sizeCombobox = (Infragistics.Win.UltraWinToolbars.ComboBoxTool)(
				this.ultraToolbarsManager1.Tools["Font Size"]);

			retval = new System.Drawing.Font(fontList.Text,
				float.Parse(sizeCombobox.Text), fs);

			return retval;
		}

		/// <summary>
		/// Applies changes while a value tool is being edited, rather than on click. The Font case
		/// already guards its failures.
		/// </summary>
		private void ultraToolbarsManager1_ToolValueChanged(object sender, Infragistics.Win.UltraWinToolbars.ToolEventArgs e)
		{
			switch(e.Tool.Key)
			{
				case "Color":
				{
					Infragistics.Win.UltraWinToolbars.PopupColorPickerTool ct = (Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)e.Tool;
					richTextBox1.SelectionColor = ct.SelectedColor;
				}
					break;

				case "Font":
				{
					Infragistics.Win.UltraWinToolbars.FontListTool ft = (Infragistics.Win.UltraWinToolbars.FontListTool)e.Tool;
					// A mixed-font selection (null SelectionFont) takes its font from the tools; a bad
					// font name throws here, and the catch leaves the selection unchanged.
					try
					{
						if (richTextBox1.SelectionFont == null)
							richTextBox1.SelectionFont = this.GetCurrentFontInfo();
						else
							richTextBox1.SelectionFont = new System.Drawing.Font(ft.Text, richTextBox1.SelectionFont.Size, richTextBox1.SelectionFont.Style); 
					}
					catch 
					{
						// If an invalid font is selected do nothing:
					}
				}
					break;

				// The size is parsed from the toolbar's Font Size tool. A non-numeric size, or a
				// mixed-font selection whose SelectionFont is null, throws inside the try and
				// leaves the selection unchanged.
				case "Font Size":
				{
					Infragistics.Win.UltraWinToolbars.ComboBoxTool sf = (Infragistics.Win.UltraWinToolbars.ComboBoxTool)(
						this.ultraToolbarsManager1.Tools["Font Size"]);
					try
					{
						richTextBox1.SelectionFont = new System.Drawing.Font(
							richTextBox1.SelectionFont.Name,
							float.Parse(sf.Text), richTextBox1.SelectionFont.Style); 
					}
					catch 
					{
						// If an invalid size is selected, do nothing:
					}
				}
					break;
			}
		}

		/// <summary>
		/// After the Color, Font or Font Size dropdown closes, keyboard focus returns to the text
		/// box so typing goes on in the document.
		/// </summary>
		private void ultraToolbarsManager1_AfterToolCloseup(object sender, Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs e)
		{
			if (e.Tool.Key == "Color" ||
				e.Tool.Key == "Font" ||
				e.Tool.Key == "Font Size")
				this.richTextBox1.Focus();
		}

		/// <summary>
		/// Mirrors the selection's formatting into the tools. ToolValueChanged and ToolClick are
		/// switched off first because setting Checked or Text on the tools would otherwise raise
		/// them and reapply formatting to the selection. Both are switched back on at the end.
		/// </summary>
		private void richTextBox1_SelectionChanged(object sender, System.EventArgs e)
		{
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateTool = null;

			ultraToolbarsManager1.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, false);
			ultraToolbarsManager1.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, false);

			// With a mixed-font selection the font tools keep whatever state they had before.
			if (null != richTextBox1.SelectionFont)
			{
				stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Bold"];
				stateTool.Checked = richTextBox1.SelectionFont.Bold;
				stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Italic"];
				stateTool.Checked = richTextBox1.SelectionFont.Italic;
				stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)this.ultraToolbarsManager1.Tools["Underline"];
				stateTool.Checked = richTextBox1.SelectionFont.Underline;

				Infragistics.Win.UltraWinToolbars.FontListTool fontListTool = (Infragistics.Win.UltraWinToolbars.FontListTool)this.ultraToolbarsManager1.Tools["Font"];
				fontListTool.Text = richTextBox1.SelectionFont.Name;
				Infragistics.Win.UltraWinToolbars.ComboBoxTool comboboxTool = (Infragistics.Win.UltraWinToolbars.ComboBoxTool)this.ultraToolbarsManager1.Tools["Font Size"];
				comboboxTool.Text = richTextBox1.SelectionFont.Size.ToString();
			}
			// HorizontalAlignment has exactly the three values handled here, so stateTool is
			// always reassigned before Checked is set. The three alignment buttons belong to the
			// "Alignment" option set, which has AllowAllUp set to false.
			switch (richTextBox1.SelectionAlignment)
			{
				case System.Windows.Forms.HorizontalAlignment.Left:
				{
					stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)(
						this.ultraToolbarsManager1.Tools["Align Left"]);
				}
					break;

				case System.Windows.Forms.HorizontalAlignment.Right:
				{
					stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)(
						this.ultraToolbarsManager1.Tools["Align Right"]);
				}
					break;

				case System.Windows.Forms.HorizontalAlignment.Center:
				{
					stateTool = (Infragistics.Win.UltraWinToolbars.StateButtonTool)(
						this.ultraToolbarsManager1.Tools["Align Center"]);
				}
					break;
			}
			stateTool.Checked = true;


			// Undo availability is refreshed only here, when the selection changes.
			this.ultraToolbarsManager1.Tools[ "Undo" ].SharedProps.Enabled = this.richTextBox1.CanUndo;

			ultraToolbarsManager1.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, true);	
			ultraToolbarsManager1.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, true);	
		}

		/// <summary>
		/// Saves this file
		/// </summary>
		private void SaveDocument()
		{
			// A known path is saved directly. Otherwise the dialog is pre-filled with the form
			// title and appends ".rtf" when the user types no extension. Cancel saves nothing.
			if (fullFileName != null)
				Save( fullFileName );
			else
			{
				this.saveFileDialog1.FileName = this.Text;
				this.saveFileDialog1.AddExtension = true;
				this.saveFileDialog1.DefaultExt = "rtf";
				if (this.saveFileDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK)
					Save( this.saveFileDialog1.FileName );
			}
		}

		/// <summary>
		/// Writes the file first and then records the path, so later saves skip the dialog. The MDI
		/// parent must be a MainForm, because its MRU list is looked up through a cast. A path
		/// already in the list is not inserted again; a new one goes to the top, with the full path
		/// as key and the file name as display text.
		/// </summary>
		private void Save( string FileName )
		{
            this.richTextBox1.SaveFile(FileName, System.Windows.Forms.RichTextBoxStreamType.RichText);
            this.fullFileName = FileName;

            Infragistics.Win.UltraWinToolbars.ListTool MRU_List = (Infragistics.Win.UltraWinToolbars.ListTool)((MainForm)(this.MdiParent)).ultraToolbarsManager1.Tools["MRUList"];
            var fileInfo = new System.IO.FileInfo(FileName);

            if (!MRU_List.ListToolItems.Exists(fileInfo.FullName))
				MRU_List.ListToolItems.Insert(0, fileInfo.FullName, fileInfo.Name);

            this.Text = GetShortFilename(fileInfo.FullName);
        }

		/// <summary>
		/// Returns the text between the last backslash and the last dot. For "C:\Docs\report.rtf",
		/// LBound points just past "Docs\" and UBound at the dot, giving "report". The name needs a
		/// dot after its last backslash; otherwise the length is negative and Substring throws.
		/// </summary>
		private static string GetShortFilename( string FileName )
		{
			int LBound = FileName.LastIndexOf( '\\' ) + 1;
			int UBound = FileName.LastIndexOf( '.' );

			return FileName.Substring( LBound, UBound - LBound );
		}

		/// <summary>
		/// Runs for every mouse button, so a right click records the error under the pointer before
		/// the context menu opens. If text is selected, the recorded error is cleared instead.
		/// </summary>
		private void richTextBox1_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			if (this.richTextBox1.SelectionLength == 0)
			{
				Error spellingError = this.ultraSpellChecker1.GetErrorAtPoint(this.richTextBox1, new System.Drawing.Point(e.X, e.Y));
				this.lastClickedSpellingError = spellingError;
			}
			else
				this.lastClickedSpellingError = null;
		}

		/// <summary>
		/// Rebuilds the spelling context menu each time it opens. The suggestions list is cleared,
		/// then filled with either a single disabled "no suggestions" entry or at most
		/// MaxSuggestions entries; for example, 8 suggestions show only the first 5. The dictionary
		/// and ignore commands are shown only when a spelling error was recorded.
		/// </summary>
		private void ultraToolbarsManager1_BeforeToolDropdown(object sender, Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs e)
		{
			if (e.Tool.Key == "SpellCheckingContextMenu")
			{
				Infragistics.Win.UltraWinToolbars.ListTool suggestionsMenuTool = (Infragistics.Win.UltraWinToolbars.ListTool)(
					this.ultraToolbarsManager1.Tools["Suggestions"]);
				suggestionsMenuTool.ListToolItems.Clear();

				if (null != this.lastClickedSpellingError)
				{
					if (this.lastClickedSpellingError.Suggestions.Count == 0)
						suggestionsMenuTool.ListToolItems.Add((string)null, Infragistics.Samples.Properties.Resources.NoSuggestions).Enabled = false;
					else
					{
						for (int i = 0; i < this.lastClickedSpellingError.Suggestions.Count && i < RTFDocumentForm.MaxSuggestions; ++i)
						{
							suggestionsMenuTool.ListToolItems.Add((string)null, this.lastClickedSpellingError.Suggestions[i]);
						}
					}

					this.ultraToolbarsManager1.Tools["AddToDictionary"].SharedProps.Visible = true;
					this.ultraToolbarsManager1.Tools["IgnoreAll"].SharedProps.Visible = true;
				}
				else
				{
					this.ultraToolbarsManager1.Tools["AddToDictionary"].SharedProps.Visible = false;
					this.ultraToolbarsManager1.Tools["IgnoreAll"].SharedProps.Visible = false;
				}
			}
		}

		private void frmRTFDocument_Load(object sender, System.EventArgs e)
		{
			// Make the spell checking context menu appear when we right click the text box.
			this.ultraToolbarsManager1.SetContextMenuUltra(this.richTextBox1, "SpellCheckingContextMenu");
        }

		#endregion //Event Handlers

		#region Code From Windows Form Designer Generated Code

		private System.ComponentModel.IContainer components;
		/// <summary>
		/// Holds every toolbar and menu tool. The handlers look tools up by string keys such as
		/// "Bold" or "Font Size", so a renamed key breaks those lookups and casts.
		/// </summary>
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
		private Infragistics.Win.Misc.UltraPanel RTFDocumentForm_Fill_Panel;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RTFDocumentForm_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RTFDocumentForm_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RTFDocumentForm_Toolbars_Dock_Area_Bottom;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _RTFDocumentForm_Toolbars_Dock_Area_Top;
		private System.Windows.Forms.RichTextBox richTextBox1;
		private System.Windows.Forms.FontDialog fontDialog1;
		private System.Windows.Forms.SaveFileDialog saveFileDialog1;
		/// <summary>
		/// Created with the components container, so it is disposed along with the form.
		/// ShowSpellCheck and GetErrorAtPoint are called with the rich text box.
		/// </summary>
		private Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker ultraSpellChecker1;

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			Infragistics.Win.UltraWinToolbars.OptionSet optionSet1 = new Infragistics.Win.UltraWinToolbars.OptionSet("Alignment");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar4 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar5 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Find");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Spelling");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar6 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar3");
			Infragistics.Win.UltraWinToolbars.FontListTool fontListTool2 = new Infragistics.Win.UltraWinToolbars.FontListTool("Font");
			Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool2 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool7 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool8 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool9 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool10 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool11 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool12 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment");
			Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool2 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Find");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format");
			Infragistics.Win.UltraWinToolbars.FontListTool fontListTool3 = new Infragistics.Win.UltraWinToolbars.FontListTool("Font");
			Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool1 = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool3 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool4 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool5 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment");
			Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool1 = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Undo");
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10b = new Infragistics.Win.UltraWinToolbars.ButtonTool("Find");
			Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.FontListTool fontListTool1 = new Infragistics.Win.UltraWinToolbars.FontListTool("Font");
			Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ComboBoxTool comboBoxTool = new Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size");
			Infragistics.Win.ValueList valueList1 = new Infragistics.Win.ValueList(0);
			Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool7a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "");
			Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool8a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "");
			Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool9a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "");
			Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool10a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Alignment");
			Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool12a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Alignment");
			Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool11a = new Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Alignment");
			Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.PopupColorPickerTool popupColorPickerTool = new Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color");
			Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Save");
			Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18a = new Infragistics.Win.UltraWinToolbars.ButtonTool("Spelling");
			Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("SpellCheckingContextMenu");
			Infragistics.Win.UltraWinToolbars.ListTool listTool1 = new Infragistics.Win.UltraWinToolbars.ListTool("Suggestions");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool20 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AddToDictionary");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool21 = new Infragistics.Win.UltraWinToolbars.ButtonTool("IgnoreAll");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool22 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Cut");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool23 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool24 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Paste");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool25 = new Infragistics.Win.UltraWinToolbars.ButtonTool("AddToDictionary");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool26 = new Infragistics.Win.UltraWinToolbars.ButtonTool("IgnoreAll");
			Infragistics.Win.UltraWinToolbars.ListTool listTool2 = new Infragistics.Win.UltraWinToolbars.ListTool("Suggestions");
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RTFDocumentForm));
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this.RTFDocumentForm_Fill_Panel = new Infragistics.Win.Misc.UltraPanel();
			this.richTextBox1 = new System.Windows.Forms.RichTextBox();
			this._RTFDocumentForm_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._RTFDocumentForm_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._RTFDocumentForm_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.fontDialog1 = new System.Windows.Forms.FontDialog();
			this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
			this.ultraSpellChecker1 = new Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker(this.components);
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			this.RTFDocumentForm_Fill_Panel.ClientArea.SuspendLayout();
			this.RTFDocumentForm_Fill_Panel.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraSpellChecker1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 1;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			optionSet1.AllowAllUp = false;
			this.ultraToolbarsManager1.OptionSets.Add(optionSet1);
			ultraToolbar4.DockedColumn = 0;
			ultraToolbar4.DockedRow = 0;
			ultraToolbar4.IsMainMenuBar = true;
			ultraToolbar4.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool3,
            popupMenuTool4});
			resources.ApplyResources(ultraToolbar4, "ultraToolbar1");
			ultraToolbar5.DockedColumn = 0;
			ultraToolbar5.DockedRow = 1;
			buttonTool7.InstanceProps.IsFirstInGroup = true;
			buttonTool10.InstanceProps.IsFirstInGroup = true;
			buttonTool18.InstanceProps.IsFirstInGroup = true;
			ultraToolbar5.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool12,
            buttonTool7,
            buttonTool8,
            buttonTool9,
            buttonTool10,
            buttonTool18});
			resources.ApplyResources(ultraToolbar5, "ultraToolbar2");
			ultraToolbar6.DockedColumn = 0;
			ultraToolbar6.DockedRow = 2;
			stateButtonTool10.InstanceProps.IsFirstInGroup = true;
			popupColorPickerTool2.InstanceProps.IsFirstInGroup = true;
			ultraToolbar6.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            fontListTool2,
            comboBoxTool2,
            stateButtonTool7,
            stateButtonTool8,
            stateButtonTool9,
            stateButtonTool10,
            stateButtonTool11,
            stateButtonTool12,
            popupColorPickerTool2});
			resources.ApplyResources(ultraToolbar6, "ultraToolbar3");
			this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar4,
            ultraToolbar5,
            ultraToolbar6});
			resources.ApplyResources(popupMenuTool1.SharedPropsInternal, "popupMenuTool3.SharedPropsInternal");
			buttonTool7a.InstanceProps.IsFirstInGroup = true;
			buttonTool10a.InstanceProps.IsFirstInGroup = true;
			popupMenuTool1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool6,
            buttonTool7a,
            buttonTool8a,
            buttonTool9a,
            buttonTool10a});
			popupMenuTool1.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool2.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
			stateButtonTool.InstanceProps.IsFirstInGroup = true;
			stateButtonTool3.InstanceProps.IsFirstInGroup = true;
			popupColorPickerTool1.InstanceProps.IsFirstInGroup = true;
			popupMenuTool2.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            fontListTool3,
            comboBoxTool1,
            stateButtonTool,
            stateButtonTool1,
            stateButtonTool2,
            stateButtonTool3,
            stateButtonTool4,
            stateButtonTool5,
            popupColorPickerTool1});
			popupMenuTool2.ForceApplyResources = "SharedPropsInternal";
			appearance1.Image = global::Infragistics.Samples.Properties.Resources.Undo;
			buttonTool6a.SharedPropsInternal.AppearancesSmall.Appearance = appearance1;
			resources.ApplyResources(buttonTool6a.SharedPropsInternal, "buttonTool6.SharedPropsInternal");
			buttonTool6a.ForceApplyResources = "SharedPropsInternal";
			appearance2.Image = global::Infragistics.Samples.Properties.Resources.Cut;
			buttonTool7b.SharedPropsInternal.AppearancesSmall.Appearance = appearance2;
			resources.ApplyResources(buttonTool7b.SharedPropsInternal, "buttonTool7.SharedPropsInternal");
			buttonTool7b.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText;
			buttonTool7b.ForceApplyResources = "SharedPropsInternal";
			appearance3.Image = global::Infragistics.Samples.Properties.Resources.Copy;
			buttonTool8b.SharedPropsInternal.AppearancesSmall.Appearance = appearance3;
			resources.ApplyResources(buttonTool8b.SharedPropsInternal, "buttonTool8.SharedPropsInternal");
			buttonTool8b.ForceApplyResources = "SharedPropsInternal";
			appearance4.Image = global::Infragistics.Samples.Properties.Resources.Paste;
			buttonTool9b.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
			resources.ApplyResources(buttonTool9b.SharedPropsInternal, "buttonTool9.SharedPropsInternal");
			buttonTool9b.ForceApplyResources = "SharedPropsInternal";
			appearance5.Image = global::Infragistics.Samples.Properties.Resources.Find1;
			buttonTool10b.SharedPropsInternal.AppearancesSmall.Appearance = appearance5;
			resources.ApplyResources(buttonTool10b.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
			buttonTool10b.ForceApplyResources = "SharedPropsInternal";
			appearance6.Image = global::Infragistics.Samples.Properties.Resources.Font;
			fontListTool1.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
			resources.ApplyResources(fontListTool1.SharedPropsInternal, "fontListTool2.SharedPropsInternal");
			fontListTool1.ForceApplyResources = "SharedPropsInternal";
			comboBoxTool.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
			resources.ApplyResources(comboBoxTool.SharedPropsInternal, "comboBoxTool2.SharedPropsInternal");
			valueListItem1.DataValue = 8;
			valueListItem2.DataValue = 10;
			valueListItem3.DataValue = 12;
			valueListItem4.DataValue = 14;
			valueListItem5.DataValue = 18;
			valueListItem6.DataValue = 24;
			valueListItem7.DataValue = 32;
			valueList1.ValueListItems.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4,
            valueListItem5,
            valueListItem6,
            valueListItem7});
			comboBoxTool.ValueList = valueList1;
			comboBoxTool.ForceApplyResources = "SharedPropsInternal";
			appearance7.Image = global::Infragistics.Samples.Properties.Resources.Bold;
			stateButtonTool7a.SharedPropsInternal.AppearancesSmall.Appearance = appearance7;
			resources.ApplyResources(stateButtonTool7a.SharedPropsInternal, "stateButtonTool7.SharedPropsInternal");
			stateButtonTool7a.ForceApplyResources = "SharedPropsInternal";
			appearance8.Image = global::Infragistics.Samples.Properties.Resources.Italic;
			stateButtonTool8a.SharedPropsInternal.AppearancesSmall.Appearance = appearance8;
			resources.ApplyResources(stateButtonTool8a.SharedPropsInternal, "stateButtonTool8.SharedPropsInternal");
			stateButtonTool8a.ForceApplyResources = "SharedPropsInternal";
			appearance9.Image = global::Infragistics.Samples.Properties.Resources.Underline;
			stateButtonTool9a.SharedPropsInternal.AppearancesSmall.Appearance = appearance9;
			resources.ApplyResources(stateButtonTool9a.SharedPropsInternal, "stateButtonTool9.SharedPropsInternal");
			stateButtonTool9a.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool10a.OptionSetKey = "Alignment";
			appearance10.Image = global::Infragistics.Samples.Properties.Resources.AlignLeft;
			stateButtonTool10a.SharedPropsInternal.AppearancesSmall.Appearance = appearance10;
			resources.ApplyResources(stateButtonTool10a.SharedPropsInternal, "stateButtonTool10.SharedPropsInternal");
			stateButtonTool10a.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool12a.OptionSetKey = "Alignment";
			appearance11.Image = global::Infragistics.Samples.Properties.Resources.AlignRight;
			stateButtonTool12a.SharedPropsInternal.AppearancesSmall.Appearance = appearance11;
			resources.ApplyResources(stateButtonTool12a.SharedPropsInternal, "stateButtonTool11.SharedPropsInternal");
			stateButtonTool12a.ForceApplyResources = "SharedPropsInternal";
			stateButtonTool11a.OptionSetKey = "Alignment";
			appearance12.Image = global::Infragistics.Samples.Properties.Resources.AlignCenter;
			stateButtonTool11a.SharedPropsInternal.AppearancesSmall.Appearance = appearance12;
			resources.ApplyResources(stateButtonTool11a.SharedPropsInternal, "stateButtonTool12.SharedPropsInternal");
			stateButtonTool11a.ForceApplyResources = "SharedPropsInternal";
			popupColorPickerTool.ReplaceableColor = System.Drawing.Color.Blue;
			popupColorPickerTool.SelectedColor = System.Drawing.Color.Black;
			appearance13.Image = global::Infragistics.Samples.Properties.Resources.Color2;
			popupColorPickerTool.SharedPropsInternal.AppearancesSmall.Appearance = appearance13;
			resources.ApplyResources(popupColorPickerTool.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal");
			popupColorPickerTool.ForceApplyResources = "SharedPropsInternal";
			appearance14.Image = global::Infragistics.Samples.Properties.Resources.Save;
			buttonTool12a.SharedPropsInternal.AppearancesSmall.Appearance = appearance14;
			resources.ApplyResources(buttonTool12a.SharedPropsInternal, "buttonTool12.SharedPropsInternal");
			buttonTool12a.ForceApplyResources = "SharedPropsInternal";
			appearance15.Image = global::Infragistics.Samples.Properties.Resources.Spelling;
			buttonTool18a.SharedPropsInternal.AppearancesSmall.Appearance = appearance15;
			resources.ApplyResources(buttonTool18a.SharedPropsInternal, "buttonTool18.SharedPropsInternal");
			buttonTool18a.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool7.SharedPropsInternal, "popupMenuTool7.SharedPropsInternal");
			buttonTool20.InstanceProps.IsFirstInGroup = true;
			buttonTool22.InstanceProps.IsFirstInGroup = true;
			popupMenuTool7.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            listTool1,
            buttonTool20,
            buttonTool21,
            buttonTool22,
            buttonTool23,
            buttonTool24});
			popupMenuTool7.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool25.SharedPropsInternal, "buttonTool25.SharedPropsInternal");
			buttonTool25.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool26.SharedPropsInternal, "buttonTool26.SharedPropsInternal");
			buttonTool26.ForceApplyResources = "SharedPropsInternal";
			listTool2.DisplayCheckmark = false;
			resources.ApplyResources(listTool2.SharedPropsInternal, "listTool2.SharedPropsInternal");
			listTool2.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2,
            buttonTool6a,
            buttonTool7b,
            buttonTool8b,
            buttonTool9b,
            buttonTool10b,
            fontListTool1,
            comboBoxTool,
            stateButtonTool7a,
            stateButtonTool8a,
            stateButtonTool9a,
            stateButtonTool10a,
            stateButtonTool12a,
            stateButtonTool11a,
            popupColorPickerTool,
            buttonTool12a,
            buttonTool18a,
            popupMenuTool7,
            buttonTool25,
            buttonTool26,
            listTool2});
			this.ultraToolbarsManager1.AfterToolCloseup += new Infragistics.Win.UltraWinToolbars.ToolDropdownEventHandler(this.ultraToolbarsManager1_AfterToolCloseup);
			this.ultraToolbarsManager1.BeforeToolDropdown += new Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventHandler(this.ultraToolbarsManager1_BeforeToolDropdown);
			this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
			this.ultraToolbarsManager1.ToolValueChanged += new Infragistics.Win.UltraWinToolbars.ToolEventHandler(this.ultraToolbarsManager1_ToolValueChanged);
			// 
			// RTFDocumentForm_Fill_Panel.ClientArea
			// 
			this.RTFDocumentForm_Fill_Panel.ClientArea.Controls.Add(this.richTextBox1);
			this.RTFDocumentForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
			resources.ApplyResources(this.RTFDocumentForm_Fill_Panel, "RTFDocumentForm_Fill_Panel");
			this.RTFDocumentForm_Fill_Panel.Name = "RTFDocumentForm_Fill_Panel";
			// 
			// richTextBox1
			// 
			resources.ApplyResources(this.richTextBox1, "richTextBox1");
			this.richTextBox1.Name = "richTextBox1";
			this.richTextBox1.SelectionChanged += new System.EventHandler(this.richTextBox1_SelectionChanged);
			this.richTextBox1.MouseDown += new System.Windows.Forms.MouseEventHandler(this.richTextBox1_MouseDown);
			// 
			// _RTFDocumentForm_Toolbars_Dock_Area_Left
			// 
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._RTFDocumentForm_Toolbars_Dock_Area_Left, "_RTFDocumentForm_Toolbars_Dock_Area_Left");
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Left";
			this._RTFDocumentForm_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _RTFDocumentForm_Toolbars_Dock_Area_Right
			// 
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._RTFDocumentForm_Toolbars_Dock_Area_Right, "_RTFDocumentForm_Toolbars_Dock_Area_Right");
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Right";
			this._RTFDocumentForm_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _RTFDocumentForm_Toolbars_Dock_Area_Top
			// 
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._RTFDocumentForm_Toolbars_Dock_Area_Top, "_RTFDocumentForm_Toolbars_Dock_Area_Top");
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Top";
			this._RTFDocumentForm_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// _RTFDocumentForm_Toolbars_Dock_Area_Bottom
			// 
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._RTFDocumentForm_Toolbars_Dock_Area_Bottom, "_RTFDocumentForm_Toolbars_Dock_Area_Bottom");
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.Name = "_RTFDocumentForm_Toolbars_Dock_Area_Bottom";
			this._RTFDocumentForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			// 
			// ultraSpellChecker1
			// 
			this.ultraSpellChecker1.ContainingControl = this;
			// 
			// RTFDocumentForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.RTFDocumentForm_Fill_Panel);
			this.Controls.Add(this._RTFDocumentForm_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._RTFDocumentForm_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._RTFDocumentForm_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._RTFDocumentForm_Toolbars_Dock_Area_Top);
			this.Name = "RTFDocumentForm";
			this.Load += new System.EventHandler(this.frmRTFDocument_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			this.RTFDocumentForm_Fill_Panel.ClientArea.ResumeLayout(false);
			this.RTFDocumentForm_Fill_Panel.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraSpellChecker1)).EndInit();
			this.ResumeLayout(false);

		}


		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void
			Dispose(bool disposing)
		{
			// Disposing the container also releases the toolbars manager and spell checker, both
			// created with it.
			if (disposing) { if (components != null) { components.Dispose(); } }
			base.Dispose(disposing);
		}
		#endregion
	}
}
