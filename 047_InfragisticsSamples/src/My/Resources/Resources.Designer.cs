using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.Resources;

namespace Infragistics.Samples.My.Resources
{
    [GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [DebuggerNonUserCode]
    internal static class Resources
    {
        private static ResourceManager resourceMan;
        private static CultureInfo resourceCulture;

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        internal static ResourceManager ResourceManager
        {
            get
            {
                if (object.ReferenceEquals(resourceMan, null))
                {
                    resourceMan = new ResourceManager("Infragistics.Samples.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        internal static CultureInfo Culture
        {
            get { return resourceCulture; }
            set { resourceCulture = value; }
        }

        internal static string CodeViewer
        {
            get { return ResourceManager.GetString("CodeViewer", resourceCulture); }
        }

        internal static string CS_CodeViewerFilePath
        {
            get { return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture); }
        }

        internal static string LabelFriday
        {
            get { return ResourceManager.GetString("LabelFriday", resourceCulture); }
        }

        internal static string LabelMonday
        {
            get { return ResourceManager.GetString("LabelMonday", resourceCulture); }
        }

        internal static string LabelSaturday
        {
            get { return ResourceManager.GetString("LabelSaturday", resourceCulture); }
        }

        internal static string LabelSunday
        {
            get { return ResourceManager.GetString("LabelSunday", resourceCulture); }
        }

        internal static string LabelThursday
        {
            get { return ResourceManager.GetString("LabelThursday", resourceCulture); }
        }

        internal static string LabelTuesday
        {
            get { return ResourceManager.GetString("LabelTuesday", resourceCulture); }
        }

        internal static string LabelWednesday
        {
            get { return ResourceManager.GetString("LabelWednesday", resourceCulture); }
        }

        internal static string SampleDescription
        {
            get { return ResourceManager.GetString("SampleDescription", resourceCulture); }
        }

        internal static string SampleTitle
        {
            get { return ResourceManager.GetString("SampleTitle", resourceCulture); }
        }

        internal static string VB_CodeViewerFilePath
        {
            get { return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture); }
        }

        internal static string XAxis
        {
            get { return ResourceManager.GetString("XAxis", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_CategoryXAxis_Title
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_CategoryXAxis_Title", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_MajorIntervalThickness_Label
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_MajorIntervalThickness_Label", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_MinorIntervalThickness_Label
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_MinorIntervalThickness_Label", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_MinorIntervalValue_Label
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_MinorIntervalValue_Label", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_Series_Title_Average
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_Series_Title_Average", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_Series_Title_High
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_Series_Title_High", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_Series_Title_Low
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_Series_Title_Low", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_ToggleButton_DisplayInterval
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_ToggleButton_DisplayInterval", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_ToggleButton_HideInterval
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_ToggleButton_HideInterval", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_XAxis_Title
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_XAxis_Title", resourceCulture); }
        }

        internal static string XWDC_AxisIntervals_YAxis_Title
        {
            get { return ResourceManager.GetString("XWDC_AxisIntervals_YAxis_Title", resourceCulture); }
        }

        internal static string YAxis
        {
            get { return ResourceManager.GetString("YAxis", resourceCulture); }
        }
    }
}
