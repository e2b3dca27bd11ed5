/*
 * Lists the style library (.isl) files in a folder in a borderless, always-on-top window and
 * applies whichever one the user selects. The constructor sizes the window to an embedded
 * background image, fills the folder box from a registry lookup, loads the list, and shows an
 * owned preview window. The browse button replaces the folder and reloads the list, and selecting
 * a file item loads it into the global style manager. The mouse down, move and up handlers share a
 * drag flag and offset so the frameless window can still be moved.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using System.Reflection;
using Microsoft.Win32;
using System.Resources;

namespace StyleLibraryBrowser
{
	public class ControlPanelForm : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;
		private Infragistics.Win.Misc.UltraButton cmdClose;
		private Infragistics.Win.Misc.UltraButton cmdBrowserForFolder;
		private Infragistics.Win.UltraWinEditors.UltraTextEditor txtFolderToBrowse;
		private Infragistics.Win.UltraWinListView.UltraListView lvwStyleLibraries;
		private System.Windows.Forms.ImageList imageList1;

		private Bitmap _backgroundBitmap = null;
		private bool _isDraggingForm = false;
		private Point _dragStartMouseOffset;

		private FolderBrowser _folderBrowser = null;

		public ControlPanelForm()
		{
			InitializeComponent();
			
			this.FormBorderStyle = FormBorderStyle.None;
			this.ShowInTaskbar = false;
			this.TopMost = true;
			// The designer sets BackColor to magenta, and the image's magenta pixels are made
			// transparent too, so only the drawn parts of the image remain visible.
			this.TransparencyKey = this.BackColor;
			this.ControlPanelBackgroundBitmap.MakeTransparent( Color.Magenta );
			// The bitmap is read before the size is set because the window takes its size from the
			// bitmap.
			this.Width = this.ControlPanelBackgroundBitmap.Width;
			this.Height = this.ControlPanelBackgroundBitmap.Height;
			this.StartPosition = this.StartPosition = FormStartPosition.CenterScreen;


			// Set the label to the default selected folder.
			DirectoryInfo infragisticsStyleLibrariesDir = DefaultStyleLibrariesFolder;
			if( infragisticsStyleLibrariesDir != null )
			{
				this.txtFolderToBrowse.Text = infragisticsStyleLibrariesDir.FullName;
			}
			else
			{
				// IsFolderSelected treats this placeholder text as having no folder.
				this.txtFolderToBrowse.Text = Strings.ClickFolder;
			}

			// Load the list
			this.LoadListWithStyleLibraries();

			// Load the preview form
			PreviewForm previewForm = new PreviewForm();
			// Making this form the owner keeps the preview tied to this window.
			previewForm.Owner = this;
			previewForm.Show();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null )
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		}

		protected override void OnPaint(PaintEventArgs pe)
		{
			// Draws the cached background image at the top-left corner.
			pe.Graphics.DrawImage( _backgroundBitmap, 0, 0 );
		}
		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(ControlPanelForm));
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            this.lvwStyleLibraries = new Infragistics.Win.UltraWinListView.UltraListView();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.cmdClose = new Infragistics.Win.Misc.UltraButton();
            this.txtFolderToBrowse = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.cmdBrowserForFolder = new Infragistics.Win.Misc.UltraButton();
            ((System.ComponentModel.ISupportInitialize)(this.lvwStyleLibraries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtFolderToBrowse)).BeginInit();
            this.SuspendLayout();
            // 
            // lvwStyleLibraries
            // 
            appearance2.BackColor = System.Drawing.Color.White;
            this.lvwStyleLibraries.Appearance = appearance2;
            this.lvwStyleLibraries.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.lvwStyleLibraries.ItemSettings.HideSelection = false;
            this.lvwStyleLibraries.Location = new System.Drawing.Point(88, 136);
            this.lvwStyleLibraries.Name = "lvwStyleLibraries";
            this.lvwStyleLibraries.Size = new System.Drawing.Size(224, 152);
            this.lvwStyleLibraries.TabIndex = 0;
            this.lvwStyleLibraries.UseAppStyling = false;
            this.lvwStyleLibraries.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List;
            this.lvwStyleLibraries.ViewSettingsIcons.ImageSize = new System.Drawing.Size(32, 32);
            this.lvwStyleLibraries.ViewSettingsList.ImageList = this.imageList1;
            this.lvwStyleLibraries.ViewSettingsList.MultiColumn = false;
            this.lvwStyleLibraries.ItemSelectionChanged += new Infragistics.Win.UltraWinListView.ItemSelectionChangedEventHandler(this.lvwStyleLibraries_ItemSelectionChanged);
            // 
            // imageList1
            // 
            this.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
            this.imageList1.ImageSize = new System.Drawing.Size(16, 16);
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            // 
            // cmdClose
            // 
            appearance3.BackColor = System.Drawing.Color.Transparent;
            appearance3.FontData.BoldAsString = "True";
            appearance3.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance2.ImageBackground")));
            this.cmdClose.Appearance = appearance3;
            this.cmdClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
            this.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            appearance4.BorderColor = System.Drawing.Color.Transparent;
            appearance4.ImageBackground = ((System.Drawing.Image)(resources.GetObject("appearance3.ImageBackground")));
            this.cmdClose.HotTrackAppearance = appearance4;
            this.cmdClose.Location = new System.Drawing.Point(312, 14);
            this.cmdClose.Name = "cmdClose";
            this.cmdClose.Size = new System.Drawing.Size(21, 21);
            this.cmdClose.TabIndex = 3;
            this.cmdClose.TabStop = false;
            this.cmdClose.UseAppStyling = false;
            this.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
            this.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.cmdClose.Click += new System.EventHandler(this.cmdClose_Click);
            // 
            // txtFolderToBrowse
            // 
            appearance5.BackColor = System.Drawing.Color.White;
            appearance5.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(77)))), ((int)(((byte)(156)))), ((int)(((byte)(201)))));
            appearance5.FontData.Name = "Tahoma";
            appearance5.FontData.SizeInPoints = 8.25F;
            appearance5.ForeColor = System.Drawing.Color.Gray;
            this.txtFolderToBrowse.Appearance = appearance5;
            this.txtFolderToBrowse.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.txtFolderToBrowse.Location = new System.Drawing.Point(80, 75);
            this.txtFolderToBrowse.Name = "txtFolderToBrowse";
            this.txtFolderToBrowse.ReadOnly = true;
            this.txtFolderToBrowse.Size = new System.Drawing.Size(176, 18);
            this.txtFolderToBrowse.TabIndex = 1;
            this.txtFolderToBrowse.TabStop = false;
            this.txtFolderToBrowse.UseAppStyling = false;
            // 
            // cmdBrowserForFolder
            // 
            appearance1.BackColor = System.Drawing.Color.Transparent;
            appearance1.BorderColor = System.Drawing.Color.Transparent;
            this.cmdBrowserForFolder.Appearance = appearance1;
            this.cmdBrowserForFolder.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless;
            this.cmdBrowserForFolder.Cursor = System.Windows.Forms.Cursors.Hand;
            this.cmdBrowserForFolder.Location = new System.Drawing.Point(272, 62);
            this.cmdBrowserForFolder.Name = "cmdBrowserForFolder";
            this.cmdBrowserForFolder.Size = new System.Drawing.Size(40, 32);
            this.cmdBrowserForFolder.TabIndex = 2;
            this.cmdBrowserForFolder.TabStop = false;
            this.cmdBrowserForFolder.UseAppStyling = false;
            this.cmdBrowserForFolder.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            this.cmdBrowserForFolder.Click += new System.EventHandler(this.cmdBrowseForFolder_Click);
            // 
            // ControlPanelForm
            // 
            this.AutoScale = false;
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.BackColor = System.Drawing.Color.Magenta;
            this.CancelButton = this.cmdClose;
            this.ClientSize = new System.Drawing.Size(344, 302);
            this.Controls.Add(this.txtFolderToBrowse);
            this.Controls.Add(this.cmdClose);
            this.Controls.Add(this.lvwStyleLibraries);
            this.Controls.Add(this.cmdBrowserForFolder);
            this.Font = new System.Drawing.Font("Trebuchet MS", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "ControlPanelForm";
            this.Text = "ControlPanelForm";
            this.TopMost = true;
            this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.ControlPanelForm_MouseDown);
            this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.ControlPanelForm_MouseUp);
            this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.ControlPanelForm_MouseMove);
            ((System.ComponentModel.ISupportInitialize)(this.lvwStyleLibraries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtFolderToBrowse)).EndInit();
            this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Infragistics.StyleLibrary.GetStyleLibrary glib = 
				new Infragistics.StyleLibrary.GetStyleLibrary();
			
			// Loads a style library from a stream before the message loop starts.
			Infragistics.Win.AppStyling.StyleManager.Load(glib.GetIsl());			
			Application.Run( new ControlPanelForm() );
		}


		/// <summary>
		/// Created on first use and then reused for later browse clicks.
		/// </summary>
		private FolderBrowser FolderBrowser
		{
			get
			{
				if( _folderBrowser == null )
				{
					_folderBrowser = new FolderBrowser();
				}
				return _folderBrowser;
			}
		}

		#region Utility Methods

		/// <summary>
		/// Gets the folder that holds the installed style libraries
		/// </summary>
		private DirectoryInfo DefaultStyleLibrariesFolder
		{
			get
			{
				RegistryKey appPathsKey = null;
				try
				{
					string defaultDirectory = String.Empty;
					// If the key is missing, the Styles folder under the startup path is used and
					// the user sees a warning.
					appPathsKey = Registry.ClassesRoot.OpenSubKey(@"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\AppStylingLibraryDir");
					if (appPathsKey == null)
					{
                        defaultDirectory = System.Windows.Forms.Application.StartupPath + "/Styles";
						MessageBox.Show( Strings.AppStylistErrorText, Strings.AppStylistErrorTitle );
					}
					else
					{
						// Reads the key's unnamed default value.
						defaultDirectory = appPathsKey.GetValue(String.Empty).ToString();
					}
					if( defaultDirectory != String.Empty )
					{
						return new DirectoryInfo( defaultDirectory );
					}

				}
				catch( System.Exception )
				{
				}
				finally
				{
					if (appPathsKey != null)
						appPathsKey.Close();
				}
				return null;
			}
		}

		private bool IsFolderSelected
		{
			get
			{
				// Both empty text and the placeholder count as no selection.
				return this.txtFolderToBrowse.Text != String.Empty && this.txtFolderToBrowse.Text != Strings.ClickFolder;	
			}
		}

		/// <summary>
		/// Creates and loads an empty item into the list
		/// so that the form can appear as normal.
		/// </summary>
		private void AddDummyStyleLibraryEntry()
		{
			Infragistics.Win.UltraWinListView.UltraListViewItem item = 
						new Infragistics.Win.UltraWinListView.UltraListViewItem( Strings.None, null );
			// Image index -1 shows no icon; real file items use index 0.
			item.Appearance.Image = -1;
			this.lvwStyleLibraries.Items.Add( item );
		}

		/// <summary>
		/// Loads the list with the .isl files found in the given folder.
		/// </summary>
		private void LoadListWithStyleLibraries()
		{
			if( !IsFolderSelected )
			{
				// With no folder selected, the list holds only the placeholder entry.
				this.lvwStyleLibraries.Items.Clear();
				AddDummyStyleLibraryEntry();
				return;
			}
			
			DirectoryInfo folderInfo = new DirectoryInfo( txtFolderToBrowse.Text );
			// If the folder does not exist, the current list is left unchanged.
			if( folderInfo != null && folderInfo.Exists )
			{
				this.lvwStyleLibraries.Items.Clear();
				
				// The search covers only the top level of the folder, not its subfolders.
				FileInfo[] fileInfos = folderInfo.GetFiles( "*.isl" );
				foreach( FileInfo fileInfo in fileInfos )
				{
					Infragistics.Win.UltraWinListView.UltraListViewItem item = 
						new Infragistics.Win.UltraWinListView.UltraListViewItem( fileInfo, null );
					item.Appearance.Image = 0;
					this.lvwStyleLibraries.Items.Add( item );
				}
				this.lvwStyleLibraries.SelectedItems.Clear();
				if( lvwStyleLibraries.Items.Count > 0 )
				{
					this.lvwStyleLibraries.SelectedItems.Add( lvwStyleLibraries.Items[0] );
					lvwStyleLibraries.Items[0].Activate();
				}
				else
				{
					// A folder with no .isl files also gets the placeholder entry.
					AddDummyStyleLibraryEntry();
				}
			}
		}


		internal Bitmap ControlPanelBackgroundBitmap
		{
			get
			{
				if( _backgroundBitmap == null )
				{
					// The resource name is resolved relative to this class's namespace; the bitmap
					// stays null if the resource is absent.
					Stream imageStream = typeof(ControlPanelForm).Module.Assembly.GetManifestResourceStream( 
						typeof(ControlPanelForm), @"Images.StyleLibraryBrowser_bg.png" );
					
					if( imageStream != null )
					{
						_backgroundBitmap = System.Drawing.Image.FromStream( imageStream ) as Bitmap;
					}
				}
				return _backgroundBitmap;
			}
		}
		#endregion // Utility Methods

		#region Events

		private void cmdBrowseForFolder_Click(object sender, System.EventArgs e)
		{
			// The list is reloaded only when the dialog returns OK with a non-empty path.
			if( this.FolderBrowser.ShowFolderBrowser() == DialogResult.OK
				&& this.FolderBrowser.SelectedFolder != null
				&& this.FolderBrowser.SelectedFolder != String.Empty )
			{
				this.txtFolderToBrowse.Text = this.FolderBrowser.SelectedFolder;
				LoadListWithStyleLibraries();
			}
			// Focus returns to the list whether or not a folder was chosen.
			lvwStyleLibraries.Focus();
		}

		private void cmdClose_Click(object sender, System.EventArgs e)
		{
			Close();
		}

		private void ControlPanelForm_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			this._isDraggingForm = true;
			// Records where the cursor sits inside the form when the button is pressed.
			this._dragStartMouseOffset = new Point( e.X, e.Y );
		}

		private void ControlPanelForm_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			if( _isDraggingForm )
			{
				Point mousePos = this.PointToScreen( new Point( e.X, e.Y ) );
				// Example: grab at (20,10); if the cursor moves to screen (520,310), the form
				// moves to (500,300), keeping the grab point under the cursor.
				this.Location = new Point(mousePos.X - _dragStartMouseOffset.X, 
					mousePos.Y - _dragStartMouseOffset.Y );
			}
		}

		private void ControlPanelForm_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			this._isDraggingForm = false;
		}
		private void lvwStyleLibraries_ItemSelectionChanged(object sender, Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs e)
		{
			// Events that leave nothing selected are ignored.
			if( this.lvwStyleLibraries.SelectedItems.Count < 1 )
				return;
			if( this.lvwStyleLibraries.Items.Count == 1
				&& this.lvwStyleLibraries.Items[0].Value == (object)Strings.None )
			{
				return;
			}
			
			FileInfo fileInfo = this.lvwStyleLibraries.SelectedItems[0].Value as FileInfo;
			if( fileInfo != null )
			{
				// Loads the chosen file into the style manager, restyling controls that use
				// application styling.
				Infragistics.Win.AppStyling.StyleManager.Load( fileInfo.FullName );
			}
			
		}

		#endregion // Events

	}
}
