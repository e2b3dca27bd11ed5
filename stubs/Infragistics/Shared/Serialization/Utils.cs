// Stand-in for the vendor control library (not its code): helpers that read and write serialized properties.
using System;
using System.Runtime.Serialization;

namespace Infragistics.Shared.Serialization
{
	public static class Utils
	{
		public static object DeserializeProperty(SerializationEntry entry, Type type, object defaultValue)
		{
			return entry.Value == null ? defaultValue : entry.Value;
		}

		public static T DeserializeProperty<T>(SerializationEntry entry, T defaultValue)
		{
			return entry.Value is T ? (T)entry.Value : defaultValue;
		}

		public static void SerializeProperty(SerializationInfo info, string name, object value)
		{
			info.AddValue(name, value);
		}
	}
}
