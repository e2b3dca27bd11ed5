// Stand-in for the vendor control library (not its code): the bullets of a list.
namespace Infragistics.Documents.Reports.Report.List
{
	public class Bullets
	{
		public Bullets()
		{
		}

		public Bullets(BulletType type)
		{
			this.Type = type;
		}

		public BulletType Type { get; set; } = BulletType.Disc;
		/// <summary>The number format of numbered bullets, e.g. "{0}.".</summary>
		public string Template { get; set; } = "{0}.";
		public float Indent { get; set; } = 20;
		public float OffsetX { get; set; }
		public Text.Style Style { get; set; }

		/// <summary>The text of the bullet of the item at the (zero based) index.</summary>
		internal string GetText(int index)
		{
			switch (this.Type)
			{
				case BulletType.None:
					return string.Empty;
				case BulletType.Numeric:
				case BulletType.Decimal:
				case BulletType.Number:
					return string.Format(this.Template ?? "{0}", index + 1);
				case BulletType.Square:
				case BulletType.SquareListBullet:
					return "\u25AA";
				case BulletType.Circle:
					return "o";
				default:
					return "\u2022";
			}
		}
	}
}
