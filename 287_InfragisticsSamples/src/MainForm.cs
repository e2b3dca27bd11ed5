/*
 * Runs the main MDI window of a samples program. It opens RTF files and bitmap files as child
 * document forms, turns toolbar clicks into new, open, close and style actions, and keeps the
 * status bar panels bound to the active child. On load it builds the status panels and generates
 * style menus from three enum types. It then restores the toolbar and tabbed-MDI layouts from
 * binary files in the executable's folder, and on closing it writes them back. Saved tabs are
 * reopened by the full path that StoreTab recorded, and RestoreTab opens that path again through
 * OpenDocument.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Printing;
using System.IO;
using System.Resources;
using Infragistics.Win;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTabbedMdi;

namespace Infragistics.Samples
{
	/// <summary>
	/// Summary description for MainForm.
	/// </summary>
	public class MainForm : System.Windows.Forms.Form
	{
		/// <summary>
		/// Counter shared by NewRTFDocument and NewWhiteBoard, so numbering runs across both kinds
		/// of document; it starts at 0 and is raised before use, so the first new document gets 1.
		/// </summary>
		private int LastDocumentNumber;
		/// <summary>
		/// Created on first use by CreatePopupFromEnum. It maps "ToolBar", "TabbedMdi" and
		/// "StatusBar" to the Enum.GetNames array of each style enum. HandleStyleToolClick finds a
		/// clicked name's position in that array and casts that position back to the enum.
		/// </summary>
		private Hashtable hashProperties;

		#region Designer Variables

		private System.ComponentModel.IContainer components;
		private Infragistics.Win.Misc.UltraSplitter SplitterBottom;
		private Infragistics.Win.Misc.UltraPanel	PanelTop;
		private Infragistics.Extension.SampleInfoControl sampleInfo;

		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _SamplesForm_Toolbars_Dock_Area_Left;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _SamplesForm_Toolbars_Dock_Area_Right;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _SamplesForm_Toolbars_Dock_Area_Bottom;
		private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _SamplesForm_Toolbars_Dock_Area_Top;
		internal Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;

		private Infragistics.Win.Misc.UltraPanel ultraPanel1;
		private Infragistics.Win.UltraWinStatusBar.UltraStatusBar ultraStatusBar1;

		/// <summary>
		/// Holds one MDI-list panel and is shown only while tabbed MDI is switched off; see the
		/// TabbedMdi click and InitializeTabbedMdiState.
		/// </summary>
		private Infragistics.Win.UltraWinStatusBar.UltraStatusBar ultraStatusBar2;

		private Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager ultraTabbedMdiManager1;
		private System.Windows.Forms.OpenFileDialog openFileDialog1;

		#endregion

		public MainForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
		/// <summary>
		/// Runs first in Form1_Load and fills the ribbon caption and the sample info texts from
		/// resources. It also attaches the tabbed MDI manager to this form before any layout is
		/// loaded into it.
		/// </summary>
		public void InitializeForm()
		{
			ultraToolbarsManager1.Ribbon.Caption = Properties.Resources.SampleTitle;
			System.Windows.Forms.FormManager.LoadImagesFor(this, null, null, this.SplitterBottom);

			this.sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
			this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;

			this.ultraTabbedMdiManager1.MdiParent = this;
		}
		/// <summary>
		/// Matches children by caption, which Open sets to the short file name, so same-named files
		/// in different folders count as one open document; returns null when nothing matches.
		/// </summary>
		private Form GetExistingChildForm(string FileName)
		{
			foreach (Form f in MdiChildren)
			{
				if (f.Text == FileName)
					return f;
			}
			return null;
		}
		/// <summary>
		/// DirectoryInfo is built on the executable's file path, so its Parent is the folder that
		/// holds the executable; both layout .dat files live there.
		/// </summary>
		private string GetAppPath()
		{
			DirectoryInfo dir = new System.IO.DirectoryInfo(Application.ExecutablePath);		
			return dir.Parent.FullName;
		}
		/// <summary>
		/// The counter is bumped before the caption is built, so the second new document of either
		/// kind is captioned with the resource text, a space and "2".
		/// </summary>
		private void NewRTFDocument()
		{
			RTFDocumentForm frm = new RTFDocumentForm();
			LastDocumentNumber++;
			frm.MdiParent = this;
			frm.Text = Infragistics.Samples.Properties.Resources.NewRTFDocument + ' ' + LastDocumentNumber.ToString();
			frm.Show();
		}
		private void NewWhiteBoard()
		{
			WhiteBoardForm frm = new WhiteBoardForm();
			LastDocumentNumber++;
			frm.MdiParent = this;
			frm.Text = Infragistics.Samples.Properties.Resources.NewWhiteboard + ' ' + LastDocumentNumber.ToString();
			frm.Show();
		}
		private Form OpenDocument()
		{
			return OpenDocument("");
		}		
		/// <summary>
		/// An empty name shows the open dialog and opens with a re-open prompt. A given name (an
		/// MRU key or a restored tab path) opens without prompting and focuses an already open
		/// copy. Returns null on cancel or for an unhandled extension.
		/// </summary>
		private Form OpenDocument(string FileName)
		{
			if (FileName == "")
			{
				if (openFileDialog1.ShowDialog() == DialogResult.OK)
				{
					return Open(openFileDialog1.FileName);
				}
			}
			else
			{
				return Open(FileName, false);
			}
			return null;
		}
		private Form Open(string FileName)
		{
			return Open(FileName, true);
		}
		/// <summary>
		/// First looks for an open child with the same short name. When prompting, Yes closes that
		/// child and loads the file afresh, while No returns it untouched. Without prompting, the
		/// existing child is focused and returned, and no file is read.
		/// </summary>
		private Form Open(string FileName, bool PromptToReOpen)
		{
			Form frm;
			//Check to make sure that the file isn't already open
			string shortFilename = GetShortFilename(FileName);
			frm = GetExistingChildForm(shortFilename) 	;
			if (frm != null)
			{
				if (PromptToReOpen)
				{
					if (MessageBox.Show(Infragistics.Samples.Properties.Resources.AlreadyOpenMessage,Infragistics.Samples.Properties.Resources.AlreadyOpenTitle,MessageBoxButtons.YesNo,MessageBoxIcon.Question) == DialogResult.Yes)
					{
						frm.Close();
					}
					else
					{
						return frm;
					}
				}
				else
				{
					frm.Focus();
					return frm;
				}
				
			}
			
			string sExt;
			
			//Get the file extension
			sExt = System.IO.Path.GetExtension(FileName);
			// Path.GetExtension keeps the dot and the original case, and the switch compares
			// exactly, so ".RTF" or ".Bmp" reach default and yield null.
			switch (sExt)
			{
				case ".rtf":
					RTFDocumentForm DocForm = new RTFDocumentForm();
					DocForm.MdiParent = this;
					DocForm.Text = shortFilename;
					// The full path is kept on the form so StoreTab can persist it for the next
					// start.
					DocForm.fullFileName = FileName;
					DocForm.Show();
					// Loaded once shown: Mono's rich text box drops the formatting of text loaded before its handle is
					// made, and laying that text out again on the resize can end the program.
					DocForm.RichTextBox1.LoadFile(FileName);
					return DocForm;
				case ".bmp":
					WhiteBoardForm WhiteForm = new WhiteBoardForm();
					WhiteForm.MdiParent = this;
					WhiteForm.Text = shortFilename;				
					
					WhiteForm.FullFileName = FileName;
					WhiteForm.Show();
					// A Bitmap made from a file keeps that file open until disposed, so the image
					// is copied for the form and the file-backed bitmap is disposed at once.
					Bitmap FileImage = new Bitmap(FileName);
					WhiteForm.SetImage(Infragistics.Win.DrawUtility.CopyImage(FileImage, null) as Bitmap);
					FileImage.Dispose();
					return WhiteForm;
					
					
				default:
					return null;
			}			
			
		}


		/// <summary>
		/// Only '\\' counts as a separator, and the text from the last dot on is cut. For
		/// "C:\\a\\b.rtf", start is 5 and end is 6, giving "b". For "C:\\my.dir\\file", the dot
		/// lies before start, so end becomes the length and the result is "file".
		/// </summary>
		private static string GetShortFilename(string FileName)
		{
			//Strips off the ".???" and the directory to get a shortname with extension
			int start = FileName.LastIndexOf('\\') +1;
			int end = FileName.LastIndexOf('.');
			if (end < start)
				end = FileName.Length;
			return  FileName.Substring(start, end - start);
			
		}




		/// <summary>
		/// The split "New" button repeats the kind stored in its Tag, which the designer sets to
		/// "New RTF Document". Picking a kind from its drop-down copies that item's image, status
		/// text and tag onto "New", so later clicks on the main button create that kind.
		/// </summary>
		private void ultraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
		{
			switch(e.Tool.Key)
			{
				case "New":
					switch ((string)e.Tool.SharedProps.Tag)
					{
						case "New RTF Document":
							NewRTFDocument();
							break;
						case "New Whiteboard":
							NewWhiteBoard();
							break;
					}
					break;
				case "New RTF Document":					
					ultraToolbarsManager1.Tools["New"].SharedProps.AppearancesSmall.Appearance.Image = e.Tool.SharedProps.AppearancesSmall.Appearance.Image;
					ultraToolbarsManager1.Tools["New"].SharedProps.StatusText = Infragistics.Samples.Properties.Resources.NewRTFDocument;
					ultraToolbarsManager1.Tools["New"].SharedProps.Tag = "New RTF Document";						
					NewRTFDocument();
					break;					
				case "New Whiteboard":				
					ultraToolbarsManager1.Tools["New"].SharedProps.AppearancesSmall.Appearance.Image = e.Tool.SharedProps.AppearancesSmall.Appearance.Image;
					ultraToolbarsManager1.Tools["New"].SharedProps.StatusText = Infragistics.Samples.Properties.Resources.NewWhiteboard;
					ultraToolbarsManager1.Tools["New"].SharedProps.Tag = "New Whiteboard";					
					NewWhiteBoard();
					break;				
				case "Open":
					OpenDocument();
					break;
				case "MRUList":
					// The selected MRU item's key is taken as a full path and opened without the
					// re-open prompt; an empty selection does nothing.
					ListToolItem mruItem = (e.Tool as ListTool).SelectedItem;
					if (mruItem == null)
						break;
					OpenDocument(mruItem.Key);
					break;
				case "Close":
					// Relies on an active child existing; the Close tool is enabled only when
					// ActiveMdiChild is non-null (see Form1_Load and Form1_MdiChildActivate).
					this.ActiveMdiChild.Close();
					break;
				case "TabbedMdi":
					StateButtonTool tabbedMdiButton = e.Tool as StateButtonTool;
					if (tabbedMdiButton == null)
						break;
					// Checked switches the tab manager on, and the MDI-list status bar is hidden
					// while tabs are shown.
					ultraTabbedMdiManager1.Enabled = tabbedMdiButton.Checked;
					ultraStatusBar2.Visible = !tabbedMdiButton.Checked;
					break;
				case "Exit":
					this.Close();
					break;
				default:
					// Any key not handled above may be one of the generated style items, so it is
					// passed on for style handling.
					HandleStyleToolClick(e);
					break;
			}

		}

		/// <summary>
		/// Works only for tools inside a popup whose key ends in "Style". For tool
		/// "Office2003ToolBar" in popup "ToolBarStyle", controlName is "ToolBar" and styleName is
		/// "Office2003". The position of "Office2003" in the stored names is then cast to
		/// ToolbarStyle.
		/// </summary>
		private void HandleStyleToolClick(Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
		{
			PopupMenuTool menu = e.Tool.OwningMenu as PopupMenuTool;
			if (menu != null && menu.Key.EndsWith("Style"))
			{
				string menuName = menu.Key;
				string controlName = menuName.Substring(0, menuName.Length - "Style".Length);

				string toolName = e.Tool.Key;
				string styleName = toolName.Substring(0, toolName.Length - controlName.Length);

				string[] controlStyles = null;
				if (hashProperties.ContainsKey(controlName))
					controlStyles = (string[])hashProperties[controlName];

				switch (controlName)
				{
					case "ToolBar":
						int styleIndex = Array.IndexOf(controlStyles, styleName);
						if (styleIndex == -1)
							break;

						ToolbarStyle toolbarStyle = (ToolbarStyle)styleIndex;
						// The toolbar style is assigned only when it differs from the current one.
						if (ultraToolbarsManager1.Style == toolbarStyle)
							break;

						ultraToolbarsManager1.Style = toolbarStyle;
						break;
					case "TabbedMdi":
						styleIndex = Array.IndexOf(controlStyles, styleName);
						if (styleIndex == -1)
							break;

						Infragistics.Win.UltraWinTabbedMdi.ViewStyle viewStyle = (Infragistics.Win.UltraWinTabbedMdi.ViewStyle)styleIndex;
						ultraTabbedMdiManager1.ViewStyle = viewStyle;
						break;
					case "StatusBar":
						styleIndex = Array.IndexOf(controlStyles, styleName);
						if (styleIndex == -1)
							break;

						// One index sets both status bars, so they always share a view style.
						Infragistics.Win.UltraWinStatusBar.ViewStyle statusbarStyle = (Infragistics.Win.UltraWinStatusBar.ViewStyle)styleIndex;
						ultraStatusBar1.ViewStyle = statusbarStyle;
						ultraStatusBar2.ViewStyle = statusbarStyle;
						break;
				}
			}
		}

		/// <summary>
		/// Writes to ToolbarLayout.dat in the executable's folder, starting at offset 0 of a stream
		/// opened with OpenOrCreate.
		/// </summary>
		private void SaveToolbarLayout()
		{
			System.IO.FileStream oStream;
			
			oStream = new FileStream(GetAppPath() + @"\ToolbarLayout.dat", FileMode.OpenOrCreate);
			oStream.Seek(0, SeekOrigin.Begin);
			this.ultraToolbarsManager1.SaveAsBinary(oStream, true);
			oStream.Close();
		}
		private void LoadToolbarLayout()
		{
			FileStream oStream = null;
			// The style menus and hashProperties are built before the existence check, so they are
			// present even when no saved layout exists.
			LoadStylePopup();

			// Check if file exists. If not, return.
			if (!File.Exists(GetAppPath() + @"\ToolbarLayout.dat"))
				return;

			try
			{
				oStream = new System.IO.FileStream(GetAppPath() + @"\ToolbarLayout.dat",FileMode.Open);
				oStream.Seek(0, SeekOrigin.Begin);
				// The finally closes the stream whether or not LoadFromBinary throws.
				this.ultraToolbarsManager1.LoadFromBinary(oStream);
			}
			finally
			{
				if (oStream != null)
					oStream.Close();
			}
		}

		/// <summary>
		/// Only the type of each enum value is used; the Office2003 values themselves are ignored.
		/// </summary>
		private void LoadStylePopup()
		{
			CreatePopupFromEnum("ToolBar", ToolbarStyle.Office2003);
			CreatePopupFromEnum("TabbedMdi", Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003);
			CreatePopupFromEnum("StatusBar", Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2003);
		}

		private void CreatePopupFromEnum(string controlName, Enum enumerator)
		{
			// For each name N, a ButtonTool keyed N+controlName and captioned N is added to the
			// manager. A popup keyed controlName+"Style" then references those keys and is hung
			// under the "Style" menu of "Menu Bar" when that menu exists. Hashtable.Add throws on
			// a repeated key, so each control name may be registered only once.
			string[] controlStyles = Enum.GetNames(enumerator.GetType());
			int styleCount = controlStyles.Length;
			string[] toolKeys = new string[styleCount];
			ButtonTool[] buttonTools = new ButtonTool[styleCount];

			for (int i = 0; i < styleCount; i++)
			{
				string controlStyle = controlStyles[i];
				toolKeys[i] = controlStyle + controlName;

				buttonTools[i] = new ButtonTool(controlStyle + controlName);
				buttonTools[i].SharedProps.Caption = controlStyle;
			}

			this.ultraToolbarsManager1.Tools.AddRange(buttonTools);
			PopupMenuTool stylePopup = new PopupMenuTool(controlName + "Style");
			stylePopup.SharedProps.Caption = controlName;
			this.ultraToolbarsManager1.Tools.Add(stylePopup);
			stylePopup.Tools.AddToolRange(toolKeys);

			PopupMenuTool btnViewStyle = this.ultraToolbarsManager1.Toolbars["Menu Bar"].Tools["Style"] as PopupMenuTool;
			if (btnViewStyle != null)
				btnViewStyle.Tools.AddTool(stylePopup.Key);

			if (hashProperties == null)
				hashProperties = new Hashtable();

			hashProperties.Add(controlName, controlStyles);
		}

		/// <summary>
		/// Re-binds the status panels and enables Close only while a child is active.
		/// </summary>
		private void Form1_MdiChildActivate(object sender, System.EventArgs e)
		{
			UpdateStatusBar();
			this.ultraToolbarsManager1.Tools["Close"].SharedProps.Enabled = this.ActiveMdiChild != null;
		}
		/// <summary>
		/// Panels are looked up by the keys that InitStatusBar gives them. The character panel
		/// follows an RTF child's rich text box, and the cursor panel follows a whiteboard's
		/// picture box. With no child or another form type active, the panels keep their previous
		/// state.
		/// </summary>
		private void UpdateStatusBar()
		{
			UltraStatusBar sb = this.ultraStatusBar1;
			if (this.ActiveMdiChild is RTFDocumentForm)
			{
				RTFDocumentForm frm = (RTFDocumentForm)this.ActiveMdiChild;
				UltraStatusPanel charPosPanel = sb.Panels["CharPosition"];
				charPosPanel.Control = frm.RichTextBox1;
				charPosPanel.Visible = true;

				sb.Panels["CursorPosition"].Visible = false;
			}
			else if (this.ActiveMdiChild is WhiteBoardForm)
			{
				WhiteBoardForm frm = (WhiteBoardForm)this.ActiveMdiChild;

				sb.Panels["CharPosition"].Visible = false;
				UltraStatusPanel mousePosition = sb.Panels["CursorPosition"];
				mousePosition.Control = frm.PictureBox1;
				mousePosition.Visible = true;
			}
		}

		/// <summary>
		/// Builds a spring text panel, hidden position panels for characters and the cursor, four
		/// key-state panels and a progress panel. The two position panels become visible only
		/// through UpdateStatusBar.
		/// </summary>
		private void InitStatusBar()
		{
			// Initialize the first (default) pane so it expands
			UltraStatusBar statusBar = ultraStatusBar1;
			UltraStatusPanel emptyPanel = statusBar.Panels.Add(PanelStyle.Text);
			emptyPanel.SizingMode = PanelSizingMode.Spring;

			// Specify a panel that will track the character position of the RTB control.
			UltraStatusPanel charPositionPanel = statusBar.Panels.Add("CharPosition", PanelStyle.CharacterPosition);
			charPositionPanel.SizingMode = PanelSizingMode.Spring;
			charPositionPanel.Visible = false;

			// Specify a panel that will track the mouse position of the PictureBox control.
			UltraStatusPanel cursorPositionPanel = statusBar.Panels.Add("CursorPosition", PanelStyle.CursorPosition);
			cursorPositionPanel.SizingMode = PanelSizingMode.Spring;
			cursorPositionPanel.Visible = false;

			// Add a panel to track the CAPS LOCK state.
			UltraStatusPanel capsLockPanel = statusBar.Panels.Add(PanelStyle.KeyState);
			capsLockPanel.KeyStateInfo.Key = KeyState.CapsLock;
			capsLockPanel.SizingMode = PanelSizingMode.Automatic;

			// Add a panel to track the INSERT state.
			UltraStatusPanel insertModePanel = statusBar.Panels.Add(PanelStyle.KeyState);
			insertModePanel.KeyStateInfo.Key = KeyState.Insert;
			insertModePanel.SizingMode = PanelSizingMode.Automatic;

			// Add a panel to track the NUM LOCK state.
			UltraStatusPanel numLockPanel = statusBar.Panels.Add(PanelStyle.KeyState);
			numLockPanel.KeyStateInfo.Key = KeyState.NumLock;
			numLockPanel.SizingMode = PanelSizingMode.Automatic;

			// Add a panel to track the SCROLL LOCK state.
			UltraStatusPanel scrollLockPanel = statusBar.Panels.Add(PanelStyle.KeyState);
			scrollLockPanel.KeyStateInfo.Key = KeyState.ScrollLock;
			scrollLockPanel.SizingMode = PanelSizingMode.Automatic;

			// Add a panel that displays a progress meter.
			statusBar.Panels.Add(PanelStyle.Progress);

			this.ultraStatusBar2.PanelAppearance.TextTrimming = TextTrimming.EllipsisCharacter;
		}

		/// <summary>
		/// Order matters. The status panels must exist before the tabbed layout reopens documents,
		/// because activating them calls UpdateStatusBar. The TabbedMdi button is synced only after
		/// the layouts have set the manager's Enabled state.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			InitializeForm();
			InitStatusBar();
			LoadToolbarLayout();
			LoadTabbedMdiLayout();
			InitializeTabbedMdiState();
			this.ultraToolbarsManager1.Tools["Close"].SharedProps.Enabled = this.ActiveMdiChild != null;
		}

		

		/// <summary>
		/// Saving the tabbed layout asks StoreTab for each tab's file path.
		/// </summary>
		private void Form1_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{   
			SaveToolbarLayout();
			SaveTabbedMdiLayout();
		}

		/// <summary>
		/// PersistedInfo holds the path written by StoreTab. The file is reopened without a prompt,
		/// and e.Form stays unset when the path is missing or the file is gone.
		/// </summary>
		private void ultraTabbedMdiManager1_RestoreTab(object sender, RestoreTabEventArgs e)
		{  
			string fullFileName = e.Tab.PersistedInfo as string;

			// If a fullFileName could not be retrieved from the persisted data, or the file
			// no longer exists, return.
			if (fullFileName == null || !File.Exists(fullFileName))
				return;

			// Open it back up.
			e.Form = OpenDocument(fullFileName);
		}

		/// <summary>
		/// RTF forms always store their path. Other forms are treated as whiteboards and store a
		/// path only when FullFileName is non-null, so unsaved whiteboards are not restored.
		/// </summary>
		private void ultraTabbedMdiManager1_StoreTab(object sender, StoreTabEventArgs e)
		{   
			Form form = e.Tab.Form;

			if (form is RTFDocumentForm documentForm)
				e.Tab.PersistedInfo = documentForm.fullFileName;
			else if ((form as WhiteBoardForm).FullFileName != null)
				e.Tab.PersistedInfo = (form as WhiteBoardForm).FullFileName;
		}

		private void InitializeTabbedMdiState()
		{
			bool enabled = this.ultraTabbedMdiManager1.Enabled;
			// PropertyChanged events are switched off while the button is set to match the
			// manager, and the finally turns them back on even if the lookup throws.
			this.ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.PropertyChanged, false);
			try
			{
				StateButtonTool mdiButton = this.ultraToolbarsManager1.Tools["TabbedMdi"] as StateButtonTool;
				mdiButton.Checked = enabled;
				this.ultraStatusBar2.Visible = !mdiButton.Checked;
			}
			finally
			{
				this.ultraToolbarsManager1.EventManager.SetEnabled(ToolbarEventIds.PropertyChanged, true);
			}
		}

		/// <summary>
		/// Mirrors SaveToolbarLayout for TabbedMdiLayout.dat in the same folder.
		/// </summary>
		private void SaveTabbedMdiLayout()
		{
			FileStream oStream;

			oStream = new System.IO.FileStream(GetAppPath() + @"\TabbedMdiLayout.dat", System.IO.FileMode.OpenOrCreate);
			oStream.Seek(0, System.IO.SeekOrigin.Begin);
			ultraTabbedMdiManager1.SaveAsBinary(oStream);
			oStream.Close();
		}

		/// <summary>
		/// Runs only when no saved tabbed layout exists. It sets a 150-pixel tab width cap,
		/// ellipsis trimming and a borderless 3-pixel splitter.
		/// </summary>
		private void InitializeTabbedMdi()
		{
			// Initialize the MaxTabWidth property of the TabGroupSettings object to ensure
			// more of the text in the Tabs overflows.
			this.ultraTabbedMdiManager1.TabGroupSettings.MaxTabWidth = 150;

			// Explicitly specifiying the way the text in the tabs are trimmed.
			this.ultraTabbedMdiManager1.TabSettings.TabAppearance.TextTrimming = TextTrimming.EllipsisCharacter;

			this.ultraTabbedMdiManager1.SplitterBorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.ultraTabbedMdiManager1.SplitterWidth = 3;
		}

		private void LoadTabbedMdiLayout()
		{
			FileStream oStream = null;

			// Check if file exists. If not, we want to make sure we initialize
			// the TabbedMdi settings.
			if (!File.Exists(GetAppPath() + @"\TabbedMdiLayout.dat"))
			{
				this.InitializeTabbedMdi();
				return;
			}

			try
			{
				oStream = new System.IO.FileStream(GetAppPath() + @"\TabbedMdiLayout.dat", System.IO.FileMode.Open);
				oStream.Seek(0, System.IO.SeekOrigin.Begin);
				// Tabs in the saved layout are rebuilt through the RestoreTab handler, which
				// reopens each file from its stored path.
				ultraTabbedMdiManager1.LoadFromBinary(oStream);
			}
			finally
			{
				if (oStream != null)
					oStream.Close();
			}
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		
		/// <summary>
		/// Builds a main "Menu Bar" with File, Style and Window popups and a second toolbar with
		/// the split New button and Open. Every tool is defined once in the manager's Tools
		/// collection, and the toolbars and popups hold instances of those keys. It wires
		/// ToolClick, RestoreTab, StoreTab, Load, Closing and MdiChildActivate to the handlers
		/// above.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Style");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("New");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("NewMenu");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
			Infragistics.Win.UltraWinToolbars.ListTool listTool1 = new Infragistics.Win.UltraWinToolbars.ListTool("MRUList");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Close");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Style");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool8 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("TabbedMdi", "");
			Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool1 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool9 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("NewMenu");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New RTF Document");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Whiteboard");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Open");
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ListTool listTool2 = new Infragistics.Win.UltraWinToolbars.ListTool("MRUList");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Close");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool10 = new Infragistics.Win.UltraWinToolbars.ButtonTool("ButtonTool1");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool11 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New RTF Document");
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Whiteboard");
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("TabbedMdi", "");
			Infragistics.Win.UltraWinToolbars.MdiWindowListTool mdiWindowListTool2 = new Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool10 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("New");
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New RTF Document");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("New Whiteboard");
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			this.SplitterBottom = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._SamplesForm_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._SamplesForm_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._SamplesForm_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._SamplesForm_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.ultraTabbedMdiManager1 = new Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(this.components);
			this.ultraStatusBar2 = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
			this.ultraStatusBar1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
			this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
			this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar1)).BeginInit();
			this.ultraPanel1.ClientArea.SuspendLayout();
			this.ultraPanel1.SuspendLayout();
			this.SuspendLayout();
			// 
			// SplitterBottom
			// 
			this.SplitterBottom.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterBottom, "SplitterBottom");
			this.SplitterBottom.Name = "SplitterBottom";
			this.SplitterBottom.RestoreExtent = 90;
			// 
			// PanelTop
			// 
			this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.PanelTop, "PanelTop");
			this.PanelTop.Name = "PanelTop";
			this.PanelTop.Tag = "Top";
			// 
			// sampleInfo
			// 
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
			this.sampleInfo.CodeViewerFilePathCS = null;
			this.sampleInfo.CodeViewerFilePathVB = null;
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = "";
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = null;
			this.sampleInfo.SampleTitle = "<span style=\'font-size:12pt;\'>Code Viewer</span>";
			// 
			// ultraToolbarsManager1
			// 
			this.ultraToolbarsManager1.DesignerFlags = 1;
			this.ultraToolbarsManager1.DockWithinContainer = this;
			this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			this.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013;
			ultraToolbar1.DockedColumn = 0;
			ultraToolbar1.DockedRow = 0;
			ultraToolbar1.IsMainMenuBar = true;
			ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2,
            popupMenuTool3});
			resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
			ultraToolbar2.DockedColumn = 0;
			ultraToolbar2.DockedRow = 1;
			ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool4,
            buttonTool1});
			resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
			this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2});
			resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool5.SharedPropsInternal");
			buttonTool3.InstanceProps.IsFirstInGroup = true;
			buttonTool4.InstanceProps.IsFirstInGroup = true;
			popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool6,
            buttonTool2,
            listTool1,
            buttonTool3,
            buttonTool4});
			popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool7.SharedPropsInternal, "popupMenuTool7.SharedPropsInternal");
			popupMenuTool7.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(popupMenuTool8.SharedPropsInternal, "popupMenuTool8.SharedPropsInternal");
			popupMenuTool8.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            stateButtonTool1,
            mdiWindowListTool1});
			popupMenuTool8.ForceApplyResources = "SharedPropsInternal";
			popupMenuTool9.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Default;
			resources.ApplyResources(popupMenuTool9.SharedPropsInternal, "popupMenuTool9.SharedPropsInternal");
			popupMenuTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways;
			popupMenuTool9.Tag = "New RTF Document";
			popupMenuTool9.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool5,
            buttonTool6});
			popupMenuTool9.ForceApplyResources = "SharedPropsInternal";
			appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
			buttonTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance1;
			resources.ApplyResources(buttonTool7.SharedPropsInternal, "buttonTool7.SharedPropsInternal");
			buttonTool7.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(listTool2.SharedPropsInternal, "listTool2.SharedPropsInternal");
			listTool2.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool8.SharedPropsInternal, "buttonTool8.SharedPropsInternal");
			buttonTool8.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool9.SharedPropsInternal, "buttonTool9.SharedPropsInternal");
			buttonTool9.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(buttonTool10.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
			buttonTool10.ForceApplyResources = "SharedPropsInternal";
			appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
			buttonTool11.SharedPropsInternal.AppearancesSmall.Appearance = appearance2;
			resources.ApplyResources(buttonTool11.SharedPropsInternal, "buttonTool11.SharedPropsInternal");
			buttonTool11.ForceApplyResources = "SharedPropsInternal";
			appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
			buttonTool12.SharedPropsInternal.AppearancesSmall.Appearance = appearance3;
			resources.ApplyResources(buttonTool12.SharedPropsInternal, "buttonTool12.SharedPropsInternal");
			buttonTool12.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(stateButtonTool2.SharedPropsInternal, "stateButtonTool2.SharedPropsInternal");
			stateButtonTool2.ForceApplyResources = "SharedPropsInternal";
			resources.ApplyResources(mdiWindowListTool2.SharedPropsInternal, "mdiWindowListTool2.SharedPropsInternal");
			mdiWindowListTool2.ForceApplyResources = "SharedPropsInternal";
			popupMenuTool10.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented;
			appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
			popupMenuTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance4;
			popupMenuTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus;
			resources.ApplyResources(popupMenuTool10.SharedPropsInternal, "popupMenuTool10.SharedPropsInternal");
			popupMenuTool10.SharedPropsInternal.Tag = "New RTF Document";
			popupMenuTool10.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool13,
            buttonTool14});
			popupMenuTool10.ForceApplyResources = "SharedPropsInternal";
			this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool5,
            popupMenuTool7,
            popupMenuTool8,
            popupMenuTool9,
            buttonTool7,
            listTool2,
            buttonTool8,
            buttonTool9,
            buttonTool10,
            buttonTool11,
            buttonTool12,
            stateButtonTool2,
            mdiWindowListTool2,
            popupMenuTool10});
			this.ultraToolbarsManager1.UseAppStyling = false;
			this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
			// 
			// _SamplesForm_Toolbars_Dock_Area_Left
			// 
			this._SamplesForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._SamplesForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._SamplesForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._SamplesForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._SamplesForm_Toolbars_Dock_Area_Left, "_SamplesForm_Toolbars_Dock_Area_Left");
			this._SamplesForm_Toolbars_Dock_Area_Left.Name = "_SamplesForm_Toolbars_Dock_Area_Left";
			this._SamplesForm_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
			this._SamplesForm_Toolbars_Dock_Area_Left.UseAppStyling = false;
			// 
			// _SamplesForm_Toolbars_Dock_Area_Right
			// 
			this._SamplesForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._SamplesForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._SamplesForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._SamplesForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._SamplesForm_Toolbars_Dock_Area_Right, "_SamplesForm_Toolbars_Dock_Area_Right");
			this._SamplesForm_Toolbars_Dock_Area_Right.Name = "_SamplesForm_Toolbars_Dock_Area_Right";
			this._SamplesForm_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
			this._SamplesForm_Toolbars_Dock_Area_Right.UseAppStyling = false;
			// 
			// _SamplesForm_Toolbars_Dock_Area_Top
			// 
			this._SamplesForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._SamplesForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._SamplesForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._SamplesForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._SamplesForm_Toolbars_Dock_Area_Top, "_SamplesForm_Toolbars_Dock_Area_Top");
			this._SamplesForm_Toolbars_Dock_Area_Top.Name = "_SamplesForm_Toolbars_Dock_Area_Top";
			this._SamplesForm_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
			this._SamplesForm_Toolbars_Dock_Area_Top.UseAppStyling = false;
			// 
			// _SamplesForm_Toolbars_Dock_Area_Bottom
			// 
			this._SamplesForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._SamplesForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._SamplesForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._SamplesForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._SamplesForm_Toolbars_Dock_Area_Bottom, "_SamplesForm_Toolbars_Dock_Area_Bottom");
			this._SamplesForm_Toolbars_Dock_Area_Bottom.Name = "_SamplesForm_Toolbars_Dock_Area_Bottom";
			this._SamplesForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
			this._SamplesForm_Toolbars_Dock_Area_Bottom.UseAppStyling = false;
			// 
			// ultraTabbedMdiManager1
			// 
			this.ultraTabbedMdiManager1.RestoreTab += new Infragistics.Win.UltraWinTabbedMdi.RestoreTabEventHandler(this.ultraTabbedMdiManager1_RestoreTab);
			this.ultraTabbedMdiManager1.StoreTab += new Infragistics.Win.UltraWinTabbedMdi.StoreTabEventHandler(this.ultraTabbedMdiManager1_StoreTab);
			// 
			// ultraStatusBar2
			// 
			resources.ApplyResources(this.ultraStatusBar2, "ultraStatusBar2");
			this.ultraStatusBar2.Name = "ultraStatusBar2";
			ultraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring;
			ultraStatusPanel1.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.MDIList;
			ultraStatusPanel1.Width = 200;
			ultraStatusPanel1.WrapText = Infragistics.Win.DefaultableBoolean.False;
			this.ultraStatusBar2.Panels.AddRange(new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel[] {
            ultraStatusPanel1});
			// 
			// ultraStatusBar1
			// 
			resources.ApplyResources(this.ultraStatusBar1, "ultraStatusBar1");
			this.ultraStatusBar1.Name = "ultraStatusBar1";
			// 
			// ultraPanel1
			// 
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraStatusBar2);
			this.ultraPanel1.ClientArea.Controls.Add(this.ultraStatusBar1);
			resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
			this.ultraPanel1.Name = "ultraPanel1";
			// 
			// openFileDialog1
			// 
			this.openFileDialog1.FileName = "openFileDialog1";
			// 
			// MainForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.Controls.Add(this.ultraPanel1);
			this.Controls.Add(this.SplitterBottom);
			this.Controls.Add(this.PanelTop);
			this.Controls.Add(this._SamplesForm_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._SamplesForm_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._SamplesForm_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this._SamplesForm_Toolbars_Dock_Area_Top);
			this.IsMdiContainer = true;
			this.Name = "MainForm";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.Closing += new System.ComponentModel.CancelEventHandler(this.Form1_Closing);
			this.MdiChildActivate += new System.EventHandler(this.Form1_MdiChildActivate);
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ClientArea.PerformLayout();
			this.PanelTop.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraTabbedMdiManager1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ultraStatusBar1)).EndInit();
			this.ultraPanel1.ClientArea.ResumeLayout(false);
			this.ultraPanel1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion
	}
}
