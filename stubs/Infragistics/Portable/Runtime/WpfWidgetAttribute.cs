// Stand-in for the vendor control library (not its code): marks a type that is part of the WPF widget surface.
using System;

namespace Infragistics.Portable.Runtime
{
	[AttributeUsage(AttributeTargets.All, AllowMultiple = false)]
	public sealed class WpfWidgetAttribute : Attribute
	{
		public WpfWidgetAttribute()
		{
		}

		public WpfWidgetAttribute(string name)
		{
			this.Name = name;
		}

		public string Name { get; private set; }
	}
}
