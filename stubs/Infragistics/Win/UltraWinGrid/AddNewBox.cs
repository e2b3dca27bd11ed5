// Stand-in for the vendor control library (not its code): the grid's box of add-row buttons, one for each band.
namespace Infragistics.Win.UltraWinGrid
{
	public class AddNewBox
	{
		/// <summary>The box is hidden until a caller shows it; the grid shows or hides it at once.</summary>
		public bool Hidden
		{
			get { return this.hidden; }
			set
			{
				this.hidden = value;
				if (this.Layout != null && this.Layout.Grid != null)
					this.Layout.Grid.Invalidate();
			}
		}

		private bool hidden = true;

		/// <summary>The layout that holds the box.</summary>
		internal UltraGridLayout Layout { get; set; }
		public string Prompt { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
	}
}
