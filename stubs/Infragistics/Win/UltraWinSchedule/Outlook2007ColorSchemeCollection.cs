// Stand-in for the vendor control library (not its code): the Outlook 2007 color schemes of a calendar look.
using System.Drawing;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Outlook2007ColorSchemeCollection
	{
		/// <summary>The scheme used where no owner has its own.</summary>
		public Outlook2007ColorScheme DefaultScheme { get; } = new Outlook2007ColorScheme(Color.Empty);

		/// <summary>The base colors a scheme can be built on.</summary>
		public Color BaseColorBlue { get { return this.SupportedColors[0]; } }
		public Color BaseColorBlack { get { return this.SupportedColors[3]; } }

		private readonly System.Collections.Generic.List<Color> disallowed = new System.Collections.Generic.List<Color>();

		/// <summary>Keeps the base color out of the schemes given to owners automatically (kept; the stand-in assigns none).</summary>
		public void DisallowAutoAssignment(Color baseColor)
		{
			if (!this.disallowed.Contains(baseColor))
				this.disallowed.Add(baseColor);
		}

		/// <summary>Whether DisallowAutoAssignment was called for the base color.</summary>
		public bool IsAutoAssignmentDisallowed(Color baseColor)
		{
			return this.disallowed.Contains(baseColor);
		}

		public Color[] SupportedColors { get; } =
		{
			Color.FromArgb(141, 174, 217), Color.FromArgb(151, 194, 127), Color.FromArgb(229, 128, 130), Color.FromArgb(196, 196, 196),
			Color.FromArgb(237, 187, 99), Color.FromArgb(171, 146, 208), Color.FromArgb(106, 183, 189), Color.FromArgb(224, 154, 186)
		};
	}
}
