// Stand-in for the vendor control library (not its code): space on the four sides of an area (-1: the default; keeps what is set; its owner may follow a change).
namespace Infragistics.Win
{
	public class Margins
	{
		private int left = -1;
		private int top = -1;
		private int right = -1;
		private int bottom = -1;

		/// <summary>Called when a side changes (the owner lays itself out again).</summary>
		internal System.Action Changed;

		public int Left
		{
			get { return this.left; }
			set { this.left = value; this.OnChanged(); }
		}

		public int Top
		{
			get { return this.top; }
			set { this.top = value; this.OnChanged(); }
		}

		public int Right
		{
			get { return this.right; }
			set { this.right = value; this.OnChanged(); }
		}

		public int Bottom
		{
			get { return this.bottom; }
			set { this.bottom = value; this.OnChanged(); }
		}

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}
	}
}
