/*
 * Wraps the given text in a plain CategoryAttribute, ignoring the control-type argument.
 */
using System.ComponentModel;

namespace Infragistics.Controls.Menus.XamRadialMenuDesign
{
	static class DesignMetadataHelper
	{
		internal static CategoryAttribute CreateCategory ( string res, string controlType )
		{
			return new CategoryAttribute( res );
		}
	}
}
