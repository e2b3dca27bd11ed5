using System.Windows.Forms;

namespace StyleLibraryBrowser
{
    /// <summary>
    /// Asks the user for the folder whose style libraries the panel lists.
    /// </summary>
    public class FolderBrowser
    {
        /// <summary>The folder chosen the last time the dialog was closed with OK.</summary>
        public string SelectedFolder { get; private set; }

        /// <summary>Shows the folder dialog; OK keeps the chosen folder in SelectedFolder.</summary>
        public DialogResult ShowFolderBrowser()
        {
            using (FolderBrowserDialog dialog = new FolderBrowserDialog())
            {
                dialog.Description = Strings.ClickFolder;
                dialog.ShowNewFolderButton = false;
                if (!string.IsNullOrEmpty(this.SelectedFolder))
                    dialog.SelectedPath = this.SelectedFolder;
                DialogResult result = dialog.ShowDialog();
                if (result == DialogResult.OK)
                    this.SelectedFolder = dialog.SelectedPath;
                return result;
            }
        }
    }
}
