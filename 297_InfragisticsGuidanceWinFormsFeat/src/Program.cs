/*
 * Starts the WinForms application and resolves its data folders. Main loads the style library into
 * the app styling manager, creates the main form, attaches the feature browser controller to it
 * and runs the message loop. Any exception thrown by form setup or by the loop is swallowed, so
 * the process simply exits. ApplicationDataFolder finds and caches the data folder from the
 * registry or from an app setting, and SamplesRootFolder caches that folder's parent.
 */
using System;
using System.Windows.Forms;
using System.IO;
using Microsoft.Win32;
using Infragistics.Guidance.WinForms.FeatureBrowser.Interaction;
using Infragistics.Guidance.WinForms.FeatureBrowser.UI;
using Infragistics.Guidance.WinForms.FeatureBrowser.Properties;

namespace Infragistics.Guidance.WinForms.FeatureBrowser
{
    static class Program
    {
        static string _applicationDataFolder;
        static string _samplesRootFolder;

        [STAThread]
        static void Main()
        {
			// Style loading sits outside the try, so a failure here is not swallowed by the
			// handler below.
			Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());
            try
            {
                Application.EnableVisualStyles();
                Application.SetCompatibleTextRenderingDefault(false);
                var mainForm = new MainForm();
                FeatureBrowserController.AttachToView(mainForm);
                Application.Run(mainForm);
            }
            catch (Exception)
            {
            }
        }

        public static string ApplicationDataFolder
        {
            get
            {
                // A null or empty cache triggers the lookup again, so a failed lookup is retried
                // on each access.
                if (String.IsNullOrEmpty(_applicationDataFolder))
                {
                    using (RegistryKey key = Registry.ClassesRoot.OpenSubKey(Settings.Default.DataDirectoryRegKey + "20.2\\WinDataDir"))
                    {
                        // Where the key is missing (as under Mono) the WinDataDir setting names the
                        // data folder, relative to the exe.
                        string dataDir = System.Configuration.ConfigurationManager.AppSettings["WinDataDir"];
                        // The path from the app setting is cached without checking that the
                        // directory exists.
                        if (key == null && !String.IsNullOrEmpty(dataDir))
                            return _applicationDataFolder = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dataDir));

                        if (key == null)
                        {
                            MessageBox.Show(Resources.ErrorMsg_MissingRegKey, Resources.ErrorTitle_MissingRegKey, MessageBoxButtons.OK, MessageBoxIcon.Error);
                            throw new ApplicationException();
                        }

                        // Reads the key's default value, and a value that is not a string becomes
                        // null.
                        _applicationDataFolder = key.GetValue(String.Empty) as string;
                        if (_applicationDataFolder == null)
                        {
                            throw new ApplicationException(Resources.ErrorMsg_DataDirRegistryKeyIsMissing);
                        }

                        if (!Directory.Exists(_applicationDataFolder))
                        {
                            // The cache is cleared so the next access retries instead of returning
                            // a missing folder.
                            _applicationDataFolder = null;
                            throw new DirectoryNotFoundException(Resources.ErrorMsg_DataDirDoesNotExist);
                        }
                    }
                }
                return _applicationDataFolder;
            }
        }

        public static string SamplesRootFolder
        {
            get
            {
                if (String.IsNullOrEmpty(_samplesRootFolder))
                {
                    // Reading ApplicationDataFolder may throw here. For a data folder
                    // C:\Apps\Data, the samples root becomes C:\Apps. A drive root has no parent,
                    // so the result stays null.
                    var parentInfo = new DirectoryInfo(ApplicationDataFolder).Parent;
                    if (parentInfo != null)
                    {
                        _samplesRootFolder = parentInfo.FullName;

                    }
                }
                return _samplesRootFolder;
            }
        }
    }
}
