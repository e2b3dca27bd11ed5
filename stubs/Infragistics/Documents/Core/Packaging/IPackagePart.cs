// Stand-in for the vendor control library (not its code): one part of a package.
using System;
using System.Collections.Generic;
using System.IO;

namespace Infragistics.Documents.Core.Packaging
{
	public interface IPackagePart
	{
		string ContentType { get; }
		IPackage Package { get; }
		Uri Uri { get; }
		IPackageRelationship CreateRelationship(Uri targetUri, RelationshipTargetMode targetMode, string relationshipType, string id);
		IPackageRelationship GetRelationship(string id);
		IEnumerable<IPackageRelationship> GetRelationships();
		Stream GetStream(FileMode mode, FileAccess access);
	}
}
