// Stand-in for the vendor control library (not its code): names the minor part of an assembly's file version.
using System;

namespace Infragistics.Shared
{
	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class AssemblyFileMinorVersionAttribute : Attribute
	{
		public AssemblyFileMinorVersionAttribute(string minorVersion)
		{
			this.MinorVersion = minorVersion;
		}

		public string MinorVersion { get; private set; }
	}
}
