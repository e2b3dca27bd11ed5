// Stand-in for the vendor control library (not its code): a bullet or numbered list definition with its levels.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Documents.Word
{
	public class BulletProperties
	{
		/// <summary>Word lists have nine levels.</summary>
		private const int LevelCount = 9;

		public BulletProperties()
		{
			List<BulletLevelProperties> levels = new List<BulletLevelProperties>();
			for (int i = 0; i < LevelCount; i++)
				levels.Add(new BulletLevelProperties(this, i));
			this.Levels = new ReadOnlyCollection<BulletLevelProperties>(levels);
		}

		public IList<BulletLevelProperties> Levels { get; private set; }
	}
}
