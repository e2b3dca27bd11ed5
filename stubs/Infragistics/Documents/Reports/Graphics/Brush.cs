// Stand-in for the vendor control library (not its code): what report areas and text are painted with.
namespace Infragistics.Documents.Reports.Graphics
{
	public abstract class Brush
	{
		/// <summary>Marks the brush as shared; the stand-in keeps it as it is.</summary>
		public bool IsSealed { get; private set; }

		public void Seal()
		{
			this.IsSealed = true;
		}
	}
}
