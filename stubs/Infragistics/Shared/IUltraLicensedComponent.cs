// Stand-in for the vendor control library (not its code): a component that holds a licence.
namespace Infragistics.Shared
{
	public interface IUltraLicensedComponent
	{
		UltraLicense License { get; }
	}
}
