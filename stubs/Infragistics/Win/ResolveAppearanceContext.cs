// Stand-in for the vendor control library (not its code): what an appearance is resolved for and which properties are still wanted.
using System;

namespace Infragistics.Win
{
	public struct ResolveAppearanceContext
	{
		public ResolveAppearanceContext(Type objectType, AppearancePropFlags flags)
		{
			this.ObjectType = objectType;
			this.UnresolvedProps = flags;
		}

		/// <summary>The kind of object (header, cell, row) whose appearance is resolved.</summary>
		public Type ObjectType;
		public AppearancePropFlags UnresolvedProps;
	}
}
