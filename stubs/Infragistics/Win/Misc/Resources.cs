// Stand-in for the vendor control library (not its code): the Misc assembly's resources, whose strings can be customized.
using Infragistics.Shared;

namespace Infragistics.Win.Misc
{
	public static class Resources
	{
		private static readonly ResourceCustomizer customizer = new ResourceCustomizer();

		public static ResourceCustomizer Customizer
		{
			get { return customizer; }
		}
	}
}
