// Stand-in for the vendor control library (not its code): an Open Packaging Conventions package (parts and relationships); disposing it closes it.
using System;
using System.Collections.Generic;

namespace Infragistics.Documents.Core.Packaging
{
	public interface IPackage : IDisposable
	{
		IPackagePart CreatePart(Uri partUri, string contentType);
		IPackageRelationship CreateRelationship(Uri targetUri, RelationshipTargetMode targetMode, string relationshipType, string id);
		IEnumerable<IPackagePart> GetParts();
		IEnumerable<IPackageRelationship> GetRelationships();
	}
}
