// Stand-in for the vendor control library (not its code): the colors of the Office 2007 look, shared by all controls.
namespace Infragistics.Win
{
	public class Office2007ColorTable
	{
		private Office2007ColorTable()
		{
		}

		/// <summary>The sender of ColorSchemeChanged.</summary>
		private static readonly Office2007ColorTable table = new Office2007ColorTable();

		private static Office2007ColorScheme colorScheme;

		/// <summary>The scheme all controls drawn in the Office 2007 look use (the ribbon of the default and Office 2007 styles is tinted by it);
		/// a change raises ColorSchemeChanged.</summary>
		public static Office2007ColorScheme ColorScheme
		{
			get { return colorScheme; }
			set
			{
				bool changed = value != colorScheme;
				colorScheme = value;
				if (changed && ColorSchemeChanged != null)
					ColorSchemeChanged(table, System.EventArgs.Empty);
			}
		}

		public static event System.EventHandler ColorSchemeChanged;

		private static readonly Office2007Colors colors = new Office2007Colors();

		/// <summary>The colours of the current scheme.</summary>
		public static Office2007Colors Colors
		{
			get { return colors; }
		}
	}
}
