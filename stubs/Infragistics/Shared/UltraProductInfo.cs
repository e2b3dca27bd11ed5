// Stand-in for the vendor control library (not its code): who a licence was issued to and its status.
namespace Infragistics.Shared
{
	public class UltraProductInfo
	{
		public object Status { get; set; }
		public string CompanyName { get; set; }
		public string UserName { get; set; }
		public string Key { get; set; }
	}
}
