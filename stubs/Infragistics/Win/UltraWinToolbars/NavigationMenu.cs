// Stand-in for the vendor control library (not its code): the list of tools down the left side of the application menu.
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.UltraWinToolbars
{
	public class NavigationMenu
	{
		internal NavigationMenu(ApplicationMenu2010 applicationMenu2010)
		{
			this.ApplicationMenu2010 = applicationMenu2010;
		}

		public ApplicationMenu2010 ApplicationMenu2010 { get; private set; }

		/// <summary>The tools the designer puts in the menu.</summary>
		public ToolsCollection NonInheritedTools { get; } = new ToolsCollection();

		/// <summary>The menu's tools (the stand-in inherits none, so its own).</summary>
		public ToolsCollection Tools
		{
			get { return this.NonInheritedTools; }
		}
		public ApplicationMenu2010ItemSettings Settings { get; } = new ApplicationMenu2010ItemSettings();
		public Border3DSide BorderSides { get; set; } = Border3DSide.All;
		public UIElementBorderStyle BorderStyle { get; set; }

		/// <summary>No application style in the stand-in.</summary>
		internal UIRole UIRole
		{
			get { return null; }
		}

		/// <summary>No appearances in the stand-in: nothing is resolved.</summary>
		internal void ResolveAppearance(UIRole role, ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}

		/// <summary>The stand-in draws no edge.</summary>
		internal static void DrawCurvedEdge(ref UIElementDrawParams drawParams, Rectangle rect, Color color)
		{
		}
	}
}
