// Stand-in for the vendor control library (not its code): a custom renderer of chart label text.
using System.Collections;

namespace Infragistics.UltraChart.Resources
{
	public interface IRenderLabel
	{
		string ToString(Hashtable context);
	}
}
