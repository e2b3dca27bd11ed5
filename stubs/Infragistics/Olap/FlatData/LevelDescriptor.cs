// Stand-in for the vendor control library (not its code): describes a level of a hierarchy; MemberProvider gives the caption of an item's member.
using System;

namespace Infragistics.Olap.FlatData
{
	public class LevelDescriptor
	{
		public LevelDescriptor(string name)
		{
			this.Name = name;
		}

		public string Name { get; private set; }
		public Func<object, object> MemberProvider { get; set; }
	}
}
