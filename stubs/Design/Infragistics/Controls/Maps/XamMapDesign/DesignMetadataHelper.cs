// Stand-in for the vendor's WPF control library (not its code): the design assembly's category helper, which no part holds; CreateCategory as the parts' own copies do it.
using System.ComponentModel;
namespace Infragistics.Controls.Maps.XamMapDesign
{
    public static class DesignMetadataHelper
    {
        public static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
