// Stand-in for the vendor control library (not its code): space around content in a Word document.
namespace Infragistics.Documents.Word
{
	public struct Padding
	{
		public static readonly Padding Empty = new Padding(0, 0, 0, 0);

		public Padding(float left, float top, float right, float bottom)
		{
			this.Left = left;
			this.Top = top;
			this.Right = right;
			this.Bottom = bottom;
		}

		/// <summary>In the writer's unit.</summary>
		public float Left;
		public float Top;
		public float Right;
		public float Bottom;
	}
}
