/*
 * A Windows Forms window lists the folders and files at the root of the drive the program runs
 * from in an UltraListView, with side controls that change how the list looks. The constructor
 * only hooks the Load event; the Load handler then sets up the form, fills the list, and finally
 * wires the button, combo and check box handlers. The button turns the touch provider on or off,
 * the combo picks the list's view style, and the check box shows or hides item check boxes. File
 * icons are cached per extension in a shared ImageList while the list is filled.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.UltraWinListView;
using System.IO;
using Infragistics.Win;
using Infragistics.Win.Touch;
using System.Globalization;

namespace TouchEnabledListView
{
    public partial class TouchEnabledListView : Form
    {
        /// <summary>
        /// Icon cache keyed by file extension, so files that share an extension reuse one extracted
        /// icon.
        /// </summary>
        private readonly ImageList _imageList1;

        /// <summary>
        /// Setting up the form and filling the list is deferred to the Load event rather than done
        /// here.
        /// </summary>
        public TouchEnabledListView()
        {

            // This call is required by the designer.
            InitializeComponent();

            // Initialize the ImageList to be added to the items in the list
            _imageList1 = new ImageList();

            // Add any initialization after the InitializeComponent() call
            Load += Form1Load;
        }

        void Form1Load(object sender, EventArgs e)
        {
            // Handlers are attached only after these calls, so InitializeForm setting the combo's
            // SelectedIndex to 0 does not raise CmbViewStyle_ValueChanged during startup.
            InitializeForm();
            PopulateWinList();

            btnEnableEasyTouch.Click += BtnEnableTouchClick;
            cmbViewStyle.ValueChanged += CmbViewStyle_ValueChanged;
            chkEnableCheckBoxes.CheckedChanged += ChkCheckedChanged;
        }

        private void BtnEnableTouchClick(object sender, EventArgs e)
        {
            // Each click flips the provider's state, and the caption then names the action the
            // next click will perform.
            ultraTouchProvider1.Enabled = !ultraTouchProvider1.Enabled;
            btnEnableEasyTouch.Text = ultraTouchProvider1.Enabled ? Properties.Resources.Button_Disable_Touch : Properties.Resources.Button_Enable_Touch;
        }

        private void CmbViewStyle_ValueChanged(object sender, EventArgs e)
        {
            // The combo is filled from Enum.GetValues in InitializeForm, so this cast relies on
            // each index equalling the underlying value of the style at that position.
            ultraListView1.View = (UltraListViewStyle)cmbViewStyle.SelectedIndex;
        }

        private void ChkCheckedChanged(object sender, EventArgs e)
        {
            if (chkEnableCheckBoxes.Checked)
            {
                // Only the Details and List view settings are changed; other view styles keep
                // their own check box setting.
                ultraListView1.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox;
                ultraListView1.ViewSettingsList.CheckBoxStyle = CheckBoxStyle.CheckBox;
            }
            else
            {
                ultraListView1.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.None;
                ultraListView1.ViewSettingsList.CheckBoxStyle = CheckBoxStyle.None;
            }
        }

        public void InitializeForm()
        {
            ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Set the option fonts a bit larger
            lblViewStyle.Font = new Font(FontFamily.GenericSansSerif, 10f);
            lblEnableCheckBoxes.Font = new Font(FontFamily.GenericSansSerif, 10f);
            chkEnableCheckBoxes.Font = new Font(FontFamily.GenericSansSerif, 10f);

            // The enum values themselves become the combo items, and index 0 selects the first
            // style.
            cmbViewStyle.DataSource = Enum.GetValues(typeof(UltraListViewStyle));
            cmbViewStyle.SelectedIndex = 0;
        }

        public void PopulateWinList()
        {
            // Two sub-item columns are added for type and last-modified time, beside the main name
            // column set up below.
            UltraListViewSubItemColumn ultraListViewSubItemColumn1 = this.ultraListView1.SubItemColumns.Add(Properties.Resources.UltraListView_FileType);
            UltraListViewSubItemColumn ultraListViewSubItemColumn2 = this.ultraListView1.SubItemColumns.Add(Properties.Resources.UltraListView_DateModified);
            ultraListViewSubItemColumn1.DataType = typeof(string);
            ultraListViewSubItemColumn1.Text = Properties.Resources.UltraListView_Type;

            ultraListViewSubItemColumn2.DataType = typeof(DateTime);
            ultraListViewSubItemColumn2.Text = Properties.Resources.UltraListView_DateModified;

            // The date modified will be formatted as shown below
            string dateFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
            string timeFormat = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern;
            // With en-US settings this joins "M/d/yyyy" and "h:mm tt" into "M/d/yyyy h:mm tt".
            ultraListViewSubItemColumn2.Format = string.Format("{0} {1}", dateFormat, timeFormat);

            this.ultraListView1.MainColumn.DataType = typeof(string);
            this.ultraListView1.MainColumn.Text = Properties.Resources.UltraListView_Name;

            Infragistics.Win.Appearance appearance1 = this.ultraListView1.Appearances.Add(Properties.Resources.UltraListView_Folder);
            // The image is only set when the Add call returned an appearance.
            if (appearance1 != null)
            {
                appearance1.Image = ResourceManager.GetImage("Folder.png");
            }

            // Get the directories and files in the root of the drive the program runs from (C: when it runs from C:).
            DirectoryInfo rootInfo = new DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath));
            // Only the top level of the root is read; subfolders are not walked.
            DirectoryInfo[] dirInfoArray = rootInfo.GetDirectories();
            FileInfo[] fileInfoArray = rootInfo.GetFiles();

            // Load the directory names in the list.
            foreach (DirectoryInfo dirInfo in dirInfoArray)
            {
                // The full path is the item key and the bare name is its display text.
                UltraListViewItem ultraListViewItem1 =
                    this.ultraListView1.Items.Add(dirInfo.FullName, dirInfo.Name);

                ultraListViewItem1.SubItems["FileType"].Value = Properties.Resources.UltraListView_File_Folder;
                ultraListViewItem1.SubItems["DateModified"].Value = dirInfo.LastWriteTime;
                // Every folder item shares the single named folder appearance created above.
                ultraListViewItem1.Appearance = this.ultraListView1.Appearances[Properties.Resources.UltraListView_Folder];

            }

            // Have the items use the icons of their associated file extension.
            foreach (FileInfo fileInfo in fileInfoArray)
            {
                UltraListViewItem ultraListViewItem1 =
                    this.ultraListView1.Items.Add(fileInfo.FullName, fileInfo.Name);

                ultraListViewItem1.SubItems["FileType"].Value = Properties.Resources.UltraListView_File;
                ultraListViewItem1.SubItems["DateModified"].Value = fileInfo.LastWriteTime;

                // An icon is extracted only for an extension not yet cached, so a hundred .txt
                // files cost one extraction.
                if (!this._imageList1.Images.ContainsKey(fileInfo.Extension))
                {
                    Icon icon = Icon.ExtractAssociatedIcon(fileInfo.FullName);
                    if (icon != null)
                    {
                        this._imageList1.Images.Add(fileInfo.Extension, icon);
                        // The Icon is disposed once it has been added to the image list.
                        icon.Dispose();
                    }
                }

                _imageList1.ImageSize = new Size(256, 256);
                // The image is fetched by the same extension key used when caching it.
                ultraListViewItem1.Appearance.Image = this._imageList1.Images[fileInfo.Extension];
            }

            this.ultraListView1.EndUpdate();
        }


        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                // The components container holds the form manager and touch provider that the
                // designer created with it, so they are disposed here.
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
