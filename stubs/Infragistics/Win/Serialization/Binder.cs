// Stand-in for the vendor control library (not its code): serialization binder of the control library; leaves the binding to the formatter (returns null).
using System;
using System.Runtime.Serialization;

namespace Infragistics.Win.Serialization
{
	public class Binder : SerializationBinder
	{
		public override Type BindToType(string assemblyName, string typeName)
		{
			return null;
		}
	}
}
