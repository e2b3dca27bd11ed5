// Stand-in for the vendor control library (not its code): holds one appearance property's appearance object.
using System;

namespace Infragistics.Win
{
	[Serializable]
	public class AppearanceHolder
	{
		public AppearanceBase Appearance { get; set; }

		public AppearanceBase RootAppearance
		{
			get { return this.Appearance; }
		}

		public bool HasAppearance
		{
			get { return this.Appearance != null; }
		}

		public bool ShouldSerialize()
		{
			return this.Appearance != null;
		}

		public void Reset()
		{
			this.Appearance = null;
		}
	}
}
