// Stand-in for the vendor control library (not its code): one level of a bullet or numbered list.
namespace Infragistics.Documents.Word
{
	public class BulletLevelProperties
	{
		internal BulletLevelProperties(BulletProperties owner, int level)
		{
			this.Owner = owner;
			this.Level = level;
		}

		/// <summary>The list the level belongs to.</summary>
		internal BulletProperties Owner { get; private set; }

		/// <summary>The zero-based level.</summary>
		public int Level { get; private set; }

		public AutomaticNumberingStyle NumberingStyle { get; set; }

		/// <summary>The font of the bullet or number.</summary>
		public Font Font { get; } = new Font();

		/// <summary>The text of a bullet (null: a round bullet).</summary>
		public string BulletText { get; set; }

		/// <summary>Shifts the level's indent, in the document's unit.</summary>
		public float Indent { get; set; }
	}
}
