// Stand-in for the vendor control library (not its code): a relationship of a package or part.
using System;

namespace Infragistics.Documents.Core.Packaging
{
	public interface IPackageRelationship
	{
		string Id { get; }
		string RelationshipType { get; }
		Uri SourceUri { get; }
		RelationshipTargetMode TargetMode { get; }
		Uri TargetUri { get; }
	}
}
