using System;

namespace UltraTree_NewFeatures
{
	/// <summary>How and which way a layout is saved or loaded (the C# copy of 201's enum).</summary>
	[Flags]
	public enum SaveLoadLayoutType
	{
		Binary = 1,
		Xml = 2,
		Save = 4,
		Load = 8
	}
}
