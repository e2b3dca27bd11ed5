// The program's settings class (Program reads Settings.Default.DataDirectoryRegKey); the part ships none.
namespace Infragistics.Guidance.WinForms.FeatureBrowser.Properties
{
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));

        public static Settings Default
        {
            get { return defaultInstance; }
        }

        /// <summary>The start of the HKEY_CLASSES_ROOT key (followed by the version and "\WinDataDir") whose value names the samples data folder.</summary>
        [global::System.Configuration.ApplicationScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("SamplesFeatureBrowser\\")]
        public string DataDirectoryRegKey
        {
            get { return ((string)(this["DataDirectoryRegKey"])); }
        }
    }
}
