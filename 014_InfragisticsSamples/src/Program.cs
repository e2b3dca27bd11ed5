using System;
using Infragistics.Extension;

namespace Infragistics.Samples
{
    // This class is used to view the main sample page for development and debugging.
    static class Program
    {
        /// <summary>
        /// Windows Forms needs a single-threaded apartment for clipboard, drag-and-drop and common
        /// dialogs.
        /// </summary>
        [STAThread]
        static void Main()
        {
			// Only remove the following code if you are not using an Infragistics theme.
			using (System.IO.Stream themeStream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl"))
			{
				if (themeStream != null) Infragistics.Win.AppStyling.StyleManager.Load(themeStream);
			}

            // Both calls must come before any window is created; the second one throws otherwise.
            System.Windows.Forms.Application.EnableVisualStyles();
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(false);
            System.Windows.Forms.Application.Run(new SampleForm());
        }
    }
}
