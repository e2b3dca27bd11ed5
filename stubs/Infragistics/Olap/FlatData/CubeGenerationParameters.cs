// Stand-in for the vendor control library (not its code): the options a flat data source builds its cube with (none used by the stand-in).
namespace Infragistics.Olap.FlatData
{
	public class CubeGenerationParameters
	{
	}
}
