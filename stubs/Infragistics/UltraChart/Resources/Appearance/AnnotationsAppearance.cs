// Stand-in for the vendor control library (not its code): the annotations of a chart (by index through the default indexer).
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AnnotationsAppearance
	{
		private AnnotationsCollection annotations = new AnnotationsCollection();

		public AnnotationsCollection Annotations
		{
			get { return this.annotations; }
			set { this.annotations = value; }
		}

		public Annotation this[int index]
		{
			get { return this.annotations[index]; }
		}
	}
}
