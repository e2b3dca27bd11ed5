// Stand-in for the vendor control library (not its code): makes the package a workbook is saved to or loaded from.
using System.IO;

namespace Infragistics.Documents.Core.Packaging
{
	public interface IPackageFactory
	{
		IPackage Open(Stream stream, FileMode packageMode);
	}
}
