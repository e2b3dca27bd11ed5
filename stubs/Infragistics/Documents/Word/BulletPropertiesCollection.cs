// Stand-in for the vendor control library (not its code): the list definitions of a Word document.
using System.Collections.ObjectModel;

namespace Infragistics.Documents.Word
{
	public class BulletPropertiesCollection : Collection<BulletProperties>
	{
		public BulletProperties Add()
		{
			BulletProperties properties = new BulletProperties();
			this.Add(properties);
			return properties;
		}
	}
}
