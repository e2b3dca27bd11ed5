// Stand-in for the vendor control library (not its code): marks how a chart property is persisted in markup.
using System;

namespace Infragistics.Win.UltraWinChart
{
	[AttributeUsage(AttributeTargets.All)]
	public sealed class PersistenceModeAttribute : Attribute
	{
		public PersistenceModeAttribute(PersistenceMode mode)
		{
			this.Mode = mode;
		}

		public PersistenceMode Mode { get; private set; }
	}
}
