// Stand-in for the vendor control library (not its code): owner of appearance sets that supplies the appearances collection.
namespace Infragistics.Win
{
	internal interface IAppearanceSetOwner
	{
		AppearancesCollection Appearances { get; }
	}
}
