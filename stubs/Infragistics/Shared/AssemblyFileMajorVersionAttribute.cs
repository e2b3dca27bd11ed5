// Stand-in for the vendor control library (not its code): names the major part of an assembly's file version.
using System;

namespace Infragistics.Shared
{
	[AttributeUsage(AttributeTargets.Assembly)]
	public sealed class AssemblyFileMajorVersionAttribute : Attribute
	{
		public AssemblyFileMajorVersionAttribute(string majorVersion)
		{
			this.MajorVersion = majorVersion;
		}

		public string MajorVersion { get; private set; }
	}
}
