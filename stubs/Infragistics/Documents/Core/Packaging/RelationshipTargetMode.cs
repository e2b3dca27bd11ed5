// Stand-in for the vendor control library (not its code): whether a relationship's target is inside or outside the package.
namespace Infragistics.Documents.Core.Packaging
{
	public enum RelationshipTargetMode
	{
		Internal,
		External
	}
}
