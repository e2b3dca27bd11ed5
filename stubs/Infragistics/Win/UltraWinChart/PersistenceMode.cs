// Stand-in for the vendor control library (not its code): how a chart property is persisted in markup.
namespace Infragistics.Win.UltraWinChart
{
	public enum PersistenceMode
	{
		Attribute,
		InnerProperty
	}
}
