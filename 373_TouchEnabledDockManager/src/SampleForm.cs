#region using directive

using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.AppStyling;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinTree;
using TouchEnabledDockManager.Properties;
using TouchEnabledDockManager.Resources.SamplesBrowser;
using System.Drawing;
using System.IO;
using System.Globalization;
#endregion

namespace TouchEnabledDockManager
{
    public partial class SampleForm : Form
    {
        #region Constructor

        public SampleForm()
        {
            this.InitializeComponent();
            // Layout is built in the Load handler, which runs once the form has a handle and the
            // designer-created managers are fully initialized.
            this.Load += new EventHandler(this.Form1Load);
        }
        #endregion //Constructor

        #region Form Load Event
        private void Form1Load(object sender, EventArgs e)
        {
            this.InitializeForm();
            // Touch mode starts enabled, and btnEnableTouch_Click flips from this value, so
            // changing it here inverts what the first click does.
            this.ultraTouchProvider1.Enabled = true;
            // GetDirectories and GetFiles on C:\ run on the UI thread here; any exception they
            // raise propagates out of Load.
            this.PopulateWinListView();			
            // AddMultiplePanes moves ultraTree1 and ultraListView1 into dock panes, so both must
            // already exist and the list should already be filled.
            this.AddMultiplePanes();
            
            MdiForm child1 = new MdiForm();
            
            // Setting MdiParent before Show makes the child open inside this MDI container, where
            // ultraTabbedMdiManager1 shows it as a tab.
            child1.MdiParent = this;
            child1.Text = Properties.Resources.Mdi_Form_1;
            // Line1 is the first line MdiForm paints; here it repeats the window caption.
            child1.Line1 = Properties.Resources.Mdi_Form_1;
            child1.Show();

            MdiForm child2 = new MdiForm();
            child2.MdiParent = this;
            child2.Text = Properties.Resources.Mdi_Form_2;
            child2.Line1 = Properties.Resources.Mdi_Form_2;
            child2.Show();

            MdiForm child3 = new MdiForm();
            child3.MdiParent = this;
            child3.Text = Properties.Resources.Mdi_Form_3;
            child3.Line1 = Properties.Resources.Mdi_Form_3;
            child3.Show();

            // Click is hooked last, after touch mode has its starting value.
            this.btnEasyTouch.Click += new EventHandler(this.btnEnableTouch_Click);
        }
        #endregion //Form Load Event

        #region Enable Touch- Button Click button

        private void btnEnableTouch_Click(object sender, EventArgs e)
        {
            // Each click flips the provider, and the label then names what the next click will do;
            // while touch is enabled it offers to disable it.
            this.ultraTouchProvider1.Enabled = !this.ultraTouchProvider1.Enabled;
            this.btnEasyTouch.Text = this.ultraTouchProvider1.Enabled ? Properties.Resources.Button_Disable_Touch : Properties.Resources.Button_Enable_Touch;
        }
        #endregion //Enable Touch- Button Click button

        #region InitializeForm

        /// Initializes the form.
        public void InitializeForm()
        {
            // Set the form caption and the information shown by the code viewer.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
            
        }
        #endregion //InitializeForm

        #region Populate Win List View

        private ImageList _imageList1;

        // This method populates the ultraListView with the folders and files of C:\
        public void PopulateWinListView()
        {
            // Load calls this once; each further call would add the two sub-item columns, the
            // folder appearance and every item again.
            _imageList1 = new System.Windows.Forms.ImageList();
            this.ultraListView1.BeginUpdate();
            
            // Create new SubItemColumns for the FileType of the files and the DateModified
            UltraListViewSubItemColumn subItemColumn_FileType = this.ultraListView1.SubItemColumns.Add(Properties.Resources.UltraListView_FileType);
            UltraListViewSubItemColumn subItemColumn_DateModified = this.ultraListView1.SubItemColumns.Add(Properties.Resources.UltraListView_DateModified);

            // The FileType column holds text
            subItemColumn_FileType.DataType = typeof(string);
            subItemColumn_FileType.Text = Properties.Resources.UltraListView_Type;

            // The DateModified column holds dates and times
            subItemColumn_DateModified.DataType = typeof(System.DateTime);
            subItemColumn_DateModified.Text = Properties.Resources.UltraListView_DateModified;

            // We will set the format for the DateModified column to be the Current Culture's ShortDatePattern and ShortTimePattern properties as the format
            string shortDatePattern = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
            // In en-US these are "M/d/yyyy" and "h:mm tt", so the column format becomes "M/d/yyyy
            // h:mm tt".
            string shortTimePattern = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern;

            // Using the string.Format() static method, we will combine the previous two properties together into a string which will be used
            // as the column's Format.
            subItemColumn_DateModified.Format = string.Format("{0} {1}", shortDatePattern, shortTimePattern);
            
            //Main item column data type and column text
            this.ultraListView1.MainColumn.DataType = typeof(string);
            this.ultraListView1.MainColumn.Text = Properties.Resources.UltraListView_Name;

            //Appearance used for folders
            Infragistics.Win.Appearance appearance = this.ultraListView1.Appearances.Add(Properties.Resources.UltraListView_Folder);
            if (appearance != null)
            {
                appearance.Image = Infragistics.Extension.ResourceManager.GetImage("Folder.png");
            }

            // We will get the DirectoryInfo and FileInfo for the root of the drive the program
            // runs from (C:\ when it runs from C:) with the following two statements of code.
            DirectoryInfo dirInfo = new DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath));
            // Directories are added before files, so folders come first in the list.
            DirectoryInfo[] dirs = dirInfo.GetDirectories();

            FileInfo[] fileInfo = dirInfo.GetFiles();

            // We will iterate through all of the directories of the current
            // directory and add them to the List View
            for (int i = 0; i < dirs.Length; i++)
            {
                // The full path is used as the item key and is unique within one directory
                // listing; Name is the displayed text.
                DirectoryInfo directory = dirs[i];

                // we will add the directory's FullName and Name
                UltraListViewItem itemFolder = this.ultraListView1.Items.Add(directory.FullName, directory.Name);

                //Set the file type to be File Folder
                itemFolder.SubItems["FileType"].Value = Properties.Resources.UltraListView_File_Folder;
                // Looks up the folder appearance by the same resource key it was added under.
                itemFolder.Appearance = this.ultraListView1.Appearances[Properties.Resources.UltraListView_Folder];
            }

            // We will iterate through each file of the current folder and add them
            // to the List View
            for (int i = 0; i < fileInfo.Length; i++)
            {
                FileInfo file = fileInfo[i];

                // we will add the file's FullName and Name
                UltraListViewItem itemList = this.ultraListView1.Items.Add(file.FullName, file.Name);

                // we will set the string value of the file type to File
                itemList.SubItems["FileType"].Value = Properties.Resources.UltraListView_File;


                // we will make sure we only extract the icon for each file extension once, otherwise there will be
                // a replication for each file with each extension
                if (!this._imageList1.Images.ContainsKey(file.Extension))
                {
                    // we will extract the icon of each file and add it to the ultraListView's ImageList that has a different
                    // key for each type of file extension
                    Icon newIcon = Icon.ExtractAssociatedIcon(file.FullName);
                    // Only a non-null icon is stored, so an extension without one stays absent and
                    // the next file with that extension retries the extraction.
                    if (newIcon != null)
                    {
                        // Images are keyed by extension, so every .log file shows the icon taken
                        // from the first .log file met.
                        _imageList1.Images.Add(file.Extension, newIcon);
                        newIcon.Dispose();
                    }
                }

                _imageList1.ImageSize = new Size(256, 256);
                // When no icon was stored for the extension, the key lookup returns null and the
                // item shows no image.
                itemList.Appearance.Image = this._imageList1.Images[file.Extension];
            }

            // we end the update of the ultraListView after we are done with our changes to the ultraListView
            // which causes performance enhancements and smooth operation when making changes to the ultraListView
            this.ultraListView1.EndUpdate();
        }
        #endregion //Populate Win List View

        #region Add Multiple Panes to Dock Manager

        
        // This method adds two panes, shown as tabs of one group, to a dock area
        // docked on the left side of the form.
        public void AddMultiplePanes()
        {
            DockableGroupPane paneGroup = new DockableGroupPane();
            DockAreaPane paneArea = new DockAreaPane(DockedLocation.DockedLeft);
            // TabGroup makes the child panes share one area as tabs instead of splitting it.
            paneGroup.ChildPaneStyle = ChildPaneStyle.TabGroup;
            // A minimum of 250 wide by 0 high keeps each pane at least 250 pixels wide without
            // constraining its height.
            DockableControlPane pane = new DockableControlPane();
            // Set the MinimumSize for the pane that hosts the tree.
            pane.MinimumSize = new Size(250, 0);
            pane.Text = Properties.Resources.DockPaneTree;
            // Assigning Control moves ultraTree1 from the form into this pane.
            pane.Control = this.ultraTree1;
            
            // Create the second pane, which hosts the list view.
            DockableControlPane pane2 = new DockableControlPane();
            // Again, set the MinimumSize
            pane2.MinimumSize = new Size(250, 0);
                        
            pane2.Text = Properties.Resources.DockPaneListView;
            pane2.Control = this.ultraListView1;

            // Add created panes to the DockableGroupPane, where they are shown as tabs.
            paneGroup.Panes.Add(pane);
            // The area must be added to the dock manager before its size is set, since
            // PaneFromControl only finds panes the manager already holds.
            paneGroup.Panes.Add(pane2);

            // Add paneGroup to paneArea
            paneArea.Panes.Add(paneGroup);

            // Finally, add the dockable pane to the dock area.
            this.ultraDockManager1.DockAreas.Add(paneArea);

            // Set the width of the dock area that holds the tree.
            this.ultraDockManager1.PaneFromControl(this.ultraTree1).DockAreaPane.Size = new System.Drawing.Size(250, 0);
        }
        #endregion //Add Multiple Panes
    }
}
